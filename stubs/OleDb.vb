' Stand-in for the Jet OLE DB provider's connection (Mono's own OleDbConnection throws
' NotImplementedException in its constructor). The file named by "Data Source" is a SQLite
' database, opened with Mono.Data.Sqlite; its path takes this machine's separator.
Imports Mono.Data.Sqlite

Namespace OleDb
    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly _dataSource As String

        Public Sub New(connectionString As String)
            For Each parte As String In connectionString.Split(";"c)
                Dim par() As String = parte.Split(New Char() {"="c}, 2)
                If par.Length = 2 AndAlso par(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    _dataSource = par(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            ' Like Jet, a missing database file is an error, not a new empty database.
            Sqlite = New SqliteConnection("Data Source=" & _dataSource & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class
End Namespace
