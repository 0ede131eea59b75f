' Stand-in for the Jet OLE DB provider, which is Windows-only: the few System.Data.OleDb members
' that PasswordBook calls, handing all the work to SQLite through Mono.Data.Sqlite. The database
' file is the connection string's data source; the program's SQL is passed on unchanged.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim sFile As String = ""
            For Each sPart As String In connectionString.Split(";"c)
                Dim i As Integer = sPart.IndexOf("="c)
                If i > 0 AndAlso sPart.Substring(0, i).Trim().ToLowerInvariant() = "data source" Then sFile = sPart.Substring(i + 1).Trim()
            Next
            Sqlite = New SqliteConnection("Data Source=" & sFile.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(New SqliteCommand(CommandText, Connection.Sqlite).ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return New SqliteCommand(CommandText, Connection.Sqlite).ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        ''' <summary>The column's value; DBNull.Value where it is NULL.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

End Namespace
