Imports System.Data.OleDb

''' <summary>
''' The program's data set: BIRACI, typed, for the voters grid and the voter form, and
''' MEMORANDUMBIRACI, one document's number and date with each of its voters, for the report.
''' </summary>
Public Class DBDataSet
    Inherits DataSet

    ''' <summary>
    ''' Typed table of voters; its column order is relied on by Update, which skips the first two
    ''' columns, and by the tests, which read grid cells by position.
    ''' </summary>
    Public ReadOnly BIRACI As New BIRACIDataTable
    ''' <summary>
    ''' Untyped; it gets its columns from the join SELECT the first time
    ''' MEMORANDUMBIRACITableAdapter.Fill runs on it.
    ''' </summary>
    Public ReadOnly MEMORANDUMBIRACI As New DataTable("MEMORANDUMBIRACI")

    Public Sub New()
        Tables.Add(BIRACI)
        Tables.Add(MEMORANDUMBIRACI)
    End Sub

    Public Class BIRACIDataTable
        Inherits DataTable

        ''' <summary>
        ''' Columns given no type are strings; ID must stay at 0 and ZaglavljeID at 1, with the ten
        ''' entered values from 2 on.
        ''' </summary>
        Public Sub New()
            MyBase.New("BIRACI")
            Columns.Add("ID", GetType(Integer))
            Columns.Add("ZaglavljeID", GetType(Integer))
            For Each name In {"Ime", "Prezime", "ImeRoditelja", "JMBG", "MestoRodjenja", "UlicaBroj", "PostanskiBroj", "Mesto"}
                Columns.Add(name)
            Next
            Columns.Add("BirackoMesto", GetType(Integer))
            Columns.Add("TekuciBroj")
        End Sub

        Public Function NewBIRACIRow() As BIRACIRow
            Return CType(NewRow(), BIRACIRow)
        End Function

        ''' <summary>
        ''' Makes NewRow build BIRACIRow, so the cast in NewBIRACIRow cannot fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New BIRACIRow(builder)
        End Function
    End Class

    Public Class BIRACIRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Write-only: it stamps a row with the ID of the document it belongs to.
        ''' </summary>
        Public WriteOnly Property ZaglavljeID As Integer
            Set(value As Integer)
                Me("ZaglavljeID") = value
            End Set
        End Property
    End Class
End Class

Namespace DBDataSetTableAdapters

    Public Class BIRACITableAdapter
        Public ClearBeforeFill As Boolean
        ''' <summary>
        ''' Each adapter holds its own connection; |DataDirectory| lets the data folder be chosen at
        ''' run time.
        ''' </summary>
        Dim con As New OleDbConnection With {.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\DB.accdb"}
        ''' <summary>
        ''' Set by FillBy and reused by Update, so Update needs a FillBy on the same adapter first;
        ''' the command builder turns this adapter's SELECT into the write commands.
        ''' </summary>
        Dim daBiraci As OleDbDataAdapter

        Public Function FillBy(dataTable As DBDataSet.BIRACIDataTable, ZaglavljeID As Integer) As Integer
            ' The ? is bound by position, so the parameter's name has no effect.
            daBiraci = New OleDbDataAdapter("SELECT * FROM BIRACI WHERE ZaglavljeID = ?", con)
            daBiraci.SelectCommand.Parameters.AddWithValue("@ZaglavljeID", ZaglavljeID)
            ' Left False, the rows of earlier fills stay in the table beside the new ones.
            If ClearBeforeFill Then dataTable.Clear()
            ' Fill opens and closes the closed connection itself and returns the number of rows
            ' added.
            Return daBiraci.Fill(dataTable)
        End Function

        ''' <summary>
        ''' Sends the changes of the table filled last. A new row that holds nothing but its
        ''' ZaglavljeID is the forms' blank entry row and is not sent.
        ''' </summary>
        Public Function Update(dataTable As DBDataSet.BIRACIDataTable) As Integer
            ' Constructing the builder is enough: it attaches to the adapter and supplies the
            ' INSERT, UPDATE and DELETE that Update sends.
            Dim cb As New OleDbCommandBuilder(daBiraci)
            ' Skip(2) passes over ID and ZaglavljeID; a row counts as entered once any later
            ' column holds a value, so a new row with only ZaglavljeID 1 is left out while one
            ' with a first name is kept.
            Dim entered = Function(row As DataRow) row.ItemArray.Skip(2).Any(Function(value) Not IsDBNull(value))
            ' The Added test comes first so that entered never reads a deleted row's values, which
            ' DataRow refuses to give; unchanged rows are passed but send nothing, and the count
            ' returned is of rows written.
            Return daBiraci.Update(dataTable.Rows.Cast(Of DataRow).Where(Function(row) row.RowState <> DataRowState.Added OrElse entered(row)).ToArray())
        End Function

        Public Function DeleteBIRACI(ZaglavljeID As Integer) As Integer
            Dim command As New OleDbCommand("DELETE FROM BIRACI WHERE ZaglavljeID = ?", con)
            command.Parameters.AddWithValue("@ZaglavljeID", ZaglavljeID)
            ' Opened here because a bare command, unlike Fill, does not open its connection;
            ' Finally closes it even when the delete throws.
            con.Open()
            Try
                Return command.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End Function
    End Class

    Public Class MEMORANDUMBIRACITableAdapter
        Public ClearBeforeFill As Boolean
        Dim con As New OleDbConnection With {.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\DB.accdb"}

        Public Function Fill(dataTable As DataTable, ID As Integer) As Integer
            ' Inner join: a document with no voters yields no rows at all, so its number and date
            ' do not reach the report either.
            Dim daMemorandumBiraci As New OleDbDataAdapter("SELECT MEMORANDUMI.Broj, MEMORANDUMI.Datum, BIRACI.Ime, BIRACI.Prezime, BIRACI.ImeRoditelja, BIRACI.JMBG, BIRACI.MestoRodjenja, BIRACI.UlicaBroj, BIRACI.PostanskiBroj, BIRACI.Mesto, BIRACI.BirackoMesto, BIRACI.TekuciBroj FROM MEMORANDUMI INNER JOIN BIRACI ON MEMORANDUMI.ID = BIRACI.ZaglavljeID WHERE MEMORANDUMI.ID = ?", con)
            daMemorandumBiraci.SelectCommand.Parameters.AddWithValue("@ID", ID)
            If ClearBeforeFill Then dataTable.Clear()
            Return daMemorandumBiraci.Fill(dataTable)
        End Function
    End Class

    Public Class TableAdapterManager
        Public Enum UpdateOrderOption
            InsertUpdateDelete
        End Enum

        Public BackupDataSetBeforeUpdate As Boolean
        Public BIRACITableAdapter As BIRACITableAdapter
        Public MEMORANDUMITableAdapter As Object
        Public UpdateOrder As UpdateOrderOption
    End Class
End Namespace
