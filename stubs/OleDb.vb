' Stand-in for System.Data.OleDb and the Access engine, which cannot be had here. It keeps only
' the members that the program calls and hands the work on to Mono.Data.Sqlite: DB.accdb is an
' SQLite database made from src/DB.sql.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = DbType.Date
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Connection As New SqliteConnection

        ''' <summary>
        ''' Takes "Data Source" from an OLE DB connection string. |DataDirectory| is the AppDomain's
        ''' "DataDirectory" data when it is set, else the program's folder, and a missing file is
        ''' an error.
        ''' </summary>
        Public WriteOnly Property ConnectionString As String
            Set(value As String)
                Dim parts As New DbConnectionStringBuilder With {.ConnectionString = value}
                Dim folder = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
                Dim file = CStr(parts("Data Source")).Replace("|DataDirectory|", folder).Replace("\"c, Path.DirectorySeparatorChar)
                Connection.ConnectionString = "Data Source=" & file & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Command As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Friend Sub New(command As SqliteCommand)
            Me.Command = command
            Parameters = New OleDbParameterCollection With {.Parameters = command.Parameters}
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.New(New SqliteCommand(commandText, connection.Connection))
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>
    ''' Values are bound to the ? placeholders by position, as OLE DB does.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend Parameters As SqliteParameterCollection

        Public Function AddWithValue(parameterName As String, value As Object) As SqliteParameter
            Return Parameters.AddWithValue(parameterName, value)
        End Function

        Public Function Add(parameterName As String, oleDbType As OleDbType) As SqliteParameter
            Return Parameters.Add(parameterName, CType(oleDbType, DbType))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
            SelectCommand = New OleDbCommand(Adapter.SelectCommand)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Adapter.Update(dataSet, srcTable)
        End Function

        Public Function Update(dataRows As DataRow()) As Integer
            Return Adapter.Update(dataRows)
        End Function
    End Class

    ''' <summary>
    ''' Writes the INSERT, UPDATE and DELETE that the adapter's Update sends, from its SELECT.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Public Sub New(adapter As OleDbDataAdapter)
            Dim builder As New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class
End Namespace
