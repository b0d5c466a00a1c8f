' Stand-in for the Jet OLE DB provider, which has no build for this OS: System.Data.OleDb's
' connection, data adapter and command builder, with only the members that the project calls,
' handing on to SQLite (Mono.Data.Sqlite). The database file is the connection string's Data
' Source; when it is missing, it is made from MyTora.sql in the same folder.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection
        Private mConnectionString As String

        Public Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                mConnectionString = value
                Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                Dim source As String = CStr(builder("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
                Sqlite.ConnectionString = "Data Source=" & source
            End Set
        End Property

        Public Sub Open()
            Dim source As String = New SqliteConnectionStringBuilder(Sqlite.ConnectionString).DataSource
            Dim isNew As Boolean = Not File.Exists(source)
            Sqlite.Open()
            If isNew Then
                Using create As New SqliteCommand(File.ReadAllText(Path.Combine(Path.GetDirectoryName(source), "MyTora.sql")), Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New()
            Sqlite = New SqliteDataAdapter
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(selectCommandText, selectConnection.Sqlite)
        End Sub

        Public ReadOnly Property SelectCommand As SqliteCommand
            Get
                Return Sqlite.SelectCommand
            End Get
        End Property

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Sqlite As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            Sqlite = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class
End Namespace
