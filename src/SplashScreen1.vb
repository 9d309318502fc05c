' On load, copies the embedded WordPool resource to quaneno/WordPool.db under My Documents if that
' file is absent, then starts Timer1. The first tick compares zhucexinxi.zhucema with a stored
' code, read first from wordreg.ini and then from the registry value passID. A match shows Main
' with its registration controls hidden; any other outcome shows Dialog1.
Imports System.IO
Public NotInheritable Class SplashScreen1

    '此窗体可以用作闪动屏幕，或在长时间启动过程期间作为
    '应用程序主窗体的背景。

    '窗体重写窗体默认设置
    '始终位于窗体中央
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An existing WordPool.db is never overwritten; only a missing file is recreated from the
        ' resource.
        If Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/quaneno/WordPool.db") = True Then
            If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/quaneno") = True Then
                System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/quaneno")
            End If
            Dim Buf() As Byte = My.Resources.WordPool '读取系统资源"WordPool"
            Dim Stream As Stream = File.Create(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/quaneno/WordPool.db") '创建WordPool文件
            Stream.Write(Buf, 0, Buf.Length) '写入WordPool数据到刚刚创建的文件里面
            Stream.Close() '关闭WordPool文件流
        End If
        ' The timer starts only after the database copy above, so the check runs once the file is
        ' in place.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim str1 As String
        Dim str2 As String '对方的密码
        Dim zhuce As New zhucexinxi
        str1 = zhuce.zhucema
        ' Any exception while reading wordreg.ini is swallowed and control falls through to the
        ' registry check.
        Try
            If File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/wordreg.ini") = True Then
                str2 = File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/wordreg.ini")
                If str1 = str2 Then
                    Main.Show()
                    Main.LinkLabel_zhuce.Hide()
                    Main.注册ToolStripMenuItem.Visible = False
                    Me.Hide()
                    Timer1.Stop()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\ComputerSystemWordKey\Shells\pass", "passID", Nothing) Is Nothing Then
                Dialog1.Show()
                Me.Hide()
            Else
                str2 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\ComputerSystemWordKey\Shells\pass", "passID", Nothing)
                If str1 = str2 Then
                    Main.Show()
                    Main.LinkLabel_zhuce.Hide()
                    Main.注册ToolStripMenuItem.Visible = False
                    Me.Hide()
                Else
                    ' A stored value of "1" opens Dialog1 with Button2 disabled.
                    If str2 = "1" Then
                        Dialog1.Show()
                        Dialog1.Button2.Enabled = False
                        Me.Hide()
                    Else
                        ' Any other mismatched value deletes the whole Shells subtree, so the next
                        ' run takes the missing-value branch above.
                        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("ComputerSystemWordKey\Shells")
                        Dialog1.Show()
                        Me.Hide()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        ' Reached on every other path, including swallowed exceptions, so the check runs only
        ' once.
        Timer1.Enabled = False
    End Sub

End Class
