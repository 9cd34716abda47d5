' Plain stand-in for the ReportViewer control, whose package cannot be had here; it renders no
' report layout. RefreshReport reads the embedded report that LocalReport names and shows, in a
' read-only grid, the rows of the data source named as the report's data set, one column for each
' field that the report lists.
Imports System.Collections.ObjectModel
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly DataSources As New Collection(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ReportViewer
        Inherits DataGridView

        Public ReadOnly LocalReport As New LocalReport

        Public Sub New()
            [ReadOnly] = True
            AllowUserToAddRows = False
            AutoGenerateColumns = False
        End Sub

        Public Sub RefreshReport()
            Dim report = XDocument.Load(GetType(ReportViewer).Assembly.GetManifestResourceStream(LocalReport.ReportEmbeddedResource))
            Dim ns = report.Root.Name.Namespace
            For Each dataSet In report.Root.Descendants(ns + "DataSet")
                Columns.Clear()
                For Each field In dataSet.Descendants(ns + "Field")
                    Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = field.@Name, .DataPropertyName = field.Element(ns + "DataField").Value})
                Next
                DataSource = LocalReport.DataSources.First(Function(source) source.Name = dataSet.@Name).Value
            Next
        End Sub
    End Class
End Namespace
