''' <summary>The main window, its tabs, drag, menu, AboutBox and HelpWeb.</summary>
Public Class MainTests
    Inherits FreshTest

    ''' <summary>
    ''' Runs after FreshTest's constructor, so each test starts from a fresh state with Main shown.
    ''' </summary>
    Public Sub New()
        Forms.Main.Show()
    End Sub

    <Fact>
    Public Sub TabClickShowsItsPanelAloneFilledAndKeepsTheHighlight()
        Dim main = Forms.Main
        Assert.True(main.Panel1.Visible)
        ' Images are compared by identity: ErrorImage is a tab's selected look and InitialImage
        ' its normal one. Choosing the third tab therefore returns the first tab to normal.
        Raise(main.PictureBox3, "OnClick")

        Dim panels = {main.Panel1, main.Panel2, main.Panel3, main.Panel4, main.Panel5, main.Panel6}
        Assert.Equal({main.Panel3}, panels.Where(Function(p) p.Visible).ToArray())
        Assert.Equal(DockStyle.Fill, main.Panel3.Dock)
        AssertShows(main.PictureBox3.ErrorImage, main.PictureBox3)
        AssertShows(main.PictureBox1.InitialImage, main.PictureBox1)

        ' Leaving the selected tab keeps its highlight, while hovering over another tab and
        ' leaving it restores its normal image.
        Raise(main.PictureBox3, "OnMouseLeave")
        AssertShows(main.PictureBox3.ErrorImage, main.PictureBox3)
        Raise(main.PictureBox4, "OnMouseHover")
        Raise(main.PictureBox4, "OnMouseLeave")
        AssertShows(main.PictureBox4.InitialImage, main.PictureBox4)
    End Sub

    <Fact>
    Public Sub DragOnTopPanelMovesTheWindowByThePointersDistance()
        Dim main = Forms.Main
        Dim start As Point = main.Location
        ' The pointer goes down at (50,10) and moves with the left button to (70,25), so the
        ' window moves by the difference: 20 right and 15 down.
        Raise(main.topPanel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 10, 0))
        Raise(main.topPanel, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 70, 25, 0))
        Assert.Equal(New Point(start.X + 20, start.Y + 15), main.Location)

        Raise(main.topPanel, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 70, 25, 0))
        ' Once the button is up, a move no longer drags, so the location keeps the earlier offset.
        Raise(main.topPanel, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 200, 90, 0))
        Assert.Equal(New Point(start.X + 20, start.Y + 15), main.Location)
    End Sub

    <Fact>
    Public Sub HelpTabOpensHelpWebAndLeavesTheShownPanel()
        Dim main = Forms.Main
        ' Panel2 is chosen first so the test can show that the help tab opens HelpWeb without
        ' hiding Panel2 or taking its highlight.
        Raise(main.PictureBox2, "OnClick")
        Raise(main.PictureBox6, "OnClick")

        Assert.True(Forms.HelpWeb.Visible)
        Assert.Contains("单词测试", Forms.HelpWeb.Label1.Text)
        Assert.True(main.Panel2.Visible)
        AssertShows(main.PictureBox2.ErrorImage, main.PictureBox2)
    End Sub

    <Fact>
    Public Sub MenuOpensAboutBoxWithNameVersionAndCopyright()
        ' AboutBox opens modally. The answer checks the labels filled from the assembly
        ' information and clicks OK, which must leave the box hidden.
        WithModals(Sub() Forms.Main.关于我们ToolStripMenuItem.PerformClick(),
                   Sub(about)
                       Dim box = DirectCast(about, Global.quaneno.AboutBox)
                       Assert.Equal("quaneno", box.LabelProductName.Text)
                       Assert.Equal("版本 1.0.0.0", box.LabelVersion.Text)
                       Assert.Contains("quaneno", box.LabelCopyright.Text)
                       box.OKButton.PerformClick()
                   End Sub)
        Assert.False(Forms.AboutBox.Visible)
    End Sub

    <Fact>
    Public Sub CloseLabelEndsTheProgram()
        Dim main = Forms.Main
        ' Kept in locals because My.Forms gives new forms once these are disposed.
        Dim splash As Form = Forms.SplashScreen1
        Raise(main.Close_L, "OnClick")
        Assert.True(main.IsDisposed)
        Assert.True(splash.IsDisposed)
    End Sub

End Class
