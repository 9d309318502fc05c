<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_WordTest
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel_left = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TrackBar_vol = New System.Windows.Forms.TrackBar
        Me.TrackBar_rate = New System.Windows.Forms.TrackBar
        Me.ComboBox_lan = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label_wordnum = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox_smaillclass = New System.Windows.Forms.ComboBox
        Me.ComboBox_midclass = New System.Windows.Forms.ComboBox
        Me.ComboBox_bigclass = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label_D = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label_C = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label_B = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label_A = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label_jindu = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox_autonext = New System.Windows.Forms.CheckBox
        Me.Label_show = New System.Windows.Forms.Label
        Me.Label_answer = New System.Windows.Forms.Label
        Me.Label1_index = New System.Windows.Forms.Label
        Me.CheckBox_cixu = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label_Title = New System.Windows.Forms.Label
        Me.CheckBox_showatonce = New System.Windows.Forms.CheckBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_read = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorker_read1 = New System.ComponentModel.BackgroundWorker
        Me.Timer_reflashClass = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_left.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar_vol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_rate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_left
        '
        Me.Panel_left.Controls.Add(Me.GroupBox2)
        Me.Panel_left.Controls.Add(Me.GroupBox1)
        Me.Panel_left.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_left.Location = New System.Drawing.Point(0, 0)
        Me.Panel_left.Name = "Panel_left"
        Me.Panel_left.Size = New System.Drawing.Size(208, 500)
        Me.Panel_left.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TrackBar_vol)
        Me.GroupBox2.Controls.Add(Me.TrackBar_rate)
        Me.GroupBox2.Controls.Add(Me.ComboBox_lan)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 203)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 168)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "语音设置"
        '
        'TrackBar_vol
        '
        Me.TrackBar_vol.Location = New System.Drawing.Point(54, 103)
        Me.TrackBar_vol.Name = "TrackBar_vol"
        Me.TrackBar_vol.Size = New System.Drawing.Size(122, 45)
        Me.TrackBar_vol.TabIndex = 5
        Me.TrackBar_vol.Value = 10
        '
        'TrackBar_rate
        '
        Me.TrackBar_rate.LargeChange = 1
        Me.TrackBar_rate.Location = New System.Drawing.Point(54, 52)
        Me.TrackBar_rate.Maximum = 5
        Me.TrackBar_rate.Minimum = -5
        Me.TrackBar_rate.Name = "TrackBar_rate"
        Me.TrackBar_rate.Size = New System.Drawing.Size(121, 45)
        Me.TrackBar_rate.TabIndex = 4
        '
        'ComboBox_lan
        '
        Me.ComboBox_lan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_lan.FormattingEnabled = True
        Me.ComboBox_lan.Location = New System.Drawing.Point(54, 26)
        Me.ComboBox_lan.Name = "ComboBox_lan"
        Me.ComboBox_lan.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_lan.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "音量："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "语速："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "语音："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_wordnum)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboBox_smaillclass)
        Me.GroupBox1.Controls.Add(Me.ComboBox_midclass)
        Me.GroupBox1.Controls.Add(Me.ComboBox_bigclass)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查询条件"
        '
        'Label_wordnum
        '
        Me.Label_wordnum.AutoSize = True
        Me.Label_wordnum.Location = New System.Drawing.Point(70, 105)
        Me.Label_wordnum.Name = "Label_wordnum"
        Me.Label_wordnum.Size = New System.Drawing.Size(11, 12)
        Me.Label_wordnum.TabIndex = 7
        Me.Label_wordnum.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "单词数:"
        '
        'ComboBox_smaillclass
        '
        Me.ComboBox_smaillclass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_smaillclass.FormattingEnabled = True
        Me.ComboBox_smaillclass.Location = New System.Drawing.Point(54, 73)
        Me.ComboBox_smaillclass.Name = "ComboBox_smaillclass"
        Me.ComboBox_smaillclass.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_smaillclass.TabIndex = 5
        '
        'ComboBox_midclass
        '
        Me.ComboBox_midclass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_midclass.FormattingEnabled = True
        Me.ComboBox_midclass.Location = New System.Drawing.Point(54, 46)
        Me.ComboBox_midclass.Name = "ComboBox_midclass"
        Me.ComboBox_midclass.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_midclass.TabIndex = 4
        '
        'ComboBox_bigclass
        '
        Me.ComboBox_bigclass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_bigclass.FormattingEnabled = True
        Me.ComboBox_bigclass.Location = New System.Drawing.Point(54, 13)
        Me.ComboBox_bigclass.Name = "ComboBox_bigclass"
        Me.ComboBox_bigclass.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_bigclass.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "单元："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "课程："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "类别："
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label_jindu)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CheckBox_autonext)
        Me.Panel1.Controls.Add(Me.Label_show)
        Me.Panel1.Controls.Add(Me.Label_answer)
        Me.Panel1.Controls.Add(Me.Label1_index)
        Me.Panel1.Controls.Add(Me.CheckBox_cixu)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.CheckBox_showatonce)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(208, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 500)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(48, 136)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(564, 181)
        Me.TableLayoutPanel1.TabIndex = 26
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label_D)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 138)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(558, 40)
        Me.Panel10.TabIndex = 4
        '
        'Label_D
        '
        Me.Label_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label_D.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_D.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_D.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_D.Location = New System.Drawing.Point(0, 0)
        Me.Label_D.Name = "Label_D"
        Me.Label_D.Size = New System.Drawing.Size(558, 40)
        Me.Label_D.TabIndex = 7
        Me.Label_D.Text = "D:Option D"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label_C)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 93)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(558, 39)
        Me.Panel9.TabIndex = 3
        '
        'Label_C
        '
        Me.Label_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label_C.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_C.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_C.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_C.Location = New System.Drawing.Point(0, 0)
        Me.Label_C.Name = "Label_C"
        Me.Label_C.Size = New System.Drawing.Size(558, 39)
        Me.Label_C.TabIndex = 5
        Me.Label_C.Text = "C:Option C"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label_B)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 48)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(558, 39)
        Me.Panel8.TabIndex = 2
        '
        'Label_B
        '
        Me.Label_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label_B.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_B.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_B.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_B.Location = New System.Drawing.Point(0, 0)
        Me.Label_B.Name = "Label_B"
        Me.Label_B.Size = New System.Drawing.Size(558, 39)
        Me.Label_B.TabIndex = 3
        Me.Label_B.Text = "B:Option B"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label_A)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(558, 39)
        Me.Panel7.TabIndex = 1
        '
        'Label_A
        '
        Me.Label_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(119, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label_A.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_A.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_A.Location = New System.Drawing.Point(3, 0)
        Me.Label_A.Name = "Label_A"
        Me.Label_A.Size = New System.Drawing.Size(555, 40)
        Me.Label_A.TabIndex = 0
        Me.Label_A.Text = "A:Option A"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox4.ErrorImage = My.Resources.Resources.pici1
        Me.PictureBox4.Image = My.Resources.Resources.pici0
        Me.PictureBox4.InitialImage = My.Resources.Resources.pici0
        Me.PictureBox4.Location = New System.Drawing.Point(518, 206)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(72, 43)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(79, 202)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(429, 47)
        Me.TextBox1.TabIndex = 11
        '
        'PictureBox5
        '
        Me.PictureBox5.ErrorImage = My.Resources.Resources.picf1
        Me.PictureBox5.Image = My.Resources.Resources.picf0
        Me.PictureBox5.InitialImage = My.Resources.Resources.picf0
        Me.PictureBox5.Location = New System.Drawing.Point(325, 379)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(161, 50)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 25
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = My.Resources.Resources.pich1
        Me.PictureBox3.Image = My.Resources.Resources.pich0
        Me.PictureBox3.InitialImage = My.Resources.Resources.pich0
        Me.PictureBox3.Location = New System.Drawing.Point(493, 379)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(159, 51)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 24
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = My.Resources.Resources.pice1
        Me.PictureBox2.Image = My.Resources.Resources.pice0
        Me.PictureBox2.InitialImage = My.Resources.Resources.pice0
        Me.PictureBox2.Location = New System.Drawing.Point(331, 379)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(155, 51)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 23
        Me.PictureBox2.TabStop = False
        '
        'Label_jindu
        '
        Me.Label_jindu.AutoSize = True
        Me.Label_jindu.Location = New System.Drawing.Point(427, 446)
        Me.Label_jindu.Name = "Label_jindu"
        Me.Label_jindu.Size = New System.Drawing.Size(59, 12)
        Me.Label_jindu.TabIndex = 22
        Me.Label_jindu.Text = "进度：0/0"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"根据汉语选择", "根据语音选择"})
        Me.ComboBox2.Location = New System.Drawing.Point(350, 49)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox2.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(293, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "测试方式："
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"选择题", "填空题"})
        Me.ComboBox1.Location = New System.Drawing.Point(126, 49)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(139, 20)
        Me.ComboBox1.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "测试类型："
        '
        'CheckBox_autonext
        '
        Me.CheckBox_autonext.AutoSize = True
        Me.CheckBox_autonext.Checked = True
        Me.CheckBox_autonext.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_autonext.Location = New System.Drawing.Point(267, 19)
        Me.CheckBox_autonext.Name = "CheckBox_autonext"
        Me.CheckBox_autonext.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox_autonext.TabIndex = 16
        Me.CheckBox_autonext.Text = "自动跳转到下一题"
        Me.CheckBox_autonext.UseVisualStyleBackColor = True
        '
        'Label_show
        '
        Me.Label_show.AutoSize = True
        Me.Label_show.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_show.Location = New System.Drawing.Point(59, 331)
        Me.Label_show.Name = "Label_show"
        Me.Label_show.Size = New System.Drawing.Size(93, 20)
        Me.Label_show.TabIndex = 15
        Me.Label_show.Text = "答案正确"
        Me.Label_show.Visible = False
        '
        'Label_answer
        '
        Me.Label_answer.AutoSize = True
        Me.Label_answer.Location = New System.Drawing.Point(306, 479)
        Me.Label_answer.Name = "Label_answer"
        Me.Label_answer.Size = New System.Drawing.Size(125, 12)
        Me.Label_answer.TabIndex = 14
        Me.Label_answer.Text = "请先点击进入测试按钮"
        Me.Label_answer.Visible = False
        '
        'Label1_index
        '
        Me.Label1_index.AutoSize = True
        Me.Label1_index.Location = New System.Drawing.Point(77, 468)
        Me.Label1_index.Name = "Label1_index"
        Me.Label1_index.Size = New System.Drawing.Size(11, 12)
        Me.Label1_index.TabIndex = 13
        Me.Label1_index.Text = "0"
        Me.Label1_index.Visible = False
        '
        'CheckBox_cixu
        '
        Me.CheckBox_cixu.AutoSize = True
        Me.CheckBox_cixu.Checked = True
        Me.CheckBox_cixu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_cixu.Location = New System.Drawing.Point(51, 19)
        Me.CheckBox_cixu.Name = "CheckBox_cixu"
        Me.CheckBox_cixu.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_cixu.TabIndex = 12
        Me.CheckBox_cixu.Text = "打乱次序"
        Me.CheckBox_cixu.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.Label_Title)
        Me.Panel5.Location = New System.Drawing.Point(51, 80)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(564, 47)
        Me.Panel5.TabIndex = 6
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.ErrorImage = My.Resources.Resources.pic60
        Me.PictureBox1.Image = My.Resources.Resources.pic61
        Me.PictureBox1.InitialImage = My.Resources.Resources.pic61
        Me.PictureBox1.Location = New System.Drawing.Point(500, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "阅读当前单词")
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_Title.Location = New System.Drawing.Point(23, 11)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(73, 29)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "题目"
        '
        'CheckBox_showatonce
        '
        Me.CheckBox_showatonce.AutoSize = True
        Me.CheckBox_showatonce.Checked = True
        Me.CheckBox_showatonce.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_showatonce.Location = New System.Drawing.Point(126, 19)
        Me.CheckBox_showatonce.Name = "CheckBox_showatonce"
        Me.CheckBox_showatonce.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox_showatonce.TabIndex = 3
        Me.CheckBox_showatonce.Text = "做完直接显示答案"
        Me.CheckBox_showatonce.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        '
        'BackgroundWorker_read
        '
        '
        'BackgroundWorker_read1
        '
        '
        'Timer_reflashClass
        '
        Me.Timer_reflashClass.Enabled = True
        Me.Timer_reflashClass.Interval = 10000
        '
        'UserControl_WordTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_left)
        Me.Name = "UserControl_WordTest"
        Me.Size = New System.Drawing.Size(900, 500)
        Me.Panel_left.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar_vol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_rate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_left As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_smaillclass As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_midclass As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_bigclass As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_vol As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_rate As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox_lan As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker_read As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker_read1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label_wordnum As System.Windows.Forms.Label
    Friend WithEvents CheckBox_showatonce As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents Label_A As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_cixu As System.Windows.Forms.CheckBox
    Friend WithEvents Label1_index As System.Windows.Forms.Label
    Friend WithEvents Label_answer As System.Windows.Forms.Label
    Friend WithEvents Label_show As System.Windows.Forms.Label
    Friend WithEvents CheckBox_autonext As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label_jindu As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label_C As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label_B As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label_D As System.Windows.Forms.Label
    Friend WithEvents Timer_reflashClass As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
