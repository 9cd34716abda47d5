<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Biraci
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
        Dim lblIme As System.Windows.Forms.Label
        Dim lblPrezime As System.Windows.Forms.Label
        Dim lblImeRoditelja As System.Windows.Forms.Label
        Dim lblJMBG As System.Windows.Forms.Label
        Dim lblMestoRodjenja As System.Windows.Forms.Label
        Dim lblUlicaBroj As System.Windows.Forms.Label
        Dim lblPostanskiBroj As System.Windows.Forms.Label
        Dim lblMesto As System.Windows.Forms.Label
        Dim lblBirackoMesto As System.Windows.Forms.Label
        Dim lblTekuciBroj As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Biraci))
        Me.DBDataSet = New Dokumenti.DBDataSet()
        Me.BIRACIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BIRACITableAdapter = New Dokumenti.DBDataSetTableAdapters.BIRACITableAdapter()
        Me.TableAdapterManager = New Dokumenti.DBDataSetTableAdapters.TableAdapterManager()
        Me.txtIme = New System.Windows.Forms.TextBox()
        Me.txtPrezime = New System.Windows.Forms.TextBox()
        Me.txtImeRoditelja = New System.Windows.Forms.TextBox()
        Me.txtJMBG = New System.Windows.Forms.TextBox()
        Me.txtMestoRodjenja = New System.Windows.Forms.TextBox()
        Me.txtUlicaBroj = New System.Windows.Forms.TextBox()
        Me.txtPostanskiBroj = New System.Windows.Forms.TextBox()
        Me.txtMesto = New System.Windows.Forms.TextBox()
        Me.txtBirackoMesto = New System.Windows.Forms.TextBox()
        Me.txtTekuciBroj = New System.Windows.Forms.TextBox()
        Me.btnFirstRecord = New System.Windows.Forms.Button()
        Me.btnPreviousRecord = New System.Windows.Forms.Button()
        Me.btnNextRecord = New System.Windows.Forms.Button()
        Me.btnLastRecord = New System.Windows.Forms.Button()
        Me.btnNewRecord = New System.Windows.Forms.Button()
        Me.btnDeleteRecord = New System.Windows.Forms.Button()
        Me.lblMemorandumID = New System.Windows.Forms.Label()
        Me.btnUpdateRecord = New System.Windows.Forms.Button()
        Me.btnSaveRecord = New System.Windows.Forms.Button()
        lblIme = New System.Windows.Forms.Label()
        lblPrezime = New System.Windows.Forms.Label()
        lblImeRoditelja = New System.Windows.Forms.Label()
        lblJMBG = New System.Windows.Forms.Label()
        lblMestoRodjenja = New System.Windows.Forms.Label()
        lblUlicaBroj = New System.Windows.Forms.Label()
        lblPostanskiBroj = New System.Windows.Forms.Label()
        lblMesto = New System.Windows.Forms.Label()
        lblBirackoMesto = New System.Windows.Forms.Label()
        lblTekuciBroj = New System.Windows.Forms.Label()
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BIRACIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIme
        '
        lblIme.AutoSize = True
        lblIme.Location = New System.Drawing.Point(9, 57)
        lblIme.Name = "lblIme"
        lblIme.Size = New System.Drawing.Size(32, 13)
        lblIme.TabIndex = 2
        lblIme.Text = "Име:"
        '
        'lblPrezime
        '
        lblPrezime.AutoSize = True
        lblPrezime.Location = New System.Drawing.Point(9, 89)
        lblPrezime.Name = "lblPrezime"
        lblPrezime.Size = New System.Drawing.Size(56, 13)
        lblPrezime.TabIndex = 4
        lblPrezime.Text = "Презиме:"
        '
        'lblImeRoditelja
        '
        lblImeRoditelja.AutoSize = True
        lblImeRoditelja.Location = New System.Drawing.Point(9, 121)
        lblImeRoditelja.Name = "lblImeRoditelja"
        lblImeRoditelja.Size = New System.Drawing.Size(120, 13)
        lblImeRoditelja.TabIndex = 6
        lblImeRoditelja.Text = "Име једног родитеља:"
        '
        'lblJMBG
        '
        lblJMBG.AutoSize = True
        lblJMBG.Location = New System.Drawing.Point(9, 153)
        lblJMBG.Name = "lblJMBG"
        lblJMBG.Size = New System.Drawing.Size(37, 13)
        lblJMBG.TabIndex = 8
        lblJMBG.Text = "ЈМБГ:"
        '
        'lblMestoRodjenja
        '
        lblMestoRodjenja.AutoSize = True
        lblMestoRodjenja.Location = New System.Drawing.Point(9, 185)
        lblMestoRodjenja.Name = "lblMestoRodjenja"
        lblMestoRodjenja.Size = New System.Drawing.Size(85, 13)
        lblMestoRodjenja.TabIndex = 10
        lblMestoRodjenja.Text = "Место рођења:"
        '
        'lblUlicaBroj
        '
        lblUlicaBroj.AutoSize = True
        lblUlicaBroj.Location = New System.Drawing.Point(9, 217)
        lblUlicaBroj.Name = "lblUlicaBroj"
        lblUlicaBroj.Size = New System.Drawing.Size(74, 13)
        lblUlicaBroj.TabIndex = 12
        lblUlicaBroj.Text = "Улица и број:"
        '
        'lblPostanskiBroj
        '
        lblPostanskiBroj.AutoSize = True
        lblPostanskiBroj.Location = New System.Drawing.Point(9, 249)
        lblPostanskiBroj.Name = "lblPostanskiBroj"
        lblPostanskiBroj.Size = New System.Drawing.Size(85, 13)
        lblPostanskiBroj.TabIndex = 14
        lblPostanskiBroj.Text = "Пошански број:"
        '
        'lblMesto
        '
        lblMesto.AutoSize = True
        lblMesto.Location = New System.Drawing.Point(9, 281)
        lblMesto.Name = "lblMesto"
        lblMesto.Size = New System.Drawing.Size(42, 13)
        lblMesto.TabIndex = 16
        lblMesto.Text = "Место:"
        '
        'lblBirackoMesto
        '
        lblBirackoMesto.AutoSize = True
        lblBirackoMesto.Location = New System.Drawing.Point(9, 313)
        lblBirackoMesto.Name = "lblBirackoMesto"
        lblBirackoMesto.Size = New System.Drawing.Size(114, 13)
        lblBirackoMesto.TabIndex = 18
        lblBirackoMesto.Text = "Број бирачког места:"
        '
        'lblTekuciBroj
        '
        lblTekuciBroj.AutoSize = True
        lblTekuciBroj.Location = New System.Drawing.Point(9, 345)
        lblTekuciBroj.Name = "lblTekuciBroj"
        lblTekuciBroj.Size = New System.Drawing.Size(69, 13)
        lblTekuciBroj.TabIndex = 20
        lblTekuciBroj.Text = "Текући број:"
        '
        'DBDataSet
        '
        Me.DBDataSet.DataSetName = "DBDataSet"
        Me.DBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BIRACIBindingSource
        '
        Me.BIRACIBindingSource.DataMember = "BIRACI"
        Me.BIRACIBindingSource.DataSource = Me.DBDataSet
        '
        'BIRACITableAdapter
        '
        Me.BIRACITableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BIRACITableAdapter = Me.BIRACITableAdapter
        Me.TableAdapterManager.MEMORANDUMITableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = Dokumenti.DBDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'txtIme
        '
        Me.txtIme.Location = New System.Drawing.Point(132, 45)
        Me.txtIme.Name = "txtIme"
        Me.txtIme.Size = New System.Drawing.Size(303, 20)
        Me.txtIme.TabIndex = 3
        '
        'txtPrezime
        '
        Me.txtPrezime.Location = New System.Drawing.Point(132, 78)
        Me.txtPrezime.Name = "txtPrezime"
        Me.txtPrezime.Size = New System.Drawing.Size(303, 20)
        Me.txtPrezime.TabIndex = 5
        '
        'txtImeRoditelja
        '
        Me.txtImeRoditelja.Location = New System.Drawing.Point(132, 111)
        Me.txtImeRoditelja.Name = "txtImeRoditelja"
        Me.txtImeRoditelja.Size = New System.Drawing.Size(303, 20)
        Me.txtImeRoditelja.TabIndex = 7
        '
        'txtJMBG
        '
        Me.txtJMBG.Location = New System.Drawing.Point(132, 144)
        Me.txtJMBG.Name = "txtJMBG"
        Me.txtJMBG.Size = New System.Drawing.Size(303, 20)
        Me.txtJMBG.TabIndex = 9
        '
        'txtMestoRodjenja
        '
        Me.txtMestoRodjenja.Location = New System.Drawing.Point(132, 177)
        Me.txtMestoRodjenja.Name = "txtMestoRodjenja"
        Me.txtMestoRodjenja.Size = New System.Drawing.Size(303, 20)
        Me.txtMestoRodjenja.TabIndex = 11
        '
        'txtUlicaBroj
        '
        Me.txtUlicaBroj.Location = New System.Drawing.Point(132, 210)
        Me.txtUlicaBroj.Name = "txtUlicaBroj"
        Me.txtUlicaBroj.Size = New System.Drawing.Size(303, 20)
        Me.txtUlicaBroj.TabIndex = 13
        '
        'txtPostanskiBroj
        '
        Me.txtPostanskiBroj.Location = New System.Drawing.Point(132, 243)
        Me.txtPostanskiBroj.Name = "txtPostanskiBroj"
        Me.txtPostanskiBroj.Size = New System.Drawing.Size(303, 20)
        Me.txtPostanskiBroj.TabIndex = 15
        '
        'txtMesto
        '
        Me.txtMesto.Location = New System.Drawing.Point(132, 276)
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.Size = New System.Drawing.Size(303, 20)
        Me.txtMesto.TabIndex = 17
        '
        'txtBirackoMesto
        '
        Me.txtBirackoMesto.Location = New System.Drawing.Point(132, 309)
        Me.txtBirackoMesto.Name = "txtBirackoMesto"
        Me.txtBirackoMesto.Size = New System.Drawing.Size(303, 20)
        Me.txtBirackoMesto.TabIndex = 19
        '
        'txtTekuciBroj
        '
        Me.txtTekuciBroj.Location = New System.Drawing.Point(132, 342)
        Me.txtTekuciBroj.Name = "txtTekuciBroj"
        Me.txtTekuciBroj.Size = New System.Drawing.Size(303, 20)
        Me.txtTekuciBroj.TabIndex = 21
        '
        'btnFirstRecord
        '
        Me.btnFirstRecord.BackgroundImage = CType(resources.GetObject("btnFirstRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnFirstRecord.Location = New System.Drawing.Point(9, 377)
        Me.btnFirstRecord.Name = "btnFirstRecord"
        Me.btnFirstRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnFirstRecord.TabIndex = 28
        Me.btnFirstRecord.UseVisualStyleBackColor = True
        '
        'btnPreviousRecord
        '
        Me.btnPreviousRecord.BackgroundImage = CType(resources.GetObject("btnPreviousRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnPreviousRecord.Location = New System.Drawing.Point(63, 377)
        Me.btnPreviousRecord.Name = "btnPreviousRecord"
        Me.btnPreviousRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnPreviousRecord.TabIndex = 29
        Me.btnPreviousRecord.UseVisualStyleBackColor = True
        '
        'btnNextRecord
        '
        Me.btnNextRecord.BackgroundImage = CType(resources.GetObject("btnNextRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnNextRecord.Location = New System.Drawing.Point(117, 377)
        Me.btnNextRecord.Name = "btnNextRecord"
        Me.btnNextRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnNextRecord.TabIndex = 30
        Me.btnNextRecord.UseVisualStyleBackColor = True
        '
        'btnLastRecord
        '
        Me.btnLastRecord.BackgroundImage = CType(resources.GetObject("btnLastRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnLastRecord.Location = New System.Drawing.Point(171, 377)
        Me.btnLastRecord.Name = "btnLastRecord"
        Me.btnLastRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnLastRecord.TabIndex = 31
        Me.btnLastRecord.UseVisualStyleBackColor = True
        '
        'btnNewRecord
        '
        Me.btnNewRecord.BackgroundImage = CType(resources.GetObject("btnNewRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnNewRecord.Location = New System.Drawing.Point(225, 377)
        Me.btnNewRecord.Name = "btnNewRecord"
        Me.btnNewRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnNewRecord.TabIndex = 32
        Me.btnNewRecord.UseVisualStyleBackColor = True
        '
        'btnDeleteRecord
        '
        Me.btnDeleteRecord.BackgroundImage = CType(resources.GetObject("btnDeleteRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteRecord.Location = New System.Drawing.Point(279, 377)
        Me.btnDeleteRecord.Name = "btnDeleteRecord"
        Me.btnDeleteRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnDeleteRecord.TabIndex = 33
        Me.btnDeleteRecord.UseVisualStyleBackColor = True
        '
        'lblMemorandumID
        '
        Me.lblMemorandumID.AutoSize = True
        Me.lblMemorandumID.Location = New System.Drawing.Point(9, 25)
        Me.lblMemorandumID.Name = "lblMemorandumID"
        Me.lblMemorandumID.Size = New System.Drawing.Size(82, 13)
        Me.lblMemorandumID.TabIndex = 0
        Me.lblMemorandumID.Text = "MemorandumID"
        Me.lblMemorandumID.Visible = False
        '
        'btnUpdateRecord
        '
        Me.btnUpdateRecord.BackgroundImage = CType(resources.GetObject("btnUpdateRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnUpdateRecord.Location = New System.Drawing.Point(333, 377)
        Me.btnUpdateRecord.Name = "btnUpdateRecord"
        Me.btnUpdateRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnUpdateRecord.TabIndex = 34
        Me.btnUpdateRecord.UseVisualStyleBackColor = True
        '
        'btnSaveRecord
        '
        Me.btnSaveRecord.BackgroundImage = CType(resources.GetObject("btnSaveRecord.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveRecord.Location = New System.Drawing.Point(387, 377)
        Me.btnSaveRecord.Name = "btnSaveRecord"
        Me.btnSaveRecord.Size = New System.Drawing.Size(48, 48)
        Me.btnSaveRecord.TabIndex = 35
        Me.btnSaveRecord.UseVisualStyleBackColor = True
        '
        'Biraci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 437)
        Me.Controls.Add(Me.btnSaveRecord)
        Me.Controls.Add(Me.btnUpdateRecord)
        Me.Controls.Add(Me.btnDeleteRecord)
        Me.Controls.Add(Me.btnNewRecord)
        Me.Controls.Add(Me.btnLastRecord)
        Me.Controls.Add(Me.btnNextRecord)
        Me.Controls.Add(Me.btnPreviousRecord)
        Me.Controls.Add(Me.btnFirstRecord)
        Me.Controls.Add(lblTekuciBroj)
        Me.Controls.Add(Me.txtTekuciBroj)
        Me.Controls.Add(lblBirackoMesto)
        Me.Controls.Add(Me.txtBirackoMesto)
        Me.Controls.Add(lblMesto)
        Me.Controls.Add(Me.txtMesto)
        Me.Controls.Add(lblPostanskiBroj)
        Me.Controls.Add(Me.txtPostanskiBroj)
        Me.Controls.Add(lblUlicaBroj)
        Me.Controls.Add(Me.txtUlicaBroj)
        Me.Controls.Add(lblMestoRodjenja)
        Me.Controls.Add(Me.txtMestoRodjenja)
        Me.Controls.Add(lblJMBG)
        Me.Controls.Add(Me.txtJMBG)
        Me.Controls.Add(lblImeRoditelja)
        Me.Controls.Add(Me.txtImeRoditelja)
        Me.Controls.Add(lblPrezime)
        Me.Controls.Add(Me.txtPrezime)
        Me.Controls.Add(lblIme)
        Me.Controls.Add(Me.txtIme)
        Me.Controls.Add(Me.lblMemorandumID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Biraci"
        Me.Text = "Унос података и бирачима"
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BIRACIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DBDataSet As Dokumenti.DBDataSet
    Friend WithEvents BIRACIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BIRACITableAdapter As Dokumenti.DBDataSetTableAdapters.BIRACITableAdapter
    Friend WithEvents TableAdapterManager As Dokumenti.DBDataSetTableAdapters.TableAdapterManager
    Friend WithEvents txtIme As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime As System.Windows.Forms.TextBox
    Friend WithEvents txtImeRoditelja As System.Windows.Forms.TextBox
    Friend WithEvents txtJMBG As System.Windows.Forms.TextBox
    Friend WithEvents txtMestoRodjenja As System.Windows.Forms.TextBox
    Friend WithEvents txtUlicaBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtPostanskiBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtMesto As System.Windows.Forms.TextBox
    Friend WithEvents txtBirackoMesto As System.Windows.Forms.TextBox
    Friend WithEvents txtTekuciBroj As System.Windows.Forms.TextBox
    Friend WithEvents btnFirstRecord As System.Windows.Forms.Button
    Friend WithEvents btnPreviousRecord As System.Windows.Forms.Button
    Friend WithEvents btnNextRecord As System.Windows.Forms.Button
    Friend WithEvents btnLastRecord As System.Windows.Forms.Button
    Friend WithEvents btnNewRecord As System.Windows.Forms.Button
    Friend WithEvents btnDeleteRecord As System.Windows.Forms.Button
    Friend WithEvents lblMemorandumID As System.Windows.Forms.Label
    Friend WithEvents btnUpdateRecord As System.Windows.Forms.Button
    Friend WithEvents btnSaveRecord As System.Windows.Forms.Button
End Class
