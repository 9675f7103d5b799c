Partial Class RatesEditorForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private TextBox1 As System.Windows.Forms.TextBox
    Private TextBox2 As System.Windows.Forms.TextBox
    Private TextBox3 As System.Windows.Forms.TextBox
    Private TextBox4 As System.Windows.Forms.TextBox
    Private Label1 As System.Windows.Forms.Label
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private Label4 As System.Windows.Forms.Label
    Private hosttxt As System.Windows.Forms.TextBox
    Private usertxt As System.Windows.Forms.TextBox
    Private passtxt As System.Windows.Forms.TextBox
    Private dbtxt As System.Windows.Forms.TextBox
    Private Button1 As System.Windows.Forms.Button
    Private Button2 As System.Windows.Forms.Button
    Private Button3 As System.Windows.Forms.Button
    Private Button4 As System.Windows.Forms.Button
    Private Label5 As System.Windows.Forms.Label
    Private Label6 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private groupBox1 As System.Windows.Forms.GroupBox
    Private groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SpareTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SpareTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents SpareTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents SpareTextBox4 As System.Windows.Forms.TextBox
    Private tabControl1 As System.Windows.Forms.TabControl
    Private tabPage1 As System.Windows.Forms.TabPage
    Private tabPage2 As System.Windows.Forms.TabPage
    Private button5 As System.Windows.Forms.Button
    Private label9 As System.Windows.Forms.Label
    Private affintytxt As System.Windows.Forms.TextBox
    Private button11 As System.Windows.Forms.Button
    Private button12 As System.Windows.Forms.Button
    Private button6 As System.Windows.Forms.Button
    Private button7 As System.Windows.Forms.Button
    Private button8 As System.Windows.Forms.Button
    Private button9 As System.Windows.Forms.Button
    Private button10 As System.Windows.Forms.Button
    Private tabPage3 As System.Windows.Forms.TabPage
    Private statusStrip1 As System.Windows.Forms.StatusStrip
    Private MySqlConnectionStatus As System.Windows.Forms.ToolStripStatusLabel
    Private button16 As System.Windows.Forms.Button
    Private button15 As System.Windows.Forms.Button
    Private button14 As System.Windows.Forms.Button
    Private button13 As System.Windows.Forms.Button
    Private toolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Private menuStrip1 As System.Windows.Forms.MenuStrip
    Private configsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private editToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private infoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private button17 As System.Windows.Forms.Button
    Private label10 As System.Windows.Forms.Label
    Private Aftxt As System.Windows.Forms.TextBox
    Private exptxt As System.Windows.Forms.TextBox
    Private label11 As System.Windows.Forms.Label
    Private label12 As System.Windows.Forms.Label
    Private sptxt As System.Windows.Forms.TextBox
    Private goldtxt As System.Windows.Forms.TextBox
    Private label13 As System.Windows.Forms.Label
    Private label14 As System.Windows.Forms.Label
    Private drtxt As System.Windows.Forms.TextBox
    Private button18 As System.Windows.Forms.Button
    Private exportLodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.hosttxt = New System.Windows.Forms.TextBox()
        Me.usertxt = New System.Windows.Forms.TextBox()
        Me.passtxt = New System.Windows.Forms.TextBox()
        Me.dbtxt = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.button17 = New System.Windows.Forms.Button()
        Me.button11 = New System.Windows.Forms.Button()
        Me.button5 = New System.Windows.Forms.Button()
        Me.label9 = New System.Windows.Forms.Label()
        Me.affintytxt = New System.Windows.Forms.TextBox()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.button18 = New System.Windows.Forms.Button()
        Me.button12 = New System.Windows.Forms.Button()
        Me.button6 = New System.Windows.Forms.Button()
        Me.label10 = New System.Windows.Forms.Label()
        Me.Aftxt = New System.Windows.Forms.TextBox()
        Me.exptxt = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.button7 = New System.Windows.Forms.Button()
        Me.label12 = New System.Windows.Forms.Label()
        Me.button8 = New System.Windows.Forms.Button()
        Me.sptxt = New System.Windows.Forms.TextBox()
        Me.button9 = New System.Windows.Forms.Button()
        Me.goldtxt = New System.Windows.Forms.TextBox()
        Me.button10 = New System.Windows.Forms.Button()
        Me.label13 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.drtxt = New System.Windows.Forms.TextBox()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.button16 = New System.Windows.Forms.Button()
        Me.button15 = New System.Windows.Forms.Button()
        Me.button14 = New System.Windows.Forms.Button()
        Me.button13 = New System.Windows.Forms.Button()
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.MySqlConnectionStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.configsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.editToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.infoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportLodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.groupBox1.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.statusStrip1.SuspendLayout()
        Me.menuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 36)
        Me.TextBox1.Name = "textBox1"
        Me.TextBox1.Size = New System.Drawing.Size(78, 20)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(16, 75)
        Me.TextBox2.Name = "textBox2"
        Me.TextBox2.Size = New System.Drawing.Size(78, 20)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(16, 114)
        Me.TextBox3.Name = "textBox3"
        Me.TextBox3.Size = New System.Drawing.Size(78, 20)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(16, 153)
        Me.TextBox4.Name = "textBox4"
        Me.TextBox4.Size = New System.Drawing.Size(78, 20)
        Me.TextBox4.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Exp Rate :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 59)
        Me.Label2.Name = "label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "SP Rate :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 98)
        Me.Label3.Name = "label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Gold Rate :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 137)
        Me.Label4.Name = "label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Drop Rate :"
        '
        'hosttxt
        '
        Me.hosttxt.Location = New System.Drawing.Point(91, 37)
        Me.hosttxt.Name = "hosttxt"
        Me.hosttxt.Size = New System.Drawing.Size(158, 20)
        Me.hosttxt.TabIndex = 8
        '
        'usertxt
        '
        Me.usertxt.Location = New System.Drawing.Point(91, 65)
        Me.usertxt.Name = "usertxt"
        Me.usertxt.Size = New System.Drawing.Size(158, 20)
        Me.usertxt.TabIndex = 9
        '
        'passtxt
        '
        Me.passtxt.Location = New System.Drawing.Point(91, 93)
        Me.passtxt.Name = "passtxt"
        Me.passtxt.Size = New System.Drawing.Size(158, 20)
        Me.passtxt.TabIndex = 10
        '
        'dbtxt
        '
        Me.dbtxt.Location = New System.Drawing.Point(91, 121)
        Me.dbtxt.Name = "dbtxt"
        Me.dbtxt.Size = New System.Drawing.Size(158, 20)
        Me.dbtxt.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(100, 35)
        Me.Button1.Name = "button1"
        Me.Button1.Size = New System.Drawing.Size(179, 22)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = True
        AddHandler Me.Button1.Click, AddressOf Me.button1_Click
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(100, 74)
        Me.Button2.Name = "button2"
        Me.Button2.Size = New System.Drawing.Size(179, 22)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Update"
        Me.Button2.UseVisualStyleBackColor = True
        AddHandler Me.Button2.Click, AddressOf Me.button2_Click
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(100, 113)
        Me.Button3.Name = "button3"
        Me.Button3.Size = New System.Drawing.Size(179, 22)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "Update"
        Me.Button3.UseVisualStyleBackColor = True
        AddHandler Me.Button3.Click, AddressOf Me.button3_Click
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(100, 152)
        Me.Button4.Name = "button4"
        Me.Button4.Size = New System.Drawing.Size(179, 22)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Update"
        Me.Button4.UseVisualStyleBackColor = True
        AddHandler Me.Button4.Click, AddressOf Me.button4_Click
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 40)
        Me.Label5.Name = "label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Host / IP :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 68)
        Me.Label6.Name = "label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Username :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 96)
        Me.Label7.Name = "label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Password :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 124)
        Me.Label8.Name = "label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Database :"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.Label5)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.hosttxt)
        Me.groupBox1.Controls.Add(Me.Label7)
        Me.groupBox1.Controls.Add(Me.usertxt)
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.passtxt)
        Me.groupBox1.Controls.Add(Me.dbtxt)
        Me.groupBox1.Location = New System.Drawing.Point(527, 49)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(283, 179)
        Me.groupBox1.TabIndex = 20
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = " MySQL Config "
        Me.groupBox1.Visible = False
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.button17)
        Me.groupBox2.Controls.Add(Me.button11)
        Me.groupBox2.Controls.Add(Me.button5)
        Me.groupBox2.Controls.Add(Me.label9)
        Me.groupBox2.Controls.Add(Me.affintytxt)
        Me.groupBox2.Controls.Add(Me.TextBox1)
        Me.groupBox2.Controls.Add(Me.Label1)
        Me.groupBox2.Controls.Add(Me.Button4)
        Me.groupBox2.Controls.Add(Me.Label2)
        Me.groupBox2.Controls.Add(Me.Button3)
        Me.groupBox2.Controls.Add(Me.TextBox2)
        Me.groupBox2.Controls.Add(Me.Button2)
        Me.groupBox2.Controls.Add(Me.TextBox3)
        Me.groupBox2.Controls.Add(Me.Button1)
        Me.groupBox2.Controls.Add(Me.Label3)
        Me.groupBox2.Controls.Add(Me.Label4)
        Me.groupBox2.Controls.Add(Me.TextBox4)
        Me.groupBox2.Location = New System.Drawing.Point(17, 17)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(295, 309)
        Me.groupBox2.TabIndex = 21
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = " Rates "
        '
        'button17
        '
        Me.button17.Location = New System.Drawing.Point(6, 222)
        Me.button17.Name = "button17"
        Me.button17.Size = New System.Drawing.Size(283, 22)
        Me.button17.TabIndex = 20
        Me.button17.Text = "Warning This Will Update your Affinity Gold/Item needed"
        Me.button17.UseVisualStyleBackColor = True
        AddHandler Me.button17.Click, AddressOf Me.button17_Click
        '
        'button11
        '
        Me.button11.Location = New System.Drawing.Point(48, 263)
        Me.button11.Name = "button11"
        Me.button11.Size = New System.Drawing.Size(179, 22)
        Me.button11.TabIndex = 19
        Me.button11.Text = "Mass Update"
        Me.button11.UseVisualStyleBackColor = True
        AddHandler Me.button11.Click, AddressOf Me.button11_Click
        '
        'button5
        '
        Me.button5.Location = New System.Drawing.Point(100, 194)
        Me.button5.Name = "button5"
        Me.button5.Size = New System.Drawing.Size(179, 22)
        Me.button5.TabIndex = 18
        Me.button5.Text = "Update"
        Me.button5.UseVisualStyleBackColor = True
        AddHandler Me.button5.Click, AddressOf Me.button5_Click
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(14, 180)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(65, 13)
        Me.label9.TabIndex = 17
        Me.label9.Text = "Affinty Rate:"
        AddHandler Me.label9.Click, AddressOf Me.label9_Click
        '
        'affintytxt
        '
        Me.affintytxt.Location = New System.Drawing.Point(16, 196)
        Me.affintytxt.Name = "affintytxt"
        Me.affintytxt.Size = New System.Drawing.Size(78, 20)
        Me.affintytxt.TabIndex = 16
        AddHandler Me.affintytxt.TextChanged, AddressOf Me.affintytxt_TextChanged
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Location = New System.Drawing.Point(12, 27)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(338, 358)
        Me.tabControl1.TabIndex = 22
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.groupBox2)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage1.Size = New System.Drawing.Size(330, 332)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Raise Rates"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.button18)
        Me.tabPage2.Controls.Add(Me.button12)
        Me.tabPage2.Controls.Add(Me.button6)
        Me.tabPage2.Controls.Add(Me.label10)
        Me.tabPage2.Controls.Add(Me.Aftxt)
        Me.tabPage2.Controls.Add(Me.exptxt)
        Me.tabPage2.Controls.Add(Me.label11)
        Me.tabPage2.Controls.Add(Me.button7)
        Me.tabPage2.Controls.Add(Me.label12)
        Me.tabPage2.Controls.Add(Me.button8)
        Me.tabPage2.Controls.Add(Me.sptxt)
        Me.tabPage2.Controls.Add(Me.button9)
        Me.tabPage2.Controls.Add(Me.goldtxt)
        Me.tabPage2.Controls.Add(Me.button10)
        Me.tabPage2.Controls.Add(Me.label13)
        Me.tabPage2.Controls.Add(Me.label14)
        Me.tabPage2.Controls.Add(Me.drtxt)
        Me.tabPage2.Location = New System.Drawing.Point(4, 22)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage2.Size = New System.Drawing.Size(330, 332)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Decrease"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'button18
        '
        Me.button18.Location = New System.Drawing.Point(14, 218)
        Me.button18.Name = "button18"
        Me.button18.Size = New System.Drawing.Size(283, 38)
        Me.button18.TabIndex = 35
        Me.button18.Text = "Warning This Will Decrease Your Affinity Gold/Item needed"
        Me.button18.UseVisualStyleBackColor = True
        AddHandler Me.button18.Click, AddressOf Me.button18_Click
        '
        'button12
        '
        Me.button12.Location = New System.Drawing.Point(57, 277)
        Me.button12.Name = "button12"
        Me.button12.Size = New System.Drawing.Size(179, 22)
        Me.button12.TabIndex = 34
        Me.button12.Text = "Mass Decrease"
        Me.button12.UseVisualStyleBackColor = True
        AddHandler Me.button12.Click, AddressOf Me.button12_Click
        '
        'button6
        '
        Me.button6.Location = New System.Drawing.Point(114, 190)
        Me.button6.Name = "button6"
        Me.button6.Size = New System.Drawing.Size(179, 22)
        Me.button6.TabIndex = 33
        Me.button6.Text = "Decrease"
        Me.button6.UseVisualStyleBackColor = True
        AddHandler Me.button6.Click, AddressOf Me.button6_Click
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(28, 176)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(65, 13)
        Me.label10.TabIndex = 32
        Me.label10.Text = "Affinty Rate:"
        '
        'Aftxt
        '
        Me.Aftxt.Location = New System.Drawing.Point(30, 192)
        Me.Aftxt.Name = "Aftxt"
        Me.Aftxt.Size = New System.Drawing.Size(78, 20)
        Me.Aftxt.TabIndex = 31
        '
        'exptxt
        '
        Me.exptxt.Location = New System.Drawing.Point(30, 32)
        Me.exptxt.Name = "exptxt"
        Me.exptxt.Size = New System.Drawing.Size(78, 20)
        Me.exptxt.TabIndex = 19
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(27, 15)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(57, 13)
        Me.label11.TabIndex = 23
        Me.label11.Text = "Exp Rate :"
        '
        'button7
        '
        Me.button7.Location = New System.Drawing.Point(114, 148)
        Me.button7.Name = "button7"
        Me.button7.Size = New System.Drawing.Size(179, 22)
        Me.button7.TabIndex = 30
        Me.button7.Text = "Decrease"
        Me.button7.UseVisualStyleBackColor = True
        AddHandler Me.button7.Click, AddressOf Me.button7_Click
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(27, 55)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(53, 13)
        Me.label12.TabIndex = 24
        Me.label12.Text = "SP Rate :"
        '
        'button8
        '
        Me.button8.Location = New System.Drawing.Point(114, 109)
        Me.button8.Name = "button8"
        Me.button8.Size = New System.Drawing.Size(179, 22)
        Me.button8.TabIndex = 29
        Me.button8.Text = "Decrease"
        Me.button8.UseVisualStyleBackColor = True
        AddHandler Me.button8.Click, AddressOf Me.button8_Click
        '
        'sptxt
        '
        Me.sptxt.Location = New System.Drawing.Point(30, 71)
        Me.sptxt.Name = "sptxt"
        Me.sptxt.Size = New System.Drawing.Size(78, 20)
        Me.sptxt.TabIndex = 20
        '
        'button9
        '
        Me.button9.Location = New System.Drawing.Point(114, 70)
        Me.button9.Name = "button9"
        Me.button9.Size = New System.Drawing.Size(179, 22)
        Me.button9.TabIndex = 28
        Me.button9.Text = "Decrease"
        Me.button9.UseVisualStyleBackColor = True
        AddHandler Me.button9.Click, AddressOf Me.button9_Click
        '
        'goldtxt
        '
        Me.goldtxt.Location = New System.Drawing.Point(30, 110)
        Me.goldtxt.Name = "goldtxt"
        Me.goldtxt.Size = New System.Drawing.Size(78, 20)
        Me.goldtxt.TabIndex = 21
        '
        'button10
        '
        Me.button10.Location = New System.Drawing.Point(114, 31)
        Me.button10.Name = "button10"
        Me.button10.Size = New System.Drawing.Size(179, 22)
        Me.button10.TabIndex = 27
        Me.button10.Text = "Decrease"
        Me.button10.UseVisualStyleBackColor = True
        AddHandler Me.button10.Click, AddressOf Me.button10_Click
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Location = New System.Drawing.Point(27, 94)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(61, 13)
        Me.label13.TabIndex = 25
        Me.label13.Text = "Gold Rate :"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Location = New System.Drawing.Point(28, 133)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(62, 13)
        Me.label14.TabIndex = 26
        Me.label14.Text = "Drop Rate :"
        '
        'drtxt
        '
        Me.drtxt.Location = New System.Drawing.Point(30, 149)
        Me.drtxt.Name = "drtxt"
        Me.drtxt.Size = New System.Drawing.Size(78, 20)
        Me.drtxt.TabIndex = 22
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.button16)
        Me.tabPage3.Controls.Add(Me.button15)
        Me.tabPage3.Controls.Add(Me.button14)
        Me.tabPage3.Controls.Add(Me.button13)
        Me.tabPage3.Location = New System.Drawing.Point(4, 22)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(330, 332)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "Free Skill's"
        Me.tabPage3.UseVisualStyleBackColor = True
        '
        'button16
        '
        Me.button16.Location = New System.Drawing.Point(81, 182)
        Me.button16.Name = "button16"
        Me.button16.Size = New System.Drawing.Size(161, 23)
        Me.button16.TabIndex = 3
        Me.button16.Text = "100 % Free Skill's"
        Me.button16.UseVisualStyleBackColor = True
        AddHandler Me.button16.Click, AddressOf Me.button16_Click
        '
        'button15
        '
        Me.button15.Location = New System.Drawing.Point(81, 153)
        Me.button15.Name = "button15"
        Me.button15.Size = New System.Drawing.Size(161, 23)
        Me.button15.TabIndex = 2
        Me.button15.Text = "No Gold On Skill's"
        Me.button15.UseVisualStyleBackColor = True
        AddHandler Me.button15.Click, AddressOf Me.button15_Click
        '
        'button14
        '
        Me.button14.Location = New System.Drawing.Point(81, 124)
        Me.button14.Name = "button14"
        Me.button14.Size = New System.Drawing.Size(161, 23)
        Me.button14.TabIndex = 1
        Me.button14.Text = "No Book's On Skill's"
        Me.button14.UseVisualStyleBackColor = True
        AddHandler Me.button14.Click, AddressOf Me.button14_Click
        '
        'button13
        '
        Me.button13.Location = New System.Drawing.Point(81, 93)
        Me.button13.Name = "button13"
        Me.button13.Size = New System.Drawing.Size(161, 23)
        Me.button13.TabIndex = 0
        Me.button13.Text = "Free SP On Skill's"
        Me.button13.UseVisualStyleBackColor = True
        AddHandler Me.button13.Click, AddressOf Me.button13_Click
        '
        'statusStrip1
        '
        Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MySqlConnectionStatus, Me.toolStripProgressBar1})
        Me.statusStrip1.Location = New System.Drawing.Point(0, 388)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(366, 22)
        Me.statusStrip1.TabIndex = 23
        Me.statusStrip1.Text = "statusStrip1"
        '
        'MySqlConnectionStatus
        '
        Me.MySqlConnectionStatus.ActiveLinkColor = System.Drawing.Color.Lime
        Me.MySqlConnectionStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MySqlConnectionStatus.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MySqlConnectionStatus.LinkColor = System.Drawing.Color.Red
        Me.MySqlConnectionStatus.Name = "MySqlConnectionStatus"
        Me.MySqlConnectionStatus.Size = New System.Drawing.Size(105, 17)
        Me.MySqlConnectionStatus.Text = "MySql Connection"
        Me.MySqlConnectionStatus.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        AddHandler Me.MySqlConnectionStatus.Click, AddressOf Me.MySqlConnectionStatus_Click
        AddHandler Me.MySqlConnectionStatus.QueryAccessibilityHelp, AddressOf Me.MySqlConnectionStatus_QueryAccessibilityHelp
        AddHandler Me.MySqlConnectionStatus.TextChanged, AddressOf Me.MySqlConnectionStatus_Click
        AddHandler Me.MySqlConnectionStatus.VisibleChanged, AddressOf Me.MySqlConnectionStatus_Click
        '
        'toolStripProgressBar1
        '
        Me.toolStripProgressBar1.Name = "toolStripProgressBar1"
        Me.toolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'menuStrip1
        '
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.configsToolStripMenuItem, Me.infoToolStripMenuItem, Me.exportLodToolStripMenuItem})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(366, 24)
        Me.menuStrip1.TabIndex = 24
        Me.menuStrip1.Text = "menuStrip1"
        '
        'configsToolStripMenuItem
        '
        Me.configsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.editToolStripMenuItem})
        Me.configsToolStripMenuItem.Name = "configsToolStripMenuItem"
        Me.configsToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.configsToolStripMenuItem.Text = "Configs"
        '
        'editToolStripMenuItem
        '
        Me.editToolStripMenuItem.Name = "editToolStripMenuItem"
        Me.editToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.editToolStripMenuItem.Text = "Edit"
        AddHandler Me.editToolStripMenuItem.Click, AddressOf Me.editToolStripMenuItem_Click
        '
        'infoToolStripMenuItem
        '
        Me.infoToolStripMenuItem.Name = "infoToolStripMenuItem"
        Me.infoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.infoToolStripMenuItem.Text = "Info"
        '
        'exportLodToolStripMenuItem
        '
        Me.exportLodToolStripMenuItem.Name = "exportLodToolStripMenuItem"
        Me.exportLodToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.exportLodToolStripMenuItem.Text = "Export Lod"
        AddHandler Me.exportLodToolStripMenuItem.Click, AddressOf Me.exportLodToolStripMenuItem_Click
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(366, 410)
        Me.Controls.Add(Me.statusStrip1)
        Me.Controls.Add(Me.menuStrip1)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.groupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.menuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rates Editor EP4 Version Beta 0.1"
        AddHandler Me.Load, AddressOf Me.Main_Load
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.statusStrip1.ResumeLayout(False)
        Me.statusStrip1.PerformLayout()
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
