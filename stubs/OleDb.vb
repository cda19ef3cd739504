' Stand-in for the OleDb classes the program uses to read its Jet database: Mono has no OleDb and Jet
' runs only on Windows. Declared in the program, these win over Mono's types of the same name. The
' database is an SQLite file, and the SQL is handed to SQLite through Mono.Data.Sqlite unchanged.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public ConnectionString As String
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection

        ''' <summary>Opens the Data Source file of the connection string; a missing file is not created.</summary>
        Public Sub Open()
            Dim settings As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim path As String = CStr(settings("Data Source")).Replace("\", "/")
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        ''' <summary>Closing a connection that never opened does nothing.</summary>
        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Sql As String
        Private ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.Sql = sql
            Me.Connection = connection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal table As String) As Integer
            Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(Sql, Connection.Sqlite)
                Return adapter.Fill(dataSet, table)
            End Using
        End Function
    End Class

End Namespace
