' Stand-in for the Jet/OLE DB provider (System.Data.OleDb), which can't be had here: the members
' the program calls, handing on to SQLite through Mono.Data.Sqlite on the file named by Data Source.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim Teile As New DbConnectionStringBuilder()
            Teile.ConnectionString = connectionString
            ' Only Data Source is passed on; the Provider and other keywords, which the real
            ' OleDbConnection acts on, are dropped here.
            Sqlite = New SqliteConnection("Data Source=" & Teile("Data Source").ToString())
        End Sub
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Friend Sub New(ByVal command As SqliteCommand)
            Parameters = New OleDbParameterCollection(command)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        ''' <summary>
        ''' As with Jet, "?" placeholders take the parameters by position, so the name is not passed on.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim Parameter As New SqliteParameter()
            Parameter.Value = value
            Command.Parameters.Add(Parameter)
            Return Parameter
        End Function
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As SqliteDataAdapter
        ''' <summary>
        ''' A read-only field here, left Nothing by the constructor without arguments; in the real
        ''' adapter SelectCommand is a settable property.
        ''' </summary>
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New()
            Sqlite = New SqliteDataAdapter()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(New SqliteCommand(selectCommandText, selectConnection.Sqlite))
            SelectCommand = New OleDbCommand(Sqlite.SelectCommand)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Sqlite As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Sqlite = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

End Namespace
