' Stand-in for the three System.Data.OleDb classes that frmSelect calls: Mono's OleDb cannot reach
' Jet. Declared outside any namespace, so they are found before the imported System.Data.OleDb
' ones; they hand the work to Mono.Data.Sqlite on the same database file.
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Friend ReadOnly Connection As SqliteConnection

    Public Sub New(ByVal connectionString As String)
        Connection = New SqliteConnection(ADODB.Recordset.SqliteConnectionString(connectionString))
    End Sub

    Public Sub Open()
        Connection.Open()
    End Sub

    Public Sub Close()
        Connection.Close()
    End Sub
End Class

Public Class OleDbCommand
    Friend ReadOnly Command As SqliteCommand

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        Command = New SqliteCommand(cmdText, connection.Connection)
    End Sub
End Class

Public Class OleDbDataAdapter
    Public Property SelectCommand As OleDbCommand

    Public Function Fill(ByVal dataSet As DataSet) As Integer
        Using adapter As New SqliteDataAdapter(SelectCommand.Command)
            Return adapter.Fill(dataSet)
        End Using
    End Function
End Class
