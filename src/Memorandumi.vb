' Keeps document rows (MEMORANDUMI) in an Access database, together with the voter rows (BIRACI)
' linked to each one. Connect sets the connection string. RefreshRecords reloads every document
' into dsMemorandumi and sets the current index to the last row. NavigateRecords shows the row at
' that index and loads the voter grid for that row's ID. Navigation, search, insert, update and
' delete handlers either move countRowsMemorandumi or change the data, then rerun one or both
' routines, so the index, the shown fields and memorandumID stay in step. Documents are saved
' through daDokumenti with a command builder; voters go through the typed DBDataSet and
' BIRACITableAdapter.
Imports System.Data.OleDb

Public Class Memorandumi

    ' Connection
    Dim con As New OleDbConnection
    ''' <summary>
    ''' The one connection shared by every query in the form; each routine opens it and closes it
    ''' again around its own work.
    ''' </summary>
    Dim dbProvider As String
    Dim dbSource As String

    ' Datasets and data adapters
    Dim dsMemorandumi As New DataSet
    Dim dsAdrese As New DataSet
    Dim dsBiraci As New DataSet
    ''' <summary>
    ''' daDokumenti is rebuilt on each RefreshRecords and is reused by update, insert and delete,
    ''' which write the in-memory table back through it.
    ''' </summary>
    Dim daDokumenti, daBiraci As OleDbDataAdapter

    ' Strings for SQL statements
    Dim sqlMemorandumi, sqlBiraci As String

    ' Integers for setting and getting the number of records
    Dim countRowsMemorandumi, maxRowsMemorandumi As Integer
    ''' <summary>
    ''' ID of the document currently shown. NavigateRecords and both searches set it. The voter
    ''' grid, the voter delete and the forms opened from here all read it.
    ''' </summary>
    Dim memorandumID As Integer

    Private Sub Memorandumi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Connect()
        Call RefreshRecords()
        Call NavigateRecords()
        ' Insert stays off until Add switches the form into entry mode.
        btnInsertMemorandum.Enabled = False
    End Sub

    ' Pozivanje metoda spolja
    Public Sub ReloadRecords()

        ' Runs the same three steps as Load, so the display lands on the last document again,
        ' because RefreshRecords resets the index.
        Call Connect()
        Call RefreshRecords()
        Call NavigateRecords()

    End Sub

    ' Connect
    Private Sub Connect()
        dbProvider = "Provider=Microsoft.ACE.OLEDB.12.0;"
        ' ADO.NET replaces |DataDirectory| with the application's data directory at run time.
        dbSource = "Data Source=|DataDirectory|\DB.accdb"

        con.ConnectionString = dbProvider & dbSource
    End Sub


    ' Refresh records
    Private Sub RefreshRecords()
        ' The connection is opened once, so both fills use it, and it is closed right after.
        con.Open()

        sqlMemorandumi = "SELECT * FROM MEMORANDUMI"
        daDokumenti = New OleDbDataAdapter(sqlMemorandumi, con)
        ' Clearing first stops rows from an earlier load staying next to the freshly read ones.
        dsMemorandumi.Clear()
        daDokumenti.Fill(dsMemorandumi, "DataAdapterNameMemorandumi")

        sqlBiraci = "SELECT * FROM BIRACI"
        daBiraci = New OleDbDataAdapter(sqlBiraci, con)
        dsBiraci.Clear()
        daBiraci.Fill(dsBiraci, "DataAdapterNameBiraci")

        con.Close()

        ' Getting the number of records
        ' Comment: As long as there are no records in the Tables,
        ' any attempt to get the total number of records will fail

        maxRowsMemorandumi = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows.Count
        ' Starts on the last row. For example, 5 rows give index 4. With no rows the index becomes
        ' -1, and NavigateRecords, update and delete then show and change no document.
        countRowsMemorandumi = maxRowsMemorandumi - 1

        ' Podaci o broju dokumenata
        lblBrojDokumenata.Text = "Број докумената: " & maxRowsMemorandumi

    End Sub

    ' Filling the data
    Private Sub NavigateRecords()

        ' With no documents there is no row to show.
        If maxRowsMemorandumi > 0 Then
            ' Čuvam podatak o ID memorandumu
            memorandumID = Integer.Parse(dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(0))

            ' Prikazivanje podataka o memorandumu
            lblBroj.Text = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(1)
            ' Columns are read by position: 0 is the ID, 1 the number (Broj) and 2 the date
            ' (Datum).
            lblDatum.Text = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(2)

            ' Memorandum search
            txtSelectBroj.Text = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(1)
            dtpSelectDatum.Value = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(2)

            ' Memorandum update
            txtSelectBrojUpdate.Text = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(1)
            dtpSelectDatumUpdate.Value = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(2)

            ' Memorandum delete
            txtSelectBrojDelete.Text = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(1)
            dtpSelectDatumDelete.Value = dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(2)
        End If

        ' Prikazivanje podataka o biracima

        Try
            ' With no documents, memorandumID keeps its earlier value (0 on the first load), and
            ' the voter grid is filled for that value.
            Me.BIRACITableAdapter.FillBy(Me.DBDataSet.BIRACI, memorandumID)

            ' Flagovanje BindingManagera, da bi se dodao novi zapis
            Dim NewRow = DBDataSet.BIRACI.NewBIRACIRow
            ' The blank row already carries the current document's ID. Values typed into it in the
            ' grid are therefore inserted under that document when the voter Update runs.
            NewRow.ZaglavljeID = memorandumID

            Me.DBDataSet.BIRACI.Rows.Add(NewRow)

        Catch ex As System.Exception

            MsgBox(ex.Message)

        End Try

        ' These buttons are enabled even when filling the grid failed and the error was only
        ' shown.
        btnInsertBiraci.Enabled = True
        btnUpdateBiraci.Enabled = True
        btnDeleteBiraci.Enabled = True


    End Sub

    ' Navigation buttons
    Private Sub btnSledeciRekord_Click(sender As Object, e As EventArgs) Handles btnSledeciRekord.Click

        ' With no documents both sides are -1, so this shows the "no more documents" message
        ' instead of moving.
        If countRowsMemorandumi <> maxRowsMemorandumi - 1 Then

            countRowsMemorandumi += 1
            Call NavigateRecords()
        Else
            MsgBox("Нема више докумената!")
        End If

    End Sub

    ''' <summary>
    ''' Index -1 means the table is empty. Index 0 means the first document is already shown.
    ''' </summary>
    Private Sub btnPredhodniRekord_Click(sender As Object, e As EventArgs) Handles btnPredhodniRekord.Click

        If countRowsMemorandumi > 0 Then

            countRowsMemorandumi -= 1
            Call NavigateRecords()

        ElseIf countRowsMemorandumi = -1 Then
            MsgBox("Нема више докумената!")
        ElseIf countRowsMemorandumi = 0 Then
            MsgBox("Први документ!")
        End If

    End Sub

    ''' <summary>
    ''' Jumps to the last index. The button does nothing when that row is already shown or the table
    ''' is empty.
    ''' </summary>
    Private Sub btnPoslednjiRekord_Click(sender As Object, e As EventArgs) Handles btnPoslednjiRekord.Click

        If countRowsMemorandumi <> maxRowsMemorandumi - 1 Then

            countRowsMemorandumi = maxRowsMemorandumi - 1
            Call NavigateRecords()
        End If

    End Sub

    ''' <summary>
    ''' With an empty table this sets the index to 0, but NavigateRecords shows nothing because
    ''' maxRowsMemorandumi is 0.
    ''' </summary>
    Private Sub btnPrviRekord_Click(sender As Object, e As EventArgs) Handles btnPrviRekord.Click

        If (countRowsMemorandumi <> 0) Then


            countRowsMemorandumi = 0
            Call NavigateRecords()

        End If


    End Sub

    ' Memorandum UPDATE
    Private Sub btnUpdateMemorandum_Click(sender As Object, e As EventArgs) Handles btnUpdateMemorandum.Click

        ' With no documents there is no row to change.
        If maxRowsMemorandumi = 0 Then

            ' Without this check the row lookup below would use index -1.
            Exit Sub

        End If

        ' The string is parsed back with the same culture.
        Dim datum As String = dtpSelectDatumUpdate.Value.ToString("d", System.Globalization.CultureInfo.CreateSpecificCulture("sr-Latn-RS"))
        ' Building the command builder on the adapter lets Update generate the UPDATE, INSERT and
        ' DELETE commands from its SELECT, even though cb is never used again.
        Dim cb As New OleDbCommandBuilder(daDokumenti)

        ' Update vrednosti u DataTable

        dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(1) = txtSelectBrojUpdate.Text

        ' Formatting with "d" and parsing back drops the time of day, so a picker value in the
        ' afternoon is stored as midnight of the same day. The date search depends on this.
        dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi)(2) = DateTime.Parse(datum, System.Globalization.CultureInfo.CreateSpecificCulture("sr-Latn-RS"))

        ' Update vrednosti u originalnoj bazi
        daDokumenti.Update(dsMemorandumi, "DataAdapterNameMemorandumi")

        ' NavigateRecords below shows the saved values and reloads the voter grid for the same
        ' document.
        MsgBox("Подаци о документу су измењени!")

        ' Ažuriranje podataka
        Call NavigateRecords()

    End Sub

    ' Memorandum ADD
    Private Sub btnAddMemorandum_Click(sender As Object, e As EventArgs) Handles btnAddMemorandum.Click

        ' Entry mode: only Insert (and Reset) stay usable while a new document is being typed.
        btnAddMemorandum.Enabled = False
        btnDeleteMemorandum.Enabled = False
        btnInsertMemorandum.Enabled = True
        btnSearchBroj.Enabled = False
        btnSearchDatum.Enabled = False
        btnUpdateMemorandum.Enabled = False

        txtInsertBroj.Clear()
        dtpInsertDatum.ResetText()

        ' RefreshRecords below sets the index to the last row again, so the form ends on the last
        ' document.
        countRowsMemorandumi = 0


        Call RefreshRecords()
        Call NavigateRecords()

    End Sub

    ''' <summary>
    ''' Leaves entry mode. It restores the buttons and shows the first document without reloading
    ''' from the database.
    ''' </summary>
    Private Sub btnResetMemorandum_Click(sender As Object, e As EventArgs) Handles btnResetMemorandum.Click

        btnAddMemorandum.Enabled = True
        btnDeleteMemorandum.Enabled = True
        btnInsertMemorandum.Enabled = False
        btnSearchBroj.Enabled = True
        btnSearchDatum.Enabled = True
        btnUpdateMemorandum.Enabled = True

        txtInsertBroj.Clear()
        dtpInsertDatum.ResetText()
        countRowsMemorandumi = 0
        Call NavigateRecords()

    End Sub


    Private Sub btnInsertMemorandum_Click(sender As Object, e As EventArgs) Handles btnInsertMemorandum.Click

        Dim message As String = ""

        Dim cb As New OleDbCommandBuilder(daDokumenti)
        ' Same round trip through the sr-Latn-RS short date format as in update, so the stored
        ' date is midnight.
        Dim datum As String = dtpInsertDatum.Value.ToString("d", System.Globalization.CultureInfo.CreateSpecificCulture("sr-Latn-RS"))

        ' An empty number stores nothing and only shows a message.
        If txtInsertBroj.Text <> "" Then

            Dim newRow As DataRow = dsMemorandumi.Tables("DataAdapterNameMemorandumi").NewRow()
            newRow("Broj") = txtInsertBroj.Text
            newRow("Datum") = DateTime.Parse(datum, System.Globalization.CultureInfo.CreateSpecificCulture("sr-Latn-RS"))
            dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows.Add(newRow)

            ' Both counters are recomputed by RefreshRecords below.
            maxRowsMemorandumi -= 1
            countRowsMemorandumi = 0

            Try
                daDokumenti.Update(dsMemorandumi, "DataAdapterNameMemorandumi")
                MsgBox("Нови документ је формиран ! ")

            Catch ex As System.Exception
                MsgBox("Дошло је до грешке ! " & vbCrLf & "Нови документ није формиран ! ")
            End Try

            ' The reload clears the dataset, so a row that failed to save does not stay on screen.
            ' The form ends on the last document.
            Call RefreshRecords()
            Call NavigateRecords()

            btnAddMemorandum.Enabled = True
            btnDeleteMemorandum.Enabled = True
            btnInsertMemorandum.Enabled = False
            btnSearchBroj.Enabled = True
            btnSearchDatum.Enabled = True
            btnUpdateMemorandum.Enabled = True

            txtInsertBroj.Clear()
            dtpInsertDatum.ResetText()

        Else
            message = "Нови документ није формиран ! " & vbCrLf & "Нисте унели број документа ! "
            MsgBox(message)
        End If

    End Sub

    ' Memorandum REMOVE
    Private Sub btnDeleteMemorandum_Click(sender As Object, e As EventArgs) Handles btnDeleteMemorandum.Click
        ' Brisanje zaglavlja mora da dovede do brisanja svih biraca koji se odnose na to zaglavlje
        If MessageBox.Show("Да ли желите да избришете овај документ?", "Брисање документа", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
            ' Choosing No only shows a message. Yes on an empty table does nothing.
            MsgBox("Брисање овог документа је отказано!")
        ElseIf maxRowsMemorandumi > 0 Then
            Dim cb As New OleDbCommandBuilder(daDokumenti)
            ' This only marks the row as deleted. The database row is removed by the Update
            ' further down.
            dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(countRowsMemorandumi).Delete()
            Try
                ' The voters are deleted first through their own query, using memorandumID. That
                ' is the ID NavigateRecords read from this same row. A failure here is shown, but
                ' the document delete still goes ahead.
                BIRACITableAdapter.DeleteBIRACI(memorandumID)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            maxRowsMemorandumi -= 1
            countRowsMemorandumi = 0
            ' Sends the pending DELETE through the command builder's generated command.
            daDokumenti.Update(dsMemorandumi, "DataAdapterNameMemorandumi")
            Call RefreshRecords()
            Call NavigateRecords()
        End If
    End Sub

    ' Biraci UPDATE
    Private Sub btnUpdateBiraci_Click(sender As Object, e As EventArgs) Handles btnUpdateBiraci.Click
        Try
            ' Validate and EndEdit push pending grid edits into the DataRows before Update writes
            ' the added, changed and deleted voter rows.
            Me.Validate()
            Me.BIRACIBindingSource.EndEdit()
            Me.BIRACITableAdapter.Update(Me.DBDataSet.BIRACI)
            MsgBox("Подаци о бирачима су снимљени ! ")
            ' Reloads the grid for the same document and adds a fresh blank row.
            Call NavigateRecords()
        Catch ex As Exception
            ' Every exception from the three steps above ends here with the invalid-values
            ' message.
            MsgBox("Грешка ! Подаци о бирачима нису снимљени ! " & vbCrLf & "Вредности које сте унели нису валидне ! ")
        End Try
    End Sub

    ' Biraci ADD
    Private Sub btnInsertBiraci_Click(sender As Object, e As EventArgs) Handles btnInsertBiraci.Click

        ' The Biraci form receives the document ID through its label before it is shown. This form
        ' is then hidden.
        Biraci.lblMemorandumID.Text = memorandumID
        Call NavigateRecords()

        Biraci.Show()
        Me.Hide()

    End Sub

    ' Biraci DELETE
    Private Sub btnDeleteBiraci_Click(sender As Object, e As EventArgs) Handles btnDeleteBiraci.Click
        Try
            ' The last grid row is excluded, so the trailing blank entry row is never removed.
            If dgvBIRACI.SelectedRows.Count > 0 AndAlso _
            dgvBIRACI.SelectedRows(0).Index <> dgvBIRACI.Rows.Count - 1 Then
                ' Removing the row through the grid's binding source deletes its DataRow, and the
                ' Update below sends that delete to the database.
                BIRACIBindingSource.RemoveAt(dgvBIRACI.SelectedRows(0).Index)
                Me.BIRACITableAdapter.Update(Me.DBDataSet.BIRACI)
            End If
        Catch ex As Exception
            MsgBox("Није могуће избрисати празан запис ! ")
        End Try
    End Sub

    ' Search

    ' Broj
    Private Sub btnSearchBroj_Click(sender As Object, e As EventArgs) Handles btnSearchBroj.Click

        Dim memorandumSearch As New DataSet

        ' Calling Connect before opening is harmless here, because the connection is closed at
        ' this point.
        Call Connect()
        con.Open()

        Try
            ' OLE DB parameters are positional: the ? takes the first added parameter, whatever
            ' name it has.
            Dim SELECTstringBroj = "SELECT ID, Broj, Datum FROM MEMORANDUMI WHERE Broj = ?"
            Dim daBroj As New OleDbDataAdapter(SELECTstringBroj, con)
            daBroj.SelectCommand.Parameters.AddWithValue("@Broj", txtSelectBroj.Text)

            daBroj.Fill(memorandumSearch, "DataAdapterNameBiracIDSelectBroj")
            ' When nothing matches, Rows(0) throws and the catch shows "no document with this
            ' number". When several match, the first returned row is used.
            memorandumID = memorandumSearch.Tables("DataAdapterNameBiracIDSelectBroj").Rows(0)(0)

            Me.BIRACITableAdapter.FillBy(Me.DBDataSet.BIRACI, memorandumID)
            Dim NewRow = DBDataSet.BIRACI.NewBIRACIRow
            NewRow.ZaglavljeID = memorandumID

            Me.DBDataSet.BIRACI.Rows.Add(NewRow)

            ' Finds where that ID sits in the loaded table. If no loaded row matches, the index is
            ' unchanged and NavigateRecords shows the previous document again.
            For j As Integer = 0 To dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows.Count - 1

                If dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(j).Item("ID") = memorandumID Then
                    countRowsMemorandumi = j
                End If
            Next

            Call NavigateRecords()

        Catch ex As Exception
            MsgBox("Не постоји документ са унетим бројем ! ")
        End Try

        ' Runs after the catch as well, so the connection is closed whether or not the search
        ' succeeded.
        con.Close()

        btnInsertBiraci.Enabled = True
        btnUpdateBiraci.Enabled = True
        btnDeleteBiraci.Enabled = True

    End Sub

    ' Datum
    Private Sub btnSearchDatum_Click(sender As Object, e As EventArgs) Handles btnSearchDatum.Click

        Dim memorandumSearch As New DataSet

        ' The connection string already set in Load is reused here.
        con.Open()

        Try
            Dim SELECTstringDatum = "SELECT MEMORANDUMI.ID, MEMORANDUMI.Datum FROM MEMORANDUMI WHERE (((MEMORANDUMI.Datum)=?))"
            Dim daDatum As New OleDbDataAdapter(SELECTstringDatum, con)
            ' The picker value is cut to midnight. It therefore matches the whole-day dates that
            ' insert and update store.
            daDatum.SelectCommand.Parameters.Add("@Datum", OleDbType.Date).Value = dtpSelectDatum.Value.Date

            daDatum.Fill(memorandumSearch, "DataAdapterNameBiracIDSelectDatum")
            memorandumID = memorandumSearch.Tables("DataAdapterNameBiracIDSelectDatum").Rows(0)(0)

            Me.BIRACITableAdapter.FillBy(Me.DBDataSet.BIRACI, memorandumID)
            Dim NewRow = DBDataSet.BIRACI.NewBIRACIRow
            NewRow.ZaglavljeID = memorandumID

            Me.DBDataSet.BIRACI.Rows.Add(NewRow)


            ' When several documents share the date, the last matching loaded row wins.
            ' NavigateRecords then replaces memorandumID with that row's ID.
            For j As Integer = 0 To dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows.Count - 1

                If dsMemorandumi.Tables("DataAdapterNameMemorandumi").Rows(j).Item("Datum") = dtpSelectDatum.Value.Date Then
                    countRowsMemorandumi = j
                End If
            Next

            Call NavigateRecords()

        Catch ex As Exception
            MsgBox("Не постоји документ са тим датумом !")
        End Try

        con.Close()

        btnInsertBiraci.Enabled = True
        btnUpdateBiraci.Enabled = True
        btnDeleteBiraci.Enabled = True

    End Sub

    'REPORT

    Private Sub btnIzvestaj_Click(sender As Object, e As EventArgs) Handles btnIzvestaj.Click

        ' Passes the current document ID to the report form through its label. Unlike voter entry,
        ' this form stays visible.
        Izvestaj.lblMemorandumID.Text = memorandumID
        Call NavigateRecords()

        Izvestaj.Show()

    End Sub


End Class
