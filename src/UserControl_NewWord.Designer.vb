<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_NewWord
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_NewWord))
        Me.Panel_left = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_readStyle = New System.Windows.Forms.ComboBox()
        Me.ComboBox_timebtw = New System.Windows.Forms.ComboBox()
        Me.ComboBox_times = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TrackBar_vol = New System.Windows.Forms.TrackBar()
        Me.TrackBar_rate = New System.Windows.Forms.TrackBar()
        Me.ComboBox_lan = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox_smaillclass = New System.Windows.Forms.ComboBox()
        Me.ComboBox_midclass = New System.Windows.Forms.ComboBox()
        Me.ComboBox_bigclass = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.english = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chinese = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删去选中的生词ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_right_top = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_cn = New System.Windows.Forms.Label()
        Me.Label_en = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer_readall = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_show = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker_read = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker_read1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer_reflashClass = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_left.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar_vol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_rate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel_right_top.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_left
        '
        Me.Panel_left.Controls.Add(Me.GroupBox3)
        Me.Panel_left.Controls.Add(Me.GroupBox2)
        Me.Panel_left.Controls.Add(Me.GroupBox1)
        Me.Panel_left.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_left.Location = New System.Drawing.Point(0, 0)
        Me.Panel_left.Name = "Panel_left"
        Me.Panel_left.Size = New System.Drawing.Size(208, 500)
        Me.Panel_left.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox_readStyle)
        Me.GroupBox3.Controls.Add(Me.ComboBox_timebtw)
        Me.GroupBox3.Controls.Add(Me.ComboBox_times)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(193, 131)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "阅读控制"
        '
        'ComboBox_readStyle
        '
        Me.ComboBox_readStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_readStyle.FormattingEnabled = True
        Me.ComboBox_readStyle.Items.AddRange(New Object() {"英文", "中英文", "中文"})
        Me.ComboBox_readStyle.Location = New System.Drawing.Point(63, 90)
        Me.ComboBox_readStyle.Name = "ComboBox_readStyle"
        Me.ComboBox_readStyle.Size = New System.Drawing.Size(107, 20)
        Me.ComboBox_readStyle.TabIndex = 5
        '
        'ComboBox_timebtw
        '
        Me.ComboBox_timebtw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_timebtw.FormattingEnabled = True
        Me.ComboBox_timebtw.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox_timebtw.Location = New System.Drawing.Point(63, 56)
        Me.ComboBox_timebtw.Name = "ComboBox_timebtw"
        Me.ComboBox_timebtw.Size = New System.Drawing.Size(107, 20)
        Me.ComboBox_timebtw.TabIndex = 4
        '
        'ComboBox_times
        '
        Me.ComboBox_times.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_times.FormattingEnabled = True
        Me.ComboBox_times.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox_times.Location = New System.Drawing.Point(63, 25)
        Me.ComboBox_times.Name = "ComboBox_times"
        Me.ComboBox_times.Size = New System.Drawing.Size(107, 20)
        Me.ComboBox_times.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "阅读方式："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "阅读间隔："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "阅读次数："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TrackBar_vol)
        Me.GroupBox2.Controls.Add(Me.TrackBar_rate)
        Me.GroupBox2.Controls.Add(Me.ComboBox_lan)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 303)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 159)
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
        Me.GroupBox1.Controls.Add(Me.ComboBox_smaillclass)
        Me.GroupBox1.Controls.Add(Me.ComboBox_midclass)
        Me.GroupBox1.Controls.Add(Me.ComboBox_bigclass)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查询条件"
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
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel_right_top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(208, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 500)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 128)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 372)
        Me.Panel2.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(220, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(260, 35)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "已经从生词删去"
        Me.Label10.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.english, Me.chinese, Me.id})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.GridColor = System.Drawing.Color.White
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(692, 372)
        Me.DataGridView1.TabIndex = 0
        '
        'english
        '
        Me.english.DataPropertyName = "english"
        Me.english.HeaderText = "单词"
        Me.english.Name = "english"
        Me.english.ReadOnly = True
        '
        'chinese
        '
        Me.chinese.DataPropertyName = "chinese"
        Me.chinese.HeaderText = "释义"
        Me.chinese.Name = "chinese"
        Me.chinese.ReadOnly = True
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删去选中的生词ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 26)
        '
        '删去选中的生词ToolStripMenuItem
        '
        Me.删去选中的生词ToolStripMenuItem.Name = "删去选中的生词ToolStripMenuItem"
        Me.删去选中的生词ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.删去选中的生词ToolStripMenuItem.Text = "删去选中的生词"
        '
        'Panel_right_top
        '
        Me.Panel_right_top.Controls.Add(Me.Panel4)
        Me.Panel_right_top.Controls.Add(Me.Panel3)
        Me.Panel_right_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_right_top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_right_top.Name = "Panel_right_top"
        Me.Panel_right_top.Size = New System.Drawing.Size(692, 128)
        Me.Panel_right_top.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.Label_cn)
        Me.Panel4.Controls.Add(Me.Label_en)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 57)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(692, 71)
        Me.Panel4.TabIndex = 1
        '
        'Label_cn
        '
        Me.Label_cn.AutoSize = True
        Me.Label_cn.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_cn.ForeColor = System.Drawing.Color.Gray
        Me.Label_cn.Location = New System.Drawing.Point(313, 44)
        Me.Label_cn.Name = "Label_cn"
        Me.Label_cn.Size = New System.Drawing.Size(60, 24)
        Me.Label_cn.TabIndex = 1
        Me.Label_cn.Text = "单词"
        '
        'Label_en
        '
        Me.Label_en.AutoSize = True
        Me.Label_en.Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_en.ForeColor = System.Drawing.Color.Black
        Me.Label_en.Location = New System.Drawing.Point(67, 0)
        Me.Label_en.Name = "Label_en"
        Me.Label_en.Size = New System.Drawing.Size(91, 35)
        Me.Label_en.TabIndex = 0
        Me.Label_en.Text = "Word"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(692, 57)
        Me.Panel3.TabIndex = 0
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.pic12
        Me.PictureBox7.InitialImage = CType(resources.GetObject("PictureBox7.InitialImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(426, 12)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(15, 42)
        Me.PictureBox7.TabIndex = 14
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.ErrorImage = My.Resources.Resources.pic10
        Me.PictureBox1.Image = My.Resources.Resources.pic11
        Me.PictureBox1.InitialImage = My.Resources.Resources.pic11
        Me.PictureBox1.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(122, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.ErrorImage = My.Resources.Resources.pic70
        Me.PictureBox6.Image = My.Resources.Resources.pic71
        Me.PictureBox6.InitialImage = My.Resources.Resources.pic71
        Me.PictureBox6.Location = New System.Drawing.Point(621, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(62, 57)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 15
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.ErrorImage = My.Resources.Resources.pic60
        Me.PictureBox5.Image = My.Resources.Resources.pic61
        Me.PictureBox5.InitialImage = My.Resources.Resources.pic61
        Me.PictureBox5.Location = New System.Drawing.Point(565, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(55, 56)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 16
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.ErrorImage = My.Resources.Resources.pic50
        Me.PictureBox4.Image = My.Resources.Resources.pic51
        Me.PictureBox4.InitialImage = My.Resources.Resources.pic51
        Me.PictureBox4.Location = New System.Drawing.Point(506, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(56, 54)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.ErrorImage = My.Resources.Resources.pic40
        Me.PictureBox3.Image = My.Resources.Resources.pic41
        Me.PictureBox3.InitialImage = My.Resources.Resources.pic41
        Me.PictureBox3.Location = New System.Drawing.Point(270, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(123, 43)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.ErrorImage = My.Resources.Resources.pic20
        Me.PictureBox2.Image = My.Resources.Resources.pic22
        Me.PictureBox2.InitialImage = My.Resources.Resources.pic21
        Me.PictureBox2.Location = New System.Drawing.Point(154, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(110, 46)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'Timer_reflashClass
        '
        Me.Timer_reflashClass.Enabled = True
        Me.Timer_reflashClass.Interval = 10000
        '
        'UserControl_NewWord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_left)
        Me.Name = "UserControl_NewWord"
        Me.Size = New System.Drawing.Size(900, 500)
        Me.Panel_left.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar_vol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_rate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel_right_top.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_left As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_right_top As System.Windows.Forms.Panel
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_readStyle As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_timebtw As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_times As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_cn As System.Windows.Forms.Label
    Friend WithEvents Label_en As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Timer_readall As System.Windows.Forms.Timer
    Friend WithEvents Timer_show As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker_read As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker_read1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents english As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chinese As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删去选中的生词ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_reflashClass As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
