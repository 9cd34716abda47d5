Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs: its forms are the default instances, new on the test's own
''' thread, and its database is made from src/DB.sql in a folder of its own, which the AppDomain's
''' "DataDirectory" points at.
''' </summary>
Friend Module Program
    ''' <summary>
    ''' Set by Run for each test and read by Execute and Query; the tests run one after another, so
    ''' one shared folder is enough.
    ''' </summary>
    Dim folder As String

    ReadOnly Property Forms As Dokumenti.My.MyProject.MyForms
        Get
            Return Dokumenti.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The test runs on a new STA thread, since Windows Forms needs one; as the forms are new on
    ''' that thread, every test starts with fresh forms.
    ''' </summary>
    Sub Run(test As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                ' A random folder per test keeps the database of one test out of the next.
                folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
                Directory.CreateDirectory(folder)
                ' Makes |DataDirectory| in the program's connection string resolve to this folder.
                AppDomain.CurrentDomain.SetData("DataDirectory", folder)
                Try
                    ' The database is rebuilt from the script before every test, so each starts
                    ' from the same seed rows.
                    Execute(File.ReadAllText("DB.sql"))
                    test()
                Catch ex As Exception
                    ' Captured so that the failure can be rethrown on the calling thread with its
                    ' original stack.
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    ' ToArray copies OpenForms first, because disposing a form removes it from
                    ' that collection during the loop.
                    For Each form In Application.OpenForms.Cast(Of Form).ToArray()
                        form.Dispose()
                    Next
                    Directory.Delete(folder, True)
                End Try
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        ' Rethrown here so that the test framework sees a failure raised on the test thread.
        failure?.Throw()
    End Sub

    ''' <summary>
    ''' Clicks the button and answers each message box that it shows; returns their texts.
    ''' </summary>
    Function Click(button As Button, Optional answer As DialogResult = DialogResult.OK) As String
        ' The text of a shown message box is read by reflection from MessageBox's non-public
        ' nested form type.
        Dim text = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim texts As New List(Of String)
        ' PerformClick does not return while a modal box is open, but the timer still ticks inside
        ' that box's message loop, so each box is found and answered within about 50 ms.
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' Boxes already given a DialogResult are skipped, so a box that has been
                    ' answered but is not yet closed is not recorded twice.
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(form) form.GetType() Is text.DeclaringType AndAlso form.DialogResult = DialogResult.None).ToArray()
                        texts.Add(CStr(text.GetValue(box)))
                        box.DialogResult = answer
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        ' One text per box, joined with line feeds; a click that shows no box gives an empty
        ' string.
        Return String.Join(vbLf, texts)
    End Function

    Sub Execute(sql As String, ParamArray values As Object())
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(folder, "DB.accdb"))
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                For Each value In values
                    ' Added without names, so the values bind to the ? marks in order.
                    command.Parameters.AddWithValue(Nothing, value)
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The rows that the query returns, each as its values joined by "|".
    ''' </summary>
    Function Query(sql As String) As String()
        Dim rows As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(folder, "DB.accdb"))
            connection.Open()
            Using reader = New SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    ' Each value is turned into text and joined, so a NULL becomes an empty field.
                    rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetValue(i))))
                End While
            End Using
        End Using
        Return rows.ToArray()
    End Function

    Sub AddDocument(broj As String, datum As Date)
        Execute("INSERT INTO MEMORANDUMI (Broj, Datum) VALUES (?, ?)", broj, datum)
    End Sub

    Sub AddVoter(zaglavljeID As Integer, ime As String)
        ' Every field but ZaglavljeID and Ime is fixed, and the fixed values pass the voter form's
        ' checks, so seeded voters can be updated without changes.
        Execute("INSERT INTO BIRACI (ZaglavljeID, Ime, Prezime, ImeRoditelja, JMBG, MestoRodjenja, UlicaBroj, PostanskiBroj, Mesto, BirackoMesto, TekuciBroj) VALUES (?, ?, 'Петровић', 'Марко', '0101990710008', 'Нови Сад', 'Главна 5', '21000', 'Нови Сад', 12, '7')", zaglavljeID, ime)
    End Sub
End Module
