' Stand-in for System.Data.OleDb, built only where Windows is not: Mono does not implement OleDb
' and the Jet provider is Windows-only. It holds just the members the program calls, and hands
' their work to Mono.Data.Sqlite, opening the file named in Data Source as an SQLite database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Sqlite As New SqliteConnection
        Private _connectionString As String

        Public Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
                Dim file As String = value.Substring(value.IndexOf("Data Source=") + "Data Source=".Length)
                Sqlite.ConnectionString = "Data Source=" & file.Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend Sqlite As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(selectCommandText, connection.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private Sqlite As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Sqlite = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

End Namespace
