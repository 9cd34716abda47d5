<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Izvestaj
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Izvestaj))
        Me.lblMemorandumID = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.DBDataSet = New Dokumenti.DBDataSet()
        Me.MEMORANDUMBIRACIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MEMORANDUMBIRACITableAdapter = New Dokumenti.DBDataSetTableAdapters.MEMORANDUMBIRACITableAdapter()
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MEMORANDUMBIRACIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMemorandumID
        '
        Me.lblMemorandumID.AutoSize = True
        Me.lblMemorandumID.Location = New System.Drawing.Point(12, 9)
        Me.lblMemorandumID.Name = "lblMemorandumID"
        Me.lblMemorandumID.Size = New System.Drawing.Size(0, 13)
        Me.lblMemorandumID.TabIndex = 1
        Me.lblMemorandumID.Visible = False
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "dsMemorandumBiraci"
        ReportDataSource1.Value = Me.MEMORANDUMBIRACIBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Dokumenti.Report.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(1034, 662)
        Me.ReportViewer1.TabIndex = 2
        '
        'DBDataSet
        '
        Me.DBDataSet.DataSetName = "DBDataSet"
        Me.DBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MEMORANDUMBIRACIBindingSource
        '
        Me.MEMORANDUMBIRACIBindingSource.DataMember = "MEMORANDUMBIRACI"
        Me.MEMORANDUMBIRACIBindingSource.DataSource = Me.DBDataSet
        '
        'MEMORANDUMBIRACITableAdapter
        '
        Me.MEMORANDUMBIRACITableAdapter.ClearBeforeFill = True
        '
        'Izvestaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 662)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.lblMemorandumID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Izvestaj"
        Me.Text = "Izvestaj"
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MEMORANDUMBIRACIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMemorandumID As System.Windows.Forms.Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents MEMORANDUMBIRACIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DBDataSet As Dokumenti.DBDataSet
    Friend WithEvents MEMORANDUMBIRACITableAdapter As Dokumenti.DBDataSetTableAdapters.MEMORANDUMBIRACITableAdapter
End Class
