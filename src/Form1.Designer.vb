Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディター を使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.M1 = New System.Windows.Forms.Label
        Me.K1 = New System.Windows.Forms.Label
        Me.star = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.KT1 = New System.Windows.Forms.RichTextBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.k = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lkazu = New System.Windows.Forms.Label
        Me.hosi = New System.Windows.Forms.Label
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lkakuritu = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.MT1 = New System.Windows.Forms.TextBox
        Me.start1 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Lnokori10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.start10 = New System.Windows.Forms.Button
        Me.hun10 = New System.Windows.Forms.NumericUpDown
        Me.KT10 = New System.Windows.Forms.RichTextBox
        Me.MT10 = New System.Windows.Forms.TextBox
        Me.K10 = New System.Windows.Forms.Label
        Me.M10 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Lnokori9 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.start9 = New System.Windows.Forms.Button
        Me.hun9 = New System.Windows.Forms.NumericUpDown
        Me.KT9 = New System.Windows.Forms.RichTextBox
        Me.MT9 = New System.Windows.Forms.TextBox
        Me.k9 = New System.Windows.Forms.Label
        Me.M9 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Lnokori8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.start8 = New System.Windows.Forms.Button
        Me.hun8 = New System.Windows.Forms.NumericUpDown
        Me.KT8 = New System.Windows.Forms.RichTextBox
        Me.MT8 = New System.Windows.Forms.TextBox
        Me.K8 = New System.Windows.Forms.Label
        Me.M8 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Lnokori7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.start7 = New System.Windows.Forms.Button
        Me.hun7 = New System.Windows.Forms.NumericUpDown
        Me.KT7 = New System.Windows.Forms.RichTextBox
        Me.MT7 = New System.Windows.Forms.TextBox
        Me.K7 = New System.Windows.Forms.Label
        Me.M7 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Lnokori6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.start6 = New System.Windows.Forms.Button
        Me.hun6 = New System.Windows.Forms.NumericUpDown
        Me.KT6 = New System.Windows.Forms.RichTextBox
        Me.MT6 = New System.Windows.Forms.TextBox
        Me.K6 = New System.Windows.Forms.Label
        Me.M6 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Lnokori5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.start5 = New System.Windows.Forms.Button
        Me.hun5 = New System.Windows.Forms.NumericUpDown
        Me.KT5 = New System.Windows.Forms.RichTextBox
        Me.MT5 = New System.Windows.Forms.TextBox
        Me.K5 = New System.Windows.Forms.Label
        Me.M5 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Lnokori4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.start4 = New System.Windows.Forms.Button
        Me.hun4 = New System.Windows.Forms.NumericUpDown
        Me.KT4 = New System.Windows.Forms.RichTextBox
        Me.MT4 = New System.Windows.Forms.TextBox
        Me.K4 = New System.Windows.Forms.Label
        Me.M4 = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Lnokori3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.start3 = New System.Windows.Forms.Button
        Me.hun3 = New System.Windows.Forms.NumericUpDown
        Me.KT3 = New System.Windows.Forms.RichTextBox
        Me.MT3 = New System.Windows.Forms.TextBox
        Me.K3 = New System.Windows.Forms.Label
        Me.M3 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Lnokori2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.start2 = New System.Windows.Forms.Button
        Me.hun2 = New System.Windows.Forms.NumericUpDown
        Me.KT2 = New System.Windows.Forms.RichTextBox
        Me.MT2 = New System.Windows.Forms.TextBox
        Me.K2 = New System.Windows.Forms.Label
        Me.M2 = New System.Windows.Forms.Label
        Me.Button20 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lnokori = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.hun = New System.Windows.Forms.NumericUpDown
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Ltyouseityuu = New System.Windows.Forms.Label
        Me.Lkyou = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Rkotae = New System.Windows.Forms.RichTextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.アラームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ライセンスキー入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.均等化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.op = New System.Windows.Forms.OpenFileDialog
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.zennkai = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.hun10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.hun9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.hun8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.hun7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.hun6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.hun5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.hun4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.hun3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.hun2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.hun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(6, 64)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(509, 388)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(527, 219)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 57
        Me.Button1.Text = "１週間後"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Enabled = False
        Me.Button32.Location = New System.Drawing.Point(527, 305)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 23)
        Me.Button32.TabIndex = 60
        Me.Button32.Text = "１ヵ月後"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Enabled = False
        Me.Button34.Location = New System.Drawing.Point(527, 363)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(75, 23)
        Me.Button34.TabIndex = 62
        Me.Button34.Text = "３ヵ月後"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Enabled = False
        Me.Button35.Location = New System.Drawing.Point(527, 392)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(75, 23)
        Me.Button35.TabIndex = 63
        Me.Button35.Text = "６ヵ月後"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(527, 486)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 15
        Me.Button5.TabStop = False
        Me.Button5.Text = "削除"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Enabled = False
        Me.Button36.Location = New System.Drawing.Point(527, 421)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(75, 23)
        Me.Button36.TabIndex = 64
        Me.Button36.Text = "１年後"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(352, 134)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(107, 35)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "単語カードに追加"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(527, 103)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 53
        Me.Button8.Text = "3日後"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(527, 132)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 54
        Me.Button9.Text = "４日後"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(527, 161)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 55
        Me.Button10.Text = "５日後"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(527, 190)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 56
        Me.Button11.Text = "６日後"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'M1
        '
        Me.M1.AutoSize = True
        Me.M1.Location = New System.Drawing.Point(3, 17)
        Me.M1.Name = "M1"
        Me.M1.Size = New System.Drawing.Size(29, 12)
        Me.M1.TabIndex = 14
        Me.M1.Text = "問題"
        '
        'K1
        '
        Me.K1.AutoSize = True
        Me.K1.Location = New System.Drawing.Point(6, 42)
        Me.K1.Name = "K1"
        Me.K1.Size = New System.Drawing.Size(26, 12)
        Me.K1.TabIndex = 15
        Me.K1.Text = "答え"
        '
        'star
        '
        Me.star.Name = "star"
        Me.star.Size = New System.Drawing.Size(0, 17)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.star})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 640)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1137, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'KT1
        '
        Me.KT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT1.Location = New System.Drawing.Point(38, 40)
        Me.KT1.Name = "KT1"
        Me.KT1.Size = New System.Drawing.Size(421, 88)
        Me.KT1.TabIndex = 2
        Me.KT1.Text = ""
        '
        'Button33
        '
        Me.Button33.Enabled = False
        Me.Button33.Location = New System.Drawing.Point(527, 334)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(75, 23)
        Me.Button33.TabIndex = 61
        Me.Button33.Text = "2ヵ月後"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(527, 45)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(75, 23)
        Me.Button13.TabIndex = 51
        Me.Button13.Text = "1日後"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(527, 74)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.TabIndex = 52
        Me.Button14.Text = "2日後"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'k
        '
        Me.k.Location = New System.Drawing.Point(6, 37)
        Me.k.Name = "k"
        Me.k.Size = New System.Drawing.Size(129, 19)
        Me.k.TabIndex = 17
        Me.k.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(140, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "覚えた数"
        '
        'Lkazu
        '
        Me.Lkazu.AutoSize = True
        Me.Lkazu.Location = New System.Drawing.Point(193, 40)
        Me.Lkazu.Name = "Lkazu"
        Me.Lkazu.Size = New System.Drawing.Size(11, 12)
        Me.Lkazu.TabIndex = 19
        Me.Lkazu.Text = "0"
        '
        'hosi
        '
        Me.hosi.AutoSize = True
        Me.hosi.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.hosi.ForeColor = System.Drawing.Color.Red
        Me.hosi.Location = New System.Drawing.Point(686, 610)
        Me.hosi.Name = "hosi"
        Me.hosi.Size = New System.Drawing.Size(0, 12)
        Me.hosi.TabIndex = 20
        '
        'Button30
        '
        Me.Button30.Enabled = False
        Me.Button30.Location = New System.Drawing.Point(527, 248)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(75, 23)
        Me.Button30.TabIndex = 58
        Me.Button30.Text = "２週間後"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Enabled = False
        Me.Button31.Location = New System.Drawing.Point(527, 277)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(75, 23)
        Me.Button31.TabIndex = 59
        Me.Button31.Text = "３週間後"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(344, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "正解率"
        '
        'Lkakuritu
        '
        Me.Lkakuritu.AutoSize = True
        Me.Lkakuritu.Location = New System.Drawing.Point(391, 40)
        Me.Lkakuritu.Name = "Lkakuritu"
        Me.Lkakuritu.Size = New System.Drawing.Size(11, 12)
        Me.Lkakuritu.TabIndex = 24
        Me.Lkakuritu.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(420, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "%"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(439, 35)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 26
        Me.Button17.TabStop = False
        Me.Button17.Text = "確率リセット"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'MT1
        '
        Me.MT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT1.Location = New System.Drawing.Point(38, 17)
        Me.MT1.Name = "MT1"
        Me.MT1.Size = New System.Drawing.Size(421, 19)
        Me.MT1.TabIndex = 1
        '
        'start1
        '
        Me.start1.Location = New System.Drawing.Point(142, 141)
        Me.start1.Name = "start1"
        Me.start1.Size = New System.Drawing.Size(83, 23)
        Me.start1.TabIndex = 3
        Me.start1.Text = "暗記スタート"
        Me.start1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 574)
        Me.Panel1.TabIndex = 30
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Lnokori10)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.start10)
        Me.GroupBox11.Controls.Add(Me.hun10)
        Me.GroupBox11.Controls.Add(Me.KT10)
        Me.GroupBox11.Controls.Add(Me.MT10)
        Me.GroupBox11.Controls.Add(Me.K10)
        Me.GroupBox11.Controls.Add(Me.M10)
        Me.GroupBox11.Controls.Add(Me.Button15)
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Location = New System.Drawing.Point(6, 1661)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox11.TabIndex = 37
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "10問目"
        '
        'Lnokori10
        '
        Me.Lnokori10.AutoSize = True
        Me.Lnokori10.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori10.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori10.Name = "Lnokori10"
        Me.Lnokori10.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori10.TabIndex = 30
        Me.Lnokori10.Text = "残り:０時間０分０秒"
        Me.Lnokori10.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(80, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "分後復習"
        '
        'start10
        '
        Me.start10.Location = New System.Drawing.Point(139, 140)
        Me.start10.Name = "start10"
        Me.start10.Size = New System.Drawing.Size(83, 23)
        Me.start10.TabIndex = 3
        Me.start10.Text = "暗記スタート"
        Me.start10.UseVisualStyleBackColor = True
        '
        'hun10
        '
        Me.hun10.Location = New System.Drawing.Point(35, 142)
        Me.hun10.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun10.Name = "hun10"
        Me.hun10.Size = New System.Drawing.Size(39, 19)
        Me.hun10.TabIndex = 16
        Me.hun10.TabStop = False
        Me.hun10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT10
        '
        Me.KT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT10.Location = New System.Drawing.Point(38, 40)
        Me.KT10.Name = "KT10"
        Me.KT10.Size = New System.Drawing.Size(421, 88)
        Me.KT10.TabIndex = 2
        Me.KT10.Text = ""
        '
        'MT10
        '
        Me.MT10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT10.Location = New System.Drawing.Point(38, 17)
        Me.MT10.Name = "MT10"
        Me.MT10.Size = New System.Drawing.Size(421, 19)
        Me.MT10.TabIndex = 1
        '
        'K10
        '
        Me.K10.AutoSize = True
        Me.K10.Location = New System.Drawing.Point(6, 42)
        Me.K10.Name = "K10"
        Me.K10.Size = New System.Drawing.Size(26, 12)
        Me.K10.TabIndex = 15
        Me.K10.Text = "答え"
        '
        'M10
        '
        Me.M10.AutoSize = True
        Me.M10.Location = New System.Drawing.Point(3, 17)
        Me.M10.Name = "M10"
        Me.M10.Size = New System.Drawing.Size(29, 12)
        Me.M10.TabIndex = 14
        Me.M10.Text = "問題"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(349, 134)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(107, 35)
        Me.Button15.TabIndex = 4
        Me.Button15.Text = "単語カードに追加"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Lnokori9)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.start9)
        Me.GroupBox10.Controls.Add(Me.hun9)
        Me.GroupBox10.Controls.Add(Me.KT9)
        Me.GroupBox10.Controls.Add(Me.MT9)
        Me.GroupBox10.Controls.Add(Me.k9)
        Me.GroupBox10.Controls.Add(Me.M9)
        Me.GroupBox10.Controls.Add(Me.Button12)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Location = New System.Drawing.Point(7, 1478)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox10.TabIndex = 36
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "９問目"
        '
        'Lnokori9
        '
        Me.Lnokori9.AutoSize = True
        Me.Lnokori9.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori9.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori9.Name = "Lnokori9"
        Me.Lnokori9.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori9.TabIndex = 30
        Me.Lnokori9.Text = "残り:０時間０分０秒"
        Me.Lnokori9.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(80, 145)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "分後復習"
        '
        'start9
        '
        Me.start9.Location = New System.Drawing.Point(139, 140)
        Me.start9.Name = "start9"
        Me.start9.Size = New System.Drawing.Size(83, 23)
        Me.start9.TabIndex = 3
        Me.start9.Text = "暗記スタート"
        Me.start9.UseVisualStyleBackColor = True
        '
        'hun9
        '
        Me.hun9.Location = New System.Drawing.Point(35, 142)
        Me.hun9.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun9.Name = "hun9"
        Me.hun9.Size = New System.Drawing.Size(39, 19)
        Me.hun9.TabIndex = 16
        Me.hun9.TabStop = False
        Me.hun9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT9
        '
        Me.KT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT9.Location = New System.Drawing.Point(38, 40)
        Me.KT9.Name = "KT9"
        Me.KT9.Size = New System.Drawing.Size(421, 88)
        Me.KT9.TabIndex = 2
        Me.KT9.Text = ""
        '
        'MT9
        '
        Me.MT9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT9.Location = New System.Drawing.Point(38, 17)
        Me.MT9.Name = "MT9"
        Me.MT9.Size = New System.Drawing.Size(421, 19)
        Me.MT9.TabIndex = 1
        '
        'k9
        '
        Me.k9.AutoSize = True
        Me.k9.Location = New System.Drawing.Point(6, 42)
        Me.k9.Name = "k9"
        Me.k9.Size = New System.Drawing.Size(26, 12)
        Me.k9.TabIndex = 15
        Me.k9.Text = "答え"
        '
        'M9
        '
        Me.M9.AutoSize = True
        Me.M9.Location = New System.Drawing.Point(3, 17)
        Me.M9.Name = "M9"
        Me.M9.Size = New System.Drawing.Size(29, 12)
        Me.M9.TabIndex = 14
        Me.M9.Text = "問題"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(349, 134)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(107, 35)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "単語カードに追加"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Lnokori8)
        Me.GroupBox9.Controls.Add(Me.Label11)
        Me.GroupBox9.Controls.Add(Me.start8)
        Me.GroupBox9.Controls.Add(Me.hun8)
        Me.GroupBox9.Controls.Add(Me.KT8)
        Me.GroupBox9.Controls.Add(Me.MT8)
        Me.GroupBox9.Controls.Add(Me.K8)
        Me.GroupBox9.Controls.Add(Me.M8)
        Me.GroupBox9.Controls.Add(Me.Button6)
        Me.GroupBox9.Enabled = False
        Me.GroupBox9.Location = New System.Drawing.Point(8, 1295)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox9.TabIndex = 35
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "8問目"
        '
        'Lnokori8
        '
        Me.Lnokori8.AutoSize = True
        Me.Lnokori8.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori8.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori8.Name = "Lnokori8"
        Me.Lnokori8.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori8.TabIndex = 30
        Me.Lnokori8.Text = "残り:０時間０分０秒"
        Me.Lnokori8.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(80, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "分後復習"
        '
        'start8
        '
        Me.start8.Location = New System.Drawing.Point(139, 140)
        Me.start8.Name = "start8"
        Me.start8.Size = New System.Drawing.Size(83, 23)
        Me.start8.TabIndex = 3
        Me.start8.Text = "暗記スタート"
        Me.start8.UseVisualStyleBackColor = True
        '
        'hun8
        '
        Me.hun8.Location = New System.Drawing.Point(35, 142)
        Me.hun8.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun8.Name = "hun8"
        Me.hun8.Size = New System.Drawing.Size(39, 19)
        Me.hun8.TabIndex = 16
        Me.hun8.TabStop = False
        Me.hun8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT8
        '
        Me.KT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT8.Location = New System.Drawing.Point(38, 40)
        Me.KT8.Name = "KT8"
        Me.KT8.Size = New System.Drawing.Size(421, 88)
        Me.KT8.TabIndex = 2
        Me.KT8.Text = ""
        '
        'MT8
        '
        Me.MT8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT8.Location = New System.Drawing.Point(38, 17)
        Me.MT8.Name = "MT8"
        Me.MT8.Size = New System.Drawing.Size(421, 19)
        Me.MT8.TabIndex = 1
        '
        'K8
        '
        Me.K8.AutoSize = True
        Me.K8.Location = New System.Drawing.Point(6, 42)
        Me.K8.Name = "K8"
        Me.K8.Size = New System.Drawing.Size(26, 12)
        Me.K8.TabIndex = 15
        Me.K8.Text = "答え"
        '
        'M8
        '
        Me.M8.AutoSize = True
        Me.M8.Location = New System.Drawing.Point(3, 17)
        Me.M8.Name = "M8"
        Me.M8.Size = New System.Drawing.Size(29, 12)
        Me.M8.TabIndex = 14
        Me.M8.Text = "問題"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(349, 134)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(107, 35)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "単語カードに追加"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Lnokori7)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.start7)
        Me.GroupBox8.Controls.Add(Me.hun7)
        Me.GroupBox8.Controls.Add(Me.KT7)
        Me.GroupBox8.Controls.Add(Me.MT7)
        Me.GroupBox8.Controls.Add(Me.K7)
        Me.GroupBox8.Controls.Add(Me.M7)
        Me.GroupBox8.Controls.Add(Me.Button4)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(6, 1112)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox8.TabIndex = 34
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "7問目"
        '
        'Lnokori7
        '
        Me.Lnokori7.AutoSize = True
        Me.Lnokori7.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori7.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori7.Name = "Lnokori7"
        Me.Lnokori7.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori7.TabIndex = 30
        Me.Lnokori7.Text = "残り:０時間０分０秒"
        Me.Lnokori7.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(80, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "分後復習"
        '
        'start7
        '
        Me.start7.Location = New System.Drawing.Point(139, 140)
        Me.start7.Name = "start7"
        Me.start7.Size = New System.Drawing.Size(83, 23)
        Me.start7.TabIndex = 3
        Me.start7.Text = "暗記スタート"
        Me.start7.UseVisualStyleBackColor = True
        '
        'hun7
        '
        Me.hun7.Location = New System.Drawing.Point(35, 142)
        Me.hun7.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun7.Name = "hun7"
        Me.hun7.Size = New System.Drawing.Size(39, 19)
        Me.hun7.TabIndex = 16
        Me.hun7.TabStop = False
        Me.hun7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT7
        '
        Me.KT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT7.Location = New System.Drawing.Point(38, 40)
        Me.KT7.Name = "KT7"
        Me.KT7.Size = New System.Drawing.Size(421, 88)
        Me.KT7.TabIndex = 2
        Me.KT7.Text = ""
        '
        'MT7
        '
        Me.MT7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT7.Location = New System.Drawing.Point(38, 17)
        Me.MT7.Name = "MT7"
        Me.MT7.Size = New System.Drawing.Size(421, 19)
        Me.MT7.TabIndex = 1
        '
        'K7
        '
        Me.K7.AutoSize = True
        Me.K7.Location = New System.Drawing.Point(6, 42)
        Me.K7.Name = "K7"
        Me.K7.Size = New System.Drawing.Size(26, 12)
        Me.K7.TabIndex = 15
        Me.K7.Text = "答え"
        '
        'M7
        '
        Me.M7.AutoSize = True
        Me.M7.Location = New System.Drawing.Point(3, 17)
        Me.M7.Name = "M7"
        Me.M7.Size = New System.Drawing.Size(29, 12)
        Me.M7.TabIndex = 14
        Me.M7.Text = "問題"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(349, 134)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(107, 35)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "単語カードに追加"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Lnokori6)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.start6)
        Me.GroupBox7.Controls.Add(Me.hun6)
        Me.GroupBox7.Controls.Add(Me.KT6)
        Me.GroupBox7.Controls.Add(Me.MT6)
        Me.GroupBox7.Controls.Add(Me.K6)
        Me.GroupBox7.Controls.Add(Me.M6)
        Me.GroupBox7.Controls.Add(Me.Button3)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(6, 929)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox7.TabIndex = 33
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "６問目"
        '
        'Lnokori6
        '
        Me.Lnokori6.AutoSize = True
        Me.Lnokori6.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori6.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori6.Name = "Lnokori6"
        Me.Lnokori6.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori6.TabIndex = 30
        Me.Lnokori6.Text = "残り:０時間０分０秒"
        Me.Lnokori6.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(80, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "分後復習"
        '
        'start6
        '
        Me.start6.Location = New System.Drawing.Point(139, 140)
        Me.start6.Name = "start6"
        Me.start6.Size = New System.Drawing.Size(83, 23)
        Me.start6.TabIndex = 3
        Me.start6.Text = "暗記スタート"
        Me.start6.UseVisualStyleBackColor = True
        '
        'hun6
        '
        Me.hun6.Location = New System.Drawing.Point(35, 142)
        Me.hun6.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun6.Name = "hun6"
        Me.hun6.Size = New System.Drawing.Size(39, 19)
        Me.hun6.TabIndex = 16
        Me.hun6.TabStop = False
        Me.hun6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT6
        '
        Me.KT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT6.Location = New System.Drawing.Point(38, 40)
        Me.KT6.Name = "KT6"
        Me.KT6.Size = New System.Drawing.Size(421, 88)
        Me.KT6.TabIndex = 2
        Me.KT6.Text = ""
        '
        'MT6
        '
        Me.MT6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT6.Location = New System.Drawing.Point(38, 17)
        Me.MT6.Name = "MT6"
        Me.MT6.Size = New System.Drawing.Size(421, 19)
        Me.MT6.TabIndex = 1
        '
        'K6
        '
        Me.K6.AutoSize = True
        Me.K6.Location = New System.Drawing.Point(6, 42)
        Me.K6.Name = "K6"
        Me.K6.Size = New System.Drawing.Size(26, 12)
        Me.K6.TabIndex = 15
        Me.K6.Text = "答え"
        '
        'M6
        '
        Me.M6.AutoSize = True
        Me.M6.Location = New System.Drawing.Point(3, 17)
        Me.M6.Name = "M6"
        Me.M6.Size = New System.Drawing.Size(29, 12)
        Me.M6.TabIndex = 14
        Me.M6.Text = "問題"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(349, 134)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(107, 35)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "単語カードに追加"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Lnokori5)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.start5)
        Me.GroupBox6.Controls.Add(Me.hun5)
        Me.GroupBox6.Controls.Add(Me.KT5)
        Me.GroupBox6.Controls.Add(Me.MT5)
        Me.GroupBox6.Controls.Add(Me.K5)
        Me.GroupBox6.Controls.Add(Me.M5)
        Me.GroupBox6.Controls.Add(Me.Button22)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(6, 744)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox6.TabIndex = 32
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "5問目"
        '
        'Lnokori5
        '
        Me.Lnokori5.AutoSize = True
        Me.Lnokori5.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori5.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori5.Name = "Lnokori5"
        Me.Lnokori5.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori5.TabIndex = 30
        Me.Lnokori5.Text = "残り:０時間０分０秒"
        Me.Lnokori5.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 145)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "分後復習"
        '
        'start5
        '
        Me.start5.Location = New System.Drawing.Point(139, 140)
        Me.start5.Name = "start5"
        Me.start5.Size = New System.Drawing.Size(83, 23)
        Me.start5.TabIndex = 3
        Me.start5.Text = "暗記スタート"
        Me.start5.UseVisualStyleBackColor = True
        '
        'hun5
        '
        Me.hun5.Location = New System.Drawing.Point(35, 142)
        Me.hun5.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun5.Name = "hun5"
        Me.hun5.Size = New System.Drawing.Size(39, 19)
        Me.hun5.TabIndex = 16
        Me.hun5.TabStop = False
        Me.hun5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT5
        '
        Me.KT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT5.Location = New System.Drawing.Point(38, 40)
        Me.KT5.Name = "KT5"
        Me.KT5.Size = New System.Drawing.Size(421, 88)
        Me.KT5.TabIndex = 2
        Me.KT5.Text = ""
        '
        'MT5
        '
        Me.MT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT5.Location = New System.Drawing.Point(38, 17)
        Me.MT5.Name = "MT5"
        Me.MT5.Size = New System.Drawing.Size(421, 19)
        Me.MT5.TabIndex = 1
        '
        'K5
        '
        Me.K5.AutoSize = True
        Me.K5.Location = New System.Drawing.Point(6, 42)
        Me.K5.Name = "K5"
        Me.K5.Size = New System.Drawing.Size(26, 12)
        Me.K5.TabIndex = 15
        Me.K5.Text = "答え"
        '
        'M5
        '
        Me.M5.AutoSize = True
        Me.M5.Location = New System.Drawing.Point(3, 17)
        Me.M5.Name = "M5"
        Me.M5.Size = New System.Drawing.Size(29, 12)
        Me.M5.TabIndex = 14
        Me.M5.Text = "問題"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(349, 134)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(107, 35)
        Me.Button22.TabIndex = 4
        Me.Button22.Text = "単語カードに追加"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Lnokori4)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.start4)
        Me.GroupBox5.Controls.Add(Me.hun4)
        Me.GroupBox5.Controls.Add(Me.KT4)
        Me.GroupBox5.Controls.Add(Me.MT4)
        Me.GroupBox5.Controls.Add(Me.K4)
        Me.GroupBox5.Controls.Add(Me.M4)
        Me.GroupBox5.Controls.Add(Me.Button21)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(6, 559)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "4問目"
        '
        'Lnokori4
        '
        Me.Lnokori4.AutoSize = True
        Me.Lnokori4.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori4.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori4.Name = "Lnokori4"
        Me.Lnokori4.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori4.TabIndex = 30
        Me.Lnokori4.Text = "残り:０時間０分０秒"
        Me.Lnokori4.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(80, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "分後復習"
        '
        'start4
        '
        Me.start4.Location = New System.Drawing.Point(139, 140)
        Me.start4.Name = "start4"
        Me.start4.Size = New System.Drawing.Size(83, 23)
        Me.start4.TabIndex = 3
        Me.start4.Text = "暗記スタート"
        Me.start4.UseVisualStyleBackColor = True
        '
        'hun4
        '
        Me.hun4.Location = New System.Drawing.Point(35, 142)
        Me.hun4.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun4.Name = "hun4"
        Me.hun4.Size = New System.Drawing.Size(39, 19)
        Me.hun4.TabIndex = 16
        Me.hun4.TabStop = False
        Me.hun4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT4
        '
        Me.KT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT4.Location = New System.Drawing.Point(38, 40)
        Me.KT4.Name = "KT4"
        Me.KT4.Size = New System.Drawing.Size(421, 88)
        Me.KT4.TabIndex = 2
        Me.KT4.Text = ""
        '
        'MT4
        '
        Me.MT4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT4.Location = New System.Drawing.Point(38, 17)
        Me.MT4.Name = "MT4"
        Me.MT4.Size = New System.Drawing.Size(421, 19)
        Me.MT4.TabIndex = 1
        '
        'K4
        '
        Me.K4.AutoSize = True
        Me.K4.Location = New System.Drawing.Point(6, 42)
        Me.K4.Name = "K4"
        Me.K4.Size = New System.Drawing.Size(26, 12)
        Me.K4.TabIndex = 15
        Me.K4.Text = "答え"
        '
        'M4
        '
        Me.M4.AutoSize = True
        Me.M4.Location = New System.Drawing.Point(3, 17)
        Me.M4.Name = "M4"
        Me.M4.Size = New System.Drawing.Size(29, 12)
        Me.M4.TabIndex = 14
        Me.M4.Text = "問題"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(349, 134)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(107, 35)
        Me.Button21.TabIndex = 4
        Me.Button21.Text = "単語カードに追加"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Lnokori3)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.start3)
        Me.GroupBox4.Controls.Add(Me.hun3)
        Me.GroupBox4.Controls.Add(Me.KT3)
        Me.GroupBox4.Controls.Add(Me.MT3)
        Me.GroupBox4.Controls.Add(Me.K3)
        Me.GroupBox4.Controls.Add(Me.M3)
        Me.GroupBox4.Controls.Add(Me.Button19)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(3, 376)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "3問目"
        '
        'Lnokori3
        '
        Me.Lnokori3.AutoSize = True
        Me.Lnokori3.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori3.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori3.Name = "Lnokori3"
        Me.Lnokori3.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori3.TabIndex = 30
        Me.Lnokori3.Text = "残り:０時間０分０秒"
        Me.Lnokori3.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(80, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "分後復習"
        '
        'start3
        '
        Me.start3.Location = New System.Drawing.Point(139, 140)
        Me.start3.Name = "start3"
        Me.start3.Size = New System.Drawing.Size(83, 23)
        Me.start3.TabIndex = 3
        Me.start3.Text = "暗記スタート"
        Me.start3.UseVisualStyleBackColor = True
        '
        'hun3
        '
        Me.hun3.Location = New System.Drawing.Point(35, 142)
        Me.hun3.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun3.Name = "hun3"
        Me.hun3.Size = New System.Drawing.Size(39, 19)
        Me.hun3.TabIndex = 16
        Me.hun3.TabStop = False
        Me.hun3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT3
        '
        Me.KT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT3.Location = New System.Drawing.Point(38, 40)
        Me.KT3.Name = "KT3"
        Me.KT3.Size = New System.Drawing.Size(421, 88)
        Me.KT3.TabIndex = 2
        Me.KT3.Text = ""
        '
        'MT3
        '
        Me.MT3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT3.Location = New System.Drawing.Point(38, 17)
        Me.MT3.Name = "MT3"
        Me.MT3.Size = New System.Drawing.Size(421, 19)
        Me.MT3.TabIndex = 1
        '
        'K3
        '
        Me.K3.AutoSize = True
        Me.K3.Location = New System.Drawing.Point(6, 42)
        Me.K3.Name = "K3"
        Me.K3.Size = New System.Drawing.Size(26, 12)
        Me.K3.TabIndex = 15
        Me.K3.Text = "答え"
        '
        'M3
        '
        Me.M3.AutoSize = True
        Me.M3.Location = New System.Drawing.Point(3, 17)
        Me.M3.Name = "M3"
        Me.M3.Size = New System.Drawing.Size(29, 12)
        Me.M3.TabIndex = 14
        Me.M3.Text = "問題"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(352, 134)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(104, 35)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "単語カードに追加"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Lnokori2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.start2)
        Me.GroupBox3.Controls.Add(Me.hun2)
        Me.GroupBox3.Controls.Add(Me.KT2)
        Me.GroupBox3.Controls.Add(Me.MT2)
        Me.GroupBox3.Controls.Add(Me.K2)
        Me.GroupBox3.Controls.Add(Me.M2)
        Me.GroupBox3.Controls.Add(Me.Button20)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(3, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(465, 182)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "2問目"
        '
        'Lnokori2
        '
        Me.Lnokori2.AutoSize = True
        Me.Lnokori2.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori2.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori2.Name = "Lnokori2"
        Me.Lnokori2.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori2.TabIndex = 30
        Me.Lnokori2.Text = "残り:０時間０分０秒"
        Me.Lnokori2.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(83, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "分後復習"
        '
        'start2
        '
        Me.start2.Location = New System.Drawing.Point(142, 142)
        Me.start2.Name = "start2"
        Me.start2.Size = New System.Drawing.Size(83, 23)
        Me.start2.TabIndex = 3
        Me.start2.Text = "暗記スタート"
        Me.start2.UseVisualStyleBackColor = True
        '
        'hun2
        '
        Me.hun2.Location = New System.Drawing.Point(38, 144)
        Me.hun2.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun2.Name = "hun2"
        Me.hun2.Size = New System.Drawing.Size(39, 19)
        Me.hun2.TabIndex = 16
        Me.hun2.TabStop = False
        Me.hun2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KT2
        '
        Me.KT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KT2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KT2.Location = New System.Drawing.Point(38, 40)
        Me.KT2.Name = "KT2"
        Me.KT2.Size = New System.Drawing.Size(421, 88)
        Me.KT2.TabIndex = 2
        Me.KT2.Text = ""
        '
        'MT2
        '
        Me.MT2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.MT2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MT2.Location = New System.Drawing.Point(38, 17)
        Me.MT2.Name = "MT2"
        Me.MT2.Size = New System.Drawing.Size(421, 19)
        Me.MT2.TabIndex = 1
        '
        'K2
        '
        Me.K2.AutoSize = True
        Me.K2.Location = New System.Drawing.Point(6, 42)
        Me.K2.Name = "K2"
        Me.K2.Size = New System.Drawing.Size(26, 12)
        Me.K2.TabIndex = 15
        Me.K2.Text = "答え"
        '
        'M2
        '
        Me.M2.AutoSize = True
        Me.M2.Location = New System.Drawing.Point(3, 17)
        Me.M2.Name = "M2"
        Me.M2.Size = New System.Drawing.Size(29, 12)
        Me.M2.TabIndex = 14
        Me.M2.Text = "問題"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(352, 135)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(107, 35)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "単語カードに追加"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lnokori)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.start1)
        Me.GroupBox1.Controls.Add(Me.hun)
        Me.GroupBox1.Controls.Add(Me.KT1)
        Me.GroupBox1.Controls.Add(Me.MT1)
        Me.GroupBox1.Controls.Add(Me.K1)
        Me.GroupBox1.Controls.Add(Me.M1)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 175)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "１問目"
        '
        'Lnokori
        '
        Me.Lnokori.AutoSize = True
        Me.Lnokori.Font = New System.Drawing.Font("MS UI Gothic", 36.0!)
        Me.Lnokori.Location = New System.Drawing.Point(16, 42)
        Me.Lnokori.Name = "Lnokori"
        Me.Lnokori.Size = New System.Drawing.Size(399, 48)
        Me.Lnokori.TabIndex = 30
        Me.Lnokori.Text = "残り:０時間０分０秒"
        Me.Lnokori.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(83, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "分後復習"
        '
        'hun
        '
        Me.hun.Location = New System.Drawing.Point(38, 143)
        Me.hun.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.hun.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.hun.Name = "hun"
        Me.hun.Size = New System.Drawing.Size(39, 19)
        Me.hun.TabIndex = 16
        Me.hun.TabStop = False
        Me.hun.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Ltyouseityuu)
        Me.GroupBox2.Controls.Add(Me.Lkyou)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Rkotae)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Controls.Add(Me.k)
        Me.GroupBox2.Controls.Add(Me.Button31)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button30)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Lkakuritu)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Lkazu)
        Me.GroupBox2.Controls.Add(Me.Button33)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button36)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button32)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Controls.Add(Me.Button34)
        Me.GroupBox2.Controls.Add(Me.Button35)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Location = New System.Drawing.Point(510, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 571)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "単語カード"
        '
        'Ltyouseityuu
        '
        Me.Ltyouseityuu.AutoSize = True
        Me.Ltyouseityuu.ForeColor = System.Drawing.Color.Red
        Me.Ltyouseityuu.Location = New System.Drawing.Point(6, 20)
        Me.Ltyouseityuu.Name = "Ltyouseityuu"
        Me.Ltyouseityuu.Size = New System.Drawing.Size(41, 12)
        Me.Ltyouseityuu.TabIndex = 35
        Me.Ltyouseityuu.Text = "調整中"
        Me.Ltyouseityuu.Visible = False
        '
        'Lkyou
        '
        Me.Lkyou.AutoSize = True
        Me.Lkyou.Location = New System.Drawing.Point(290, 39)
        Me.Lkyou.Name = "Lkyou"
        Me.Lkyou.Size = New System.Drawing.Size(11, 12)
        Me.Lkyou.TabIndex = 67
        Me.Lkyou.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(221, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "今日の復習"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(527, 516)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 65
        Me.Button2.TabStop = False
        Me.Button2.Text = "全削除"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(528, 12)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.TabIndex = 29
        Me.Button18.TabStop = False
        Me.Button18.Text = "覚え直し"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 459)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 12)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "答え"
        '
        'Rkotae
        '
        Me.Rkotae.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Rkotae.Location = New System.Drawing.Point(6, 474)
        Me.Rkotae.Name = "Rkotae"
        Me.Rkotae.Size = New System.Drawing.Size(509, 84)
        Me.Rkotae.TabIndex = 50
        Me.Rkotae.Text = ""
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定ToolStripMenuItem, Me.ライセンスキー入力ToolStripMenuItem, Me.均等化ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1137, 26)
        Me.MenuStrip1.TabIndex = 32
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.アラームToolStripMenuItem})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        'アラームToolStripMenuItem
        '
        Me.アラームToolStripMenuItem.Name = "アラームToolStripMenuItem"
        Me.アラームToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.アラームToolStripMenuItem.Text = "アラーム"
        '
        'ライセンスキー入力ToolStripMenuItem
        '
        Me.ライセンスキー入力ToolStripMenuItem.Name = "ライセンスキー入力ToolStripMenuItem"
        Me.ライセンスキー入力ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ライセンスキー入力ToolStripMenuItem.Text = "ライセンスキー入力"
        '
        '均等化ToolStripMenuItem
        '
        Me.均等化ToolStripMenuItem.Name = "均等化ToolStripMenuItem"
        Me.均等化ToolStripMenuItem.Size = New System.Drawing.Size(56, 22)
        Me.均等化ToolStripMenuItem.Text = "均等化"
        '
        'op
        '
        Me.op.Filter = """音楽ファイル(*.wav)""|*.wav"
        Me.op.Title = "アラームの選択"
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'zennkai
        '
        Me.zennkai.AutoSize = True
        Me.zennkai.ForeColor = System.Drawing.Color.Blue
        Me.zennkai.Location = New System.Drawing.Point(577, 610)
        Me.zennkai.Name = "zennkai"
        Me.zennkai.Size = New System.Drawing.Size(0, 12)
        Me.zennkai.TabIndex = 33
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(508, 610)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 12)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "前回の復習"
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Timer9
        '
        Me.Timer9.Interval = 1000
        '
        'Timer10
        '
        Me.Timer10.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1137, 662)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.zennkai)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.hosi)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = " スーパー単語カード Ver 1.3"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.hun10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.hun9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.hun8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.hun7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.hun6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.hun5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.hun4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.hun3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.hun2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.hun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
