Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox2011 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox2010 = New System.Windows.Forms.TextBox()
        Me.TextBox209 = New System.Windows.Forms.TextBox()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox8011 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox8010 = New System.Windows.Forms.TextBox()
        Me.TextBox809 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox808 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox807 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBox801 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox806 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox805 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox804 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox803 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox802 = New System.Windows.Forms.TextBox()
        Me.Button801 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox801 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TextBox3011 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox3010 = New System.Windows.Forms.TextBox()
        Me.TextBox309 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox308 = New System.Windows.Forms.TextBox()
        Me.TextBox307 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox306 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox305 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox304 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox303 = New System.Windows.Forms.TextBox()
        Me.Button301 = New System.Windows.Forms.Button()
        Me.TextBox302 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox301 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox408 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBox407 = New System.Windows.Forms.TextBox()
        Me.TextBox406 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBox405 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox404 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox403 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox402 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox401 = New System.Windows.Forms.TextBox()
        Me.Button401 = New System.Windows.Forms.Button()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.lvResolutions = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox508 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox507 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox506 = New System.Windows.Forms.TextBox()
        Me.ComboBox504 = New System.Windows.Forms.ComboBox()
        Me.TextBox505 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox503 = New System.Windows.Forms.ComboBox()
        Me.TextBox501 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox501 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button501 = New System.Windows.Forms.Button()
        Me.TextBox504 = New System.Windows.Forms.TextBox()
        Me.TextBox503 = New System.Windows.Forms.TextBox()
        Me.TextBox502 = New System.Windows.Forms.TextBox()
        Me.ComboBox502 = New System.Windows.Forms.ComboBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBox1003 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox1002 = New System.Windows.Forms.TextBox()
        Me.Button1001 = New System.Windows.Forms.Button()
        Me.TextBox1001 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ComboBox1001 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBox607 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBox606 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox605 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBox604 = New System.Windows.Forms.TextBox()
        Me.TextBox603 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox601 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox602 = New System.Windows.Forms.TextBox()
        Me.Button601 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox601 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TextBox703 = New System.Windows.Forms.TextBox()
        Me.Button701 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox702 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox701 = New System.Windows.Forms.TextBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Button1101 = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TextBox1101 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1102 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBox1103 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.MaximumSize = New System.Drawing.Size(1280, 720)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(100, 100)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(608, 429)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.TextBox2011)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBox2010)
        Me.TabPage2.Controls.Add(Me.TextBox209)
        Me.TabPage2.Controls.Add(Me.TextBox208)
        Me.TabPage2.Controls.Add(Me.TextBox207)
        Me.TabPage2.Controls.Add(Me.TextBox206)
        Me.TabPage2.Controls.Add(Me.TextBox205)
        Me.TabPage2.Controls.Add(Me.TextBox204)
        Me.TabPage2.Controls.Add(Me.TextBox203)
        Me.TabPage2.Controls.Add(Me.TextBox202)
        Me.TabPage2.Controls.Add(Me.TextBox201)
        Me.TabPage2.Location = New System.Drawing.Point(4, 49)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(600, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Driver Info"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(97, 279)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(97, 13)
        Me.Label73.TabIndex = 23
        Me.Label73.Text = "Matching DeviceId"
        '
        'TextBox2011
        '
        Me.TextBox2011.Location = New System.Drawing.Point(200, 272)
        Me.TextBox2011.Name = "TextBox2011"
        Me.TextBox2011.ReadOnly = True
        Me.TextBox2011.Size = New System.Drawing.Size(250, 20)
        Me.TextBox2011.TabIndex = 22
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(87, 253)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(107, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Memory Size (VRAM)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(140, 226)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Dac Type"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(139, 199)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Chip Type"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(137, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Bios String"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(117, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Provider Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(136, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Inf Section"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(110, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Release Version"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(121, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Driver Version"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(97, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Device Description"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(112, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Catalyst Version"
        '
        'TextBox2010
        '
        Me.TextBox2010.Location = New System.Drawing.Point(200, 246)
        Me.TextBox2010.Name = "TextBox2010"
        Me.TextBox2010.ReadOnly = True
        Me.TextBox2010.Size = New System.Drawing.Size(250, 20)
        Me.TextBox2010.TabIndex = 11
        '
        'TextBox209
        '
        Me.TextBox209.Location = New System.Drawing.Point(200, 219)
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.ReadOnly = True
        Me.TextBox209.Size = New System.Drawing.Size(250, 20)
        Me.TextBox209.TabIndex = 10
        '
        'TextBox208
        '
        Me.TextBox208.Location = New System.Drawing.Point(200, 192)
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.ReadOnly = True
        Me.TextBox208.Size = New System.Drawing.Size(250, 20)
        Me.TextBox208.TabIndex = 9
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(200, 165)
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.ReadOnly = True
        Me.TextBox207.Size = New System.Drawing.Size(250, 20)
        Me.TextBox207.TabIndex = 8
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(200, 138)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.ReadOnly = True
        Me.TextBox206.Size = New System.Drawing.Size(250, 20)
        Me.TextBox206.TabIndex = 7
        '
        'TextBox205
        '
        Me.TextBox205.Location = New System.Drawing.Point(200, 111)
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.ReadOnly = True
        Me.TextBox205.Size = New System.Drawing.Size(250, 20)
        Me.TextBox205.TabIndex = 6
        '
        'TextBox204
        '
        Me.TextBox204.Location = New System.Drawing.Point(200, 84)
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.ReadOnly = True
        Me.TextBox204.Size = New System.Drawing.Size(250, 20)
        Me.TextBox204.TabIndex = 5
        '
        'TextBox203
        '
        Me.TextBox203.Location = New System.Drawing.Point(200, 58)
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.ReadOnly = True
        Me.TextBox203.Size = New System.Drawing.Size(250, 20)
        Me.TextBox203.TabIndex = 4
        '
        'TextBox202
        '
        Me.TextBox202.Location = New System.Drawing.Point(200, 32)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.ReadOnly = True
        Me.TextBox202.Size = New System.Drawing.Size(250, 20)
        Me.TextBox202.TabIndex = 3
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(200, 6)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.ReadOnly = True
        Me.TextBox201.Size = New System.Drawing.Size(250, 20)
        Me.TextBox201.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = CType(resources.GetObject("TabPage1.BackgroundImage"), System.Drawing.Image)
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox107)
        Me.TabPage1.Controls.Add(Me.TextBox106)
        Me.TabPage1.Controls.Add(Me.TextBox105)
        Me.TabPage1.Controls.Add(Me.TextBox104)
        Me.TabPage1.Controls.Add(Me.TextBox103)
        Me.TabPage1.Controls.Add(Me.TextBox102)
        Me.TabPage1.Controls.Add(Me.TextBox101)
        Me.TabPage1.Location = New System.Drawing.Point(4, 49)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(600, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "System Info"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(100, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 13)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Current Resolution"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(40, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Computer Screen DeviceName"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(111, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Computer Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(72, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Available Virtual Memory"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(91, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Total Virtual Memory"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Available Physical Memory (RAM)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Total Physical Memory (RAM)"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(200, 168)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.Size = New System.Drawing.Size(250, 20)
        Me.TextBox107.TabIndex = 6
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(200, 141)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.Size = New System.Drawing.Size(250, 20)
        Me.TextBox106.TabIndex = 5
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(200, 114)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.Size = New System.Drawing.Size(250, 20)
        Me.TextBox105.TabIndex = 4
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(200, 87)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.Size = New System.Drawing.Size(250, 20)
        Me.TextBox104.TabIndex = 3
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(200, 60)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.Size = New System.Drawing.Size(250, 20)
        Me.TextBox103.TabIndex = 2
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(200, 33)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.Size = New System.Drawing.Size(250, 20)
        Me.TextBox102.TabIndex = 1
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(200, 6)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.Size = New System.Drawing.Size(250, 20)
        Me.TextBox101.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BackgroundImage = CType(resources.GetObject("TabPage8.BackgroundImage"), System.Drawing.Image)
        Me.TabPage8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage8.Controls.Add(Me.Label55)
        Me.TabPage8.Controls.Add(Me.TextBox8011)
        Me.TabPage8.Controls.Add(Me.Label54)
        Me.TabPage8.Controls.Add(Me.TextBox8010)
        Me.TabPage8.Controls.Add(Me.TextBox809)
        Me.TabPage8.Controls.Add(Me.Label53)
        Me.TabPage8.Controls.Add(Me.TextBox808)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.TextBox807)
        Me.TabPage8.Controls.Add(Me.Label45)
        Me.TabPage8.Controls.Add(Me.ComboBox801)
        Me.TabPage8.Controls.Add(Me.Label44)
        Me.TabPage8.Controls.Add(Me.TextBox806)
        Me.TabPage8.Controls.Add(Me.Label43)
        Me.TabPage8.Controls.Add(Me.TextBox805)
        Me.TabPage8.Controls.Add(Me.Label42)
        Me.TabPage8.Controls.Add(Me.TextBox804)
        Me.TabPage8.Controls.Add(Me.Label41)
        Me.TabPage8.Controls.Add(Me.TextBox803)
        Me.TabPage8.Controls.Add(Me.Label40)
        Me.TabPage8.Controls.Add(Me.TextBox802)
        Me.TabPage8.Controls.Add(Me.Button801)
        Me.TabPage8.Controls.Add(Me.Label39)
        Me.TabPage8.Controls.Add(Me.TextBox801)
        Me.TabPage8.Location = New System.Drawing.Point(4, 49)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(600, 376)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Catalyst AI"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(126, 274)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 13)
        Me.Label55.TabIndex = 45
        Me.Label55.Text = "Texture OPT"
        '
        'TextBox8011
        '
        Me.TextBox8011.Location = New System.Drawing.Point(200, 267)
        Me.TextBox8011.Name = "TextBox8011"
        Me.TextBox8011.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8011.TabIndex = 44
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(126, 248)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 13)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "Texture LOD"
        '
        'TextBox8010
        '
        Me.TextBox8010.Location = New System.Drawing.Point(200, 241)
        Me.TextBox8010.Name = "TextBox8010"
        Me.TextBox8010.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8010.TabIndex = 42
        '
        'TextBox809
        '
        Me.TextBox809.Location = New System.Drawing.Point(200, 215)
        Me.TextBox809.Name = "TextBox809"
        Me.TextBox809.Size = New System.Drawing.Size(50, 20)
        Me.TextBox809.TabIndex = 41
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(114, 222)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 13)
        Me.Label53.TabIndex = 40
        Me.Label53.Text = "High Quality AF"
        '
        'TextBox808
        '
        Me.TextBox808.Location = New System.Drawing.Point(200, 189)
        Me.TextBox808.Name = "TextBox808"
        Me.TextBox808.Size = New System.Drawing.Size(50, 20)
        Me.TextBox808.TabIndex = 39
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(90, 196)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(104, 13)
        Me.Label52.TabIndex = 38
        Me.Label52.Text = "Geomtery Instancing"
        '
        'TextBox807
        '
        Me.TextBox807.Location = New System.Drawing.Point(327, 163)
        Me.TextBox807.Name = "TextBox807"
        Me.TextBox807.Size = New System.Drawing.Size(100, 20)
        Me.TextBox807.TabIndex = 37
        Me.TextBox807.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(66, 170)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(128, 13)
        Me.Label45.TabIndex = 36
        Me.Label45.Text = "Force ZBuffer Depth SET"
        '
        'ComboBox801
        '
        Me.ComboBox801.FormattingEnabled = True
        Me.ComboBox801.Location = New System.Drawing.Point(200, 162)
        Me.ComboBox801.Name = "ComboBox801"
        Me.ComboBox801.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox801.TabIndex = 35
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(90, 143)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 13)
        Me.Label44.TabIndex = 34
        Me.Label44.Text = "Force ZBuffer Depth"
        '
        'TextBox806
        '
        Me.TextBox806.Location = New System.Drawing.Point(200, 136)
        Me.TextBox806.Name = "TextBox806"
        Me.TextBox806.Size = New System.Drawing.Size(50, 20)
        Me.TextBox806.TabIndex = 33
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(52, 117)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(142, 13)
        Me.Label43.TabIndex = 32
        Me.Label43.Text = "Export Compressed Textures"
        '
        'TextBox805
        '
        Me.TextBox805.Location = New System.Drawing.Point(200, 110)
        Me.TextBox805.Name = "TextBox805"
        Me.TextBox805.Size = New System.Drawing.Size(50, 20)
        Me.TextBox805.TabIndex = 31
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(74, 91)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 13)
        Me.Label42.TabIndex = 30
        Me.Label42.Text = "Enable Tripple Buffering"
        '
        'TextBox804
        '
        Me.TextBox804.Location = New System.Drawing.Point(200, 84)
        Me.TextBox804.Name = "TextBox804"
        Me.TextBox804.Size = New System.Drawing.Size(50, 20)
        Me.TextBox804.TabIndex = 29
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(77, 65)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 13)
        Me.Label41.TabIndex = 28
        Me.Label41.Text = "Texture Filtering Quality"
        '
        'TextBox803
        '
        Me.TextBox803.Location = New System.Drawing.Point(200, 58)
        Me.TextBox803.Name = "TextBox803"
        Me.TextBox803.Size = New System.Drawing.Size(50, 20)
        Me.TextBox803.TabIndex = 27
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(44, 39)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 13)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "Surface Format Replacements"
        '
        'TextBox802
        '
        Me.TextBox802.Location = New System.Drawing.Point(200, 32)
        Me.TextBox802.Name = "TextBox802"
        Me.TextBox802.Size = New System.Drawing.Size(50, 20)
        Me.TextBox802.TabIndex = 25
        '
        'Button801
        '
        Me.Button801.Location = New System.Drawing.Point(6, 347)
        Me.Button801.Name = "Button801"
        Me.Button801.Size = New System.Drawing.Size(75, 23)
        Me.Button801.TabIndex = 24
        Me.Button801.Text = "Write Values"
        Me.Button801.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(137, 13)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Catalyst AI"
        '
        'TextBox801
        '
        Me.TextBox801.Location = New System.Drawing.Point(200, 6)
        Me.TextBox801.Name = "TextBox801"
        Me.TextBox801.Size = New System.Drawing.Size(50, 20)
        Me.TextBox801.TabIndex = 21
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.TextBox3011)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.TextBox3010)
        Me.TabPage3.Controls.Add(Me.TextBox309)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.TextBox308)
        Me.TabPage3.Controls.Add(Me.TextBox307)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.TextBox306)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.TextBox305)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.TextBox304)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.TextBox303)
        Me.TabPage3.Controls.Add(Me.Button301)
        Me.TabPage3.Controls.Add(Me.TextBox302)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.TextBox301)
        Me.TabPage3.Location = New System.Drawing.Point(4, 49)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(600, 376)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Direct3D/X"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(88, 199)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(106, 13)
        Me.Label71.TabIndex = 35
        Me.Label71.Text = "Fast Z Clear Enabled"
        '
        'TextBox3011
        '
        Me.TextBox3011.Location = New System.Drawing.Point(200, 192)
        Me.TextBox3011.Name = "TextBox3011"
        Me.TextBox3011.Size = New System.Drawing.Size(50, 20)
        Me.TextBox3011.TabIndex = 34
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(64, 173)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 13)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "Force Compressed Stencil"
        '
        'TextBox3010
        '
        Me.TextBox3010.Location = New System.Drawing.Point(200, 166)
        Me.TextBox3010.Name = "TextBox3010"
        Me.TextBox3010.Size = New System.Drawing.Size(50, 20)
        Me.TextBox3010.TabIndex = 32
        '
        'TextBox309
        '
        Me.TextBox309.Location = New System.Drawing.Point(400, 138)
        Me.TextBox309.Name = "TextBox309"
        Me.TextBox309.Size = New System.Drawing.Size(50, 20)
        Me.TextBox309.TabIndex = 31
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(348, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "Color Fill"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(100, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 13)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Color Compression"
        '
        'TextBox308
        '
        Me.TextBox308.Location = New System.Drawing.Point(200, 139)
        Me.TextBox308.Name = "TextBox308"
        Me.TextBox308.Size = New System.Drawing.Size(50, 20)
        Me.TextBox308.TabIndex = 28
        '
        'TextBox307
        '
        Me.TextBox307.Location = New System.Drawing.Point(400, 112)
        Me.TextBox307.Name = "TextBox307"
        Me.TextBox307.Size = New System.Drawing.Size(50, 20)
        Me.TextBox307.TabIndex = 27
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(276, 119)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(118, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Fast Color Clear Primary"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(113, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(81, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Fast Color Clear"
        '
        'TextBox306
        '
        Me.TextBox306.Location = New System.Drawing.Point(200, 112)
        Me.TextBox306.Name = "TextBox306"
        Me.TextBox306.Size = New System.Drawing.Size(50, 20)
        Me.TextBox306.TabIndex = 24
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(112, 93)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 13)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "Export W Buffer"
        '
        'TextBox305
        '
        Me.TextBox305.Location = New System.Drawing.Point(200, 86)
        Me.TextBox305.Name = "TextBox305"
        Me.TextBox305.Size = New System.Drawing.Size(50, 20)
        Me.TextBox305.TabIndex = 22
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(68, 67)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "(MTR) Maximum Threads"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(71, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 13)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "(MTR) Minimum Threads" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox304
        '
        Me.TextBox304.Location = New System.Drawing.Point(400, 6)
        Me.TextBox304.Name = "TextBox304"
        Me.TextBox304.ReadOnly = True
        Me.TextBox304.Size = New System.Drawing.Size(50, 20)
        Me.TextBox304.TabIndex = 19
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(289, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "WTD_EXECMODEL"
        '
        'TextBox303
        '
        Me.TextBox303.Location = New System.Drawing.Point(200, 60)
        Me.TextBox303.Name = "TextBox303"
        Me.TextBox303.Size = New System.Drawing.Size(50, 20)
        Me.TextBox303.TabIndex = 17
        '
        'Button301
        '
        Me.Button301.Location = New System.Drawing.Point(6, 347)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(75, 23)
        Me.Button301.TabIndex = 16
        Me.Button301.Text = "Write Values"
        Me.Button301.UseVisualStyleBackColor = True
        '
        'TextBox302
        '
        Me.TextBox302.Location = New System.Drawing.Point(200, 33)
        Me.TextBox302.Name = "TextBox302"
        Me.TextBox302.Size = New System.Drawing.Size(50, 20)
        Me.TextBox302.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(52, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(142, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Multi-thread rendering (MTR)"
        '
        'TextBox301
        '
        Me.TextBox301.Location = New System.Drawing.Point(200, 6)
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New System.Drawing.Size(50, 20)
        Me.TextBox301.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = CType(resources.GetObject("TabPage4.BackgroundImage"), System.Drawing.Image)
        Me.TabPage4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.TextBox408)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.TextBox407)
        Me.TabPage4.Controls.Add(Me.TextBox406)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.TextBox405)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.TextBox404)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.TextBox403)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.TextBox402)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.TextBox401)
        Me.TabPage4.Controls.Add(Me.Button401)
        Me.TabPage4.Location = New System.Drawing.Point(4, 49)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(600, 376)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "OpenGL"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(97, 195)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(97, 13)
        Me.Label66.TabIndex = 32
        Me.Label66.Text = "Use 32Bit Textures"
        '
        'TextBox408
        '
        Me.TextBox408.Location = New System.Drawing.Point(200, 188)
        Me.TextBox408.Name = "TextBox408"
        Me.TextBox408.Size = New System.Drawing.Size(50, 20)
        Me.TextBox408.TabIndex = 31
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(25, 169)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(169, 13)
        Me.Label65.TabIndex = 30
        Me.Label65.Text = "Force Texture Compression RGBA"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(32, 143)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(162, 13)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "Force Texture Compression RGB"
        '
        'TextBox407
        '
        Me.TextBox407.Location = New System.Drawing.Point(200, 162)
        Me.TextBox407.Name = "TextBox407"
        Me.TextBox407.Size = New System.Drawing.Size(50, 20)
        Me.TextBox407.TabIndex = 28
        '
        'TextBox406
        '
        Me.TextBox406.Location = New System.Drawing.Point(200, 136)
        Me.TextBox406.Name = "TextBox406"
        Me.TextBox406.Size = New System.Drawing.Size(50, 20)
        Me.TextBox406.TabIndex = 27
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(127, 117)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(67, 13)
        Me.Label63.TabIndex = 26
        Me.Label63.Text = "Fast Trilinear"
        '
        'TextBox405
        '
        Me.TextBox405.Location = New System.Drawing.Point(200, 110)
        Me.TextBox405.Name = "TextBox405"
        Me.TextBox405.Size = New System.Drawing.Size(50, 20)
        Me.TextBox405.TabIndex = 25
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(52, 91)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(142, 13)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "Enable Texture Compression"
        '
        'TextBox404
        '
        Me.TextBox404.Location = New System.Drawing.Point(200, 84)
        Me.TextBox404.Name = "TextBox404"
        Me.TextBox404.Size = New System.Drawing.Size(50, 20)
        Me.TextBox404.TabIndex = 23
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(38, 65)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(156, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "Convert Textures 32bit To 16bit"
        '
        'TextBox403
        '
        Me.TextBox403.Location = New System.Drawing.Point(200, 58)
        Me.TextBox403.Name = "TextBox403"
        Me.TextBox403.Size = New System.Drawing.Size(50, 20)
        Me.TextBox403.TabIndex = 21
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(60, 39)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(134, 13)
        Me.Label58.TabIndex = 20
        Me.Label58.Text = "Disable 10Bit Pixel Formats"
        '
        'TextBox402
        '
        Me.TextBox402.Location = New System.Drawing.Point(200, 32)
        Me.TextBox402.Name = "TextBox402"
        Me.TextBox402.Size = New System.Drawing.Size(50, 20)
        Me.TextBox402.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(84, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Thread Control (MTR)"
        '
        'TextBox401
        '
        Me.TextBox401.Location = New System.Drawing.Point(200, 6)
        Me.TextBox401.Name = "TextBox401"
        Me.TextBox401.Size = New System.Drawing.Size(50, 20)
        Me.TextBox401.TabIndex = 17
        '
        'Button401
        '
        Me.Button401.Location = New System.Drawing.Point(6, 347)
        Me.Button401.Name = "Button401"
        Me.Button401.Size = New System.Drawing.Size(75, 23)
        Me.Button401.TabIndex = 16
        Me.Button401.Text = "Write Values"
        Me.Button401.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.BackgroundImage = CType(resources.GetObject("TabPage9.BackgroundImage"), System.Drawing.Image)
        Me.TabPage9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage9.Controls.Add(Me.Label51)
        Me.TabPage9.Controls.Add(Me.Label50)
        Me.TabPage9.Controls.Add(Me.Label49)
        Me.TabPage9.Controls.Add(Me.Label48)
        Me.TabPage9.Controls.Add(Me.Label47)
        Me.TabPage9.Controls.Add(Me.Label46)
        Me.TabPage9.Controls.Add(Me.TextBox4)
        Me.TabPage9.Controls.Add(Me.TextBox3)
        Me.TabPage9.Controls.Add(Me.TextBox2)
        Me.TabPage9.Controls.Add(Me.TextBox1)
        Me.TabPage9.Controls.Add(Me.Button1)
        Me.TabPage9.Controls.Add(Me.ComboBox1)
        Me.TabPage9.Controls.Add(Me.lvResolutions)
        Me.TabPage9.Location = New System.Drawing.Point(4, 49)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(600, 376)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Resolutions"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(365, 240)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 13)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "Frequency"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(259, 240)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 13)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Bits per pixel"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(238, 263)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(18, 13)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "@"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(129, 240)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 13)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "Height:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(112, 263)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 13)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "X"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 240)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "Width:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(368, 256)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 6
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(262, 256)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(132, 256)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 4
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 256)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 282)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(588, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Change Resolution"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 212)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(588, 21)
        Me.ComboBox1.TabIndex = 1
        Me.ComboBox1.Visible = False
        '
        'lvResolutions
        '
        Me.lvResolutions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvResolutions.GridLines = True
        Me.lvResolutions.Location = New System.Drawing.Point(6, 6)
        Me.lvResolutions.Name = "lvResolutions"
        Me.lvResolutions.Size = New System.Drawing.Size(588, 200)
        Me.lvResolutions.TabIndex = 0
        Me.lvResolutions.UseCompatibleStateImageBehavior = False
        Me.lvResolutions.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Width"
        Me.ColumnHeader1.Width = 58
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Height"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Bits per pixel"
        Me.ColumnHeader3.Width = 82
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Frequency"
        Me.ColumnHeader4.Width = 71
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = CType(resources.GetObject("TabPage5.BackgroundImage"), System.Drawing.Image)
        Me.TabPage5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.TextBox508)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.TextBox507)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.TextBox506)
        Me.TabPage5.Controls.Add(Me.ComboBox504)
        Me.TabPage5.Controls.Add(Me.TextBox505)
        Me.TabPage5.Controls.Add(Me.Label33)
        Me.TabPage5.Controls.Add(Me.ComboBox503)
        Me.TabPage5.Controls.Add(Me.TextBox501)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.ComboBox501)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Button501)
        Me.TabPage5.Controls.Add(Me.TextBox504)
        Me.TabPage5.Controls.Add(Me.TextBox503)
        Me.TabPage5.Controls.Add(Me.TextBox502)
        Me.TabPage5.Controls.Add(Me.ComboBox502)
        Me.TabPage5.Location = New System.Drawing.Point(4, 49)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(600, 376)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Anti-Aliasing"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(64, 150)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(130, 13)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Morphologic AA 2.0 (MLF)"
        '
        'TextBox508
        '
        Me.TextBox508.Location = New System.Drawing.Point(200, 143)
        Me.TextBox508.Name = "TextBox508"
        Me.TextBox508.Size = New System.Drawing.Size(50, 20)
        Me.TextBox508.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(5, 124)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(189, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Enhanced Quality Anti-Aliasing (EQAA)"
        '
        'TextBox507
        '
        Me.TextBox507.Location = New System.Drawing.Point(200, 117)
        Me.TextBox507.Name = "TextBox507"
        Me.TextBox507.Size = New System.Drawing.Size(50, 20)
        Me.TextBox507.TabIndex = 15
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(101, 97)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(93, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Anti-Aliasing Level"
        '
        'TextBox506
        '
        Me.TextBox506.Location = New System.Drawing.Point(431, 89)
        Me.TextBox506.Name = "TextBox506"
        Me.TextBox506.Size = New System.Drawing.Size(50, 20)
        Me.TextBox506.TabIndex = 13
        Me.TextBox506.Visible = False
        '
        'ComboBox504
        '
        Me.ComboBox504.FormattingEnabled = True
        Me.ComboBox504.Location = New System.Drawing.Point(200, 89)
        Me.ComboBox504.Name = "ComboBox504"
        Me.ComboBox504.Size = New System.Drawing.Size(201, 21)
        Me.ComboBox504.TabIndex = 12
        '
        'TextBox505
        '
        Me.TextBox505.Location = New System.Drawing.Point(431, 61)
        Me.TextBox505.Name = "TextBox505"
        Me.TextBox505.Size = New System.Drawing.Size(50, 20)
        Me.TextBox505.TabIndex = 11
        Me.TextBox505.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(75, 69)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(119, 13)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Anti-Aliasing Mode Filter"
        '
        'ComboBox503
        '
        Me.ComboBox503.FormattingEnabled = True
        Me.ComboBox503.Location = New System.Drawing.Point(200, 61)
        Me.ComboBox503.Name = "ComboBox503"
        Me.ComboBox503.Size = New System.Drawing.Size(201, 21)
        Me.ComboBox503.TabIndex = 9
        '
        'TextBox501
        '
        Me.TextBox501.Location = New System.Drawing.Point(431, 7)
        Me.TextBox501.Name = "TextBox501"
        Me.TextBox501.Size = New System.Drawing.Size(50, 20)
        Me.TextBox501.TabIndex = 8
        Me.TextBox501.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(72, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(122, 13)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "Use Application Settings"
        '
        'ComboBox501
        '
        Me.ComboBox501.FormattingEnabled = True
        Me.ComboBox501.Location = New System.Drawing.Point(200, 6)
        Me.ComboBox501.Name = "ComboBox501"
        Me.ComboBox501.Size = New System.Drawing.Size(201, 21)
        Me.ComboBox501.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(100, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 13)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Anti-Aliasing Mode"
        '
        'Button501
        '
        Me.Button501.Location = New System.Drawing.Point(6, 347)
        Me.Button501.Name = "Button501"
        Me.Button501.Size = New System.Drawing.Size(75, 23)
        Me.Button501.TabIndex = 4
        Me.Button501.Text = "Write Values"
        Me.Button501.UseVisualStyleBackColor = True
        '
        'TextBox504
        '
        Me.TextBox504.Location = New System.Drawing.Point(543, 34)
        Me.TextBox504.Name = "TextBox504"
        Me.TextBox504.Size = New System.Drawing.Size(50, 20)
        Me.TextBox504.TabIndex = 3
        Me.TextBox504.Visible = False
        '
        'TextBox503
        '
        Me.TextBox503.Location = New System.Drawing.Point(487, 34)
        Me.TextBox503.Name = "TextBox503"
        Me.TextBox503.Size = New System.Drawing.Size(50, 20)
        Me.TextBox503.TabIndex = 2
        Me.TextBox503.Visible = False
        '
        'TextBox502
        '
        Me.TextBox502.Location = New System.Drawing.Point(431, 34)
        Me.TextBox502.Name = "TextBox502"
        Me.TextBox502.Size = New System.Drawing.Size(50, 20)
        Me.TextBox502.TabIndex = 1
        Me.TextBox502.Visible = False
        '
        'ComboBox502
        '
        Me.ComboBox502.FormattingEnabled = True
        Me.ComboBox502.Location = New System.Drawing.Point(200, 33)
        Me.ComboBox502.Name = "ComboBox502"
        Me.ComboBox502.Size = New System.Drawing.Size(201, 21)
        Me.ComboBox502.TabIndex = 0
        '
        'TabPage10
        '
        Me.TabPage10.BackgroundImage = CType(resources.GetObject("TabPage10.BackgroundImage"), System.Drawing.Image)
        Me.TabPage10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage10.Controls.Add(Me.Label61)
        Me.TabPage10.Controls.Add(Me.TextBox1003)
        Me.TabPage10.Controls.Add(Me.Label60)
        Me.TabPage10.Controls.Add(Me.TextBox1002)
        Me.TabPage10.Controls.Add(Me.Button1001)
        Me.TabPage10.Controls.Add(Me.TextBox1001)
        Me.TabPage10.Controls.Add(Me.Label56)
        Me.TabPage10.Controls.Add(Me.ComboBox1001)
        Me.TabPage10.Location = New System.Drawing.Point(4, 49)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(600, 376)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Anisotropic Filtering "
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(107, 66)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(87, 13)
        Me.Label61.TabIndex = 43
        Me.Label61.Text = "Trilinear Optimise"
        '
        'TextBox1003
        '
        Me.TextBox1003.Location = New System.Drawing.Point(200, 59)
        Me.TextBox1003.Name = "TextBox1003"
        Me.TextBox1003.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1003.TabIndex = 42
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(95, 40)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(99, 13)
        Me.Label60.TabIndex = 41
        Me.Label60.Text = "Anisotropy Optimise"
        '
        'TextBox1002
        '
        Me.TextBox1002.Location = New System.Drawing.Point(200, 33)
        Me.TextBox1002.Name = "TextBox1002"
        Me.TextBox1002.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1002.TabIndex = 40
        '
        'Button1001
        '
        Me.Button1001.Location = New System.Drawing.Point(6, 347)
        Me.Button1001.Name = "Button1001"
        Me.Button1001.Size = New System.Drawing.Size(75, 23)
        Me.Button1001.TabIndex = 39
        Me.Button1001.Text = "Write Values"
        Me.Button1001.UseVisualStyleBackColor = True
        '
        'TextBox1001
        '
        Me.TextBox1001.Location = New System.Drawing.Point(327, 6)
        Me.TextBox1001.Name = "TextBox1001"
        Me.TextBox1001.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1001.TabIndex = 38
        Me.TextBox1001.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(126, 14)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 13)
        Me.Label56.TabIndex = 37
        Me.Label56.Text = "AnisoDegree"
        '
        'ComboBox1001
        '
        Me.ComboBox1001.FormattingEnabled = True
        Me.ComboBox1001.Location = New System.Drawing.Point(200, 6)
        Me.ComboBox1001.Name = "ComboBox1001"
        Me.ComboBox1001.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1001.TabIndex = 36
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = CType(resources.GetObject("TabPage6.BackgroundImage"), System.Drawing.Image)
        Me.TabPage6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.TextBox607)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.TextBox606)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.TextBox605)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.TextBox604)
        Me.TabPage6.Controls.Add(Me.TextBox603)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.ComboBox601)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.TextBox602)
        Me.TabPage6.Controls.Add(Me.Button601)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.TextBox601)
        Me.TabPage6.Location = New System.Drawing.Point(4, 49)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(600, 376)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "CrossFireX/Dual GPU"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(109, 171)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(85, 13)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "Disable Crossfire"
        '
        'TextBox607
        '
        Me.TextBox607.Location = New System.Drawing.Point(200, 164)
        Me.TextBox607.Name = "TextBox607"
        Me.TextBox607.Size = New System.Drawing.Size(50, 20)
        Me.TextBox607.TabIndex = 45
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(75, 145)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(119, 13)
        Me.Label69.TabIndex = 44
        Me.Label69.Text = "Disable FireGL Crossfire"
        '
        'TextBox606
        '
        Me.TextBox606.Location = New System.Drawing.Point(200, 138)
        Me.TextBox606.Name = "TextBox606"
        Me.TextBox606.Size = New System.Drawing.Size(50, 20)
        Me.TextBox606.TabIndex = 43
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(46, 119)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(148, 13)
        Me.Label68.TabIndex = 42
        Me.Label68.Text = "Enable CrossFire ULPS Policy"
        '
        'TextBox605
        '
        Me.TextBox605.Location = New System.Drawing.Point(200, 112)
        Me.TextBox605.Name = "TextBox605"
        Me.TextBox605.Size = New System.Drawing.Size(50, 20)
        Me.TextBox605.TabIndex = 41
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(58, 93)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(136, 13)
        Me.Label67.TabIndex = 40
        Me.Label67.Text = "GPU Power Down Enabled"
        '
        'TextBox604
        '
        Me.TextBox604.Location = New System.Drawing.Point(200, 86)
        Me.TextBox604.Name = "TextBox604"
        Me.TextBox604.Size = New System.Drawing.Size(50, 20)
        Me.TextBox604.TabIndex = 39
        '
        'TextBox603
        '
        Me.TextBox603.Location = New System.Drawing.Point(327, 59)
        Me.TextBox603.Name = "TextBox603"
        Me.TextBox603.Size = New System.Drawing.Size(100, 20)
        Me.TextBox603.TabIndex = 38
        Me.TextBox603.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(111, 67)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(83, 13)
        Me.Label57.TabIndex = 37
        Me.Label57.Text = "Multi-VPU mode"
        '
        'ComboBox601
        '
        Me.ComboBox601.FormattingEnabled = True
        Me.ComboBox601.Location = New System.Drawing.Point(200, 59)
        Me.ComboBox601.Name = "ComboBox601"
        Me.ComboBox601.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox601.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(174, 13)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "ULPS DelayInterval In MilliSeconds"
        '
        'TextBox602
        '
        Me.TextBox602.Location = New System.Drawing.Point(200, 33)
        Me.TextBox602.Name = "TextBox602"
        Me.TextBox602.Size = New System.Drawing.Size(100, 20)
        Me.TextBox602.TabIndex = 17
        '
        'Button601
        '
        Me.Button601.Location = New System.Drawing.Point(6, 347)
        Me.Button601.Name = "Button601"
        Me.Button601.Size = New System.Drawing.Size(75, 23)
        Me.Button601.TabIndex = 16
        Me.Button601.Text = "Write Values"
        Me.Button601.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(44, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Ultra Low Power State (ULPS)"
        '
        'TextBox601
        '
        Me.TextBox601.Location = New System.Drawing.Point(200, 6)
        Me.TextBox601.Name = "TextBox601"
        Me.TextBox601.Size = New System.Drawing.Size(50, 20)
        Me.TextBox601.TabIndex = 2
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.BackgroundImage = CType(resources.GetObject("TabPage7.BackgroundImage"), System.Drawing.Image)
        Me.TabPage7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TabPage7.Controls.Add(Me.Label72)
        Me.TabPage7.Controls.Add(Me.TextBox703)
        Me.TabPage7.Controls.Add(Me.Button701)
        Me.TabPage7.Controls.Add(Me.Label37)
        Me.TabPage7.Controls.Add(Me.TextBox702)
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.TextBox701)
        Me.TabPage7.Location = New System.Drawing.Point(4, 49)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(600, 376)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Advanced"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(106, 65)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 13)
        Me.Label72.TabIndex = 25
        Me.Label72.Text = "Force DX10 Only"
        '
        'TextBox703
        '
        Me.TextBox703.Location = New System.Drawing.Point(200, 58)
        Me.TextBox703.Name = "TextBox703"
        Me.TextBox703.Size = New System.Drawing.Size(50, 20)
        Me.TextBox703.TabIndex = 24
        '
        'Button701
        '
        Me.Button701.Location = New System.Drawing.Point(6, 347)
        Me.Button701.Name = "Button701"
        Me.Button701.Size = New System.Drawing.Size(75, 23)
        Me.Button701.TabIndex = 23
        Me.Button701.Text = "Write Values"
        Me.Button701.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(21, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(173, 13)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "Disable PCIE Generation 3 Support"
        '
        'TextBox702
        '
        Me.TextBox702.Location = New System.Drawing.Point(200, 32)
        Me.TextBox702.Name = "TextBox702"
        Me.TextBox702.Size = New System.Drawing.Size(50, 20)
        Me.TextBox702.TabIndex = 21
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(21, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(173, 13)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "Disable PCIE Generation 2 Support"
        '
        'TextBox701
        '
        Me.TextBox701.Location = New System.Drawing.Point(200, 6)
        Me.TextBox701.Name = "TextBox701"
        Me.TextBox701.Size = New System.Drawing.Size(50, 20)
        Me.TextBox701.TabIndex = 19
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label76)
        Me.TabPage11.Controls.Add(Me.TextBox1103)
        Me.TabPage11.Controls.Add(Me.Label75)
        Me.TabPage11.Controls.Add(Me.TextBox1102)
        Me.TabPage11.Controls.Add(Me.Button1101)
        Me.TabPage11.Controls.Add(Me.Label74)
        Me.TabPage11.Controls.Add(Me.TextBox1101)
        Me.TabPage11.Location = New System.Drawing.Point(4, 49)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(600, 376)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "UVD"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Button1101
        '
        Me.Button1101.Location = New System.Drawing.Point(6, 347)
        Me.Button1101.Name = "Button1101"
        Me.Button1101.Size = New System.Drawing.Size(75, 23)
        Me.Button1101.TabIndex = 28
        Me.Button1101.Text = "Write Values"
        Me.Button1101.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(48, 13)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(146, 13)
        Me.Label74.TabIndex = 27
        Me.Label74.Text = "Hardware UVD Disable H264"
        '
        'TextBox1101
        '
        Me.TextBox1101.Location = New System.Drawing.Point(200, 6)
        Me.TextBox1101.Name = "TextBox1101"
        Me.TextBox1101.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1101.TabIndex = 26
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TextBox1102
        '
        Me.TextBox1102.Location = New System.Drawing.Point(200, 32)
        Me.TextBox1102.Name = "TextBox1102"
        Me.TextBox1102.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1102.TabIndex = 29
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(54, 39)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(140, 13)
        Me.Label75.TabIndex = 30
        Me.Label75.Text = "Hardware UVD Disable VC1"
        '
        'TextBox1103
        '
        Me.TextBox1103.Location = New System.Drawing.Point(200, 58)
        Me.TextBox1103.Name = "TextBox1103"
        Me.TextBox1103.Size = New System.Drawing.Size(50, 20)
        Me.TextBox1103.TabIndex = 31
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(58, 65)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(136, 13)
        Me.Label76.TabIndex = 32
        Me.Label76.Text = "Disable PCIE x1 Lane UVD"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "DRARAVAN-AMD Game Panel"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
