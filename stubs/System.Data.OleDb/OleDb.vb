' Stand-in for the OleDb provider and the Jet engine, which need Windows. Only the members that
' DataBaseClassLibrary.Oledbhelper calls; the work is handed on to SQLite (Debian's
' Mono.Data.Sqlite), on the file named by Data Source. The SQL stays Jet SQL: JetSql turns the
' Jet forms that the program uses into SQLite's.
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Implements IDisposable

    Friend ReadOnly Sqlite As SqliteConnection

    Shared Sub New()
        SqliteFunction.RegisterFunction(GetType(JetRnd))
    End Sub

    Public Sub New(ByVal connectionString As String)
        Dim file As String = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        Sqlite = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
    End Sub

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

Public Class OleDbCommand
    Private ReadOnly commandText As String
    Friend ReadOnly Connection As OleDbConnection

    Public ReadOnly Property Parameters As New OleDbParameterCollection

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        commandText = cmdText
        Me.connection = connection
    End Sub

    Public Function ExecuteNonQuery() As Integer
        Return ToSqlite().ExecuteNonQuery()
    End Function

    Public Function ExecuteScalar() As Object
        Return ToSqlite().ExecuteScalar()
    End Function

    Friend Function ToSqlite() As SqliteCommand
        Dim command As New SqliteCommand(JetSql.Translate(commandText), Connection.Sqlite)
        ' OleDb parameters are positional (?), whatever their names.
        For Each value As Object In Parameters.Values
            command.Parameters.Add(New SqliteParameter() With {.Value = value})
        Next
        Return command
    End Function
End Class

Public Class OleDbParameterCollection
    Friend ReadOnly Values As New List(Of Object)

    Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
        Values.Add(value)
    End Sub
End Class

Public Class OleDbDataAdapter
    Private ReadOnly selectCommand As OleDbCommand

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        selectCommand = New OleDbCommand(selectCommandText, selectConnection)
    End Sub

    ''' <summary>Opens a closed connection for the query and closes it again, as a data adapter does.</summary>
    Public Function Fill(ByVal dataTable As DataTable) As Integer
        Dim connection As OleDbConnection = selectCommand.Connection
        Dim wasClosed As Boolean = connection.Sqlite.State = ConnectionState.Closed
        If wasClosed Then connection.Open()
        Try
            Dim before As Integer = dataTable.Rows.Count
            Using reader As IDataReader = selectCommand.ToSqlite().ExecuteReader()
                dataTable.Load(reader)
            End Using
            Return dataTable.Rows.Count - before
        Finally
            If wasClosed Then connection.Close()
        End Try
    End Function
End Class

''' <summary>The Jet forms of the program's SQL, written as SQLite's.</summary>
Friend Module JetSql
    ' SELECT TOP n … is SQLite's … LIMIT n.
    Private ReadOnly top As New Regex("^\s*select\s+top\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

    Public Function Translate(ByVal sql As String) As String
        If Not sql.TrimStart().StartsWith("(") Then Return Member(sql)
        ' "(select …) union (select …)": SQLite takes no parenthesised member, so each one becomes
        ' a sub-query, which keeps its own ORDER BY and LIMIT.
        Dim result As New StringBuilder()
        Dim depth As Integer = 0
        Dim quoted As Boolean = False
        Dim start As Integer = 0
        For i As Integer = 0 To sql.Length - 1
            If sql(i) = "'"c Then
                quoted = Not quoted
            ElseIf quoted Then
            ElseIf sql(i) = "("c Then
                If depth = 0 Then
                    result.Append(sql, start, i - start)
                    start = i + 1
                End If
                depth += 1
            ElseIf sql(i) = ")"c Then
                depth -= 1
                If depth = 0 Then
                    result.Append("SELECT * FROM (" & Member(sql.Substring(start, i - start)) & ")")
                    start = i + 1
                End If
            End If
        Next
        Return result.Append(sql.Substring(start)).ToString()
    End Function

    Private Function Member(ByVal sql As String) As String
        Dim m As Match = top.Match(sql)
        If m.Success Then sql = "select " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value
        Return sql
    End Function
End Module

''' <summary>Jet's Rnd(x) with a negative x: the same x always gives the same number in [0, 1).</summary>
<SqliteFunction(Name:="rnd", Arguments:=1, FuncType:=FunctionType.Scalar)>
Friend Class JetRnd
    Inherits SqliteFunction

    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return New Random(Convert.ToDouble(args(0)).GetHashCode()).NextDouble()
    End Function
End Class
