''' <summary>
''' On load, fills MEMORANDUMBIRACI using the integer in lblMemorandumID, which must be numeric,
''' then refreshes the report.
''' </summary>
Public Class Izvestaj

    Private Sub Izvestaj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MEMORANDUMBIRACITableAdapter.Fill(Me.DBDataSet.MEMORANDUMBIRACI, CInt(Me.lblMemorandumID.Text))

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
