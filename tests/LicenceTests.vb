Imports Microsoft.Win32

''' <summary>The start, the licence check and registration.</summary>
Public Class LicenceTests
    Inherits FreshTest

    ''' <summary>
    ''' The key under which Dialog1 and zhuce write passID; Fresh deletes its ComputerSystemWordKey
    ''' tree before each test.
    ''' </summary>
    Private Const PassKey As String = "HKEY_CURRENT_USER\ComputerSystemWordKey\Shells\pass"

    <Fact>
    Public Sub SplashCopiesTheDatabaseThenOffersRegistrationAndTrial()
        ' Fresh has just written this folder, so deleting it checks that showing the splash writes
        ' the WordPool resource back, byte for byte.
        Directory.Delete(DataFolder, True)
        Forms.SplashScreen1.Show()
        Assert.Equal(Global.quaneno.My.Resources.WordPool, File.ReadAllBytes(DataFolder & "/WordPool.db"))

        ' One tick raised by hand ends the splash. With no passID stored, the splash hides, stops
        ' its timer and shows Dialog1 with the trial allowed.
        Raise(Forms.SplashScreen1.Timer1, "OnTick")
        Assert.True(Forms.Dialog1.Visible)
        Assert.True(Forms.Dialog1.Button2.Enabled)
        Assert.False(Forms.SplashScreen1.Visible)
        Assert.False(Forms.SplashScreen1.Timer1.Enabled)
    End Sub

    <Theory>
    <InlineData("1", False, True)>
    <InlineData("something else", True, False)>
    Public Sub StoredValueDecidesTheDialog(ByVal stored As String, ByVal trialOffered As Boolean, ByVal keyKept As Boolean)
        ' A stored "1" (trial used) brings up Dialog1 without the trial button and keeps the key.
        ' Any other value gets the key tree deleted and the trial offered again. Main stays hidden
        ' in both cases.
        Registry.SetValue(PassKey, "passID", stored)
        Forms.SplashScreen1.Show()
        Raise(Forms.SplashScreen1.Timer1, "OnTick")

        Assert.True(Forms.Dialog1.Visible)
        Assert.Equal(trialOffered, Forms.Dialog1.Button2.Enabled)
        Assert.Equal(keyKept, Registry.CurrentUser.OpenSubKey("ComputerSystemWordKey\Shells") IsNot Nothing)
        Assert.False(Forms.Main.Visible)
    End Sub

    <Fact>
    Public Sub TrialIsRecordedAndOpensMain()
        Forms.SplashScreen1.Show()
        Raise(Forms.SplashScreen1.Timer1, "OnTick")
        Forms.Dialog1.Button2.PerformClick()

        ' The trial stores "1", so a later start no longer offers the trial, as the theory above
        ' shows.
        Assert.Equal("1", Registry.GetValue(PassKey, "passID", Nothing))
        Assert.True(Forms.Main.Visible)
        Assert.False(Forms.Dialog1.Visible)
    End Sub

    <Fact>
    Public Sub ClosingTheDialogEndsTheProgram()
        ' Kept in a local because My.Forms gives a new SplashScreen1 once the old one is disposed.
        Dim splash As Form = Forms.SplashScreen1
        splash.Show()
        Raise(Forms.SplashScreen1.Timer1, "OnTick")
        Forms.Dialog1.Close()
        Assert.True(splash.IsDisposed)
    End Sub

    <Theory>
    <InlineData("", "请输入注册码")>
    <InlineData("0000000000000000", "注册码错误")>
    Public Sub EmptyOrWrongCodeIsRefusedAndNothingStored(ByVal code As String, ByVal message As String)
        Forms.SplashScreen1.Show()
        Raise(Forms.SplashScreen1.Timer1, "OnTick")
        ' zhuce is modal, so the answer runs while it is open. The answer checks the machine code
        ' shown, types the code and reads the message box that Button1 raises.
        WithModals(Sub() Forms.Dialog1.Button1.PerformClick(),
                   Sub(zhuce)
                       Dim form As Global.quaneno.zhuce = DirectCast(zhuce, Global.quaneno.zhuce)
                       Assert.Equal(New Global.quaneno.zhucexinxi().jiqima, form.TextBox_jiqima.Text)
                       form.TextBox_zhucema.Text = code
                       Assert.Contains(message, MessageOf(Sub() form.Button1.PerformClick()))
                   End Sub)

        ' Neither refusal writes passID or closes the dialog.
        Assert.Null(Registry.GetValue(PassKey, "passID", Nothing))
        Assert.True(Forms.Dialog1.Visible)
    End Sub

End Class
