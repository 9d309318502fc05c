<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_WordManage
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
        Me.Panel_top = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_english = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_chinese = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_bigclass = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_midclass = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_smallclass = New System.Windows.Forms.TextBox()
        Me.Button_add = New System.Windows.Forms.Button()
        Me.Button_delete = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.english = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chinese = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bigclass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.midclass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.smallclass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel_top.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_top
        '
        Me.Panel_top.Controls.Add(Me.Button_delete)
        Me.Panel_top.Controls.Add(Me.Button_add)
        Me.Panel_top.Controls.Add(Me.TextBox_english)
        Me.Panel_top.Controls.Add(Me.Label1)
        Me.Panel_top.Controls.Add(Me.TextBox_chinese)
        Me.Panel_top.Controls.Add(Me.Label2)
        Me.Panel_top.Controls.Add(Me.TextBox_bigclass)
        Me.Panel_top.Controls.Add(Me.Label3)
        Me.Panel_top.Controls.Add(Me.TextBox_midclass)
        Me.Panel_top.Controls.Add(Me.Label4)
        Me.Panel_top.Controls.Add(Me.TextBox_smallclass)
        Me.Panel_top.Controls.Add(Me.Label5)
        Me.Panel_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_top.Name = "Panel_top"
        Me.Panel_top.Size = New System.Drawing.Size(900, 90)
        Me.Panel_top.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单词："
        '
        'TextBox_english
        '
        Me.TextBox_english.Location = New System.Drawing.Point(55, 16)
        Me.TextBox_english.Name = "TextBox_english"
        Me.TextBox_english.Size = New System.Drawing.Size(90, 21)
        Me.TextBox_english.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(155, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "释义："
        '
        'TextBox_chinese
        '
        Me.TextBox_chinese.Location = New System.Drawing.Point(200, 16)
        Me.TextBox_chinese.Name = "TextBox_chinese"
        Me.TextBox_chinese.Size = New System.Drawing.Size(90, 21)
        Me.TextBox_chinese.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "类别："
        '
        'TextBox_bigclass
        '
        Me.TextBox_bigclass.Location = New System.Drawing.Point(345, 16)
        Me.TextBox_bigclass.Name = "TextBox_bigclass"
        Me.TextBox_bigclass.Size = New System.Drawing.Size(90, 21)
        Me.TextBox_bigclass.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(445, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "课程："
        '
        'TextBox_midclass
        '
        Me.TextBox_midclass.Location = New System.Drawing.Point(490, 16)
        Me.TextBox_midclass.Name = "TextBox_midclass"
        Me.TextBox_midclass.Size = New System.Drawing.Size(90, 21)
        Me.TextBox_midclass.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(590, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "单元："
        '
        'TextBox_smallclass
        '
        Me.TextBox_smallclass.Location = New System.Drawing.Point(635, 16)
        Me.TextBox_smallclass.Name = "TextBox_smallclass"
        Me.TextBox_smallclass.Size = New System.Drawing.Size(90, 21)
        Me.TextBox_smallclass.TabIndex = 9
        '
        'Button_add
        '
        Me.Button_add.Location = New System.Drawing.Point(655, 50)
        Me.Button_add.Name = "Button_add"
        Me.Button_add.Size = New System.Drawing.Size(75, 28)
        Me.Button_add.TabIndex = 10
        Me.Button_add.Text = "添加"
        Me.Button_add.UseVisualStyleBackColor = True
        '
        'Button_delete
        '
        Me.Button_delete.Location = New System.Drawing.Point(745, 50)
        Me.Button_delete.Name = "Button_delete"
        Me.Button_delete.Size = New System.Drawing.Size(75, 28)
        Me.Button_delete.TabIndex = 11
        Me.Button_delete.Text = "删除"
        Me.Button_delete.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.english, Me.chinese, Me.bigclass, Me.midclass, Me.smallclass, Me.id})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 90)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(900, 410)
        Me.DataGridView1.TabIndex = 1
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
        'bigclass
        '
        Me.bigclass.DataPropertyName = "bigclass"
        Me.bigclass.HeaderText = "类别"
        Me.bigclass.Name = "bigclass"
        Me.bigclass.ReadOnly = True
        '
        'midclass
        '
        Me.midclass.DataPropertyName = "midclass"
        Me.midclass.HeaderText = "课程"
        Me.midclass.Name = "midclass"
        Me.midclass.ReadOnly = True
        '
        'smallclass
        '
        Me.smallclass.DataPropertyName = "smallclass"
        Me.smallclass.HeaderText = "单元"
        Me.smallclass.Name = "smallclass"
        Me.smallclass.ReadOnly = True
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.Visible = False
        '
        'UserControl_WordManage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel_top)
        Me.Name = "UserControl_WordManage"
        Me.Size = New System.Drawing.Size(900, 500)
        Me.Panel_top.ResumeLayout(False)
        Me.Panel_top.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_top As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_english As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_chinese As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_bigclass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_midclass As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_smallclass As System.Windows.Forms.TextBox
    Friend WithEvents Button_add As System.Windows.Forms.Button
    Friend WithEvents Button_delete As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents english As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chinese As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bigclass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents midclass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents smallclass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
