''' <summary>
''' Checks the main window: browsing and searching documents, adding, changing and deleting them,
''' editing voters in its grid, opening the voter form and showing the report. Each test starts from
''' the database that Run makes and seeds extra documents and voters with AddDocument and AddVoter
''' before the window is shown, so the window shows them from the start. It then acts through Click
''' and compares message texts, label texts and the rows that Query returns. Voters are read back
''' from the grid through VoterNames, whose trailing empty name is the grid's new-entry row.
''' </summary>
Public Class MemorandumiTests

    ''' <summary>
    ''' Cell 2 is Ime because the grid's first two columns are ID and ZaglavljeID; every row is
    ''' read, the new-entry row included.
    ''' </summary>
    Private Shared Function VoterNames(window As Dokumenti.Memorandumi) As String()
        Return window.dgvBIRACI.Rows.Cast(Of DataGridViewRow).Select(Function(row) CStr(row.Cells(2).FormattedValue)).ToArray()
    End Function

    <Fact>
    Public Sub J1_StartShowsTheLastDocumentAndItsVoters()
        Run(Sub()
                AddVoter(1, "Ана")
                ' Forms.Memorandumi is the default instance, so Show and the later reads refer to
                ' the same window.
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                Assert.Equal("Унос података о пунолетним лицима", window.Text)
                Assert.Equal("1", window.lblBroj.Text)
                Assert.Equal("1.12.2026.", window.lblDatum.Text)
                Assert.Equal("Број докумената: 1", window.lblBrojDokumenata.Text)
                ' The shown document's one voter, then the empty new-entry row.
                Assert.Equal({"Ана", ""}, VoterNames(window))
            End Sub)
    End Sub

    <Fact>
    Public Sub J1_StartsOnAnEmptyTableThatTakesTheFirstDocument()
        Run(Sub()
                ' Removes every seeded document, so the window starts with nothing to show.
                Execute("DELETE FROM MEMORANDUMI")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                Assert.Equal("Број докумената: 0", window.lblBrojDokumenata.Text)
                ' With no document shown, the update shows no box, while delete still asks before
                ' doing anything.
                Assert.Equal("", Click(window.btnUpdateMemorandum))
                Assert.Equal("Да ли желите да избришете овај документ?", Click(window.btnDeleteMemorandum, DialogResult.Yes))
                Click(window.btnAddMemorandum)
                window.txtInsertBroj.Text = "1/2027"
                Assert.Equal("Нови документ је формиран ! ", Click(window.btnInsertMemorandum))
                Assert.Equal({"1/2027"}, Query("SELECT Broj FROM MEMORANDUMI"))
                Assert.Equal("1/2027", window.lblBroj.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J2_BrowseDocumentsAndTheirEnds()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' The window starts on the document added last, here the one with ID 2.
                Assert.Equal("2", window.lblBroj.Text)
                Assert.Equal("Нема више докумената!", Click(window.btnSledeciRekord))
                Assert.Equal("", Click(window.btnPredhodniRekord))
                Assert.Equal("1", window.lblBroj.Text)
                Assert.Equal("Први документ!", Click(window.btnPredhodniRekord))
                Click(window.btnPoslednjiRekord)
                Assert.Equal("2", window.lblBroj.Text)
                Click(window.btnPrviRekord)
                Assert.Equal("1", window.lblBroj.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J3_SearchByNumber()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                AddVoter(1, "Ана")
                AddVoter(2, "Петар")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                window.txtSelectBroj.Text = "1"
                Assert.Equal("", Click(window.btnSearchBroj))
                Assert.Equal("1", window.lblBroj.Text)
                Assert.Equal({"Ана", ""}, VoterNames(window))
                window.txtSelectBroj.Text = "99"
                ' A failed search shows its message and leaves the document shown before it in
                ' place.
                Assert.Equal("Не постоји документ са унетим бројем ! ", Click(window.btnSearchBroj))
                Assert.Equal("1", window.lblBroj.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J4_SearchByDate()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                AddVoter(1, "Ана")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                window.dtpSelectDatum.Value = #12/1/2026#
                ' A date search that finds a document shows no box and loads that document with
                ' its voters.
                Assert.Equal("", Click(window.btnSearchDatum))
                Assert.Equal("1", window.lblBroj.Text)
                Assert.Equal({"Ана", ""}, VoterNames(window))
                window.dtpSelectDatum.Value = #12/9/2026#
                Assert.Equal("Не постоји документ са тим датумом !", Click(window.btnSearchDatum))
                ' Switching the thread to a culture with a different day and month order checks
                ' that the search finds the document all the same.
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                window.dtpSelectDatum.Value = #12/5/2026#
                Assert.Equal("", Click(window.btnSearchDatum))
                Assert.Equal("2", window.lblBroj.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J5_AddDocument()
        Run(Sub()
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                Click(window.btnAddMemorandum)
                ' Inserting with no number shows the missing-number message and stores nothing, as
                ' the later query of all documents confirms.
                Assert.Contains("Нисте унели број документа !", Click(window.btnInsertMemorandum))
                window.txtInsertBroj.Text = "2/2026"
                window.dtpInsertDatum.Value = #12/10/2026#
                Assert.Equal("Нови документ је формиран ! ", Click(window.btnInsertMemorandum))
                ' date(Datum) brings the stored value to one text form, whatever form the window
                ' wrote it in.
                Assert.Equal({"1|2026-12-01", "2/2026|2026-12-10"}, Query("SELECT Broj, date(Datum) FROM MEMORANDUMI ORDER BY ID"))
                Assert.Equal("2/2026", window.lblBroj.Text)
                Assert.Equal("10.12.2026.", window.lblDatum.Text)
                Assert.Equal("Број докумената: 2", window.lblBrojDokumenata.Text)
                Click(window.btnAddMemorandum)
                window.txtInsertBroj.Text = "3"
                ' The reset button must clear the number typed for a new document.
                Click(window.btnResetMemorandum)
                Assert.Equal("", window.txtInsertBroj.Text)
                ' The date picked under this culture must be stored as the same calendar day.
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                Click(window.btnAddMemorandum)
                window.txtInsertBroj.Text = "3"
                window.dtpInsertDatum.Value = #12/16/2026#
                Click(window.btnInsertMemorandum)
                Assert.Equal({"2026-12-16"}, Query("SELECT date(Datum) FROM MEMORANDUMI WHERE Broj = '3'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub J6_ChangeDocument()
        Run(Sub()
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' The update fields change the shown document in place, and its labels follow.
                window.txtSelectBrojUpdate.Text = "1a"
                window.dtpSelectDatumUpdate.Value = #12/3/2026#
                Assert.Equal("Подаци о документу су измењени!", Click(window.btnUpdateMemorandum))
                Assert.Equal({"1a|2026-12-03"}, Query("SELECT Broj, date(Datum) FROM MEMORANDUMI"))
                Assert.Equal("1a", window.lblBroj.Text)
                Assert.Equal("3.12.2026.", window.lblDatum.Text)
                ' After the culture switch, the update must still store the picked day.
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                window.dtpSelectDatumUpdate.Value = #12/4/2026#
                Click(window.btnUpdateMemorandum)
                Assert.Equal({"1a|2026-12-04"}, Query("SELECT Broj, date(Datum) FROM MEMORANDUMI"))
            End Sub)
    End Sub

    <Fact>
    Public Sub J7_DeleteDocumentAsksFirst()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                AddVoter(1, "Ана")
                AddVoter(2, "Петар")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' Answering No must end with the cancel message and leave both documents in place.
                Assert.EndsWith("Брисање овог документа је отказано!", Click(window.btnDeleteMemorandum, DialogResult.No))
                Assert.Equal({"1", "2"}, Query("SELECT Broj FROM MEMORANDUMI ORDER BY ID"))
                ' Answering Yes removes the shown document together with its voters, and the
                ' window moves back to the remaining document.
                Click(window.btnDeleteMemorandum, DialogResult.Yes)
                Assert.Equal({"1"}, Query("SELECT Broj FROM MEMORANDUMI"))
                Assert.Equal({"Ана"}, Query("SELECT Ime FROM BIRACI"))
                Assert.Equal("1", window.lblBroj.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J8_GridSavesChangedAndEnteredVoters()
        Run(Sub()
                AddVoter(1, "Ана")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' Changing a cell of an existing row is saved as an update of that voter.
                window.dgvBIRACI.Rows(0).Cells(2).Value = "Ања"
                Assert.Equal("Подаци о бирачима су снимљени ! ", Click(window.btnUpdateBiraci))
                Assert.Equal({"1|Ања"}, Query("SELECT ZaglavljeID, Ime FROM BIRACI"))
                ' Row 1 is the new-entry row, since the grid holds one voter; filling it from cell
                ' 2 onward gives a new voter that the save must store under the shown document.
                Dim entry = window.dgvBIRACI.Rows(1)
                Dim values = {"Петар", "Петровић", "Марко", "1505985800012", "Нови Сад", "Главна 5", "21000", "Нови Сад", "3", "8"}
                For i = 0 To values.Length - 1
                    entry.Cells(i + 2).Value = values(i)
                Next
                Assert.Equal("Подаци о бирачима су снимљени ! ", Click(window.btnUpdateBiraci))
                Assert.Equal({"1|Ања", "1|Петар"}, Query("SELECT ZaglavljeID, Ime FROM BIRACI ORDER BY ID"))
                ' After the save the grid holds both voters and a fresh empty entry row.
                Assert.Equal({"Ања", "Петар", ""}, VoterNames(window))
            End Sub)
    End Sub

    <Fact>
    Public Sub J9_GridDeletesTheSelectedVoterButNeverTheEntryRow()
        Run(Sub()
                AddVoter(1, "Ана")
                AddVoter(1, "Петар")
                Forms.Memorandumi.Show()
                Dim grid = Forms.Memorandumi.dgvBIRACI
                ' Row 2 is the new-entry row; deleting it must change nothing, so all three rows
                ' remain.
                grid.Rows(2).Selected = True
                Click(Forms.Memorandumi.btnDeleteBiraci)
                Assert.Equal(3, grid.Rows.Count)
                grid.ClearSelection()
                ' Deleting a real row removes it from the database as well as from the grid.
                grid.Rows(0).Selected = True
                Click(Forms.Memorandumi.btnDeleteBiraci)
                Assert.Equal({"Петар"}, Query("SELECT Ime FROM BIRACI"))
                Assert.Equal({"Петар", ""}, VoterNames(Forms.Memorandumi))
            End Sub)
    End Sub

    <Fact>
    Public Sub J10_VoterFormOpensForTheShownDocumentAndClosingRefreshesTheMainWindow()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' Opening the voter form hides the main window and passes it the ID of the shown
                ' document, 2 here.
                Click(window.btnInsertBiraci)
                Assert.True(Forms.Biraci.Visible)
                Assert.False(window.Visible)
                Assert.Equal("2", Forms.Biraci.lblMemorandumID.Text)
                ' Added after the form opened, so the voter can reach the main window's grid only
                ' through the refresh done on closing.
                AddVoter(2, "Ана")
                Forms.Biraci.Close()
                Assert.True(window.Visible)
                Assert.Equal({"Ана", ""}, VoterNames(window))
            End Sub)
    End Sub

    <Fact>
    Public Sub J15_ReportShowsTheShownDocumentsVoters()
        Run(Sub()
                AddDocument("2", #12/5/2026#)
                AddVoter(1, "Ана")
                AddVoter(2, "Петар")
                AddVoter(2, "Јован")
                Forms.Memorandumi.Show()
                Dim window = Forms.Memorandumi
                ' Moving to the first document makes the report cover document 1 only, so voters
                ' of document 2 must not appear.
                Click(window.btnPrviRekord)
                Click(window.btnIzvestaj)
                Assert.True(Forms.Izvestaj.Visible)
                Dim rows = Forms.Izvestaj.ReportViewer1.Rows.Cast(Of DataGridViewRow)
                ' The first three report columns are expected to be the document's number, its
                ' date and the voter's first name.
                Assert.Equal({"1|1.12.2026.|Ана"}, rows.Select(Function(row) String.Join("|", row.Cells.Cast(Of DataGridViewCell).Take(3).Select(Function(cell) cell.FormattedValue))))
            End Sub)
    End Sub
End Class
