' Shows and edits the BIRACI rows that belong to one memorandumID, read from lblMemorandumID when
' the form loads, in an Access database reached through OLE DB. RefreshRecords loads the rows into
' dsBiraci, and NavigateRecords copies the row at countRowsBiraci into the text boxes. The
' navigation buttons move that index. Save, Update and Delete first write into dsBiraci, then push
' the change back through daBiraci and reload. proveriBiraca and the proveri*JMBG functions gate
' Save and Update.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class Biraci
    ''' <summary>
    ''' Only Connect sets the connection string, so Connect must run before the first RefreshRecords
    ''' opens the connection.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim dbProvider As String
    Dim dbSource As String

    ''' <summary>
    ''' dsBiraci keeps a single table named DataAdapterNameBiraci, and daBiraci is rebuilt on every
    ''' refresh with the current filter.
    ''' </summary>
    Dim dsBiraci As New DataSet
    Dim daBiraci As OleDbDataAdapter
    Dim sqlBiraci As String

    ''' <summary>
    ''' countRowsBiraci is the index of the shown row and maxRowsBiraci is the row count; -1 means
    ''' the table is empty.
    ''' </summary>
    Dim countRowsBiraci As Integer
    Dim maxRowsBiraci As Integer

    ''' <summary>
    ''' Loaded from the form's label, then overwritten by NavigateRecords with column 1 of each row
    ''' it shows.
    ''' </summary>
    Dim memorandumID As Integer

    Private Sub Biraci_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' CType throws if the label text is not an integer, and then nothing below runs.
        memorandumID = CType(lblMemorandumID.Text, Integer)

        Connect()
        RefreshRecords()
        NavigateRecords()
        btnDeleteRecord.Enabled = True
        btnFirstRecord.Enabled = True
        btnLastRecord.Enabled = True
        btnNewRecord.Enabled = True
        btnNextRecord.Enabled = True
        btnPreviousRecord.Enabled = True
        btnSaveRecord.Enabled = False
        btnUpdateRecord.Enabled = True
    End Sub

    ''' <summary>
    ''' Combines the ACE provider with a database file under |DataDirectory|, which resolves to the
    ''' application's data directory at run time.
    ''' </summary>
    Private Sub Connect()
        dbProvider = "Provider=Microsoft.ACE.OLEDB.12.0;"
        dbSource = "Data Source=|DataDirectory|\DB.accdb"
        con.ConnectionString = dbProvider & dbSource
    End Sub

    ''' <summary>
    ''' Reloads the voters for the current memorandumID and always moves the index to the last row,
    ''' e.g. 3 rows give maxRowsBiraci 3 and countRowsBiraci 2.
    ''' </summary>
    Private Sub RefreshRecords()
        con.Open()
        ' The filter is built by string concatenation from the integer memorandumID.
        sqlBiraci = "SELECT * FROM BIRACI WHERE ZaglavljeID=" & memorandumID
        daBiraci = New OleDbDataAdapter(sqlBiraci, con)
        ' Clearing first keeps a reload from appending duplicates to the rows already held.
        dsBiraci.Clear()
        daBiraci.Fill(dsBiraci, "DataAdapterNameBiraci")
        con.Close()

        ' With no rows this yields max 0 and count -1, the empty state that the buttons test for.
        maxRowsBiraci = dsBiraci.Tables("DataAdapterNameBiraci").Rows.Count
        countRowsBiraci = (maxRowsBiraci - 1)
    End Sub

    ''' <summary>
    ''' Fills the text boxes from the row at countRowsBiraci when the index is in range, then
    ''' reloads the typed BIRACI table for memorandumID and appends one blank row to it.
    ''' </summary>
    Private Sub NavigateRecords()
        If countRowsBiraci >= 0 AndAlso countRowsBiraci < maxRowsBiraci Then
            ' Columns are read by position, so this depends on the column order returned by SELECT
            ' *.
            memorandumID = Integer.Parse(dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(1))
            txtIme.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(2)
            txtPrezime.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(3)
            txtImeRoditelja.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(4)
            txtJMBG.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(5)
            txtMestoRodjenja.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(6)
            txtUlicaBroj.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(7)
            txtPostanskiBroj.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(8)
            txtMesto.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(9)
            txtBirackoMesto.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(10)
            txtTekuciBroj.Text = dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Item(11)
        End If

        ' Any failure while filling or appending the typed row is shown in a message box instead
        ' of being thrown.
        Try
            BIRACITableAdapter.FillBy(Me.DBDataSet.BIRACI, memorandumID)
            Dim NewRow As DBDataSet.BIRACIRow
            NewRow = DBDataSet.BIRACI.NewBIRACIRow
            NewRow.ZaglavljeID = memorandumID

            Me.DBDataSet.BIRACI.Rows.Add(NewRow)
        Catch ex As Exception
            MsgBox("НИЈЕ МОГУЋЕ СНИМИТИ ПРАЗАН ЗАПИС" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnNextRecord_Click(sender As Object, e As EventArgs) Handles btnNextRecord.Click
        ' On an empty table, count -1 equals max-1, so this shows the message and does not move.
        If countRowsBiraci <> (maxRowsBiraci - 1) Then
            countRowsBiraci += 1
            NavigateRecords()
        Else
            MsgBox("Нема више бирача ! ")
        End If
    End Sub

    ''' <summary>
    ''' Each of the three index cases has its own message, and the index is never lowered below 0.
    ''' </summary>
    Private Sub btnPreviousRecord_Click(sender As Object, e As EventArgs) Handles btnPreviousRecord.Click
        If countRowsBiraci > 0 Then
            countRowsBiraci -= 1
            NavigateRecords()
        ElseIf countRowsBiraci = -1 Then
            MsgBox("Нема више бирача ! ")
        ElseIf countRowsBiraci = 0 Then
            MsgBox("Први бирач ! ")
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the last row only when the view is not already on it, which avoids a redundant
    ''' reload of the same fields.
    ''' </summary>
    Private Sub btnLastRecord_Click(sender As Object, e As EventArgs) Handles btnLastRecord.Click
        If countRowsBiraci <> (maxRowsBiraci - 1) Then
            countRowsBiraci = (maxRowsBiraci - 1)
            NavigateRecords()
        End If
    End Sub

    Private Sub btnFirstRecord_Click(sender As Object, e As EventArgs) Handles btnFirstRecord.Click
        If countRowsBiraci <> 0 Then
            countRowsBiraci = 0
            NavigateRecords()
        End If
    End Sub

    ''' <summary>
    ''' Locks navigation, Update and Delete so that only Save can act while the boxes hold new
    ''' input.
    ''' </summary>
    Private Sub btnNewRecord_Click(sender As Object, e As EventArgs) Handles btnNewRecord.Click
        btnDeleteRecord.Enabled = False
        btnFirstRecord.Enabled = False
        btnLastRecord.Enabled = False
        btnNewRecord.Enabled = True
        btnNextRecord.Enabled = False
        btnPreviousRecord.Enabled = False
        btnSaveRecord.Enabled = True
        btnUpdateRecord.Enabled = False
        txtIme.Clear()
        txtPrezime.Clear()
        txtImeRoditelja.Clear()
        txtJMBG.Clear()
        txtMestoRodjenja.Clear()
        txtUlicaBroj.Clear()
        txtPostanskiBroj.Clear()
        txtMesto.Clear()
        txtBirackoMesto.Clear()
        txtTekuciBroj.Clear()
        ' Setting the index one past the last row keeps NavigateRecords from loading fields. It
        ' also makes the index differ from -1, so Save runs even on an empty table: 0 rows give
        ' count 0.
        countRowsBiraci = (maxRowsBiraci)
    End Sub

    ''' <summary>
    ''' Returns an empty string when every check passes, otherwise the message of the first check
    ''' that fails. The order is length, digits, date, checksum and zero, and a later check runs
    ''' only after the earlier ones pass.
    ''' </summary>
    Private Function proveriJMBG(JMBG As String) As String
        If Len(JMBG) <> 13 Then
            proveriJMBG = "ЈМБГ треба да се састоји од 13 цифара ! "
        ElseIf Not Regex.IsMatch(JMBG, "^[0-9]+$") Then
            proveriJMBG = "ЈМБГ треба да се састоји искључиво од цифара ! "
        ElseIf Not (proveriDatumJMBG(JMBG)) Then
            proveriJMBG = "Датум из ЈМБГ није валидан ! "
        ElseIf (proveriKontrolnuSumuJMBG(JMBG)) Then
            proveriJMBG = "ЈМБГ није валидан ! "
        ElseIf Int(JMBG) = 0 Then
            proveriJMBG = "Вредност ЈМБГ - а не сме бити нула"
        Else
            proveriJMBG = ""
        End If
    End Function

    ''' <summary>
    ''' Reads the day from characters 1–2, the month from 3–4 and a three-digit year from 5–7, which
    ''' is offset by 1100 or 1000 depending on the current year.
    ''' </summary>
    Private Function proveriDatumJMBG(JMBG As String) As Boolean
        Dim dan As Integer = Int(JMBG.Substring(0, 2))
        Dim mesec As Integer = Int(JMBG.Substring(2, 2))
        Dim godina As Integer
        If Now.Year > 2018 Then
            godina = Int(JMBG.Substring(4, 3)) + 1100
        Else
            godina = Int(JMBG.Substring(4, 3)) + 1000
        End If

        ' DateSerial rolls out-of-range parts into the next month or year, so the round-trip
        ' comparison below rejects them. Day 31 with month 2 becomes a March date, and 3 ≠ 2 gives
        ' False.
        Dim datumJMBG As Date = DateSerial(godina, mesec, dan)

        Return (datumJMBG.Year = godina And datumJMBG.Month = mesec And datumJMBG.Day = dan)
    End Function

    ''' <summary>
    ''' Returns True when the digits fail the weighted sum.
    ''' </summary>
    Private Function proveriKontrolnuSumuJMBG(JMBG As String) As Boolean
        Dim kontrolnaSuma As Integer
        For i = 1 To 13
            ' For digits 1–6 the weights are 8−i, i.e. 7 down to 2, and for digits 7–13 they are
            ' 14−i, i.e. 7 down to 1. The 13th digit therefore enters with weight 1.
            kontrolnaSuma += Int(Mid(JMBG, i, 1)) * (IIf(i < 7, 8, 14) - i)
        Next
        ' True means the sum is not divisible by 11, which proveriJMBG treats as an invalid value.
        Return (kontrolnaSuma Mod 11 <> 0)
    End Function

    ''' <summary>
    ''' Runs the checks of a voter's fields and returns poruka: its initial text alone when every
    ''' check passed, else that text with the message of each failed check.
    ''' </summary>
    Private Function proveriBiraca() As String
        ' The \w patterns accept any text containing at least one word character. The postal
        ' pattern requires exactly five digits, and the number pattern requires one to three
        ' digits.
        Dim itemCheckRegularName As New Regex("\w")
        Dim itemCheckRegularPostal As New Regex("^[0-9]{5,5}$")
        Dim itemCheckRegularNumber As New Regex("^[0-9]{1,3}$")
        Dim itemCheckRegularSection As New Regex("\w")

        Dim poruka As String
        poruka = "Подаци о бирачу нису унети ! "

        ' An empty field adds both the missing message and the inadequate message, because \w also
        ' fails on empty text.
        If txtIme.Text = "" Then poruka += vbCrLf & "Недостаје име бирача ! "
        If itemCheckRegularName.IsMatch(txtIme.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватно име бирача ! "
        End If
        If txtPrezime.Text = "" Then poruka += vbCrLf & "Недостаје презиме бирача ! "
        If itemCheckRegularName.IsMatch(txtPrezime.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватно презиме бирача ! "
        End If
        If itemCheckRegularName.IsMatch(txtImeRoditelja.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неaдекватно име једног од родитеља ! "
        End If
        ' proveriJMBG runs a second time below to obtain the message text it returns.
        If txtJMBG.Text = "" Then poruka += vbCrLf & "Недостаје ЈМБГ ! "
        If proveriJMBG(txtJMBG.Text) = "" Then
            poruka = poruka
        Else
            poruka += vbCrLf & proveriJMBG(txtJMBG.Text)
        End If
        If itemCheckRegularName.IsMatch(txtMestoRodjenja.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан назив места рођења ! "
        End If
        If itemCheckRegularSection.IsMatch(txtUlicaBroj.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан унос назива улице и броја ! "
        End If
        If txtPostanskiBroj.Text = "" Then poruka += vbCrLf & "Недостаје поштански број ! "
        If itemCheckRegularPostal.IsMatch(txtPostanskiBroj.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан поштански број ! "
        End If
        If itemCheckRegularPostal.IsMatch(txtPostanskiBroj.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан број поште ! "
        End If
        If txtMesto.Text = "" Then poruka += vbCrLf & "Недостаје место становања ! "
        If itemCheckRegularName.IsMatch(txtMesto.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан назив места становања ! "
        End If
        If txtBirackoMesto.Text = "" Then poruka += vbCrLf & "Недостаје број бирачког места ! "
        If itemCheckRegularNumber.IsMatch(txtBirackoMesto.Text) Then
            poruka = poruka
        Else
            poruka += vbCrLf & "Неадекватан број бирачког места ! "
        End If
        ' TekuciBroj is checked only for being empty, with no pattern.
        If txtTekuciBroj.Text = "" Then poruka += vbCrLf & "Недостаје текући број ! "

        Return poruka
    End Function

    ''' <summary>
    ''' Copies the text boxes into a row by column name. Callers run it only after proveriBiraca has
    ''' passed.
    ''' </summary>
    Private Sub upisiBiraca(nr As DataRow)
        nr("ZaglavljeID") = memorandumID
        nr("Ime") = txtIme.Text
        nr("Prezime") = txtPrezime.Text
        nr("ImeRoditelja") = txtImeRoditelja.Text
        nr("JMBG") = txtJMBG.Text
        nr("MestoRodjenja") = txtMestoRodjenja.Text
        nr("UlicaBroj") = txtUlicaBroj.Text
        nr("PostanskiBroj") = txtPostanskiBroj.Text
        nr("Mesto") = txtMesto.Text
        ' The voting-place check guarantees one to three digits, so Integer.Parse gets a valid
        ' number here.
        nr("BirackoMesto") = Integer.Parse(txtBirackoMesto.Text)
        nr("TekuciBroj") = txtTekuciBroj.Text
    End Sub

    Private Sub btnSaveRecord_Click(sender As Object, e As EventArgs) Handles btnSaveRecord.Click
        If countRowsBiraci <> -1 Then
            ' The builder attaches itself to daBiraci and generates the insert, update and delete
            ' commands from its SELECT. Update and delete commands need that query to return a key
            ' column.
            Dim cb As New OleDbCommandBuilder(daBiraci)
            Dim poruka As String = proveriBiraca()

            ' Validation passed only if proveriBiraca returned its initial text with nothing
            ' appended.
            If poruka = "Подаци о бирачу нису унети ! " Then
                Dim nr As DataRow
                nr = dsBiraci.Tables("DataAdapterNameBiraci").NewRow
                upisiBiraca(nr)
                dsBiraci.Tables("DataAdapterNameBiraci").Rows.Add(nr)
                maxRowsBiraci = (maxRowsBiraci - 1)
                countRowsBiraci = 0

                Try
                    daBiraci.Update(dsBiraci, "DataAdapterNameBiraci")
                    MsgBox("Подаци о бирачу су унети ! ")
                Catch ex As Exception
                    MsgBox(vbCrLf & poruka)
                End Try

                ' The reload reads the rows back from the database, resetting the counters to the
                ' last row and re-enabling the normal buttons.
                RefreshRecords()
                NavigateRecords()
                btnDeleteRecord.Enabled = True
                btnFirstRecord.Enabled = True
                btnLastRecord.Enabled = True
                btnNewRecord.Enabled = True
                btnNextRecord.Enabled = True
                btnPreviousRecord.Enabled = True
                btnSaveRecord.Enabled = False
                btnUpdateRecord.Enabled = True

            Else
                MsgBox(vbCrLf & poruka)
            End If
        End If
    End Sub

    Private Sub btnUpdateRecord_Click(sender As Object, e As EventArgs) Handles btnUpdateRecord.Click
        ' Stores the text boxes into the shown voter after the same checks as Save.
        If countRowsBiraci <> -1 Then
            Dim cb As New OleDbCommandBuilder(daBiraci)
            Dim poruka As String = proveriBiraca()

            If poruka = "Подаци о бирачу нису унети ! " Then
                ' Writes into the row currently shown, so the change is sent as an UPDATE of that
                ' row.
                upisiBiraca(dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci))

                Try
                    daBiraci.Update(dsBiraci, "DataAdapterNameBiraci")
                    MsgBox("Подаци о бирачу су измењени ! ")
                Catch ex As Exception
                    MsgBox("Грешка ! Подаци о бирачу нису измењени ! ")
                End Try

                RefreshRecords()
                NavigateRecords()
            Else
                MsgBox(vbCrLf & poruka)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the shown row as deleted in dsBiraci, and the adapter then issues a DELETE for it. The
    ''' reload afterwards moves the view to the new last row.
    ''' </summary>
    Private Sub btnDeleteRecord_Click(sender As Object, e As EventArgs) Handles btnDeleteRecord.Click
        If countRowsBiraci <> -1 Then
            Dim cb As New OleDbCommandBuilder(daBiraci)
            dsBiraci.Tables("DataAdapterNameBiraci").Rows(countRowsBiraci).Delete()

            Try
                daBiraci.Update(dsBiraci, "DataAdapterNameBiraci")
                MsgBox("Подаци о бирачу су избрисани ! ")
            Catch ex As Exception
                MsgBox("Грешка ! Подаци о бирачу нису избрисани ! ")
            End Try

            RefreshRecords()
            NavigateRecords()
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the label, then shows Memorandumi and calls its ReloadRecords as this form closes.
    ''' </summary>
    Private Sub Biraci_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        memorandumID = CType(lblMemorandumID.Text, Integer)
        Memorandumi.Show()
        Memorandumi.ReloadRecords()
    End Sub
End Class
