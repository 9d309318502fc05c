Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' 词库 WordPool 的数据访问：我的文档/quaneno/WordPool.db，即 SplashScreen1 复制出的文件。
''' </summary>
Public Class Oledbhelper

    ''' <summary>
    ''' The path joins My Documents and the file name with a forward slash. All three helpers below
    ''' open a new connection from this string, and the Jet 4.0 provider reads the file named by
    ''' Data Source.
    ''' </summary>
    Private Shared Function ConnectionString() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "/quaneno/WordPool.db"
    End Function

    ''' <summary>执行查询，返回全部结果</summary>
    Public Shared Function ExeAll(ByVal sql As String) As DataTable
        Using conn As New OleDbConnection(ConnectionString())
            Dim adapter As New OleDbDataAdapter(sql, conn)
            Dim table As New DataTable()
            ' Fill opens the closed connection for the query and closes it again, so no Open call
            ' is needed here, unlike in ExeCUD and ExeOnlyOne.
            adapter.Fill(table)
            Return table
        End Using
    End Function

    ''' <summary>执行增删改，values 依次填入 SQL 中的 ? 参数，返回受影响的行数</summary>
    Public Shared Function ExeCUD(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using conn As New OleDbConnection(ConnectionString())
            Dim cmd As New OleDbCommand(sql, conn)
            For Each value As Object In values
                ' OleDb binds parameters by position, not by name, so the values must come in the
                ' same order as the ? marks in the SQL.
                cmd.Parameters.AddWithValue("?", value)
            Next
            conn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>执行查询，返回第一行第一列</summary>
    Public Shared Function ExeOnlyOne(ByVal sql As String) As Object
        Using conn As New OleDbConnection(ConnectionString())
            Dim cmd As New OleDbCommand(sql, conn)
            conn.Open()
            ' ExecuteScalar gives Nothing when the query returns no rows, and DBNull when the
            ' first cell is null.
            Return cmd.ExecuteScalar()
        End Using
    End Function

End Class
