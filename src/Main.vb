''' <summary>
''' Acts as a borderless main window with six picture-box tabs, five of which each show one of the
''' content panels Panel1 to Panel5, while the sixth opens a help form. Each tab image has two
''' states: the picture box's ErrorImage is the hover or selected look, and its InitialImage is the
''' normal look. A tab click hides every panel, shows its own panel, resets all tab images and then
''' highlights itself. On load, the form simulates a click on the first tab. The form can be dragged
''' by its top panel, and labels act as close and minimize buttons with hover colours.
''' </summary>
Public Class Main

    Public Sub New()
        InitializeComponent()
        ' The top panel's MouseDown is wired here, while its MouseUp and MouseMove use Handles
        ' clauses; all three drive the drag state below.
        AddHandler topPanel.MouseDown, AddressOf topPanel_MouseDown
    End Sub

    'PictureBox1
    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        ' Shows the highlighted image while the pointer rests on the tab.
        PictureBox1.Image = PictureBox1.ErrorImage
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' The normal image comes back only when this tab's panel is hidden, so the selected tab
        ' stays highlighted after the pointer leaves.
        If Panel1.Visible = False Then
            PictureBox1.Image = PictureBox1.InitialImage
        End If

    End Sub
    'PictureBox2
    Private Sub PictureBox2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover
        PictureBox2.Image = PictureBox2.ErrorImage
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        If Panel2.Visible = False Then
            PictureBox2.Image = PictureBox2.InitialImage
        End If

    End Sub
    'PictureBox3
    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        If Panel3.Visible = False Then
            PictureBox3.Image = PictureBox3.InitialImage
        End If

    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        PictureBox3.Image = PictureBox3.ErrorImage
    End Sub
    'PictureBox4
    Private Sub PictureBox4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseHover
        PictureBox4.Image = PictureBox4.ErrorImage
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        If Panel4.Visible = False Then
            PictureBox4.Image = PictureBox4.InitialImage
        End If

    End Sub
    'PictureBox5
    Private Sub PictureBox5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseHover
        PictureBox5.Image = PictureBox5.ErrorImage
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        If Panel5.Visible = False Then
            PictureBox5.Image = PictureBox5.InitialImage
        End If

    End Sub
    'PictureBox6
    Private Sub PictureBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        If Panel6.Visible = False Then
            PictureBox6.Image = PictureBox6.InitialImage
        End If

    End Sub

    ''' <summary>
    ''' This tab highlights on MouseMove rather than MouseHover, so the image changes as soon as the
    ''' pointer moves over it.
    ''' </summary>
    Private Sub PictureBox6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseMove
        PictureBox6.Image = PictureBox6.ErrorImage
    End Sub
    'click
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' Hiding every panel first leaves exactly one panel visible after Show.
        hideAllPanel()
        Panel1.Show()
        ' The reset must run before the next line, or the selected tab's highlight would be
        ' overwritten with its normal image.
        reflshAllPic()
        PictureBox1.Image = PictureBox1.ErrorImage
        ' Fill makes the shown panel take the whole client area left by its container's other
        ' docked controls.
        Panel1.Dock = DockStyle.Fill

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click


        hideAllPanel()
        Panel2.Show()
        reflshAllPic()
        PictureBox2.Image = PictureBox2.ErrorImage
        Panel2.Dock = DockStyle.Fill


    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        hideAllPanel()
        Panel3.Show()
        reflshAllPic()
        PictureBox3.Image = PictureBox3.ErrorImage
        Panel3.Dock = DockStyle.Fill


    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click


        hideAllPanel()
        Panel4.Show()
        reflshAllPic()
        PictureBox4.Image = PictureBox4.ErrorImage
        Panel4.Dock = DockStyle.Fill


    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        hideAllPanel()
        Panel5.Show()
        reflshAllPic()
        PictureBox5.Image = PictureBox5.ErrorImage
        Panel5.Dock = DockStyle.Fill


    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click

        ' This tab opens a separate form and does not change which panel is shown or which tab is
        ' highlighted.
        HelpWeb.Show()

    End Sub

    ''' <summary>
    ''' Panel6 is hidden too, even though no tab click in this form shows it.
    ''' </summary>
    Private Sub hideAllPanel()
        Panel1.Hide()
        Panel2.Hide()
        Panel3.Hide()
        Panel4.Hide()
        Panel5.Hide()
        Panel6.Hide()
    End Sub

    ''' <summary>
    ''' Puts every tab back to its normal image, including the help tab.
    ''' </summary>
    Private Sub reflshAllPic()
        PictureBox1.Image = PictureBox1.InitialImage
        PictureBox2.Image = PictureBox2.InitialImage
        PictureBox3.Image = PictureBox3.InitialImage
        PictureBox4.Image = PictureBox4.InitialImage
        PictureBox5.Image = PictureBox5.InitialImage
        PictureBox6.Image = PictureBox6.InitialImage
    End Sub

    'Drag Form
    Private oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' The flag is true only between a MouseDown and a MouseUp on the top panel, and it gates the
    ''' movement in MouseMove.
    ''' </summary>
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point

    Private Sub topPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        ' The press point is kept in top-panel coordinates, so the form can be moved by the
        ' pointer's offset from that point.
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub topPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles topPanel.MouseUp
        bFormDragging = False
    End Sub
    Private Sub topPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles topPanel.MouseMove
        If bFormDragging Then
            ' This keeps the pressed point under the pointer. For example, with Left at 100, a
            ' press at X 20 and a move to X 35, Left becomes 100 - 20 + 35 = 115, a shift of 15
            ' pixels to the right.
            Me.Left = (Me.Left - oPointClicked.X) + e.X
            Me.Top = (Me.Top - oPointClicked.Y) + e.Y
        End If

    End Sub


    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Simulating the first tab's click shows Panel1 and highlights its tab at startup.
        PictureBox1_Click(sender, e)
    End Sub

    Private Sub Close_L_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Close_L.MouseHover
        ' The close label gets a solid hover colour, and MouseLeave sets it back to transparent.
        Close_L.BackColor = System.Drawing.Color.FromArgb(217, 55, 16)

    End Sub

    Private Sub Close_L_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Close_L.MouseLeave
        Close_L.BackColor = System.Drawing.Color.Transparent
    End Sub

    Private Sub Close_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_L.Click
        Me.Close()
        ' After the main form, the splash form's default instance is closed as well.
        SplashScreen1.Close()


    End Sub

    Private Sub Min_L_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Min_L.MouseHover
        Min_L.BackColor = System.Drawing.Color.FromArgb(26, 204, 233)
    End Sub

    Private Sub Min_L_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Min_L.MouseLeave
        Min_L.BackColor = System.Drawing.Color.Transparent
    End Sub

    Private Sub Min_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_L.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub 访问天傲网ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 访问天傲网ToolStripMenuItem.Click
        ' Process.Start hands the address to the system, which opens it in the default handler.
        Call System.Diagnostics.Process.Start("http://www.vendor-site.example/")
    End Sub

    Private Sub 注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 注册ToolStripMenuItem.Click
        ' Opens the zhuce form modally, so input to this window is blocked until it closes; the
        ' link label below opens the same dialog.
        zhuce.ShowDialog()
    End Sub

    Private Sub 关于我们ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于我们ToolStripMenuItem.Click
        AboutBox.ShowDialog()

    End Sub


    Private Sub LinkLabel_zhuce_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_zhuce.LinkClicked
        zhuce.ShowDialog()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ' Pops up the context menu at offset 0, 0 relative to PictureBox7, which puts it at the
        ' picture box's top-left corner.
        ContextMenuStrip1.Show(PictureBox7, 0, 0)
    End Sub


    Private Sub PictureBox7_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseHover
        PictureBox7.BackColor = System.Drawing.Color.FromArgb(26, 204, 233)


    End Sub

    Private Sub PictureBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseLeave
        PictureBox7.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
