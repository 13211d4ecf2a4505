Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以修改它，使用 Windows 窗体设计器。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ButtonD2 = New System.Windows.Forms.Button
        Me.ButtonD1 = New System.Windows.Forms.Button
        Me.GroupBoxD4 = New System.Windows.Forms.GroupBox
        Me.CheckBoxD1 = New System.Windows.Forms.CheckBox
        Me.TextBoxD4 = New System.Windows.Forms.TextBox
        Me.LabelD4 = New System.Windows.Forms.Label
        Me.GroupBoxD3 = New System.Windows.Forms.GroupBox
        Me.TextBoxD3 = New System.Windows.Forms.TextBox
        Me.LabelD3 = New System.Windows.Forms.Label
        Me.GroupBoxD2 = New System.Windows.Forms.GroupBox
        Me.TextBoxD2 = New System.Windows.Forms.TextBox
        Me.TextBoxD1 = New System.Windows.Forms.TextBox
        Me.LabelD2 = New System.Windows.Forms.Label
        Me.LabelD1 = New System.Windows.Forms.Label
        Me.GroupBoxD1 = New System.Windows.Forms.GroupBox
        Me.RadioD2 = New System.Windows.Forms.RadioButton
        Me.RadioD1 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ButtonC2 = New System.Windows.Forms.Button
        Me.ButtonC1 = New System.Windows.Forms.Button
        Me.GroupBoxC4 = New System.Windows.Forms.GroupBox
        Me.TextBoxC5 = New System.Windows.Forms.TextBox
        Me.LabelC5 = New System.Windows.Forms.Label
        Me.TextBoxC4 = New System.Windows.Forms.TextBox
        Me.LabelC4 = New System.Windows.Forms.Label
        Me.GroupBoxC3 = New System.Windows.Forms.GroupBox
        Me.TextBoxC3 = New System.Windows.Forms.TextBox
        Me.LabelC3 = New System.Windows.Forms.Label
        Me.GroupBoxC2 = New System.Windows.Forms.GroupBox
        Me.TextBoxC2 = New System.Windows.Forms.TextBox
        Me.TextBoxC1 = New System.Windows.Forms.TextBox
        Me.LabelC2 = New System.Windows.Forms.Label
        Me.LabelC1 = New System.Windows.Forms.Label
        Me.GroupBoxC1 = New System.Windows.Forms.GroupBox
        Me.RadioC2 = New System.Windows.Forms.RadioButton
        Me.RadioC1 = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ButtonB2 = New System.Windows.Forms.Button
        Me.ButtonB1 = New System.Windows.Forms.Button
        Me.GroupBoxB4 = New System.Windows.Forms.GroupBox
        Me.TextBoxB5 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxB4 = New System.Windows.Forms.TextBox
        Me.LabelB4 = New System.Windows.Forms.Label
        Me.GroupBoxB3 = New System.Windows.Forms.GroupBox
        Me.TextBoxB3 = New System.Windows.Forms.TextBox
        Me.LabelB3 = New System.Windows.Forms.Label
        Me.GroupBoxB2 = New System.Windows.Forms.GroupBox
        Me.TextBoxB2 = New System.Windows.Forms.TextBox
        Me.TextBoxB1 = New System.Windows.Forms.TextBox
        Me.LabelB2 = New System.Windows.Forms.Label
        Me.LabelB1 = New System.Windows.Forms.Label
        Me.GroupBoxB1 = New System.Windows.Forms.GroupBox
        Me.RadioB2 = New System.Windows.Forms.RadioButton
        Me.RadioB1 = New System.Windows.Forms.RadioButton
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ButtonA0 = New System.Windows.Forms.Button
        Me.ButtonA2 = New System.Windows.Forms.Button
        Me.ButtonA1 = New System.Windows.Forms.Button
        Me.GroupBoxA4 = New System.Windows.Forms.GroupBox
        Me.TextBoxA4 = New System.Windows.Forms.TextBox
        Me.LabelA4 = New System.Windows.Forms.Label
        Me.GroupBoxA3 = New System.Windows.Forms.GroupBox
        Me.TextBoxA3 = New System.Windows.Forms.TextBox
        Me.LabelA3 = New System.Windows.Forms.Label
        Me.GroupBoxA2 = New System.Windows.Forms.GroupBox
        Me.TextBoxA2 = New System.Windows.Forms.TextBox
        Me.TextBoxA1 = New System.Windows.Forms.TextBox
        Me.LabelA2 = New System.Windows.Forms.Label
        Me.LabelA1 = New System.Windows.Forms.Label
        Me.GroupBoxA1 = New System.Windows.Forms.GroupBox
        Me.RadioA2 = New System.Windows.Forms.RadioButton
        Me.RadioA1 = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ButtonE2 = New System.Windows.Forms.Button
        Me.ButtonE1 = New System.Windows.Forms.Button
        Me.GroupBoxE4 = New System.Windows.Forms.GroupBox
        Me.TextBoxE4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBoxE3 = New System.Windows.Forms.GroupBox
        Me.TextBoxE3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBoxE2 = New System.Windows.Forms.GroupBox
        Me.TextBoxE2 = New System.Windows.Forms.TextBox
        Me.TextBoxE1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBoxE1 = New System.Windows.Forms.GroupBox
        Me.RadioE2 = New System.Windows.Forms.RadioButton
        Me.RadioE1 = New System.Windows.Forms.RadioButton
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ButtonF2 = New System.Windows.Forms.Button
        Me.ButtonF1 = New System.Windows.Forms.Button
        Me.GroupBoxF4 = New System.Windows.Forms.GroupBox
        Me.TextBoxF4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBoxF3 = New System.Windows.Forms.GroupBox
        Me.TextBoxF3 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBoxF2 = New System.Windows.Forms.GroupBox
        Me.TextBoxF2 = New System.Windows.Forms.TextBox
        Me.TextBoxF1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBoxF1 = New System.Windows.Forms.GroupBox
        Me.RadioF2 = New System.Windows.Forms.RadioButton
        Me.RadioF1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBoxD4.SuspendLayout()
        Me.GroupBoxD3.SuspendLayout()
        Me.GroupBoxD2.SuspendLayout()
        Me.GroupBoxD1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxC4.SuspendLayout()
        Me.GroupBoxC3.SuspendLayout()
        Me.GroupBoxC2.SuspendLayout()
        Me.GroupBoxC1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxB4.SuspendLayout()
        Me.GroupBoxB3.SuspendLayout()
        Me.GroupBoxB2.SuspendLayout()
        Me.GroupBoxB1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBoxA4.SuspendLayout()
        Me.GroupBoxA3.SuspendLayout()
        Me.GroupBoxA2.SuspendLayout()
        Me.GroupBoxA1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBoxE4.SuspendLayout()
        Me.GroupBoxE3.SuspendLayout()
        Me.GroupBoxE2.SuspendLayout()
        Me.GroupBoxE1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBoxF4.SuspendLayout()
        Me.GroupBoxF3.SuspendLayout()
        Me.GroupBoxF2.SuspendLayout()
        Me.GroupBoxF1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonA0)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(508, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 33)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "关闭 ESC"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ButtonD2)
        Me.TabPage4.Controls.Add(Me.ButtonD1)
        Me.TabPage4.Controls.Add(Me.GroupBoxD4)
        Me.TabPage4.Controls.Add(Me.GroupBoxD3)
        Me.TabPage4.Controls.Add(Me.GroupBoxD2)
        Me.TabPage4.Controls.Add(Me.GroupBoxD1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(634, 458)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "4.集团查询系统"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ButtonD2
        '
        Me.ButtonD2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonD2.Name = "ButtonD2"
        Me.ButtonD2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonD2.TabIndex = 11
        Me.ButtonD2.Text = "应用所有"
        Me.ButtonD2.UseVisualStyleBackColor = True
        '
        'ButtonD1
        '
        Me.ButtonD1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonD1.Name = "ButtonD1"
        Me.ButtonD1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonD1.TabIndex = 10
        Me.ButtonD1.Text = "保存参数"
        Me.ButtonD1.UseVisualStyleBackColor = True
        '
        'GroupBoxD4
        '
        Me.GroupBoxD4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxD4.Controls.Add(Me.CheckBoxD1)
        Me.GroupBoxD4.Controls.Add(Me.TextBoxD4)
        Me.GroupBoxD4.Controls.Add(Me.LabelD4)
        Me.GroupBoxD4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxD4.Name = "GroupBoxD4"
        Me.GroupBoxD4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxD4.TabIndex = 9
        Me.GroupBoxD4.TabStop = False
        Me.GroupBoxD4.Text = "3.分店信息"
        '
        'CheckBoxD1
        '
        Me.CheckBoxD1.AutoSize = True
        Me.CheckBoxD1.Location = New System.Drawing.Point(385, 36)
        Me.CheckBoxD1.Name = "CheckBoxD1"
        Me.CheckBoxD1.Size = New System.Drawing.Size(132, 16)
        Me.CheckBoxD1.TabIndex = 4
        Me.CheckBoxD1.Text = "登录时允许选择分店"
        Me.CheckBoxD1.UseVisualStyleBackColor = True
        '
        'TextBoxD4
        '
        Me.TextBoxD4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxD4.Name = "TextBoxD4"
        Me.TextBoxD4.Size = New System.Drawing.Size(148, 21)
        Me.TextBoxD4.TabIndex = 3
        '
        'LabelD4
        '
        Me.LabelD4.AutoSize = True
        Me.LabelD4.Location = New System.Drawing.Point(55, 36)
        Me.LabelD4.Name = "LabelD4"
        Me.LabelD4.Size = New System.Drawing.Size(71, 12)
        Me.LabelD4.TabIndex = 1
        Me.LabelD4.Text = "本地分店号:"
        '
        'GroupBoxD3
        '
        Me.GroupBoxD3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxD3.Controls.Add(Me.TextBoxD3)
        Me.GroupBoxD3.Controls.Add(Me.LabelD3)
        Me.GroupBoxD3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxD3.Name = "GroupBoxD3"
        Me.GroupBoxD3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxD3.TabIndex = 8
        Me.GroupBoxD3.TabStop = False
        Me.GroupBoxD3.Text = "2.远程服务器连接参数"
        '
        'TextBoxD3
        '
        Me.TextBoxD3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxD3.Name = "TextBoxD3"
        Me.TextBoxD3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxD3.TabIndex = 3
        '
        'LabelD3
        '
        Me.LabelD3.AutoSize = True
        Me.LabelD3.Location = New System.Drawing.Point(25, 34)
        Me.LabelD3.Name = "LabelD3"
        Me.LabelD3.Size = New System.Drawing.Size(101, 12)
        Me.LabelD3.TabIndex = 1
        Me.LabelD3.Text = "服务器名|IP地址:"
        '
        'GroupBoxD2
        '
        Me.GroupBoxD2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxD2.Controls.Add(Me.TextBoxD2)
        Me.GroupBoxD2.Controls.Add(Me.TextBoxD1)
        Me.GroupBoxD2.Controls.Add(Me.LabelD2)
        Me.GroupBoxD2.Controls.Add(Me.LabelD1)
        Me.GroupBoxD2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxD2.Name = "GroupBoxD2"
        Me.GroupBoxD2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxD2.TabIndex = 7
        Me.GroupBoxD2.TabStop = False
        Me.GroupBoxD2.Text = "1.本地数据库连接参数"
        '
        'TextBoxD2
        '
        Me.TextBoxD2.Location = New System.Drawing.Point(386, 33)
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxD2.Size = New System.Drawing.Size(174, 21)
        Me.TextBoxD2.TabIndex = 3
        '
        'TextBoxD1
        '
        Me.TextBoxD1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxD1.Name = "TextBoxD1"
        Me.TextBoxD1.Size = New System.Drawing.Size(148, 21)
        Me.TextBoxD1.TabIndex = 2
        '
        'LabelD2
        '
        Me.LabelD2.AutoSize = True
        Me.LabelD2.Location = New System.Drawing.Point(314, 36)
        Me.LabelD2.Name = "LabelD2"
        Me.LabelD2.Size = New System.Drawing.Size(71, 12)
        Me.LabelD2.TabIndex = 1
        Me.LabelD2.Text = "数据库密码:"
        '
        'LabelD1
        '
        Me.LabelD1.AutoSize = True
        Me.LabelD1.Location = New System.Drawing.Point(25, 36)
        Me.LabelD1.Name = "LabelD1"
        Me.LabelD1.Size = New System.Drawing.Size(101, 12)
        Me.LabelD1.TabIndex = 0
        Me.LabelD1.Text = "服务器名|IP地址:"
        '
        'GroupBoxD1
        '
        Me.GroupBoxD1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxD1.Controls.Add(Me.RadioD2)
        Me.GroupBoxD1.Controls.Add(Me.RadioD1)
        Me.GroupBoxD1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxD1.Name = "GroupBoxD1"
        Me.GroupBoxD1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxD1.TabIndex = 6
        Me.GroupBoxD1.TabStop = False
        Me.GroupBoxD1.Text = "数据连接方式"
        '
        'RadioD2
        '
        Me.RadioD2.AutoSize = True
        Me.RadioD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioD2.Location = New System.Drawing.Point(180, 30)
        Me.RadioD2.Name = "RadioD2"
        Me.RadioD2.Size = New System.Drawing.Size(83, 16)
        Me.RadioD2.TabIndex = 1
        Me.RadioD2.TabStop = True
        Me.RadioD2.Text = "远程服务器"
        Me.RadioD2.UseVisualStyleBackColor = True
        '
        'RadioD1
        '
        Me.RadioD1.AutoSize = True
        Me.RadioD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioD1.Location = New System.Drawing.Point(28, 30)
        Me.RadioD1.Name = "RadioD1"
        Me.RadioD1.Size = New System.Drawing.Size(83, 16)
        Me.RadioD1.TabIndex = 0
        Me.RadioD1.TabStop = True
        Me.RadioD1.Text = "本地数据库"
        Me.RadioD1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ButtonC2)
        Me.TabPage3.Controls.Add(Me.ButtonC1)
        Me.TabPage3.Controls.Add(Me.GroupBoxC4)
        Me.TabPage3.Controls.Add(Me.GroupBoxC3)
        Me.TabPage3.Controls.Add(Me.GroupBoxC2)
        Me.TabPage3.Controls.Add(Me.GroupBoxC1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(634, 458)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "3.会员接口系统"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ButtonC2
        '
        Me.ButtonC2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonC2.Name = "ButtonC2"
        Me.ButtonC2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonC2.TabIndex = 17
        Me.ButtonC2.Text = "应用所有"
        Me.ButtonC2.UseVisualStyleBackColor = True
        '
        'ButtonC1
        '
        Me.ButtonC1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonC1.Name = "ButtonC1"
        Me.ButtonC1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonC1.TabIndex = 16
        Me.ButtonC1.Text = "保存参数"
        Me.ButtonC1.UseVisualStyleBackColor = True
        '
        'GroupBoxC4
        '
        Me.GroupBoxC4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxC4.Controls.Add(Me.TextBoxC5)
        Me.GroupBoxC4.Controls.Add(Me.LabelC5)
        Me.GroupBoxC4.Controls.Add(Me.TextBoxC4)
        Me.GroupBoxC4.Controls.Add(Me.LabelC4)
        Me.GroupBoxC4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxC4.Name = "GroupBoxC4"
        Me.GroupBoxC4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxC4.TabIndex = 15
        Me.GroupBoxC4.TabStop = False
        Me.GroupBoxC4.Text = "3.分店信息"
        '
        'TextBoxC5
        '
        Me.TextBoxC5.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxC5.Name = "TextBoxC5"
        Me.TextBoxC5.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxC5.TabIndex = 5
        '
        'LabelC5
        '
        Me.LabelC5.AutoSize = True
        Me.LabelC5.Location = New System.Drawing.Point(312, 36)
        Me.LabelC5.Name = "LabelC5"
        Me.LabelC5.Size = New System.Drawing.Size(59, 12)
        Me.LabelC5.TabIndex = 4
        Me.LabelC5.Text = "分店名称:"
        '
        'TextBoxC4
        '
        Me.TextBoxC4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxC4.Name = "TextBoxC4"
        Me.TextBoxC4.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxC4.TabIndex = 3
        '
        'LabelC4
        '
        Me.LabelC4.AutoSize = True
        Me.LabelC4.Location = New System.Drawing.Point(55, 36)
        Me.LabelC4.Name = "LabelC4"
        Me.LabelC4.Size = New System.Drawing.Size(71, 12)
        Me.LabelC4.TabIndex = 1
        Me.LabelC4.Text = "本地分店号:"
        '
        'GroupBoxC3
        '
        Me.GroupBoxC3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxC3.Controls.Add(Me.TextBoxC3)
        Me.GroupBoxC3.Controls.Add(Me.LabelC3)
        Me.GroupBoxC3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxC3.Name = "GroupBoxC3"
        Me.GroupBoxC3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxC3.TabIndex = 14
        Me.GroupBoxC3.TabStop = False
        Me.GroupBoxC3.Text = "2.远程服务器连接参数"
        '
        'TextBoxC3
        '
        Me.TextBoxC3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxC3.Name = "TextBoxC3"
        Me.TextBoxC3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxC3.TabIndex = 3
        '
        'LabelC3
        '
        Me.LabelC3.AutoSize = True
        Me.LabelC3.Location = New System.Drawing.Point(25, 34)
        Me.LabelC3.Name = "LabelC3"
        Me.LabelC3.Size = New System.Drawing.Size(101, 12)
        Me.LabelC3.TabIndex = 1
        Me.LabelC3.Text = "服务器名|IP地址:"
        '
        'GroupBoxC2
        '
        Me.GroupBoxC2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxC2.Controls.Add(Me.TextBoxC2)
        Me.GroupBoxC2.Controls.Add(Me.TextBoxC1)
        Me.GroupBoxC2.Controls.Add(Me.LabelC2)
        Me.GroupBoxC2.Controls.Add(Me.LabelC1)
        Me.GroupBoxC2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxC2.Name = "GroupBoxC2"
        Me.GroupBoxC2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxC2.TabIndex = 13
        Me.GroupBoxC2.TabStop = False
        Me.GroupBoxC2.Text = "1.本地数据库连接参数"
        '
        'TextBoxC2
        '
        Me.TextBoxC2.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxC2.Name = "TextBoxC2"
        Me.TextBoxC2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxC2.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxC2.TabIndex = 3
        '
        'TextBoxC1
        '
        Me.TextBoxC1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxC1.Name = "TextBoxC1"
        Me.TextBoxC1.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxC1.TabIndex = 2
        '
        'LabelC2
        '
        Me.LabelC2.AutoSize = True
        Me.LabelC2.Location = New System.Drawing.Point(300, 36)
        Me.LabelC2.Name = "LabelC2"
        Me.LabelC2.Size = New System.Drawing.Size(71, 12)
        Me.LabelC2.TabIndex = 1
        Me.LabelC2.Text = "数据库密码:"
        '
        'LabelC1
        '
        Me.LabelC1.AutoSize = True
        Me.LabelC1.Location = New System.Drawing.Point(25, 36)
        Me.LabelC1.Name = "LabelC1"
        Me.LabelC1.Size = New System.Drawing.Size(101, 12)
        Me.LabelC1.TabIndex = 0
        Me.LabelC1.Text = "服务器名|IP地址:"
        '
        'GroupBoxC1
        '
        Me.GroupBoxC1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxC1.Controls.Add(Me.RadioC2)
        Me.GroupBoxC1.Controls.Add(Me.RadioC1)
        Me.GroupBoxC1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxC1.Name = "GroupBoxC1"
        Me.GroupBoxC1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxC1.TabIndex = 12
        Me.GroupBoxC1.TabStop = False
        Me.GroupBoxC1.Text = "数据连接方式"
        '
        'RadioC2
        '
        Me.RadioC2.AutoSize = True
        Me.RadioC2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioC2.Location = New System.Drawing.Point(180, 30)
        Me.RadioC2.Name = "RadioC2"
        Me.RadioC2.Size = New System.Drawing.Size(83, 16)
        Me.RadioC2.TabIndex = 1
        Me.RadioC2.TabStop = True
        Me.RadioC2.Text = "远程服务器"
        Me.RadioC2.UseVisualStyleBackColor = True
        '
        'RadioC1
        '
        Me.RadioC1.AutoSize = True
        Me.RadioC1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioC1.Location = New System.Drawing.Point(28, 30)
        Me.RadioC1.Name = "RadioC1"
        Me.RadioC1.Size = New System.Drawing.Size(83, 16)
        Me.RadioC1.TabIndex = 0
        Me.RadioC1.TabStop = True
        Me.RadioC1.Text = "本地数据库"
        Me.RadioC1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.ButtonB2)
        Me.TabPage2.Controls.Add(Me.ButtonB1)
        Me.TabPage2.Controls.Add(Me.GroupBoxB4)
        Me.TabPage2.Controls.Add(Me.GroupBoxB3)
        Me.TabPage2.Controls.Add(Me.GroupBoxB2)
        Me.TabPage2.Controls.Add(Me.GroupBoxB1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(634, 458)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2.会员管理系统"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ButtonB2
        '
        Me.ButtonB2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonB2.Name = "ButtonB2"
        Me.ButtonB2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonB2.TabIndex = 11
        Me.ButtonB2.Text = "应用所有"
        Me.ButtonB2.UseVisualStyleBackColor = True
        '
        'ButtonB1
        '
        Me.ButtonB1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonB1.Name = "ButtonB1"
        Me.ButtonB1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonB1.TabIndex = 10
        Me.ButtonB1.Text = "保存参数"
        Me.ButtonB1.UseVisualStyleBackColor = True
        '
        'GroupBoxB4
        '
        Me.GroupBoxB4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxB4.Controls.Add(Me.TextBoxB5)
        Me.GroupBoxB4.Controls.Add(Me.Label1)
        Me.GroupBoxB4.Controls.Add(Me.TextBoxB4)
        Me.GroupBoxB4.Controls.Add(Me.LabelB4)
        Me.GroupBoxB4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxB4.Name = "GroupBoxB4"
        Me.GroupBoxB4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxB4.TabIndex = 9
        Me.GroupBoxB4.TabStop = False
        Me.GroupBoxB4.Text = "3.分店信息"
        '
        'TextBoxB5
        '
        Me.TextBoxB5.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxB5.Name = "TextBoxB5"
        Me.TextBoxB5.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxB5.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(312, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "分店名称:"
        '
        'TextBoxB4
        '
        Me.TextBoxB4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxB4.Name = "TextBoxB4"
        Me.TextBoxB4.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxB4.TabIndex = 3
        '
        'LabelB4
        '
        Me.LabelB4.AutoSize = True
        Me.LabelB4.Location = New System.Drawing.Point(55, 36)
        Me.LabelB4.Name = "LabelB4"
        Me.LabelB4.Size = New System.Drawing.Size(71, 12)
        Me.LabelB4.TabIndex = 1
        Me.LabelB4.Text = "本地分店号:"
        '
        'GroupBoxB3
        '
        Me.GroupBoxB3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxB3.Controls.Add(Me.TextBoxB3)
        Me.GroupBoxB3.Controls.Add(Me.LabelB3)
        Me.GroupBoxB3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxB3.Name = "GroupBoxB3"
        Me.GroupBoxB3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxB3.TabIndex = 8
        Me.GroupBoxB3.TabStop = False
        Me.GroupBoxB3.Text = "2.远程服务器连接参数"
        '
        'TextBoxB3
        '
        Me.TextBoxB3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxB3.Name = "TextBoxB3"
        Me.TextBoxB3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxB3.TabIndex = 3
        '
        'LabelB3
        '
        Me.LabelB3.AutoSize = True
        Me.LabelB3.Location = New System.Drawing.Point(25, 34)
        Me.LabelB3.Name = "LabelB3"
        Me.LabelB3.Size = New System.Drawing.Size(101, 12)
        Me.LabelB3.TabIndex = 1
        Me.LabelB3.Text = "服务器名|IP地址:"
        '
        'GroupBoxB2
        '
        Me.GroupBoxB2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxB2.Controls.Add(Me.TextBoxB2)
        Me.GroupBoxB2.Controls.Add(Me.TextBoxB1)
        Me.GroupBoxB2.Controls.Add(Me.LabelB2)
        Me.GroupBoxB2.Controls.Add(Me.LabelB1)
        Me.GroupBoxB2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxB2.Name = "GroupBoxB2"
        Me.GroupBoxB2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxB2.TabIndex = 7
        Me.GroupBoxB2.TabStop = False
        Me.GroupBoxB2.Text = "1.本地数据库连接参数"
        '
        'TextBoxB2
        '
        Me.TextBoxB2.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxB2.Name = "TextBoxB2"
        Me.TextBoxB2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxB2.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxB2.TabIndex = 3
        '
        'TextBoxB1
        '
        Me.TextBoxB1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxB1.TabIndex = 2
        '
        'LabelB2
        '
        Me.LabelB2.AutoSize = True
        Me.LabelB2.Location = New System.Drawing.Point(300, 36)
        Me.LabelB2.Name = "LabelB2"
        Me.LabelB2.Size = New System.Drawing.Size(71, 12)
        Me.LabelB2.TabIndex = 1
        Me.LabelB2.Text = "数据库密码:"
        '
        'LabelB1
        '
        Me.LabelB1.AutoSize = True
        Me.LabelB1.Location = New System.Drawing.Point(25, 36)
        Me.LabelB1.Name = "LabelB1"
        Me.LabelB1.Size = New System.Drawing.Size(101, 12)
        Me.LabelB1.TabIndex = 0
        Me.LabelB1.Text = "服务器名|IP地址:"
        '
        'GroupBoxB1
        '
        Me.GroupBoxB1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxB1.Controls.Add(Me.RadioB2)
        Me.GroupBoxB1.Controls.Add(Me.RadioB1)
        Me.GroupBoxB1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxB1.Name = "GroupBoxB1"
        Me.GroupBoxB1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxB1.TabIndex = 6
        Me.GroupBoxB1.TabStop = False
        Me.GroupBoxB1.Text = "数据连接方式"
        '
        'RadioB2
        '
        Me.RadioB2.AutoSize = True
        Me.RadioB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioB2.Location = New System.Drawing.Point(180, 30)
        Me.RadioB2.Name = "RadioB2"
        Me.RadioB2.Size = New System.Drawing.Size(83, 16)
        Me.RadioB2.TabIndex = 1
        Me.RadioB2.TabStop = True
        Me.RadioB2.Text = "远程服务器"
        Me.RadioB2.UseVisualStyleBackColor = True
        '
        'RadioB1
        '
        Me.RadioB1.AutoSize = True
        Me.RadioB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioB1.Location = New System.Drawing.Point(28, 30)
        Me.RadioB1.Name = "RadioB1"
        Me.RadioB1.Size = New System.Drawing.Size(83, 16)
        Me.RadioB1.TabIndex = 0
        Me.RadioB1.TabStop = True
        Me.RadioB1.Text = "本地数据库"
        Me.RadioB1.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.ButtonA2)
        Me.TabPage1.Controls.Add(Me.ButtonA1)
        Me.TabPage1.Controls.Add(Me.GroupBoxA4)
        Me.TabPage1.Controls.Add(Me.GroupBoxA3)
        Me.TabPage1.Controls.Add(Me.GroupBoxA2)
        Me.TabPage1.Controls.Add(Me.GroupBoxA1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(634, 458)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1.酒店管理系统"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ButtonA0
        '
        Me.ButtonA0.Location = New System.Drawing.Point(25, 20)
        Me.ButtonA0.Name = "ButtonA0"
        Me.ButtonA0.Size = New System.Drawing.Size(97, 33)
        Me.ButtonA0.TabIndex = 6
        Me.ButtonA0.Text = "修复文件"
        Me.ButtonA0.UseVisualStyleBackColor = True
        '
        'ButtonA2
        '
        Me.ButtonA2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonA2.Name = "ButtonA2"
        Me.ButtonA2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonA2.TabIndex = 5
        Me.ButtonA2.Text = "应用所有"
        Me.ButtonA2.UseVisualStyleBackColor = True
        '
        'ButtonA1
        '
        Me.ButtonA1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonA1.Name = "ButtonA1"
        Me.ButtonA1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonA1.TabIndex = 4
        Me.ButtonA1.Text = "保存参数"
        Me.ButtonA1.UseVisualStyleBackColor = True
        '
        'GroupBoxA4
        '
        Me.GroupBoxA4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxA4.Controls.Add(Me.TextBoxA4)
        Me.GroupBoxA4.Controls.Add(Me.LabelA4)
        Me.GroupBoxA4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxA4.Name = "GroupBoxA4"
        Me.GroupBoxA4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxA4.TabIndex = 3
        Me.GroupBoxA4.TabStop = False
        Me.GroupBoxA4.Text = "3.分店信息"
        '
        'TextBoxA4
        '
        Me.TextBoxA4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxA4.Name = "TextBoxA4"
        Me.TextBoxA4.Size = New System.Drawing.Size(148, 21)
        Me.TextBoxA4.TabIndex = 3
        '
        'LabelA4
        '
        Me.LabelA4.AutoSize = True
        Me.LabelA4.Location = New System.Drawing.Point(55, 36)
        Me.LabelA4.Name = "LabelA4"
        Me.LabelA4.Size = New System.Drawing.Size(71, 12)
        Me.LabelA4.TabIndex = 1
        Me.LabelA4.Text = "本地分店号:"
        '
        'GroupBoxA3
        '
        Me.GroupBoxA3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxA3.Controls.Add(Me.TextBoxA3)
        Me.GroupBoxA3.Controls.Add(Me.LabelA3)
        Me.GroupBoxA3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxA3.Name = "GroupBoxA3"
        Me.GroupBoxA3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxA3.TabIndex = 2
        Me.GroupBoxA3.TabStop = False
        Me.GroupBoxA3.Text = "2.远程服务器连接参数"
        '
        'TextBoxA3
        '
        Me.TextBoxA3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxA3.Name = "TextBoxA3"
        Me.TextBoxA3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxA3.TabIndex = 3
        '
        'LabelA3
        '
        Me.LabelA3.AutoSize = True
        Me.LabelA3.Location = New System.Drawing.Point(25, 34)
        Me.LabelA3.Name = "LabelA3"
        Me.LabelA3.Size = New System.Drawing.Size(101, 12)
        Me.LabelA3.TabIndex = 1
        Me.LabelA3.Text = "服务器名|IP地址:"
        '
        'GroupBoxA2
        '
        Me.GroupBoxA2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxA2.Controls.Add(Me.TextBoxA2)
        Me.GroupBoxA2.Controls.Add(Me.TextBoxA1)
        Me.GroupBoxA2.Controls.Add(Me.LabelA2)
        Me.GroupBoxA2.Controls.Add(Me.LabelA1)
        Me.GroupBoxA2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxA2.Name = "GroupBoxA2"
        Me.GroupBoxA2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxA2.TabIndex = 1
        Me.GroupBoxA2.TabStop = False
        Me.GroupBoxA2.Text = "1.本地数据库连接参数"
        '
        'TextBoxA2
        '
        Me.TextBoxA2.Location = New System.Drawing.Point(386, 33)
        Me.TextBoxA2.Name = "TextBoxA2"
        Me.TextBoxA2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxA2.Size = New System.Drawing.Size(174, 21)
        Me.TextBoxA2.TabIndex = 3
        '
        'TextBoxA1
        '
        Me.TextBoxA1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxA1.Name = "TextBoxA1"
        Me.TextBoxA1.Size = New System.Drawing.Size(148, 21)
        Me.TextBoxA1.TabIndex = 2
        '
        'LabelA2
        '
        Me.LabelA2.AutoSize = True
        Me.LabelA2.Location = New System.Drawing.Point(314, 36)
        Me.LabelA2.Name = "LabelA2"
        Me.LabelA2.Size = New System.Drawing.Size(71, 12)
        Me.LabelA2.TabIndex = 1
        Me.LabelA2.Text = "数据库密码:"
        '
        'LabelA1
        '
        Me.LabelA1.AutoSize = True
        Me.LabelA1.Location = New System.Drawing.Point(25, 36)
        Me.LabelA1.Name = "LabelA1"
        Me.LabelA1.Size = New System.Drawing.Size(101, 12)
        Me.LabelA1.TabIndex = 0
        Me.LabelA1.Text = "服务器名|IP地址:"
        '
        'GroupBoxA1
        '
        Me.GroupBoxA1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxA1.Controls.Add(Me.RadioA2)
        Me.GroupBoxA1.Controls.Add(Me.RadioA1)
        Me.GroupBoxA1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxA1.Name = "GroupBoxA1"
        Me.GroupBoxA1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxA1.TabIndex = 0
        Me.GroupBoxA1.TabStop = False
        Me.GroupBoxA1.Text = "数据连接方式"
        '
        'RadioA2
        '
        Me.RadioA2.AutoSize = True
        Me.RadioA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioA2.Location = New System.Drawing.Point(180, 30)
        Me.RadioA2.Name = "RadioA2"
        Me.RadioA2.Size = New System.Drawing.Size(83, 16)
        Me.RadioA2.TabIndex = 1
        Me.RadioA2.TabStop = True
        Me.RadioA2.Text = "远程服务器"
        Me.RadioA2.UseVisualStyleBackColor = True
        '
        'RadioA1
        '
        Me.RadioA1.AutoSize = True
        Me.RadioA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioA1.Location = New System.Drawing.Point(28, 30)
        Me.RadioA1.Name = "RadioA1"
        Me.RadioA1.Size = New System.Drawing.Size(83, 16)
        Me.RadioA1.TabIndex = 0
        Me.RadioA1.TabStop = True
        Me.RadioA1.Text = "本地数据库"
        Me.RadioA1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 30)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(642, 496)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ButtonE2)
        Me.TabPage5.Controls.Add(Me.ButtonE1)
        Me.TabPage5.Controls.Add(Me.GroupBoxE4)
        Me.TabPage5.Controls.Add(Me.GroupBoxE3)
        Me.TabPage5.Controls.Add(Me.GroupBoxE2)
        Me.TabPage5.Controls.Add(Me.GroupBoxE1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(634, 458)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "5.部门营业系统"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ButtonE2
        '
        Me.ButtonE2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonE2.Name = "ButtonE2"
        Me.ButtonE2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonE2.TabIndex = 23
        Me.ButtonE2.Text = "应用所有"
        Me.ButtonE2.UseVisualStyleBackColor = True
        '
        'ButtonE1
        '
        Me.ButtonE1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonE1.Name = "ButtonE1"
        Me.ButtonE1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonE1.TabIndex = 22
        Me.ButtonE1.Text = "保存参数"
        Me.ButtonE1.UseVisualStyleBackColor = True
        '
        'GroupBoxE4
        '
        Me.GroupBoxE4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxE4.Controls.Add(Me.TextBoxE4)
        Me.GroupBoxE4.Controls.Add(Me.Label3)
        Me.GroupBoxE4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxE4.Name = "GroupBoxE4"
        Me.GroupBoxE4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxE4.TabIndex = 21
        Me.GroupBoxE4.TabStop = False
        Me.GroupBoxE4.Text = "3.分店信息"
        '
        'TextBoxE4
        '
        Me.TextBoxE4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxE4.Name = "TextBoxE4"
        Me.TextBoxE4.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxE4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(55, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "本地分店号:"
        '
        'GroupBoxE3
        '
        Me.GroupBoxE3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxE3.Controls.Add(Me.TextBoxE3)
        Me.GroupBoxE3.Controls.Add(Me.Label4)
        Me.GroupBoxE3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxE3.Name = "GroupBoxE3"
        Me.GroupBoxE3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxE3.TabIndex = 20
        Me.GroupBoxE3.TabStop = False
        Me.GroupBoxE3.Text = "2.远程服务器连接参数"
        '
        'TextBoxE3
        '
        Me.TextBoxE3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxE3.Name = "TextBoxE3"
        Me.TextBoxE3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxE3.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "服务器名|IP地址:"
        '
        'GroupBoxE2
        '
        Me.GroupBoxE2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxE2.Controls.Add(Me.TextBoxE2)
        Me.GroupBoxE2.Controls.Add(Me.TextBoxE1)
        Me.GroupBoxE2.Controls.Add(Me.Label5)
        Me.GroupBoxE2.Controls.Add(Me.Label6)
        Me.GroupBoxE2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxE2.Name = "GroupBoxE2"
        Me.GroupBoxE2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxE2.TabIndex = 19
        Me.GroupBoxE2.TabStop = False
        Me.GroupBoxE2.Text = "1.本地数据库连接参数"
        '
        'TextBoxE2
        '
        Me.TextBoxE2.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxE2.Name = "TextBoxE2"
        Me.TextBoxE2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxE2.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxE2.TabIndex = 3
        '
        'TextBoxE1
        '
        Me.TextBoxE1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxE1.Name = "TextBoxE1"
        Me.TextBoxE1.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxE1.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(300, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "数据库密码:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "服务器名|IP地址:"
        '
        'GroupBoxE1
        '
        Me.GroupBoxE1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxE1.Controls.Add(Me.RadioE2)
        Me.GroupBoxE1.Controls.Add(Me.RadioE1)
        Me.GroupBoxE1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxE1.Name = "GroupBoxE1"
        Me.GroupBoxE1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxE1.TabIndex = 18
        Me.GroupBoxE1.TabStop = False
        Me.GroupBoxE1.Text = "数据连接方式"
        '
        'RadioE2
        '
        Me.RadioE2.AutoSize = True
        Me.RadioE2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioE2.Location = New System.Drawing.Point(180, 30)
        Me.RadioE2.Name = "RadioE2"
        Me.RadioE2.Size = New System.Drawing.Size(83, 16)
        Me.RadioE2.TabIndex = 1
        Me.RadioE2.TabStop = True
        Me.RadioE2.Text = "远程服务器"
        Me.RadioE2.UseVisualStyleBackColor = True
        '
        'RadioE1
        '
        Me.RadioE1.AutoSize = True
        Me.RadioE1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioE1.Location = New System.Drawing.Point(28, 30)
        Me.RadioE1.Name = "RadioE1"
        Me.RadioE1.Size = New System.Drawing.Size(83, 16)
        Me.RadioE1.TabIndex = 0
        Me.RadioE1.TabStop = True
        Me.RadioE1.Text = "本地数据库"
        Me.RadioE1.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ButtonF2)
        Me.TabPage6.Controls.Add(Me.ButtonF1)
        Me.TabPage6.Controls.Add(Me.GroupBoxF4)
        Me.TabPage6.Controls.Add(Me.GroupBoxF3)
        Me.TabPage6.Controls.Add(Me.GroupBoxF2)
        Me.TabPage6.Controls.Add(Me.GroupBoxF1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(634, 458)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "6.分单打印系统"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ButtonF2
        '
        Me.ButtonF2.Location = New System.Drawing.Point(504, 406)
        Me.ButtonF2.Name = "ButtonF2"
        Me.ButtonF2.Size = New System.Drawing.Size(97, 33)
        Me.ButtonF2.TabIndex = 29
        Me.ButtonF2.Text = "应用所有"
        Me.ButtonF2.UseVisualStyleBackColor = True
        '
        'ButtonF1
        '
        Me.ButtonF1.Location = New System.Drawing.Point(393, 406)
        Me.ButtonF1.Name = "ButtonF1"
        Me.ButtonF1.Size = New System.Drawing.Size(97, 33)
        Me.ButtonF1.TabIndex = 28
        Me.ButtonF1.Text = "保存参数"
        Me.ButtonF1.UseVisualStyleBackColor = True
        '
        'GroupBoxF4
        '
        Me.GroupBoxF4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxF4.Controls.Add(Me.TextBoxF4)
        Me.GroupBoxF4.Controls.Add(Me.Label2)
        Me.GroupBoxF4.Location = New System.Drawing.Point(21, 312)
        Me.GroupBoxF4.Name = "GroupBoxF4"
        Me.GroupBoxF4.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxF4.TabIndex = 27
        Me.GroupBoxF4.TabStop = False
        Me.GroupBoxF4.Text = "3.分店信息"
        '
        'TextBoxF4
        '
        Me.TextBoxF4.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxF4.Name = "TextBoxF4"
        Me.TextBoxF4.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxF4.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "本地分店号:"
        '
        'GroupBoxF3
        '
        Me.GroupBoxF3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxF3.Controls.Add(Me.TextBoxF3)
        Me.GroupBoxF3.Controls.Add(Me.Label7)
        Me.GroupBoxF3.Location = New System.Drawing.Point(21, 208)
        Me.GroupBoxF3.Name = "GroupBoxF3"
        Me.GroupBoxF3.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxF3.TabIndex = 26
        Me.GroupBoxF3.TabStop = False
        Me.GroupBoxF3.Text = "2.远程服务器连接参数"
        '
        'TextBoxF3
        '
        Me.TextBoxF3.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxF3.Name = "TextBoxF3"
        Me.TextBoxF3.Size = New System.Drawing.Size(430, 21)
        Me.TextBoxF3.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "服务器名|IP地址:"
        '
        'GroupBoxF2
        '
        Me.GroupBoxF2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxF2.Controls.Add(Me.TextBoxF2)
        Me.GroupBoxF2.Controls.Add(Me.TextBoxF1)
        Me.GroupBoxF2.Controls.Add(Me.Label8)
        Me.GroupBoxF2.Controls.Add(Me.Label9)
        Me.GroupBoxF2.Location = New System.Drawing.Point(21, 120)
        Me.GroupBoxF2.Name = "GroupBoxF2"
        Me.GroupBoxF2.Size = New System.Drawing.Size(581, 73)
        Me.GroupBoxF2.TabIndex = 25
        Me.GroupBoxF2.TabStop = False
        Me.GroupBoxF2.Text = "1.本地数据库连接参数"
        '
        'TextBoxF2
        '
        Me.TextBoxF2.Location = New System.Drawing.Point(372, 33)
        Me.TextBoxF2.Name = "TextBoxF2"
        Me.TextBoxF2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxF2.Size = New System.Drawing.Size(188, 21)
        Me.TextBoxF2.TabIndex = 3
        '
        'TextBoxF1
        '
        Me.TextBoxF1.Location = New System.Drawing.Point(130, 33)
        Me.TextBoxF1.Name = "TextBoxF1"
        Me.TextBoxF1.Size = New System.Drawing.Size(132, 21)
        Me.TextBoxF1.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(300, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "数据库密码:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "服务器名|IP地址:"
        '
        'GroupBoxF1
        '
        Me.GroupBoxF1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxF1.Controls.Add(Me.RadioF2)
        Me.GroupBoxF1.Controls.Add(Me.RadioF1)
        Me.GroupBoxF1.Location = New System.Drawing.Point(20, 32)
        Me.GroupBoxF1.Name = "GroupBoxF1"
        Me.GroupBoxF1.Size = New System.Drawing.Size(582, 64)
        Me.GroupBoxF1.TabIndex = 24
        Me.GroupBoxF1.TabStop = False
        Me.GroupBoxF1.Text = "数据连接方式"
        '
        'RadioF2
        '
        Me.RadioF2.AutoSize = True
        Me.RadioF2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioF2.Location = New System.Drawing.Point(180, 30)
        Me.RadioF2.Name = "RadioF2"
        Me.RadioF2.Size = New System.Drawing.Size(83, 16)
        Me.RadioF2.TabIndex = 1
        Me.RadioF2.TabStop = True
        Me.RadioF2.Text = "远程服务器"
        Me.RadioF2.UseVisualStyleBackColor = True
        '
        'RadioF1
        '
        Me.RadioF1.AutoSize = True
        Me.RadioF1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioF1.Location = New System.Drawing.Point(28, 30)
        Me.RadioF1.Name = "RadioF1"
        Me.RadioF1.Size = New System.Drawing.Size(83, 16)
        Me.RadioF1.TabIndex = 0
        Me.RadioF1.TabStop = True
        Me.RadioF1.Text = "本地数据库"
        Me.RadioF1.UseVisualStyleBackColor = True
        '
        'frmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HIMS系统配置工具"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBoxD4.ResumeLayout(False)
        Me.GroupBoxD4.PerformLayout()
        Me.GroupBoxD3.ResumeLayout(False)
        Me.GroupBoxD3.PerformLayout()
        Me.GroupBoxD2.ResumeLayout(False)
        Me.GroupBoxD2.PerformLayout()
        Me.GroupBoxD1.ResumeLayout(False)
        Me.GroupBoxD1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBoxC4.ResumeLayout(False)
        Me.GroupBoxC4.PerformLayout()
        Me.GroupBoxC3.ResumeLayout(False)
        Me.GroupBoxC3.PerformLayout()
        Me.GroupBoxC2.ResumeLayout(False)
        Me.GroupBoxC2.PerformLayout()
        Me.GroupBoxC1.ResumeLayout(False)
        Me.GroupBoxC1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxB4.ResumeLayout(False)
        Me.GroupBoxB4.PerformLayout()
        Me.GroupBoxB3.ResumeLayout(False)
        Me.GroupBoxB3.PerformLayout()
        Me.GroupBoxB2.ResumeLayout(False)
        Me.GroupBoxB2.PerformLayout()
        Me.GroupBoxB1.ResumeLayout(False)
        Me.GroupBoxB1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBoxA4.ResumeLayout(False)
        Me.GroupBoxA4.PerformLayout()
        Me.GroupBoxA3.ResumeLayout(False)
        Me.GroupBoxA3.PerformLayout()
        Me.GroupBoxA2.ResumeLayout(False)
        Me.GroupBoxA2.PerformLayout()
        Me.GroupBoxA1.ResumeLayout(False)
        Me.GroupBoxA1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBoxE4.ResumeLayout(False)
        Me.GroupBoxE4.PerformLayout()
        Me.GroupBoxE3.ResumeLayout(False)
        Me.GroupBoxE3.PerformLayout()
        Me.GroupBoxE2.ResumeLayout(False)
        Me.GroupBoxE2.PerformLayout()
        Me.GroupBoxE1.ResumeLayout(False)
        Me.GroupBoxE1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBoxF4.ResumeLayout(False)
        Me.GroupBoxF4.PerformLayout()
        Me.GroupBoxF3.ResumeLayout(False)
        Me.GroupBoxF3.PerformLayout()
        Me.GroupBoxF2.ResumeLayout(False)
        Me.GroupBoxF2.PerformLayout()
        Me.GroupBoxF1.ResumeLayout(False)
        Me.GroupBoxF1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
