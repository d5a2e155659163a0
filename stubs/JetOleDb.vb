' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not have: only what the
' program calls, handed on to SQLite through Mono.Data.Sqlite. The file named by Data Source
' (C:\solrafen\bd.mdb) is solrafen/bd.mdb under the working directory, made from src/bd.sql.
' "?" markers stay positional. Compiled into the program only off Windows.
Imports System.Data
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Sqlite = New SqliteConnection("Data Source=" & DatabaseFile(connectionString) & ";FailIfMissing=True")
        End Sub

        Private Shared Function DatabaseFile(ByVal connectionString As String) As String
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso String.Compare(pair(0).Trim(), "Data Source", True) = 0 Then
                    Dim file As String = pair(1).Trim()
                    ' A drive letter is dropped and the rest is taken from the working directory.
                    If file.Length > 1 AndAlso file(1) = ":"c Then file = file.Substring(2)
                    Return Path.Combine(Directory.GetCurrentDirectory(), file.Replace("\"c, "/"c).TrimStart("/"c))
                End If
            Next
            Throw New ArgumentException("No Data Source in " & connectionString)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As SqliteCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New SqliteCommand(selectCommandText, selectConnection.Sqlite)
        End Sub

        ' Runs the command, a query or not; Fill opens and closes the connection.
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand)
                Return adapter.Fill(dataSet)
            End Using
        End Function
    End Class
End Namespace
