''' <summary>
''' On load, shows this machine's code from zhucexinxi and clears the code box. Button1 refuses an
''' empty or wrong code. Otherwise it stores the code as the registry value passID and hides Main's
''' register link and menu item. If Main was hidden, it also shows Main and hides Dialog1, then
''' closes.
''' </summary>
Public Class zhuce

    Private Sub zhuce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox_jiqima.Text = New zhucexinxi().jiqima
        TextBox_zhucema.Text = ""
    End Sub

    ''注册：注册码与本机的注册码相同时记入注册表，SplashScreen1 启动时读取
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox_zhucema.Text = "" Then
            MsgBox("请输入注册码")
            Exit Sub
        End If
        If TextBox_zhucema.Text <> New zhucexinxi().zhucema Then
            MsgBox("注册码错误，请核对后重新输入")
            Exit Sub
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\ComputerSystemWordKey\Shells\pass", "passID", TextBox_zhucema.Text)
        MsgBox("注册成功，感谢您的支持！")
        Main.LinkLabel_zhuce.Hide()
        Main.注册ToolStripMenuItem.Visible = False
        ''从未注册提示框注册时，打开主窗体
        If Main.Visible = False Then
            Main.Show()
            Dialog1.Hide()
        End If
        Me.Close()
    End Sub

End Class
