''' <summary>
''' Drives the voter form through the main window, as a user would, and checks the message texts its
''' buttons produce and the rows they leave in BIRACI. Each test runs inside Run, which gives it a
''' fresh database on its own thread. Voters are seeded with AddVoter under document 1 before
''' OpenVoterForm opens the form. Click returns the texts of the message boxes that a button raised,
''' so an empty string means no box appeared. Type fills the ten input boxes in one fixed order,
''' which Valid and the failure cases share.
''' </summary>
Public Class BiraciTests

    ''' <summary>
    ''' One value per input box, in Type's order, that passes every check; the failure cases replace
    ''' one entry by index: 3 is JMBG, 6 the postal number, 8 the polling place and 9 the running
    ''' number.
    ''' </summary>
    Private Shared ReadOnly Valid As String() = {"Ана", "Петровић", "Марко", "0101990710008", "Нови Сад", "Главна 5", "21000", "Нови Сад", "12", "7"}

    ''' <summary>
    ''' Opens the voter form from the main window, for its shown document.
    ''' </summary>
    Private Shared Function OpenVoterForm() As Dokumenti.Biraci
        ' The form is reached through the main window's button so that it opens for the document
        ' that window shows.
        Forms.Memorandumi.Show()
        Click(Forms.Memorandumi.btnInsertBiraci)
        Return Forms.Biraci
    End Function

    Private Shared Sub Type(form As Dokumenti.Biraci, values As String())
        ' This order matches Valid and the BIRACI columns after ZaglavljeID, which J12 reads back
        ' in the same order.
        Dim boxes = {form.txtIme, form.txtPrezime, form.txtImeRoditelja, form.txtJMBG, form.txtMestoRodjenja, form.txtUlicaBroj, form.txtPostanskiBroj, form.txtMesto, form.txtBirackoMesto, form.txtTekuciBroj}
        For i = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
    End Sub

    <Fact>
    Public Sub J11_BrowseVotersAndTheirEnds()
        Run(Sub()
                ' The form opens on the voter added last, so Next is already at the end and
                ' Previous has one step to take before it reports the first voter.
                AddVoter(1, "Ана")
                AddVoter(1, "Петар")
                Dim form = OpenVoterForm()
                Assert.Equal("Петар", form.txtIme.Text)
                Assert.Equal("Нема више бирача ! ", Click(form.btnNextRecord))
                ' A move that succeeds shows no box, so Click returns an empty string.
                Assert.Equal("", Click(form.btnPreviousRecord))
                Assert.Equal("Ана", form.txtIme.Text)
                Assert.Equal("Први бирач ! ", Click(form.btnPreviousRecord))
                Click(form.btnLastRecord)
                Assert.Equal("Петар", form.txtIme.Text)
                Click(form.btnFirstRecord)
                Assert.Equal("Ана", form.txtIme.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub J12_NewVoterIsStoredUnderTheDocument()
        Run(Sub()
                Dim form = OpenVoterForm()
                Click(form.btnNewRecord)
                Type(form, Valid)
                Assert.Equal("Подаци о бирачу су унети ! ", Click(form.btnSaveRecord))
                ' The stored row must carry ZaglavljeID 1, the shown document's ID, followed by
                ' the ten typed values unchanged.
                Assert.Equal({"1|" & String.Join("|", Valid)}, Query("SELECT ZaglavljeID, Ime, Prezime, ImeRoditelja, JMBG, MestoRodjenja, UlicaBroj, PostanskiBroj, Mesto, BirackoMesto, TekuciBroj FROM BIRACI"))
                ' After the save the form stands on the only stored voter, so Previous reports the
                ' start of the list.
                Assert.Equal("Први бирач ! ", Click(form.btnPreviousRecord))
            End Sub)
    End Sub

    <Fact>
    Public Sub J12_EachFailedCheckStoresNothing()
        Run(Sub()
                Dim form = OpenVoterForm()
                Click(form.btnNewRecord)
                ' Each case is (index into Valid, replacement, expected message); the message is
                ' expected after a line break inside the box text, as Contains with vbCrLf checks.
                Dim cases = {
                    (3, "010199071000", "ЈМБГ треба да се састоји од 13 цифара ! "),
                    (3, "01019907100a8", "ЈМБГ треба да се састоји искључиво од цифара ! "),
                    (3, "0101990.10008", "ЈМБГ треба да се састоји искључиво од цифара ! "),
                    (3, "3102990710000", "Датум из ЈМБГ није валидан ! "),
                    (3, "0101990710009", "ЈМБГ није валидан ! "),
                    (6, "2100", "Неадекватан поштански број ! "),
                    (8, "1234", "Неадекватан број бирачког места ! "),
                    (9, "", "Недостаје текући број ! ")}
                For Each failed In cases
                    ' ToArray copies Valid, so each case breaks exactly one field of an otherwise
                    ' valid set.
                    Dim values = Valid.ToArray()
                    values(failed.Item1) = failed.Item2
                    Type(form, values)
                    Assert.Contains(vbCrLf & failed.Item3, Click(form.btnSaveRecord))
                    ' Checked after every case, so no single failed check may store a row.
                    Assert.Empty(Query("SELECT ID FROM BIRACI"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub J13_UpdateTheShownVoterAfterTheChecks()
        Run(Sub()
                AddVoter(1, "Ана")
                Dim form = OpenVoterForm()
                form.txtIme.Text = "Ања"
                Assert.Equal("Подаци о бирачу су измењени ! ", Click(form.btnUpdateRecord))
                Assert.Equal({"Ања|21000"}, Query("SELECT Ime, PostanskiBroj FROM BIRACI"))
                form.txtPostanskiBroj.Text = "1"
                ' A failed check must leave the stored row as the earlier successful update left
                ' it.
                Assert.Contains("Неадекватан поштански број ! ", Click(form.btnUpdateRecord))
                Assert.Equal({"Ања|21000"}, Query("SELECT Ime, PostanskiBroj FROM BIRACI"))
            End Sub)
    End Sub

    <Fact>
    Public Sub J14_DeleteTheShownVoter()
        Run(Sub()
                AddVoter(1, "Ана")
                AddVoter(1, "Петар")
                Dim form = OpenVoterForm()
                ' The form shows the second voter added, so that one is deleted and the form falls
                ' back to the remaining one, which is then the first.
                Assert.Equal("Подаци о бирачу су избрисани ! ", Click(form.btnDeleteRecord))
                Assert.Equal({"Ана"}, Query("SELECT Ime FROM BIRACI"))
                Assert.Equal("Ана", form.txtIme.Text)
                Assert.Equal("Први бирач ! ", Click(form.btnPreviousRecord))
            End Sub)
    End Sub
End Class
