' Stand-in for the Access database engine's OLE DB provider, compiled into the program off Windows
' only (Mono has no OleDb and Linux no Access engine). It keeps the System.Data.OleDb names and the
' members that Form1 calls, and hands the work to SQLite through Mono.Data.Sqlite: the connection
' string's Data Source is opened as a SQLite file, the ? placeholders are bound in order, and the
' two Access spellings of the given queries ([T]![C], & between strings) become SQLite's.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Connection As SqliteConnection
        Public Property ConnectionString As String

        Public Sub Open()
            Dim source As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Connection = New SqliteConnection("Data Source=" & source & ";FailIfMissing=True")
            Connection.Open()
        End Sub

        Public Sub Close()
            If Connection IsNot Nothing Then Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Connection IsNot Nothing Then Connection.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OLE DB binds by position: the name is not used.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand With {.CommandText = selectCommandText, .Connection = selectConnection}
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim sql As String = SelectCommand.CommandText.Replace("]![", "].[")
            sql = Regex.Replace(sql, "\s&\s", " || ")
            Using command As New SqliteCommand(sql, SelectCommand.Connection.Connection)
                For Each value As Object In SelectCommand.Parameters.Values
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Using adapter As New SqliteDataAdapter(command)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
