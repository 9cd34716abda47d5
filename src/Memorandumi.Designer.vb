<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Memorandumi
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Memorandumi))
        Me.lblBroj = New System.Windows.Forms.Label()
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSelectBroj = New System.Windows.Forms.TextBox()
        Me.dtpSelectDatum = New System.Windows.Forms.DateTimePicker()
        Me.btnSearchDatum = New System.Windows.Forms.Button()
        Me.btnSearchBroj = New System.Windows.Forms.Button()
        Me.btnPrviRekord = New System.Windows.Forms.Button()
        Me.btnPredhodniRekord = New System.Windows.Forms.Button()
        Me.btnSledeciRekord = New System.Windows.Forms.Button()
        Me.btnPoslednjiRekord = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtInsertBroj = New System.Windows.Forms.TextBox()
        Me.dtpInsertDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblUnosMemorandum = New System.Windows.Forms.Label()
        Me.btnInsertMemorandum = New System.Windows.Forms.Button()
        Me.pnlIzvestaj = New System.Windows.Forms.Panel()
        Me.pnlObradaPodataka = New System.Windows.Forms.Panel()
        Me.lblBrojDokumenata = New System.Windows.Forms.Label()
        Me.btnResetMemorandum = New System.Windows.Forms.Button()
        Me.btnAddMemorandum = New System.Windows.Forms.Button()
        Me.btnDeleteMemorandum = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSelectBrojDelete = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpSelectDatumDelete = New System.Windows.Forms.DateTimePicker()
        Me.btnUpdateMemorandum = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSelectBrojUpdate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpSelectDatumUpdate = New System.Windows.Forms.DateTimePicker()
        Me.dgvBIRACI = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZaglavljeIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrezimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImeRoditeljaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JMBGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MestoRodjenjaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UlicaBrojDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostanskiBrojDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MestoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BirackoMestoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TekuciBrojDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BIRACIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBDataSet = New Dokumenti.DBDataSet()
        Me.BIRACITableAdapter = New Dokumenti.DBDataSetTableAdapters.BIRACITableAdapter()
        Me.btnUpdateBiraci = New System.Windows.Forms.Button()
        Me.btnDeleteBiraci = New System.Windows.Forms.Button()
        Me.btnInsertBiraci = New System.Windows.Forms.Button()
        Me.btnIzvestaj = New System.Windows.Forms.Button()
        Me.pnlIzvestaj.SuspendLayout()
        Me.pnlObradaPodataka.SuspendLayout()
        CType(Me.dgvBIRACI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BIRACIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBroj
        '
        Me.lblBroj.AutoSize = True
        Me.lblBroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBroj.Location = New System.Drawing.Point(66, 3)
        Me.lblBroj.Name = "lblBroj"
        Me.lblBroj.Size = New System.Drawing.Size(48, 18)
        Me.lblBroj.TabIndex = 0
        Me.lblBroj.Text = "БРОЈ"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(66, 29)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(61, 18)
        Me.lblDatum.TabIndex = 1
        Me.lblDatum.Text = "ДАТУМ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Број:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Датум:"
        '
        'txtSelectBroj
        '
        Me.txtSelectBroj.Location = New System.Drawing.Point(444, 36)
        Me.txtSelectBroj.Name = "txtSelectBroj"
        Me.txtSelectBroj.Size = New System.Drawing.Size(170, 20)
        Me.txtSelectBroj.TabIndex = 4
        '
        'dtpSelectDatum
        '
        Me.dtpSelectDatum.Location = New System.Drawing.Point(620, 36)
        Me.dtpSelectDatum.Name = "dtpSelectDatum"
        Me.dtpSelectDatum.Size = New System.Drawing.Size(170, 20)
        Me.dtpSelectDatum.TabIndex = 5
        '
        'btnSearchDatum
        '
        Me.btnSearchDatum.Location = New System.Drawing.Point(623, 61)
        Me.btnSearchDatum.Name = "btnSearchDatum"
        Me.btnSearchDatum.Size = New System.Drawing.Size(170, 23)
        Me.btnSearchDatum.TabIndex = 6
        Me.btnSearchDatum.Text = "Претражи по датуму"
        Me.btnSearchDatum.UseVisualStyleBackColor = True
        '
        'btnSearchBroj
        '
        Me.btnSearchBroj.Location = New System.Drawing.Point(444, 61)
        Me.btnSearchBroj.Name = "btnSearchBroj"
        Me.btnSearchBroj.Size = New System.Drawing.Size(170, 23)
        Me.btnSearchBroj.TabIndex = 7
        Me.btnSearchBroj.Text = "Претражи по броју"
        Me.btnSearchBroj.UseVisualStyleBackColor = True
        '
        'btnPrviRekord
        '
        Me.btnPrviRekord.Location = New System.Drawing.Point(802, 36)
        Me.btnPrviRekord.Name = "btnPrviRekord"
        Me.btnPrviRekord.Size = New System.Drawing.Size(48, 48)
        Me.btnPrviRekord.TabIndex = 8
        Me.btnPrviRekord.Text = "< <"
        Me.btnPrviRekord.UseVisualStyleBackColor = True
        '
        'btnPredhodniRekord
        '
        Me.btnPredhodniRekord.Location = New System.Drawing.Point(859, 36)
        Me.btnPredhodniRekord.Name = "btnPredhodniRekord"
        Me.btnPredhodniRekord.Size = New System.Drawing.Size(48, 48)
        Me.btnPredhodniRekord.TabIndex = 9
        Me.btnPredhodniRekord.Text = "<"
        Me.btnPredhodniRekord.UseVisualStyleBackColor = True
        '
        'btnSledeciRekord
        '
        Me.btnSledeciRekord.Location = New System.Drawing.Point(916, 36)
        Me.btnSledeciRekord.Name = "btnSledeciRekord"
        Me.btnSledeciRekord.Size = New System.Drawing.Size(48, 48)
        Me.btnSledeciRekord.TabIndex = 10
        Me.btnSledeciRekord.Text = ">"
        Me.btnSledeciRekord.UseVisualStyleBackColor = True
        '
        'btnPoslednjiRekord
        '
        Me.btnPoslednjiRekord.Location = New System.Drawing.Point(973, 36)
        Me.btnPoslednjiRekord.Name = "btnPoslednjiRekord"
        Me.btnPoslednjiRekord.Size = New System.Drawing.Size(48, 48)
        Me.btnPoslednjiRekord.TabIndex = 11
        Me.btnPoslednjiRekord.Text = "> >"
        Me.btnPoslednjiRekord.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 18)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Датум:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 18)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Број:"
        '
        'txtInsertBroj
        '
        Me.txtInsertBroj.Location = New System.Drawing.Point(11, 75)
        Me.txtInsertBroj.Name = "txtInsertBroj"
        Me.txtInsertBroj.Size = New System.Drawing.Size(170, 20)
        Me.txtInsertBroj.TabIndex = 15
        '
        'dtpInsertDatum
        '
        Me.dtpInsertDatum.Location = New System.Drawing.Point(11, 115)
        Me.dtpInsertDatum.Name = "dtpInsertDatum"
        Me.dtpInsertDatum.Size = New System.Drawing.Size(170, 20)
        Me.dtpInsertDatum.TabIndex = 16
        '
        'lblUnosMemorandum
        '
        Me.lblUnosMemorandum.AutoSize = True
        Me.lblUnosMemorandum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUnosMemorandum.Location = New System.Drawing.Point(11, 37)
        Me.lblUnosMemorandum.Name = "lblUnosMemorandum"
        Me.lblUnosMemorandum.Size = New System.Drawing.Size(166, 18)
        Me.lblUnosMemorandum.TabIndex = 17
        Me.lblUnosMemorandum.Text = "Унос новог документа"
        '
        'btnInsertMemorandum
        '
        Me.btnInsertMemorandum.Location = New System.Drawing.Point(11, 170)
        Me.btnInsertMemorandum.Name = "btnInsertMemorandum"
        Me.btnInsertMemorandum.Size = New System.Drawing.Size(170, 23)
        Me.btnInsertMemorandum.TabIndex = 18
        Me.btnInsertMemorandum.Text = "Сними"
        Me.btnInsertMemorandum.UseVisualStyleBackColor = True
        '
        'pnlIzvestaj
        '
        Me.pnlIzvestaj.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.pnlIzvestaj.Controls.Add(Me.lblDatum)
        Me.pnlIzvestaj.Controls.Add(Me.lblBroj)
        Me.pnlIzvestaj.Controls.Add(Me.Label1)
        Me.pnlIzvestaj.Controls.Add(Me.Label2)
        Me.pnlIzvestaj.Location = New System.Drawing.Point(12, 29)
        Me.pnlIzvestaj.Name = "pnlIzvestaj"
        Me.pnlIzvestaj.Size = New System.Drawing.Size(200, 55)
        Me.pnlIzvestaj.TabIndex = 20
        '
        'pnlObradaPodataka
        '
        Me.pnlObradaPodataka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlObradaPodataka.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.pnlObradaPodataka.Controls.Add(Me.lblBrojDokumenata)
        Me.pnlObradaPodataka.Controls.Add(Me.btnResetMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.btnAddMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.btnDeleteMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.Label8)
        Me.pnlObradaPodataka.Controls.Add(Me.Label9)
        Me.pnlObradaPodataka.Controls.Add(Me.txtSelectBrojDelete)
        Me.pnlObradaPodataka.Controls.Add(Me.Label10)
        Me.pnlObradaPodataka.Controls.Add(Me.dtpSelectDatumDelete)
        Me.pnlObradaPodataka.Controls.Add(Me.btnUpdateMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.Label5)
        Me.pnlObradaPodataka.Controls.Add(Me.Label6)
        Me.pnlObradaPodataka.Controls.Add(Me.txtSelectBrojUpdate)
        Me.pnlObradaPodataka.Controls.Add(Me.Label7)
        Me.pnlObradaPodataka.Controls.Add(Me.dtpSelectDatumUpdate)
        Me.pnlObradaPodataka.Controls.Add(Me.btnInsertMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.Label3)
        Me.pnlObradaPodataka.Controls.Add(Me.Label4)
        Me.pnlObradaPodataka.Controls.Add(Me.txtInsertBroj)
        Me.pnlObradaPodataka.Controls.Add(Me.lblUnosMemorandum)
        Me.pnlObradaPodataka.Controls.Add(Me.dtpInsertDatum)
        Me.pnlObradaPodataka.Location = New System.Drawing.Point(12, 90)
        Me.pnlObradaPodataka.Name = "pnlObradaPodataka"
        Me.pnlObradaPodataka.Size = New System.Drawing.Size(200, 558)
        Me.pnlObradaPodataka.TabIndex = 21
        '
        'lblBrojDokumenata
        '
        Me.lblBrojDokumenata.AutoSize = True
        Me.lblBrojDokumenata.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblBrojDokumenata.Location = New System.Drawing.Point(11, 10)
        Me.lblBrojDokumenata.Name = "lblBrojDokumenata"
        Me.lblBrojDokumenata.Size = New System.Drawing.Size(121, 18)
        Me.lblBrojDokumenata.TabIndex = 36
        Me.lblBrojDokumenata.Text = "Број документа:"
        '
        'btnResetMemorandum
        '
        Me.btnResetMemorandum.Location = New System.Drawing.Point(97, 141)
        Me.btnResetMemorandum.Name = "btnResetMemorandum"
        Me.btnResetMemorandum.Size = New System.Drawing.Size(84, 23)
        Me.btnResetMemorandum.TabIndex = 35
        Me.btnResetMemorandum.Text = "Поништи"
        Me.btnResetMemorandum.UseVisualStyleBackColor = True
        '
        'btnAddMemorandum
        '
        Me.btnAddMemorandum.Location = New System.Drawing.Point(11, 141)
        Me.btnAddMemorandum.Name = "btnAddMemorandum"
        Me.btnAddMemorandum.Size = New System.Drawing.Size(80, 23)
        Me.btnAddMemorandum.TabIndex = 34
        Me.btnAddMemorandum.Text = "Додај"
        Me.btnAddMemorandum.UseVisualStyleBackColor = True
        '
        'btnDeleteMemorandum
        '
        Me.btnDeleteMemorandum.Location = New System.Drawing.Point(11, 449)
        Me.btnDeleteMemorandum.Name = "btnDeleteMemorandum"
        Me.btnDeleteMemorandum.Size = New System.Drawing.Size(170, 23)
        Me.btnDeleteMemorandum.TabIndex = 30
        Me.btnDeleteMemorandum.Text = "Избриши"
        Me.btnDeleteMemorandum.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 404)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 18)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Датум:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 364)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 18)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Број:"
        '
        'txtSelectBrojDelete
        '
        Me.txtSelectBrojDelete.Location = New System.Drawing.Point(11, 383)
        Me.txtSelectBrojDelete.Name = "txtSelectBrojDelete"
        Me.txtSelectBrojDelete.Size = New System.Drawing.Size(170, 20)
        Me.txtSelectBrojDelete.TabIndex = 27
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 345)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(149, 18)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Брисање документа"
        '
        'dtpSelectDatumDelete
        '
        Me.dtpSelectDatumDelete.Location = New System.Drawing.Point(11, 423)
        Me.dtpSelectDatumDelete.Name = "dtpSelectDatumDelete"
        Me.dtpSelectDatumDelete.Size = New System.Drawing.Size(170, 20)
        Me.dtpSelectDatumDelete.TabIndex = 28
        '
        'btnUpdateMemorandum
        '
        Me.btnUpdateMemorandum.Location = New System.Drawing.Point(11, 307)
        Me.btnUpdateMemorandum.Name = "btnUpdateMemorandum"
        Me.btnUpdateMemorandum.Size = New System.Drawing.Size(170, 23)
        Me.btnUpdateMemorandum.TabIndex = 24
        Me.btnUpdateMemorandum.Text = "Измени"
        Me.btnUpdateMemorandum.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 262)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 18)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Датум:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 18)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Број:"
        '
        'txtSelectBrojUpdate
        '
        Me.txtSelectBrojUpdate.Location = New System.Drawing.Point(11, 241)
        Me.txtSelectBrojUpdate.Name = "txtSelectBrojUpdate"
        Me.txtSelectBrojUpdate.Size = New System.Drawing.Size(170, 20)
        Me.txtSelectBrojUpdate.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 18)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Измена документа"
        '
        'dtpSelectDatumUpdate
        '
        Me.dtpSelectDatumUpdate.Location = New System.Drawing.Point(11, 281)
        Me.dtpSelectDatumUpdate.Name = "dtpSelectDatumUpdate"
        Me.dtpSelectDatumUpdate.Size = New System.Drawing.Size(170, 20)
        Me.dtpSelectDatumUpdate.TabIndex = 22
        '
        'dgvBIRACI
        '
        Me.dgvBIRACI.AllowUserToAddRows = False
        Me.dgvBIRACI.AllowUserToOrderColumns = True
        Me.dgvBIRACI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBIRACI.AutoGenerateColumns = False
        Me.dgvBIRACI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBIRACI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.ZaglavljeIDDataGridViewTextBoxColumn, Me.ImeDataGridViewTextBoxColumn, Me.PrezimeDataGridViewTextBoxColumn, Me.ImeRoditeljaDataGridViewTextBoxColumn, Me.JMBGDataGridViewTextBoxColumn, Me.MestoRodjenjaDataGridViewTextBoxColumn, Me.UlicaBrojDataGridViewTextBoxColumn, Me.PostanskiBrojDataGridViewTextBoxColumn, Me.MestoDataGridViewTextBoxColumn, Me.BirackoMestoDataGridViewTextBoxColumn, Me.TekuciBrojDataGridViewTextBoxColumn})
        Me.dgvBIRACI.DataSource = Me.BIRACIBindingSource
        Me.dgvBIRACI.Location = New System.Drawing.Point(218, 90)
        Me.dgvBIRACI.Name = "dgvBIRACI"
        Me.dgvBIRACI.Size = New System.Drawing.Size(1054, 558)
        Me.dgvBIRACI.TabIndex = 24
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        DataGridViewCellStyle1.Format = "000"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.IDDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.IDDataGridViewTextBoxColumn.FillWeight = 250.0!
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.Visible = False
        Me.IDDataGridViewTextBoxColumn.Width = 150
        '
        'ZaglavljeIDDataGridViewTextBoxColumn
        '
        Me.ZaglavljeIDDataGridViewTextBoxColumn.DataPropertyName = "ZaglavljeID"
        Me.ZaglavljeIDDataGridViewTextBoxColumn.HeaderText = "ZaglavljeID"
        Me.ZaglavljeIDDataGridViewTextBoxColumn.Name = "ZaglavljeIDDataGridViewTextBoxColumn"
        Me.ZaglavljeIDDataGridViewTextBoxColumn.Visible = False
        '
        'ImeDataGridViewTextBoxColumn
        '
        Me.ImeDataGridViewTextBoxColumn.DataPropertyName = "Ime"
        Me.ImeDataGridViewTextBoxColumn.HeaderText = "Ime"
        Me.ImeDataGridViewTextBoxColumn.Name = "ImeDataGridViewTextBoxColumn"
        '
        'PrezimeDataGridViewTextBoxColumn
        '
        Me.PrezimeDataGridViewTextBoxColumn.DataPropertyName = "Prezime"
        Me.PrezimeDataGridViewTextBoxColumn.HeaderText = "Prezime"
        Me.PrezimeDataGridViewTextBoxColumn.Name = "PrezimeDataGridViewTextBoxColumn"
        '
        'ImeRoditeljaDataGridViewTextBoxColumn
        '
        Me.ImeRoditeljaDataGridViewTextBoxColumn.DataPropertyName = "ImeRoditelja"
        Me.ImeRoditeljaDataGridViewTextBoxColumn.HeaderText = "ImeRoditelja"
        Me.ImeRoditeljaDataGridViewTextBoxColumn.Name = "ImeRoditeljaDataGridViewTextBoxColumn"
        '
        'JMBGDataGridViewTextBoxColumn
        '
        Me.JMBGDataGridViewTextBoxColumn.DataPropertyName = "JMBG"
        Me.JMBGDataGridViewTextBoxColumn.HeaderText = "JMBG"
        Me.JMBGDataGridViewTextBoxColumn.Name = "JMBGDataGridViewTextBoxColumn"
        Me.JMBGDataGridViewTextBoxColumn.Width = 50
        '
        'MestoRodjenjaDataGridViewTextBoxColumn
        '
        Me.MestoRodjenjaDataGridViewTextBoxColumn.DataPropertyName = "MestoRodjenja"
        Me.MestoRodjenjaDataGridViewTextBoxColumn.HeaderText = "MestoRodjenja"
        Me.MestoRodjenjaDataGridViewTextBoxColumn.Name = "MestoRodjenjaDataGridViewTextBoxColumn"
        '
        'UlicaBrojDataGridViewTextBoxColumn
        '
        Me.UlicaBrojDataGridViewTextBoxColumn.DataPropertyName = "UlicaBroj"
        Me.UlicaBrojDataGridViewTextBoxColumn.HeaderText = "UlicaBroj"
        Me.UlicaBrojDataGridViewTextBoxColumn.Name = "UlicaBrojDataGridViewTextBoxColumn"
        '
        'PostanskiBrojDataGridViewTextBoxColumn
        '
        Me.PostanskiBrojDataGridViewTextBoxColumn.DataPropertyName = "PostanskiBroj"
        Me.PostanskiBrojDataGridViewTextBoxColumn.HeaderText = "PostanskiBroj"
        Me.PostanskiBrojDataGridViewTextBoxColumn.Name = "PostanskiBrojDataGridViewTextBoxColumn"
        '
        'MestoDataGridViewTextBoxColumn
        '
        Me.MestoDataGridViewTextBoxColumn.DataPropertyName = "Mesto"
        Me.MestoDataGridViewTextBoxColumn.HeaderText = "Mesto"
        Me.MestoDataGridViewTextBoxColumn.Name = "MestoDataGridViewTextBoxColumn"
        '
        'BirackoMestoDataGridViewTextBoxColumn
        '
        Me.BirackoMestoDataGridViewTextBoxColumn.DataPropertyName = "BirackoMesto"
        DataGridViewCellStyle2.Format = "###"
        Me.BirackoMestoDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.BirackoMestoDataGridViewTextBoxColumn.HeaderText = "BirackoMesto"
        Me.BirackoMestoDataGridViewTextBoxColumn.Name = "BirackoMestoDataGridViewTextBoxColumn"
        '
        'TekuciBrojDataGridViewTextBoxColumn
        '
        Me.TekuciBrojDataGridViewTextBoxColumn.DataPropertyName = "TekuciBroj"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.Format = "####/####"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TekuciBrojDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TekuciBrojDataGridViewTextBoxColumn.HeaderText = "TekuciBroj"
        Me.TekuciBrojDataGridViewTextBoxColumn.Name = "TekuciBrojDataGridViewTextBoxColumn"
        '
        'BIRACIBindingSource
        '
        Me.BIRACIBindingSource.DataMember = "BIRACI"
        Me.BIRACIBindingSource.DataSource = Me.DBDataSet
        '
        'DBDataSet
        '
        Me.DBDataSet.DataSetName = "DBDataSet"
        Me.DBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BIRACITableAdapter
        '
        Me.BIRACITableAdapter.ClearBeforeFill = True
        '
        'btnUpdateBiraci
        '
        Me.btnUpdateBiraci.BackgroundImage = CType(resources.GetObject("btnUpdateBiraci.BackgroundImage"), System.Drawing.Image)
        Me.btnUpdateBiraci.Location = New System.Drawing.Point(384, 36)
        Me.btnUpdateBiraci.Name = "btnUpdateBiraci"
        Me.btnUpdateBiraci.Size = New System.Drawing.Size(48, 48)
        Me.btnUpdateBiraci.TabIndex = 25
        Me.btnUpdateBiraci.UseVisualStyleBackColor = True
        '
        'btnDeleteBiraci
        '
        Me.btnDeleteBiraci.BackgroundImage = CType(resources.GetObject("btnDeleteBiraci.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteBiraci.Location = New System.Drawing.Point(330, 36)
        Me.btnDeleteBiraci.Name = "btnDeleteBiraci"
        Me.btnDeleteBiraci.Size = New System.Drawing.Size(48, 48)
        Me.btnDeleteBiraci.TabIndex = 26
        Me.btnDeleteBiraci.UseVisualStyleBackColor = True
        '
        'btnInsertBiraci
        '
        Me.btnInsertBiraci.BackgroundImage = CType(resources.GetObject("btnInsertBiraci.BackgroundImage"), System.Drawing.Image)
        Me.btnInsertBiraci.Location = New System.Drawing.Point(276, 36)
        Me.btnInsertBiraci.Name = "btnInsertBiraci"
        Me.btnInsertBiraci.Size = New System.Drawing.Size(48, 48)
        Me.btnInsertBiraci.TabIndex = 27
        Me.btnInsertBiraci.UseVisualStyleBackColor = True
        '
        'btnIzvestaj
        '
        Me.btnIzvestaj.BackgroundImage = CType(resources.GetObject("btnIzvestaj.BackgroundImage"), System.Drawing.Image)
        Me.btnIzvestaj.Location = New System.Drawing.Point(222, 36)
        Me.btnIzvestaj.Name = "btnIzvestaj"
        Me.btnIzvestaj.Size = New System.Drawing.Size(48, 48)
        Me.btnIzvestaj.TabIndex = 28
        Me.btnIzvestaj.UseVisualStyleBackColor = True
        '
        'Memorandumi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 662)
        Me.Controls.Add(Me.btnIzvestaj)
        Me.Controls.Add(Me.btnInsertBiraci)
        Me.Controls.Add(Me.btnDeleteBiraci)
        Me.Controls.Add(Me.btnUpdateBiraci)
        Me.Controls.Add(Me.dgvBIRACI)
        Me.Controls.Add(Me.pnlObradaPodataka)
        Me.Controls.Add(Me.pnlIzvestaj)
        Me.Controls.Add(Me.btnPoslednjiRekord)
        Me.Controls.Add(Me.btnSledeciRekord)
        Me.Controls.Add(Me.btnPredhodniRekord)
        Me.Controls.Add(Me.btnPrviRekord)
        Me.Controls.Add(Me.btnSearchBroj)
        Me.Controls.Add(Me.btnSearchDatum)
        Me.Controls.Add(Me.dtpSelectDatum)
        Me.Controls.Add(Me.txtSelectBroj)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Memorandumi"
        Me.Text = "Унос података о пунолетним лицима"
        Me.pnlIzvestaj.ResumeLayout(False)
        Me.pnlIzvestaj.PerformLayout()
        Me.pnlObradaPodataka.ResumeLayout(False)
        Me.pnlObradaPodataka.PerformLayout()
        CType(Me.dgvBIRACI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BIRACIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBroj As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSelectBroj As System.Windows.Forms.TextBox
    Friend WithEvents dtpSelectDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearchDatum As System.Windows.Forms.Button
    Friend WithEvents btnSearchBroj As System.Windows.Forms.Button
    Friend WithEvents btnPrviRekord As System.Windows.Forms.Button
    Friend WithEvents btnPredhodniRekord As System.Windows.Forms.Button
    Friend WithEvents btnSledeciRekord As System.Windows.Forms.Button
    Friend WithEvents btnPoslednjiRekord As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInsertBroj As System.Windows.Forms.TextBox
    Friend WithEvents dtpInsertDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblUnosMemorandum As System.Windows.Forms.Label
    Friend WithEvents btnInsertMemorandum As System.Windows.Forms.Button
    Friend WithEvents pnlIzvestaj As System.Windows.Forms.Panel
    Friend WithEvents pnlObradaPodataka As System.Windows.Forms.Panel
    Friend WithEvents btnUpdateMemorandum As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSelectBrojUpdate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpSelectDatumUpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnDeleteMemorandum As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSelectBrojDelete As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpSelectDatumDelete As System.Windows.Forms.DateTimePicker
    Friend WithEvents DBDataSet As Dokumenti.DBDataSet
    Friend WithEvents btnAddMemorandum As System.Windows.Forms.Button
    Friend WithEvents btnResetMemorandum As System.Windows.Forms.Button
    Friend WithEvents lblBrojDokumenata As System.Windows.Forms.Label
    Friend WithEvents dgvBIRACI As System.Windows.Forms.DataGridView
    Friend WithEvents BIRACIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BIRACITableAdapter As Dokumenti.DBDataSetTableAdapters.BIRACITableAdapter
    Friend WithEvents btnUpdateBiraci As System.Windows.Forms.Button
    Friend WithEvents btnDeleteBiraci As System.Windows.Forms.Button
    Friend WithEvents btnInsertBiraci As System.Windows.Forms.Button
    Friend WithEvents btnIzvestaj As System.Windows.Forms.Button
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZaglavljeIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrezimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImeRoditeljaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JMBGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MestoRodjenjaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UlicaBrojDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PostanskiBrojDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MestoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BirackoMestoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TekuciBrojDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
