Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NumUDYear = New System.Windows.Forms.NumericUpDown()
        Me.LBxProgramList = New System.Windows.Forms.ListBox()
        Me.TabCtrlItem = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GBxZone = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumUDEHour = New System.Windows.Forms.NumericUpDown()
        Me.NumUDEMinute = New System.Windows.Forms.NumericUpDown()
        Me.NumUDESecond = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumUDTHour = New System.Windows.Forms.NumericUpDown()
        Me.NumUDTMinute = New System.Windows.Forms.NumericUpDown()
        Me.NumUDTSecond = New System.Windows.Forms.NumericUpDown()
        Me.CBTue = New System.Windows.Forms.CheckBox()
        Me.CBWed = New System.Windows.Forms.CheckBox()
        Me.CBMon = New System.Windows.Forms.CheckBox()
        Me.CBThu = New System.Windows.Forms.CheckBox()
        Me.CBFri = New System.Windows.Forms.CheckBox()
        Me.CBSun = New System.Windows.Forms.CheckBox()
        Me.CBSat = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnTimeSet = New System.Windows.Forms.Button()
        Me.NumUDMonth = New System.Windows.Forms.NumericUpDown()
        Me.NumUDDay = New System.Windows.Forms.NumericUpDown()
        Me.NumUDHour = New System.Windows.Forms.NumericUpDown()
        Me.NumUDMinute = New System.Windows.Forms.NumericUpDown()
        Me.RBZone = New System.Windows.Forms.RadioButton()
        Me.RBNone = New System.Windows.Forms.RadioButton()
        Me.NumUDSecond = New System.Windows.Forms.NumericUpDown()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.BtnURL = New System.Windows.Forms.Button()
        Me.LblCaution2 = New System.Windows.Forms.Label()
        Me.LblCaution = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBApplicationStart = New System.Windows.Forms.RadioButton()
        Me.RBApplicationEnd = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBxApplication = New System.Windows.Forms.TextBox()
        Me.BtnApplicationSet = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBxPosX = New System.Windows.Forms.TextBox()
        Me.TBxPosY = New System.Windows.Forms.TextBox()
        Me.BtnPosGet = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBLeftUp = New System.Windows.Forms.RadioButton()
        Me.RBLeftDown = New System.Windows.Forms.RadioButton()
        Me.RBMidDown = New System.Windows.Forms.RadioButton()
        Me.RBRightUp = New System.Windows.Forms.RadioButton()
        Me.RBRightDown = New System.Windows.Forms.RadioButton()
        Me.RBMidUp = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnMouseDataSet = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnDelaySet = New System.Windows.Forms.Button()
        Me.NumUDWaitTime = New System.Windows.Forms.NumericUpDown()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnCharSet = New System.Windows.Forms.Button()
        Me.TBxCharSet = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.BtnListDel = New System.Windows.Forms.Button()
        Me.BtnProEnd = New System.Windows.Forms.Button()
        Me.TBxProgramListName = New System.Windows.Forms.TextBox()
        Me.BtnEnd = New System.Windows.Forms.Button()
        Me.BtnNewSetting = New System.Windows.Forms.Button()
        Me.BtnSettingSave = New System.Windows.Forms.Button()
        Me.BtnSettingRead = New System.Windows.Forms.Button()
        Me.BtnProgramStart = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        CType(Me.NumUDYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCtrlItem.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GBxZone.SuspendLayout()
        CType(Me.NumUDEHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDEMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDESecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDTHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDTMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDTSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUDSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.NumUDWaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumUDYear
        '
        Me.NumUDYear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDYear.Location = New System.Drawing.Point(18, 76)
        Me.NumUDYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumUDYear.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumUDYear.Name = "NumUDYear"
        Me.NumUDYear.Size = New System.Drawing.Size(61, 23)
        Me.NumUDYear.TabIndex = 0
        Me.NumUDYear.Value = New Decimal(New Integer() {2011, 0, 0, 0})
        '
        'LBxProgramList
        '
        Me.LBxProgramList.AllowDrop = True
        Me.LBxProgramList.FormattingEnabled = True
        Me.LBxProgramList.ItemHeight = 16
        Me.LBxProgramList.Location = New System.Drawing.Point(645, 55)
        Me.LBxProgramList.Name = "LBxProgramList"
        Me.LBxProgramList.Size = New System.Drawing.Size(246, 292)
        Me.LBxProgramList.TabIndex = 1
        '
        'TabCtrlItem
        '
        Me.TabCtrlItem.Controls.Add(Me.TabPage1)
        Me.TabCtrlItem.Controls.Add(Me.TabPage2)
        Me.TabCtrlItem.Controls.Add(Me.TabPage3)
        Me.TabCtrlItem.Controls.Add(Me.TabPage4)
        Me.TabCtrlItem.Controls.Add(Me.TabPage5)
        Me.TabCtrlItem.Controls.Add(Me.TabPage6)
        Me.TabCtrlItem.Location = New System.Drawing.Point(12, 113)
        Me.TabCtrlItem.Name = "TabCtrlItem"
        Me.TabCtrlItem.SelectedIndex = 0
        Me.TabCtrlItem.Size = New System.Drawing.Size(612, 327)
        Me.TabCtrlItem.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GBxZone)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.BtnTimeSet)
        Me.TabPage1.Controls.Add(Me.NumUDYear)
        Me.TabPage1.Controls.Add(Me.NumUDMonth)
        Me.TabPage1.Controls.Add(Me.NumUDDay)
        Me.TabPage1.Controls.Add(Me.NumUDHour)
        Me.TabPage1.Controls.Add(Me.NumUDMinute)
        Me.TabPage1.Controls.Add(Me.RBZone)
        Me.TabPage1.Controls.Add(Me.RBNone)
        Me.TabPage1.Controls.Add(Me.NumUDSecond)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(604, 298)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "時刻設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GBxZone
        '
        Me.GBxZone.Controls.Add(Me.Label29)
        Me.GBxZone.Controls.Add(Me.Label26)
        Me.GBxZone.Controls.Add(Me.Label27)
        Me.GBxZone.Controls.Add(Me.Label28)
        Me.GBxZone.Controls.Add(Me.NumUDEHour)
        Me.GBxZone.Controls.Add(Me.NumUDEMinute)
        Me.GBxZone.Controls.Add(Me.NumUDESecond)
        Me.GBxZone.Controls.Add(Me.Label23)
        Me.GBxZone.Controls.Add(Me.Label24)
        Me.GBxZone.Controls.Add(Me.Label25)
        Me.GBxZone.Controls.Add(Me.NumUDTHour)
        Me.GBxZone.Controls.Add(Me.NumUDTMinute)
        Me.GBxZone.Controls.Add(Me.NumUDTSecond)
        Me.GBxZone.Controls.Add(Me.CBTue)
        Me.GBxZone.Controls.Add(Me.CBWed)
        Me.GBxZone.Controls.Add(Me.CBMon)
        Me.GBxZone.Controls.Add(Me.CBThu)
        Me.GBxZone.Controls.Add(Me.CBFri)
        Me.GBxZone.Controls.Add(Me.CBSun)
        Me.GBxZone.Controls.Add(Me.CBSat)
        Me.GBxZone.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GBxZone.Location = New System.Drawing.Point(344, 101)
        Me.GBxZone.Name = "GBxZone"
        Me.GBxZone.Size = New System.Drawing.Size(247, 186)
        Me.GBxZone.TabIndex = 37
        Me.GBxZone.TabStop = False
        Me.GBxZone.Text = "許可設定"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(92, 114)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 24)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "～"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(206, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(25, 16)
        Me.Label26.TabIndex = 55
        Me.Label26.Text = "秒"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(129, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 16)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "分"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(54, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 16)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "時"
        '
        'NumUDEHour
        '
        Me.NumUDEHour.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDEHour.Location = New System.Drawing.Point(5, 144)
        Me.NumUDEHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumUDEHour.Name = "NumUDEHour"
        Me.NumUDEHour.Size = New System.Drawing.Size(45, 23)
        Me.NumUDEHour.TabIndex = 50
        '
        'NumUDEMinute
        '
        Me.NumUDEMinute.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDEMinute.Location = New System.Drawing.Point(84, 144)
        Me.NumUDEMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDEMinute.Name = "NumUDEMinute"
        Me.NumUDEMinute.Size = New System.Drawing.Size(42, 23)
        Me.NumUDEMinute.TabIndex = 51
        '
        'NumUDESecond
        '
        Me.NumUDESecond.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDESecond.Location = New System.Drawing.Point(154, 144)
        Me.NumUDESecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDESecond.Name = "NumUDESecond"
        Me.NumUDESecond.Size = New System.Drawing.Size(48, 23)
        Me.NumUDESecond.TabIndex = 52
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(208, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(25, 16)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "秒"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(131, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 16)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "分"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(56, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 16)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "時"
        '
        'NumUDTHour
        '
        Me.NumUDTHour.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDTHour.Location = New System.Drawing.Point(7, 88)
        Me.NumUDTHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumUDTHour.Name = "NumUDTHour"
        Me.NumUDTHour.Size = New System.Drawing.Size(45, 23)
        Me.NumUDTHour.TabIndex = 44
        '
        'NumUDTMinute
        '
        Me.NumUDTMinute.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDTMinute.Location = New System.Drawing.Point(86, 88)
        Me.NumUDTMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDTMinute.Name = "NumUDTMinute"
        Me.NumUDTMinute.Size = New System.Drawing.Size(42, 23)
        Me.NumUDTMinute.TabIndex = 45
        '
        'NumUDTSecond
        '
        Me.NumUDTSecond.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDTSecond.Location = New System.Drawing.Point(156, 88)
        Me.NumUDTSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDTSecond.Name = "NumUDTSecond"
        Me.NumUDTSecond.Size = New System.Drawing.Size(48, 23)
        Me.NumUDTSecond.TabIndex = 46
        '
        'CBTue
        '
        Me.CBTue.AutoSize = True
        Me.CBTue.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBTue.Location = New System.Drawing.Point(69, 49)
        Me.CBTue.Name = "CBTue"
        Me.CBTue.Size = New System.Drawing.Size(44, 20)
        Me.CBTue.TabIndex = 8
        Me.CBTue.Text = "火"
        Me.CBTue.UseVisualStyleBackColor = True
        '
        'CBWed
        '
        Me.CBWed.AutoSize = True
        Me.CBWed.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBWed.Location = New System.Drawing.Point(114, 49)
        Me.CBWed.Name = "CBWed"
        Me.CBWed.Size = New System.Drawing.Size(44, 20)
        Me.CBWed.TabIndex = 7
        Me.CBWed.Text = "水"
        Me.CBWed.UseVisualStyleBackColor = True
        '
        'CBMon
        '
        Me.CBMon.AutoSize = True
        Me.CBMon.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBMon.Location = New System.Drawing.Point(25, 49)
        Me.CBMon.Name = "CBMon"
        Me.CBMon.Size = New System.Drawing.Size(44, 20)
        Me.CBMon.TabIndex = 6
        Me.CBMon.Text = "月"
        Me.CBMon.UseVisualStyleBackColor = True
        '
        'CBThu
        '
        Me.CBThu.AutoSize = True
        Me.CBThu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBThu.Location = New System.Drawing.Point(159, 49)
        Me.CBThu.Name = "CBThu"
        Me.CBThu.Size = New System.Drawing.Size(44, 20)
        Me.CBThu.TabIndex = 5
        Me.CBThu.Text = "木"
        Me.CBThu.UseVisualStyleBackColor = True
        '
        'CBFri
        '
        Me.CBFri.AutoSize = True
        Me.CBFri.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBFri.Location = New System.Drawing.Point(205, 49)
        Me.CBFri.Name = "CBFri"
        Me.CBFri.Size = New System.Drawing.Size(44, 20)
        Me.CBFri.TabIndex = 4
        Me.CBFri.Text = "金"
        Me.CBFri.UseVisualStyleBackColor = True
        '
        'CBSun
        '
        Me.CBSun.AutoSize = True
        Me.CBSun.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBSun.Location = New System.Drawing.Point(69, 21)
        Me.CBSun.Name = "CBSun"
        Me.CBSun.Size = New System.Drawing.Size(44, 20)
        Me.CBSun.TabIndex = 3
        Me.CBSun.Text = "日"
        Me.CBSun.UseVisualStyleBackColor = True
        '
        'CBSat
        '
        Me.CBSat.AutoSize = True
        Me.CBSat.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBSat.Location = New System.Drawing.Point(25, 21)
        Me.CBSat.Name = "CBSat"
        Me.CBSat.Size = New System.Drawing.Size(44, 20)
        Me.CBSat.TabIndex = 2
        Me.CBSat.Text = "土"
        Me.CBSat.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(311, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "秒"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(197, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "分"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(93, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "時"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(311, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(197, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "月"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(93, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "年"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(333, 19)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "イベントの開始時刻を設定して下さい。"
        '
        'BtnTimeSet
        '
        Me.BtnTimeSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnTimeSet.Location = New System.Drawing.Point(136, 209)
        Me.BtnTimeSet.Name = "BtnTimeSet"
        Me.BtnTimeSet.Size = New System.Drawing.Size(120, 46)
        Me.BtnTimeSet.TabIndex = 28
        Me.BtnTimeSet.Text = "時刻確定"
        Me.BtnTimeSet.UseVisualStyleBackColor = True
        '
        'NumUDMonth
        '
        Me.NumUDMonth.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDMonth.Location = New System.Drawing.Point(140, 76)
        Me.NumUDMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumUDMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUDMonth.Name = "NumUDMonth"
        Me.NumUDMonth.Size = New System.Drawing.Size(42, 23)
        Me.NumUDMonth.TabIndex = 3
        Me.NumUDMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumUDDay
        '
        Me.NumUDDay.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDDay.Location = New System.Drawing.Point(243, 76)
        Me.NumUDDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumUDDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUDDay.Name = "NumUDDay"
        Me.NumUDDay.Size = New System.Drawing.Size(48, 23)
        Me.NumUDDay.TabIndex = 4
        Me.NumUDDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumUDHour
        '
        Me.NumUDHour.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDHour.Location = New System.Drawing.Point(18, 147)
        Me.NumUDHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NumUDHour.Name = "NumUDHour"
        Me.NumUDHour.Size = New System.Drawing.Size(61, 23)
        Me.NumUDHour.TabIndex = 5
        '
        'NumUDMinute
        '
        Me.NumUDMinute.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDMinute.Location = New System.Drawing.Point(140, 147)
        Me.NumUDMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDMinute.Name = "NumUDMinute"
        Me.NumUDMinute.Size = New System.Drawing.Size(42, 23)
        Me.NumUDMinute.TabIndex = 6
        '
        'RBZone
        '
        Me.RBZone.AutoSize = True
        Me.RBZone.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBZone.Location = New System.Drawing.Point(397, 60)
        Me.RBZone.Name = "RBZone"
        Me.RBZone.Size = New System.Drawing.Size(140, 20)
        Me.RBZone.TabIndex = 1
        Me.RBZone.Text = "許可ゾーン設定"
        Me.RBZone.UseVisualStyleBackColor = True
        '
        'RBNone
        '
        Me.RBNone.AutoSize = True
        Me.RBNone.Checked = True
        Me.RBNone.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBNone.Location = New System.Drawing.Point(397, 34)
        Me.RBNone.Name = "RBNone"
        Me.RBNone.Size = New System.Drawing.Size(92, 20)
        Me.RBNone.TabIndex = 0
        Me.RBNone.TabStop = True
        Me.RBNone.Text = "全て許可"
        Me.RBNone.UseVisualStyleBackColor = True
        '
        'NumUDSecond
        '
        Me.NumUDSecond.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDSecond.Location = New System.Drawing.Point(243, 147)
        Me.NumUDSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumUDSecond.Name = "NumUDSecond"
        Me.NumUDSecond.Size = New System.Drawing.Size(48, 23)
        Me.NumUDSecond.TabIndex = 7
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BtnURL)
        Me.TabPage2.Controls.Add(Me.LblCaution2)
        Me.TabPage2.Controls.Add(Me.LblCaution)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TBxApplication)
        Me.TabPage2.Controls.Add(Me.BtnApplicationSet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(604, 298)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "アプリケーション設定"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BtnURL
        '
        Me.BtnURL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnURL.Location = New System.Drawing.Point(247, 206)
        Me.BtnURL.Name = "BtnURL"
        Me.BtnURL.Size = New System.Drawing.Size(120, 60)
        Me.BtnURL.TabIndex = 39
        Me.BtnURL.Text = "ＵＲＬ終了"
        Me.BtnURL.UseVisualStyleBackColor = True
        '
        'LblCaution2
        '
        Me.LblCaution2.AutoSize = True
        Me.LblCaution2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblCaution2.Location = New System.Drawing.Point(231, 163)
        Me.LblCaution2.Name = "LblCaution2"
        Me.LblCaution2.Size = New System.Drawing.Size(261, 16)
        Me.LblCaution2.TabIndex = 38
        Me.LblCaution2.Text = """ＵＲＬ終了""をクリックしてください。"
        '
        'LblCaution
        '
        Me.LblCaution.AutoSize = True
        Me.LblCaution.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblCaution.Location = New System.Drawing.Point(231, 136)
        Me.LblCaution.Name = "LblCaution"
        Me.LblCaution.Size = New System.Drawing.Size(113, 16)
        Me.LblCaution.TabIndex = 37
        Me.LblCaution.Text = "ＵＲＬの場合は"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(95, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(229, 19)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "→　Ｗｅｂの場合はＵＲＬで"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(419, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 19)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "（フルパス）"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBApplicationStart)
        Me.GroupBox1.Controls.Add(Me.RBApplicationEnd)
        Me.GroupBox1.Location = New System.Drawing.Point(36, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 100)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "アプリケーション状態"
        '
        'RBApplicationStart
        '
        Me.RBApplicationStart.AutoSize = True
        Me.RBApplicationStart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBApplicationStart.Location = New System.Drawing.Point(22, 27)
        Me.RBApplicationStart.Name = "RBApplicationStart"
        Me.RBApplicationStart.Size = New System.Drawing.Size(60, 20)
        Me.RBApplicationStart.TabIndex = 31
        Me.RBApplicationStart.TabStop = True
        Me.RBApplicationStart.Text = "開始"
        Me.RBApplicationStart.UseVisualStyleBackColor = True
        '
        'RBApplicationEnd
        '
        Me.RBApplicationEnd.AutoSize = True
        Me.RBApplicationEnd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RBApplicationEnd.Location = New System.Drawing.Point(22, 63)
        Me.RBApplicationEnd.Name = "RBApplicationEnd"
        Me.RBApplicationEnd.Size = New System.Drawing.Size(60, 20)
        Me.RBApplicationEnd.TabIndex = 32
        Me.RBApplicationEnd.TabStop = True
        Me.RBApplicationEnd.Text = "終了"
        Me.RBApplicationEnd.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(379, 19)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "起動するアプリケーションを設定して下さい。"
        '
        'TBxApplication
        '
        Me.TBxApplication.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TBxApplication.Location = New System.Drawing.Point(36, 93)
        Me.TBxApplication.Name = "TBxApplication"
        Me.TBxApplication.Size = New System.Drawing.Size(363, 23)
        Me.TBxApplication.TabIndex = 10
        Me.TBxApplication.Text = "Application"
        '
        'BtnApplicationSet
        '
        Me.BtnApplicationSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnApplicationSet.Location = New System.Drawing.Point(423, 206)
        Me.BtnApplicationSet.Name = "BtnApplicationSet"
        Me.BtnApplicationSet.Size = New System.Drawing.Size(120, 60)
        Me.BtnApplicationSet.TabIndex = 30
        Me.BtnApplicationSet.Text = "アプリ確定"
        Me.BtnApplicationSet.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.BtnMouseDataSet)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(604, 298)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "マウス設定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TBxPosX)
        Me.GroupBox3.Controls.Add(Me.TBxPosY)
        Me.GroupBox3.Controls.Add(Me.BtnPosGet)
        Me.GroupBox3.Location = New System.Drawing.Point(202, 57)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(178, 225)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "マウス座標"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(21, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 16)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Ｙ"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(21, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 16)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Ｘ"
        '
        'TBxPosX
        '
        Me.TBxPosX.Location = New System.Drawing.Point(54, 101)
        Me.TBxPosX.Name = "TBxPosX"
        Me.TBxPosX.Size = New System.Drawing.Size(97, 23)
        Me.TBxPosX.TabIndex = 11
        Me.TBxPosX.Text = "PosX"
        '
        'TBxPosY
        '
        Me.TBxPosY.Location = New System.Drawing.Point(54, 158)
        Me.TBxPosY.Name = "TBxPosY"
        Me.TBxPosY.Size = New System.Drawing.Size(97, 23)
        Me.TBxPosY.TabIndex = 12
        Me.TBxPosY.Text = "PosY"
        '
        'BtnPosGet
        '
        Me.BtnPosGet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnPosGet.Location = New System.Drawing.Point(24, 40)
        Me.BtnPosGet.Name = "BtnPosGet"
        Me.BtnPosGet.Size = New System.Drawing.Size(127, 23)
        Me.BtnPosGet.TabIndex = 25
        Me.BtnPosGet.Text = "位置取得"
        Me.BtnPosGet.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RBLeftUp)
        Me.GroupBox2.Controls.Add(Me.RBLeftDown)
        Me.GroupBox2.Controls.Add(Me.RBMidDown)
        Me.GroupBox2.Controls.Add(Me.RBRightUp)
        Me.GroupBox2.Controls.Add(Me.RBRightDown)
        Me.GroupBox2.Controls.Add(Me.RBMidUp)
        Me.GroupBox2.Location = New System.Drawing.Point(27, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(162, 225)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "マウス動作"
        '
        'RBLeftUp
        '
        Me.RBLeftUp.AutoSize = True
        Me.RBLeftUp.Location = New System.Drawing.Point(11, 24)
        Me.RBLeftUp.Name = "RBLeftUp"
        Me.RBLeftUp.Size = New System.Drawing.Size(90, 16)
        Me.RBLeftUp.TabIndex = 14
        Me.RBLeftUp.TabStop = True
        Me.RBLeftUp.Text = "MouseLeftUp"
        Me.RBLeftUp.UseVisualStyleBackColor = True
        '
        'RBLeftDown
        '
        Me.RBLeftDown.AutoSize = True
        Me.RBLeftDown.Location = New System.Drawing.Point(11, 56)
        Me.RBLeftDown.Name = "RBLeftDown"
        Me.RBLeftDown.Size = New System.Drawing.Size(104, 16)
        Me.RBLeftDown.TabIndex = 15
        Me.RBLeftDown.TabStop = True
        Me.RBLeftDown.Text = "MouseLeftDown"
        Me.RBLeftDown.UseVisualStyleBackColor = True
        '
        'RBMidDown
        '
        Me.RBMidDown.AutoSize = True
        Me.RBMidDown.Location = New System.Drawing.Point(11, 122)
        Me.RBMidDown.Name = "RBMidDown"
        Me.RBMidDown.Size = New System.Drawing.Size(102, 16)
        Me.RBMidDown.TabIndex = 17
        Me.RBMidDown.TabStop = True
        Me.RBMidDown.Text = "MouseMidDown"
        Me.RBMidDown.UseVisualStyleBackColor = True
        '
        'RBRightUp
        '
        Me.RBRightUp.AutoSize = True
        Me.RBRightUp.Location = New System.Drawing.Point(11, 156)
        Me.RBRightUp.Name = "RBRightUp"
        Me.RBRightUp.Size = New System.Drawing.Size(97, 16)
        Me.RBRightUp.TabIndex = 18
        Me.RBRightUp.TabStop = True
        Me.RBRightUp.Text = "MouseRightUp"
        Me.RBRightUp.UseVisualStyleBackColor = True
        '
        'RBRightDown
        '
        Me.RBRightDown.AutoSize = True
        Me.RBRightDown.Location = New System.Drawing.Point(11, 189)
        Me.RBRightDown.Name = "RBRightDown"
        Me.RBRightDown.Size = New System.Drawing.Size(111, 16)
        Me.RBRightDown.TabIndex = 19
        Me.RBRightDown.TabStop = True
        Me.RBRightDown.Text = "MouseRightDown"
        Me.RBRightDown.UseVisualStyleBackColor = True
        '
        'RBMidUp
        '
        Me.RBMidUp.AutoSize = True
        Me.RBMidUp.Location = New System.Drawing.Point(11, 88)
        Me.RBMidUp.Name = "RBMidUp"
        Me.RBMidUp.Size = New System.Drawing.Size(88, 16)
        Me.RBMidUp.TabIndex = 16
        Me.RBMidUp.TabStop = True
        Me.RBMidUp.Text = "MouseMidUp"
        Me.RBMidUp.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(334, 19)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "マウスの動作・位置を設定して下さい。"
        '
        'BtnMouseDataSet
        '
        Me.BtnMouseDataSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnMouseDataSet.Location = New System.Drawing.Point(411, 179)
        Me.BtnMouseDataSet.Name = "BtnMouseDataSet"
        Me.BtnMouseDataSet.Size = New System.Drawing.Size(120, 59)
        Me.BtnMouseDataSet.TabIndex = 26
        Me.BtnMouseDataSet.Text = "マウス確定"
        Me.BtnMouseDataSet.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.BtnDelaySet)
        Me.TabPage4.Controls.Add(Me.NumUDWaitTime)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(604, 298)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "遅延時間設定"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(153, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 19)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "×　１００ｍｓｅｃ"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(32, 31)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(353, 19)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "イベント間の遅延時間を設定して下さい。"
        '
        'BtnDelaySet
        '
        Me.BtnDelaySet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnDelaySet.Location = New System.Drawing.Point(380, 180)
        Me.BtnDelaySet.Name = "BtnDelaySet"
        Me.BtnDelaySet.Size = New System.Drawing.Size(120, 60)
        Me.BtnDelaySet.TabIndex = 29
        Me.BtnDelaySet.Text = "遅延確定"
        Me.BtnDelaySet.UseVisualStyleBackColor = True
        '
        'NumUDWaitTime
        '
        Me.NumUDWaitTime.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumUDWaitTime.Location = New System.Drawing.Point(48, 95)
        Me.NumUDWaitTime.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumUDWaitTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUDWaitTime.Name = "NumUDWaitTime"
        Me.NumUDWaitTime.Size = New System.Drawing.Size(99, 23)
        Me.NumUDWaitTime.TabIndex = 13
        Me.NumUDWaitTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.BtnCharSet)
        Me.TabPage5.Controls.Add(Me.TBxCharSet)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(604, 298)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "文字入力設定"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(36, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(302, 19)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "入力したい文字を設定して下さい。"
        '
        'BtnCharSet
        '
        Me.BtnCharSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnCharSet.Location = New System.Drawing.Point(380, 178)
        Me.BtnCharSet.Name = "BtnCharSet"
        Me.BtnCharSet.Size = New System.Drawing.Size(120, 59)
        Me.BtnCharSet.TabIndex = 27
        Me.BtnCharSet.Text = "文字確定"
        Me.BtnCharSet.UseVisualStyleBackColor = True
        '
        'TBxCharSet
        '
        Me.TBxCharSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TBxCharSet.Location = New System.Drawing.Point(54, 100)
        Me.TBxCharSet.Name = "TBxCharSet"
        Me.TBxCharSet.Size = New System.Drawing.Size(284, 23)
        Me.TBxCharSet.TabIndex = 9
        Me.TBxCharSet.Text = "CharSet"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.BtnListDel)
        Me.TabPage6.Controls.Add(Me.BtnProEnd)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(604, 298)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "その他"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'BtnListDel
        '
        Me.BtnListDel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnListDel.Location = New System.Drawing.Point(33, 34)
        Me.BtnListDel.Name = "BtnListDel"
        Me.BtnListDel.Size = New System.Drawing.Size(208, 47)
        Me.BtnListDel.TabIndex = 29
        Me.BtnListDel.Text = "この項目の削除"
        Me.BtnListDel.UseVisualStyleBackColor = True
        '
        'BtnProEnd
        '
        Me.BtnProEnd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnProEnd.Location = New System.Drawing.Point(33, 198)
        Me.BtnProEnd.Name = "BtnProEnd"
        Me.BtnProEnd.Size = New System.Drawing.Size(208, 47)
        Me.BtnProEnd.TabIndex = 28
        Me.BtnProEnd.Text = "このプログラムの終了"
        Me.BtnProEnd.UseVisualStyleBackColor = True
        '
        'TBxProgramListName
        '
        Me.TBxProgramListName.Location = New System.Drawing.Point(651, 12)
        Me.TBxProgramListName.Name = "TBxProgramListName"
        Me.TBxProgramListName.Size = New System.Drawing.Size(240, 23)
        Me.TBxProgramListName.TabIndex = 8
        Me.TBxProgramListName.Text = "ProgramListName"
        '
        'BtnEnd
        '
        Me.BtnEnd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnEnd.Location = New System.Drawing.Point(411, 17)
        Me.BtnEnd.Name = "BtnEnd"
        Me.BtnEnd.Size = New System.Drawing.Size(156, 72)
        Me.BtnEnd.TabIndex = 20
        Me.BtnEnd.Text = "終了"
        Me.BtnEnd.UseVisualStyleBackColor = True
        '
        'BtnNewSetting
        '
        Me.BtnNewSetting.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnNewSetting.Location = New System.Drawing.Point(16, 17)
        Me.BtnNewSetting.Name = "BtnNewSetting"
        Me.BtnNewSetting.Size = New System.Drawing.Size(120, 32)
        Me.BtnNewSetting.TabIndex = 21
        Me.BtnNewSetting.Text = "新規作成"
        Me.BtnNewSetting.UseVisualStyleBackColor = True
        '
        'BtnSettingSave
        '
        Me.BtnSettingSave.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSettingSave.Location = New System.Drawing.Point(196, 66)
        Me.BtnSettingSave.Name = "BtnSettingSave"
        Me.BtnSettingSave.Size = New System.Drawing.Size(120, 32)
        Me.BtnSettingSave.TabIndex = 22
        Me.BtnSettingSave.Text = "保存"
        Me.BtnSettingSave.UseVisualStyleBackColor = True
        '
        'BtnSettingRead
        '
        Me.BtnSettingRead.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnSettingRead.Location = New System.Drawing.Point(16, 66)
        Me.BtnSettingRead.Name = "BtnSettingRead"
        Me.BtnSettingRead.Size = New System.Drawing.Size(120, 32)
        Me.BtnSettingRead.TabIndex = 23
        Me.BtnSettingRead.Text = "読込"
        Me.BtnSettingRead.UseVisualStyleBackColor = True
        '
        'BtnProgramStart
        '
        Me.BtnProgramStart.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnProgramStart.Location = New System.Drawing.Point(196, 17)
        Me.BtnProgramStart.Name = "BtnProgramStart"
        Me.BtnProgramStart.Size = New System.Drawing.Size(120, 32)
        Me.BtnProgramStart.TabIndex = 24
        Me.BtnProgramStart.Text = "実行"
        Me.BtnProgramStart.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(654, 363)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "クリックで挿入位置指定"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(654, 391)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(148, 15)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "ダブルクリックで修正"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(654, 426)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(203, 15)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "ドラッグ＆ドロップが可能です"
        '
        'FrmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 452)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BtnProgramStart)
        Me.Controls.Add(Me.BtnSettingRead)
        Me.Controls.Add(Me.BtnSettingSave)
        Me.Controls.Add(Me.BtnNewSetting)
        Me.Controls.Add(Me.BtnEnd)
        Me.Controls.Add(Me.TBxProgramListName)
        Me.Controls.Add(Me.TabCtrlItem)
        Me.Controls.Add(Me.LBxProgramList)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmMain"
        Me.Text = "FrmMain"
        CType(Me.NumUDYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCtrlItem.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GBxZone.ResumeLayout(False)
        Me.GBxZone.PerformLayout()
        CType(Me.NumUDEHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDEMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDESecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDTHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDTMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDTSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUDSecond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.NumUDWaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
