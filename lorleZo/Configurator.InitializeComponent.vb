Partial Public Class Configurator : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.mnMenu = New System.Windows.Forms.MainMenu()
        Me.mniSave = New System.Windows.Forms.MenuItem()
        Me.mniExit = New System.Windows.Forms.MenuItem()
        Me.tcConfig = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.lblShowTaskBar = New System.Windows.Forms.Label()
        Me.ShowTaskBar = New System.Windows.Forms.CheckBox()
        Me.lblShowFps = New System.Windows.Forms.Label()
        Me.ShowFps = New System.Windows.Forms.CheckBox()
        Me.lblStartWithWindows = New System.Windows.Forms.Label()
        Me.StartWithWindows = New System.Windows.Forms.CheckBox()
        Me.lblDirGfx = New System.Windows.Forms.Label()
        Me.lblConfirmClose = New System.Windows.Forms.Label()
        Me.DirGfx = New System.Windows.Forms.ComboBox()
        Me.ConfirmClose = New System.Windows.Forms.CheckBox()
        Me.FontName = New System.Windows.Forms.ComboBox()
        Me.StartWithIcons = New System.Windows.Forms.CheckBox()
        Me.lblPushIcons = New System.Windows.Forms.Label()
        Me.lblAnimationsSpeed = New System.Windows.Forms.Label()
        Me.lblFontName = New System.Windows.Forms.Label()
        Me.lblStartWithIcons = New System.Windows.Forms.Label()
        Me.PushIcons = New System.Windows.Forms.CheckBox()
        Me.AnimationsSpeed = New System.Windows.Forms.TrackBar()
        Me.pctBackGeneral = New System.Windows.Forms.PictureBox()
        Me.tpHome1 = New System.Windows.Forms.TabPage()
        Me.TextBatteryColor = New System.Windows.Forms.Button()
        Me.TextSignalColor = New System.Windows.Forms.Button()
        Me.TextBatteryDel = New System.Windows.Forms.Button()
        Me.TextSignalDel = New System.Windows.Forms.Button()
        Me.TextBattery = New System.Windows.Forms.TextBox()
        Me.lblTextBattery = New System.Windows.Forms.Label()
        Me.TextSignal = New System.Windows.Forms.TextBox()
        Me.lblTextSignal = New System.Windows.Forms.Label()
        Me.lblShowTopBack = New System.Windows.Forms.Label()
        Me.ShowBackTop = New System.Windows.Forms.CheckBox()
        Me.TextSizeCalTop = New System.Windows.Forms.NumericUpDown()
        Me.TextSizeCalCenter = New System.Windows.Forms.NumericUpDown()
        Me.TextColorCalTop = New System.Windows.Forms.Button()
        Me.TextCalTop = New System.Windows.Forms.Label()
        Me.TextColorCalCenter = New System.Windows.Forms.Button()
        Me.TextCalCenter = New System.Windows.Forms.Label()
        Me.lblCalendarBtn = New System.Windows.Forms.Label()
        Me.pnlCalendarBtn = New System.Windows.Forms.TextBox()
        Me.lblHomeNumBtnsXRow = New System.Windows.Forms.Label()
        Me.HomeNumBtnsXRow = New System.Windows.Forms.NumericUpDown()
        Me.BackHomeImageBrowse = New System.Windows.Forms.Button()
        Me.BackHomeImageDel = New System.Windows.Forms.Button()
        Me.BackHomeImage = New System.Windows.Forms.TextBox()
        Me.lblBackHomeImage = New System.Windows.Forms.Label()
        Me.BackHomeColor = New System.Windows.Forms.Button()
        Me.lblBackHomeColor = New System.Windows.Forms.Label()
        Me.pctBackHome1 = New System.Windows.Forms.PictureBox()
        Me.tpHome2 = New System.Windows.Forms.TabPage()
        Me.ClockDigitalHourColor = New System.Windows.Forms.Button()
        Me.ClockDigitalDayColor = New System.Windows.Forms.Button()
        Me.ClockDigitalHour = New System.Windows.Forms.NumericUpDown()
        Me.lblClockDigitalHour = New System.Windows.Forms.Label()
        Me.ClockDigitalDay = New System.Windows.Forms.NumericUpDown()
        Me.lblClockDigitalDay = New System.Windows.Forms.Label()
        Me.lblShowClocks = New System.Windows.Forms.Label()
        Me.ShowClocks = New System.Windows.Forms.ComboBox()
        Me.ClockDimHour = New System.Windows.Forms.NumericUpDown()
        Me.ClockColorHour = New System.Windows.Forms.Button()
        Me.lblClockHour = New System.Windows.Forms.Label()
        Me.ClockDimMin = New System.Windows.Forms.NumericUpDown()
        Me.ClockColorMin = New System.Windows.Forms.Button()
        Me.lblClockMinute = New System.Windows.Forms.Label()
        Me.ClockDimSec = New System.Windows.Forms.NumericUpDown()
        Me.ClockColorSec = New System.Windows.Forms.Button()
        Me.lblClockSecond = New System.Windows.Forms.Label()
        Me.lblClockBackArrow = New System.Windows.Forms.Label()
        Me.ClockBackArrow = New System.Windows.Forms.CheckBox()
        Me.lblClockArrowType = New System.Windows.Forms.Label()
        Me.ClockArrowType = New System.Windows.Forms.ComboBox()
        Me.pctBackHome2 = New System.Windows.Forms.PictureBox()
        Me.tpHome3 = New System.Windows.Forms.TabPage()
        Me.HomeBtnOpenAnimColor = New System.Windows.Forms.Button()
        Me.pctHomeBtn = New System.Windows.Forms.PictureBox()
        Me.lblPreview = New System.Windows.Forms.Label()
        Me.txtPreview = New System.Windows.Forms.TextBox()
        Me.HomeBtnLinkBrowse = New System.Windows.Forms.Button()
        Me.HomeBtnImmBrowse = New System.Windows.Forms.Button()
        Me.HomeBtnLinkDel = New System.Windows.Forms.Button()
        Me.HomeBtnImmDel = New System.Windows.Forms.Button()
        Me.HomeBtnLinkArgsDel = New System.Windows.Forms.Button()
        Me.HomeBtnType = New System.Windows.Forms.ComboBox()
        Me.lblHomeBtnType = New System.Windows.Forms.Label()
        Me.HomeBtnOpenAnim = New System.Windows.Forms.CheckBox()
        Me.lblHomeBtnOpenAnim = New System.Windows.Forms.Label()
        Me.HomeBtnLinkArgs = New System.Windows.Forms.TextBox()
        Me.lblHomeBtnLinkArgs = New System.Windows.Forms.Label()
        Me.HomeBtnLink = New System.Windows.Forms.TextBox()
        Me.lblHomeBtnLink = New System.Windows.Forms.Label()
        Me.HomeBtnImm = New System.Windows.Forms.TextBox()
        Me.lblHomeBtnImm = New System.Windows.Forms.Label()
        Me.HomeBtnActive = New System.Windows.Forms.CheckBox()
        Me.lblHomeBtnActive = New System.Windows.Forms.Label()
        Me.lstHomeButtons = New System.Windows.Forms.ListBox()
        Me.pctBackHome3 = New System.Windows.Forms.PictureBox()
        Me.tpPrograms1 = New System.Windows.Forms.TabPage()
        Me.BackTextRoundedColor = New System.Windows.Forms.Button()
        Me.BackTextRounded = New System.Windows.Forms.CheckBox()
        Me.lblBackTextRounded = New System.Windows.Forms.Label()
        Me.BackTextColor = New System.Windows.Forms.Button()
        Me.BackText = New System.Windows.Forms.CheckBox()
        Me.lblBackText = New System.Windows.Forms.Label()
        Me.BackIconsImageBrowse = New System.Windows.Forms.Button()
        Me.BackIconsImageDel = New System.Windows.Forms.Button()
        Me.BackIconsImage = New System.Windows.Forms.TextBox()
        Me.lblBackIconsImage = New System.Windows.Forms.Label()
        Me.IconTextColor = New System.Windows.Forms.Button()
        Me.BackColorIconsPage = New System.Windows.Forms.Button()
        Me.lblBackColorIconsPage = New System.Windows.Forms.Label()
        Me.lblIconsSize = New System.Windows.Forms.Label()
        Me.IconTextSize = New System.Windows.Forms.NumericUpDown()
        Me.ShowNameIcons = New System.Windows.Forms.CheckBox()
        Me.lblShowNameIcons = New System.Windows.Forms.Label()
        Me.lblIconsSpace = New System.Windows.Forms.Label()
        Me.IconWidth = New System.Windows.Forms.NumericUpDown()
        Me.IconSpaceY = New System.Windows.Forms.NumericUpDown()
        Me.IconHeight = New System.Windows.Forms.NumericUpDown()
        Me.IconSpaceX = New System.Windows.Forms.NumericUpDown()
        Me.pctBackPrograms1 = New System.Windows.Forms.PictureBox()
        Me.tpScrollList = New System.Windows.Forms.TabPage()
        Me.ScrollListWindows = New System.Windows.Forms.CheckBox()
        Me.lblScrollListWindows = New System.Windows.Forms.Label()
        Me.lblScrollListNumRows = New System.Windows.Forms.Label()
        Me.ScrollListNumRows = New System.Windows.Forms.NumericUpDown()
        Me.ScrollListLoadIcons = New System.Windows.Forms.CheckBox()
        Me.lblScrollListLoadIcons = New System.Windows.Forms.Label()
        Me.pctBackScrollList = New System.Windows.Forms.PictureBox()
        Me.lblNPage = New System.Windows.Forms.Label()
        Me.pbTop = New System.Windows.Forms.PictureBox()
        Me.tcConfig.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.tpHome1.SuspendLayout()
        Me.tpHome2.SuspendLayout()
        Me.tpHome3.SuspendLayout()
        Me.tpPrograms1.SuspendLayout()
        Me.tpScrollList.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnMenu
        '
        Me.mnMenu.MenuItems.Add(Me.mniSave)
        Me.mnMenu.MenuItems.Add(Me.mniExit)
        '
        'mniSave
        '
        Me.mniSave.Text = "Save"
        '
        'mniExit
        '
        Me.mniExit.Text = "Exit"
        '
        'tcConfig
        '
        Me.tcConfig.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.tcConfig.Controls.Add(Me.tpGeneral)
        Me.tcConfig.Controls.Add(Me.tpHome1)
        Me.tcConfig.Controls.Add(Me.tpHome2)
        Me.tcConfig.Controls.Add(Me.tpHome3)
        Me.tcConfig.Controls.Add(Me.tpPrograms1)
        Me.tcConfig.Controls.Add(Me.tpScrollList)
        Me.tcConfig.Dock = System.Windows.Forms.DockStyle.None
        Me.tcConfig.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcConfig.Location = New System.Drawing.Point(0, 40)
        Me.tcConfig.Name = "tcConfig"
        Me.tcConfig.SelectedIndex = 0
        Me.tcConfig.Size = New System.Drawing.Size(240, 255)
        Me.tcConfig.TabIndex = 0
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpGeneral.Controls.Add(Me.lblShowTaskBar)
        Me.tpGeneral.Controls.Add(Me.ShowTaskBar)
        Me.tpGeneral.Controls.Add(Me.lblShowFps)
        Me.tpGeneral.Controls.Add(Me.ShowFps)
        Me.tpGeneral.Controls.Add(Me.lblStartWithWindows)
        Me.tpGeneral.Controls.Add(Me.StartWithWindows)
        Me.tpGeneral.Controls.Add(Me.lblDirGfx)
        Me.tpGeneral.Controls.Add(Me.lblConfirmClose)
        Me.tpGeneral.Controls.Add(Me.DirGfx)
        Me.tpGeneral.Controls.Add(Me.ConfirmClose)
        Me.tpGeneral.Controls.Add(Me.FontName)
        Me.tpGeneral.Controls.Add(Me.StartWithIcons)
        Me.tpGeneral.Controls.Add(Me.lblPushIcons)
        Me.tpGeneral.Controls.Add(Me.lblAnimationsSpeed)
        Me.tpGeneral.Controls.Add(Me.lblFontName)
        Me.tpGeneral.Controls.Add(Me.lblStartWithIcons)
        Me.tpGeneral.Controls.Add(Me.PushIcons)
        Me.tpGeneral.Controls.Add(Me.AnimationsSpeed)
        Me.tpGeneral.Controls.Add(Me.pctBackGeneral)
        Me.tpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(240, 228)
        Me.tpGeneral.Text = "General"
        '
        'lblShowTaskBar
        '
        Me.lblShowTaskBar.BackColor = System.Drawing.Color.White
        Me.lblShowTaskBar.Location = New System.Drawing.Point(9, 199)
        Me.lblShowTaskBar.Name = "lblShowTaskBar"
        Me.lblShowTaskBar.Size = New System.Drawing.Size(153, 20)
        Me.lblShowTaskBar.Text = "Show Task Bar"
        '
        'ShowTaskBar
        '
        Me.ShowTaskBar.BackColor = System.Drawing.Color.White
        Me.ShowTaskBar.Location = New System.Drawing.Point(168, 199)
        Me.ShowTaskBar.Name = "ShowTaskBar"
        Me.ShowTaskBar.Size = New System.Drawing.Size(29, 20)
        Me.ShowTaskBar.TabIndex = 23
        '
        'lblShowFps
        '
        Me.lblShowFps.BackColor = System.Drawing.Color.White
        Me.lblShowFps.Location = New System.Drawing.Point(9, 180)
        Me.lblShowFps.Name = "lblShowFps"
        Me.lblShowFps.Size = New System.Drawing.Size(153, 20)
        Me.lblShowFps.Text = "Show Fps"
        '
        'ShowFps
        '
        Me.ShowFps.BackColor = System.Drawing.Color.White
        Me.ShowFps.Location = New System.Drawing.Point(168, 180)
        Me.ShowFps.Name = "ShowFps"
        Me.ShowFps.Size = New System.Drawing.Size(29, 20)
        Me.ShowFps.TabIndex = 13
        '
        'lblStartWithWindows
        '
        Me.lblStartWithWindows.BackColor = System.Drawing.Color.White
        Me.lblStartWithWindows.Location = New System.Drawing.Point(9, 100)
        Me.lblStartWithWindows.Name = "lblStartWithWindows"
        Me.lblStartWithWindows.Size = New System.Drawing.Size(153, 20)
        Me.lblStartWithWindows.Text = "Start with Windows"
        '
        'StartWithWindows
        '
        Me.StartWithWindows.BackColor = System.Drawing.Color.White
        Me.StartWithWindows.Location = New System.Drawing.Point(168, 100)
        Me.StartWithWindows.Name = "StartWithWindows"
        Me.StartWithWindows.Size = New System.Drawing.Size(29, 20)
        Me.StartWithWindows.TabIndex = 3
        '
        'lblDirGfx
        '
        Me.lblDirGfx.BackColor = System.Drawing.Color.White
        Me.lblDirGfx.Location = New System.Drawing.Point(9, 11)
        Me.lblDirGfx.Name = "lblDirGfx"
        Me.lblDirGfx.Size = New System.Drawing.Size(81, 20)
        Me.lblDirGfx.Text = "Theme"
        '
        'lblConfirmClose
        '
        Me.lblConfirmClose.BackColor = System.Drawing.Color.White
        Me.lblConfirmClose.Location = New System.Drawing.Point(9, 160)
        Me.lblConfirmClose.Name = "lblConfirmClose"
        Me.lblConfirmClose.Size = New System.Drawing.Size(153, 20)
        Me.lblConfirmClose.Text = "Confirm close"
        '
        'DirGfx
        '
        Me.DirGfx.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.DirGfx.BackColor = System.Drawing.Color.White
        Me.DirGfx.Items.Add("QVGA")
        Me.DirGfx.Items.Add("VGA")
        Me.DirGfx.Location = New System.Drawing.Point(96, 9)
        Me.DirGfx.Name = "DirGfx"
        Me.DirGfx.Size = New System.Drawing.Size(135, 22)
        Me.DirGfx.TabIndex = 0
        '
        'ConfirmClose
        '
        Me.ConfirmClose.BackColor = System.Drawing.Color.White
        Me.ConfirmClose.Location = New System.Drawing.Point(168, 160)
        Me.ConfirmClose.Name = "ConfirmClose"
        Me.ConfirmClose.Size = New System.Drawing.Size(29, 20)
        Me.ConfirmClose.TabIndex = 6
        '
        'FontName
        '
        Me.FontName.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.FontName.BackColor = System.Drawing.Color.White
        Me.FontName.Location = New System.Drawing.Point(96, 37)
        Me.FontName.Name = "FontName"
        Me.FontName.Size = New System.Drawing.Size(135, 22)
        Me.FontName.TabIndex = 1
        '
        'StartWithIcons
        '
        Me.StartWithIcons.BackColor = System.Drawing.Color.White
        Me.StartWithIcons.Location = New System.Drawing.Point(168, 120)
        Me.StartWithIcons.Name = "StartWithIcons"
        Me.StartWithIcons.Size = New System.Drawing.Size(29, 20)
        Me.StartWithIcons.TabIndex = 4
        '
        'lblPushIcons
        '
        Me.lblPushIcons.BackColor = System.Drawing.Color.White
        Me.lblPushIcons.Location = New System.Drawing.Point(9, 140)
        Me.lblPushIcons.Name = "lblPushIcons"
        Me.lblPushIcons.Size = New System.Drawing.Size(153, 20)
        Me.lblPushIcons.Text = "Push buttons"
        '
        'lblAnimationsSpeed
        '
        Me.lblAnimationsSpeed.BackColor = System.Drawing.Color.White
        Me.lblAnimationsSpeed.Location = New System.Drawing.Point(9, 69)
        Me.lblAnimationsSpeed.Name = "lblAnimationsSpeed"
        Me.lblAnimationsSpeed.Size = New System.Drawing.Size(81, 20)
        Me.lblAnimationsSpeed.Text = "Speed"
        '
        'lblFontName
        '
        Me.lblFontName.BackColor = System.Drawing.Color.White
        Me.lblFontName.Location = New System.Drawing.Point(9, 39)
        Me.lblFontName.Name = "lblFontName"
        Me.lblFontName.Size = New System.Drawing.Size(81, 20)
        Me.lblFontName.Text = "Font"
        '
        'lblStartWithIcons
        '
        Me.lblStartWithIcons.BackColor = System.Drawing.Color.White
        Me.lblStartWithIcons.Location = New System.Drawing.Point(9, 120)
        Me.lblStartWithIcons.Name = "lblStartWithIcons"
        Me.lblStartWithIcons.Size = New System.Drawing.Size(153, 20)
        Me.lblStartWithIcons.Text = "At start show programs"
        '
        'PushIcons
        '
        Me.PushIcons.BackColor = System.Drawing.Color.White
        Me.PushIcons.Location = New System.Drawing.Point(168, 140)
        Me.PushIcons.Name = "PushIcons"
        Me.PushIcons.Size = New System.Drawing.Size(29, 20)
        Me.PushIcons.TabIndex = 5
        '
        'AnimationsSpeed
        '
        Me.AnimationsSpeed.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.AnimationsSpeed.BackColor = System.Drawing.Color.White
        Me.AnimationsSpeed.LargeChange = 10
        Me.AnimationsSpeed.Location = New System.Drawing.Point(96, 65)
        Me.AnimationsSpeed.Maximum = 100
        Me.AnimationsSpeed.Minimum = 10
        Me.AnimationsSpeed.Name = "AnimationsSpeed"
        Me.AnimationsSpeed.Size = New System.Drawing.Size(135, 32)
        Me.AnimationsSpeed.SmallChange = 10
        Me.AnimationsSpeed.TabIndex = 2
        Me.AnimationsSpeed.TickFrequency = 10
        Me.AnimationsSpeed.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.AnimationsSpeed.Value = 10
        '
        'pctBackGeneral
        '
        Me.pctBackGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackGeneral.Location = New System.Drawing.Point(0, 0)
        Me.pctBackGeneral.Name = "pctBackGeneral"
        Me.pctBackGeneral.Size = New System.Drawing.Size(240, 228)
        Me.pctBackGeneral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tpHome1
        '
        Me.tpHome1.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpHome1.Controls.Add(Me.TextBatteryColor)
        Me.tpHome1.Controls.Add(Me.TextSignalColor)
        Me.tpHome1.Controls.Add(Me.TextBatteryDel)
        Me.tpHome1.Controls.Add(Me.TextSignalDel)
        Me.tpHome1.Controls.Add(Me.TextBattery)
        Me.tpHome1.Controls.Add(Me.lblTextBattery)
        Me.tpHome1.Controls.Add(Me.TextSignal)
        Me.tpHome1.Controls.Add(Me.lblTextSignal)
        Me.tpHome1.Controls.Add(Me.lblShowTopBack)
        Me.tpHome1.Controls.Add(Me.ShowBackTop)
        Me.tpHome1.Controls.Add(Me.TextSizeCalTop)
        Me.tpHome1.Controls.Add(Me.TextSizeCalCenter)
        Me.tpHome1.Controls.Add(Me.TextColorCalTop)
        Me.tpHome1.Controls.Add(Me.TextCalTop)
        Me.tpHome1.Controls.Add(Me.TextColorCalCenter)
        Me.tpHome1.Controls.Add(Me.TextCalCenter)
        Me.tpHome1.Controls.Add(Me.lblCalendarBtn)
        Me.tpHome1.Controls.Add(Me.pnlCalendarBtn)
        Me.tpHome1.Controls.Add(Me.lblHomeNumBtnsXRow)
        Me.tpHome1.Controls.Add(Me.HomeNumBtnsXRow)
        Me.tpHome1.Controls.Add(Me.BackHomeImageBrowse)
        Me.tpHome1.Controls.Add(Me.BackHomeImageDel)
        Me.tpHome1.Controls.Add(Me.BackHomeImage)
        Me.tpHome1.Controls.Add(Me.lblBackHomeImage)
        Me.tpHome1.Controls.Add(Me.BackHomeColor)
        Me.tpHome1.Controls.Add(Me.lblBackHomeColor)
        Me.tpHome1.Controls.Add(Me.pctBackHome1)
        Me.tpHome1.Location = New System.Drawing.Point(0, 0)
        Me.tpHome1.Name = "tpHome1"
        Me.tpHome1.Size = New System.Drawing.Size(240, 228)
        Me.tpHome1.Text = "Home"
        '
        'TextBatteryColor
        '
        Me.TextBatteryColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextBatteryColor.Location = New System.Drawing.Point(163, 197)
        Me.TextBatteryColor.Name = "TextBatteryColor"
        Me.TextBatteryColor.Size = New System.Drawing.Size(37, 20)
        Me.TextBatteryColor.TabIndex = 16
        '
        'TextSignalColor
        '
        Me.TextSignalColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextSignalColor.Location = New System.Drawing.Point(163, 175)
        Me.TextSignalColor.Name = "TextSignalColor"
        Me.TextSignalColor.Size = New System.Drawing.Size(37, 20)
        Me.TextSignalColor.TabIndex = 13
        '
        'TextBatteryDel
        '
        Me.TextBatteryDel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextBatteryDel.Location = New System.Drawing.Point(143, 197)
        Me.TextBatteryDel.Name = "TextBatteryDel"
        Me.TextBatteryDel.Size = New System.Drawing.Size(18, 20)
        Me.TextBatteryDel.TabIndex = 15
        Me.TextBatteryDel.Text = "X"
        '
        'TextSignalDel
        '
        Me.TextSignalDel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextSignalDel.Location = New System.Drawing.Point(143, 175)
        Me.TextSignalDel.Name = "TextSignalDel"
        Me.TextSignalDel.Size = New System.Drawing.Size(18, 20)
        Me.TextSignalDel.TabIndex = 12
        Me.TextSignalDel.Text = "X"
        '
        'TextBattery
        '
        Me.TextBattery.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextBattery.Location = New System.Drawing.Point(89, 197)
        Me.TextBattery.Name = "TextBattery"
        Me.TextBattery.Size = New System.Drawing.Size(52, 21)
        Me.TextBattery.TabIndex = 14
        '
        'lblTextBattery
        '
        Me.lblTextBattery.BackColor = System.Drawing.Color.White
        Me.lblTextBattery.Location = New System.Drawing.Point(9, 197)
        Me.lblTextBattery.Name = "lblTextBattery"
        Me.lblTextBattery.Size = New System.Drawing.Size(78, 20)
        Me.lblTextBattery.Text = "Text Battery"
        '
        'TextSignal
        '
        Me.TextSignal.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextSignal.Location = New System.Drawing.Point(89, 174)
        Me.TextSignal.Name = "TextSignal"
        Me.TextSignal.Size = New System.Drawing.Size(52, 21)
        Me.TextSignal.TabIndex = 11
        '
        'lblTextSignal
        '
        Me.lblTextSignal.BackColor = System.Drawing.Color.White
        Me.lblTextSignal.Location = New System.Drawing.Point(9, 174)
        Me.lblTextSignal.Name = "lblTextSignal"
        Me.lblTextSignal.Size = New System.Drawing.Size(78, 20)
        Me.lblTextSignal.Text = "Text Signal"
        '
        'lblShowTopBack
        '
        Me.lblShowTopBack.BackColor = System.Drawing.Color.White
        Me.lblShowTopBack.Location = New System.Drawing.Point(9, 52)
        Me.lblShowTopBack.Name = "lblShowTopBack"
        Me.lblShowTopBack.Size = New System.Drawing.Size(133, 20)
        Me.lblShowTopBack.Text = "Show top back image"
        '
        'ShowBackTop
        '
        Me.ShowBackTop.BackColor = System.Drawing.Color.White
        Me.ShowBackTop.Location = New System.Drawing.Point(148, 52)
        Me.ShowBackTop.Name = "ShowBackTop"
        Me.ShowBackTop.Size = New System.Drawing.Size(29, 20)
        Me.ShowBackTop.TabIndex = 4
        '
        'TextSizeCalTop
        '
        Me.TextSizeCalTop.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextSizeCalTop.BackColor = System.Drawing.Color.White
        Me.TextSizeCalTop.Location = New System.Drawing.Point(113, 143)
        Me.TextSizeCalTop.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TextSizeCalTop.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextSizeCalTop.Name = "TextSizeCalTop"
        Me.TextSizeCalTop.Size = New System.Drawing.Size(52, 22)
        Me.TextSizeCalTop.TabIndex = 9
        Me.TextSizeCalTop.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'TextSizeCalCenter
        '
        Me.TextSizeCalCenter.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextSizeCalCenter.BackColor = System.Drawing.Color.White
        Me.TextSizeCalCenter.Location = New System.Drawing.Point(113, 117)
        Me.TextSizeCalCenter.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TextSizeCalCenter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextSizeCalCenter.Name = "TextSizeCalCenter"
        Me.TextSizeCalCenter.Size = New System.Drawing.Size(52, 22)
        Me.TextSizeCalCenter.TabIndex = 7
        Me.TextSizeCalCenter.Value = New Decimal(New Integer() {26, 0, 0, 0})
        '
        'TextColorCalTop
        '
        Me.TextColorCalTop.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextColorCalTop.Location = New System.Drawing.Point(173, 143)
        Me.TextColorCalTop.Name = "TextColorCalTop"
        Me.TextColorCalTop.Size = New System.Drawing.Size(52, 20)
        Me.TextColorCalTop.TabIndex = 10
        '
        'TextCalTop
        '
        Me.TextCalTop.BackColor = System.Drawing.Color.White
        Me.TextCalTop.Location = New System.Drawing.Point(15, 145)
        Me.TextCalTop.Name = "TextCalTop"
        Me.TextCalTop.Size = New System.Drawing.Size(92, 20)
        Me.TextCalTop.Text = "Text top"
        '
        'TextColorCalCenter
        '
        Me.TextColorCalCenter.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextColorCalCenter.Location = New System.Drawing.Point(173, 117)
        Me.TextColorCalCenter.Name = "TextColorCalCenter"
        Me.TextColorCalCenter.Size = New System.Drawing.Size(52, 20)
        Me.TextColorCalCenter.TabIndex = 8
        '
        'TextCalCenter
        '
        Me.TextCalCenter.BackColor = System.Drawing.Color.White
        Me.TextCalCenter.Location = New System.Drawing.Point(15, 119)
        Me.TextCalCenter.Name = "TextCalCenter"
        Me.TextCalCenter.Size = New System.Drawing.Size(92, 20)
        Me.TextCalCenter.Text = "Text center"
        '
        'lblCalendarBtn
        '
        Me.lblCalendarBtn.BackColor = System.Drawing.Color.White
        Me.lblCalendarBtn.Location = New System.Drawing.Point(19, 98)
        Me.lblCalendarBtn.Name = "lblCalendarBtn"
        Me.lblCalendarBtn.Size = New System.Drawing.Size(105, 20)
        Me.lblCalendarBtn.Text = "Calendar button"
        Me.lblCalendarBtn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlCalendarBtn
        '
        Me.pnlCalendarBtn.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.pnlCalendarBtn.BackColor = System.Drawing.Color.White
        Me.pnlCalendarBtn.Enabled = False
        Me.pnlCalendarBtn.Location = New System.Drawing.Point(8, 106)
        Me.pnlCalendarBtn.Multiline = True
        Me.pnlCalendarBtn.Name = "pnlCalendarBtn"
        Me.pnlCalendarBtn.ReadOnly = True
        Me.pnlCalendarBtn.Size = New System.Drawing.Size(225, 66)
        Me.pnlCalendarBtn.TabIndex = 6
        '
        'lblHomeNumBtnsXRow
        '
        Me.lblHomeNumBtnsXRow.BackColor = System.Drawing.Color.White
        Me.lblHomeNumBtnsXRow.Location = New System.Drawing.Point(9, 74)
        Me.lblHomeNumBtnsXRow.Name = "lblHomeNumBtnsXRow"
        Me.lblHomeNumBtnsXRow.Size = New System.Drawing.Size(133, 22)
        Me.lblHomeNumBtnsXRow.Text = "N° buttons x row"
        '
        'HomeNumBtnsXRow
        '
        Me.HomeNumBtnsXRow.BackColor = System.Drawing.Color.White
        Me.HomeNumBtnsXRow.Location = New System.Drawing.Point(148, 74)
        Me.HomeNumBtnsXRow.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.HomeNumBtnsXRow.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.HomeNumBtnsXRow.Name = "HomeNumBtnsXRow"
        Me.HomeNumBtnsXRow.Size = New System.Drawing.Size(52, 22)
        Me.HomeNumBtnsXRow.TabIndex = 5
        Me.HomeNumBtnsXRow.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'BackHomeImageBrowse
        '
        Me.BackHomeImageBrowse.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackHomeImageBrowse.Location = New System.Drawing.Point(215, 30)
        Me.BackHomeImageBrowse.Name = "BackHomeImageBrowse"
        Me.BackHomeImageBrowse.Size = New System.Drawing.Size(18, 20)
        Me.BackHomeImageBrowse.TabIndex = 3
        Me.BackHomeImageBrowse.Text = ">"
        '
        'BackHomeImageDel
        '
        Me.BackHomeImageDel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackHomeImageDel.Location = New System.Drawing.Point(195, 30)
        Me.BackHomeImageDel.Name = "BackHomeImageDel"
        Me.BackHomeImageDel.Size = New System.Drawing.Size(18, 20)
        Me.BackHomeImageDel.TabIndex = 2
        Me.BackHomeImageDel.Text = "X"
        '
        'BackHomeImage
        '
        Me.BackHomeImage.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackHomeImage.Location = New System.Drawing.Point(96, 30)
        Me.BackHomeImage.Name = "BackHomeImage"
        Me.BackHomeImage.Size = New System.Drawing.Size(98, 21)
        Me.BackHomeImage.TabIndex = 1
        '
        'lblBackHomeImage
        '
        Me.lblBackHomeImage.BackColor = System.Drawing.Color.White
        Me.lblBackHomeImage.Location = New System.Drawing.Point(9, 30)
        Me.lblBackHomeImage.Name = "lblBackHomeImage"
        Me.lblBackHomeImage.Size = New System.Drawing.Size(81, 20)
        Me.lblBackHomeImage.Text = "Background"
        '
        'BackHomeColor
        '
        Me.BackHomeColor.Location = New System.Drawing.Point(96, 8)
        Me.BackHomeColor.Name = "BackHomeColor"
        Me.BackHomeColor.Size = New System.Drawing.Size(52, 20)
        Me.BackHomeColor.TabIndex = 0
        '
        'lblBackHomeColor
        '
        Me.lblBackHomeColor.BackColor = System.Drawing.Color.White
        Me.lblBackHomeColor.Location = New System.Drawing.Point(9, 8)
        Me.lblBackHomeColor.Name = "lblBackHomeColor"
        Me.lblBackHomeColor.Size = New System.Drawing.Size(81, 20)
        Me.lblBackHomeColor.Text = "Back color"
        '
        'pctBackHome1
        '
        Me.pctBackHome1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackHome1.Location = New System.Drawing.Point(0, 0)
        Me.pctBackHome1.Name = "pctBackHome1"
        Me.pctBackHome1.Size = New System.Drawing.Size(240, 228)
        Me.pctBackHome1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tpHome2
        '
        Me.tpHome2.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpHome2.Controls.Add(Me.ClockDigitalHourColor)
        Me.tpHome2.Controls.Add(Me.ClockDigitalDayColor)
        Me.tpHome2.Controls.Add(Me.ClockDigitalHour)
        Me.tpHome2.Controls.Add(Me.lblClockDigitalHour)
        Me.tpHome2.Controls.Add(Me.ClockDigitalDay)
        Me.tpHome2.Controls.Add(Me.lblClockDigitalDay)
        Me.tpHome2.Controls.Add(Me.lblShowClocks)
        Me.tpHome2.Controls.Add(Me.ShowClocks)
        Me.tpHome2.Controls.Add(Me.ClockDimHour)
        Me.tpHome2.Controls.Add(Me.ClockColorHour)
        Me.tpHome2.Controls.Add(Me.lblClockHour)
        Me.tpHome2.Controls.Add(Me.ClockDimMin)
        Me.tpHome2.Controls.Add(Me.ClockColorMin)
        Me.tpHome2.Controls.Add(Me.lblClockMinute)
        Me.tpHome2.Controls.Add(Me.ClockDimSec)
        Me.tpHome2.Controls.Add(Me.ClockColorSec)
        Me.tpHome2.Controls.Add(Me.lblClockSecond)
        Me.tpHome2.Controls.Add(Me.lblClockBackArrow)
        Me.tpHome2.Controls.Add(Me.ClockBackArrow)
        Me.tpHome2.Controls.Add(Me.lblClockArrowType)
        Me.tpHome2.Controls.Add(Me.ClockArrowType)
        Me.tpHome2.Controls.Add(Me.pctBackHome2)
        Me.tpHome2.Location = New System.Drawing.Point(0, 0)
        Me.tpHome2.Name = "tpHome2"
        Me.tpHome2.Size = New System.Drawing.Size(240, 228)
        Me.tpHome2.Text = "Home clocks"
        '
        'ClockDigitalHourColor
        '
        Me.ClockDigitalHourColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDigitalHourColor.Location = New System.Drawing.Point(167, 183)
        Me.ClockDigitalHourColor.Name = "ClockDigitalHourColor"
        Me.ClockDigitalHourColor.Size = New System.Drawing.Size(52, 20)
        Me.ClockDigitalHourColor.TabIndex = 12
        '
        'ClockDigitalDayColor
        '
        Me.ClockDigitalDayColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDigitalDayColor.Location = New System.Drawing.Point(167, 36)
        Me.ClockDigitalDayColor.Name = "ClockDigitalDayColor"
        Me.ClockDigitalDayColor.Size = New System.Drawing.Size(52, 20)
        Me.ClockDigitalDayColor.TabIndex = 2
        '
        'ClockDigitalHour
        '
        Me.ClockDigitalHour.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDigitalHour.BackColor = System.Drawing.Color.White
        Me.ClockDigitalHour.Location = New System.Drawing.Point(107, 182)
        Me.ClockDigitalHour.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ClockDigitalHour.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClockDigitalHour.Name = "ClockDigitalHour"
        Me.ClockDigitalHour.Size = New System.Drawing.Size(52, 22)
        Me.ClockDigitalHour.TabIndex = 11
        Me.ClockDigitalHour.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblClockDigitalHour
        '
        Me.lblClockDigitalHour.BackColor = System.Drawing.Color.White
        Me.lblClockDigitalHour.Location = New System.Drawing.Point(9, 183)
        Me.lblClockDigitalHour.Name = "lblClockDigitalHour"
        Me.lblClockDigitalHour.Size = New System.Drawing.Size(92, 20)
        Me.lblClockDigitalHour.Text = "Time font size"
        '
        'ClockDigitalDay
        '
        Me.ClockDigitalDay.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDigitalDay.BackColor = System.Drawing.Color.White
        Me.ClockDigitalDay.Location = New System.Drawing.Point(107, 35)
        Me.ClockDigitalDay.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ClockDigitalDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClockDigitalDay.Name = "ClockDigitalDay"
        Me.ClockDigitalDay.Size = New System.Drawing.Size(52, 22)
        Me.ClockDigitalDay.TabIndex = 1
        Me.ClockDigitalDay.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblClockDigitalDay
        '
        Me.lblClockDigitalDay.BackColor = System.Drawing.Color.White
        Me.lblClockDigitalDay.Location = New System.Drawing.Point(9, 36)
        Me.lblClockDigitalDay.Name = "lblClockDigitalDay"
        Me.lblClockDigitalDay.Size = New System.Drawing.Size(92, 20)
        Me.lblClockDigitalDay.Text = "Date font size"
        '
        'lblShowClocks
        '
        Me.lblShowClocks.BackColor = System.Drawing.Color.White
        Me.lblShowClocks.Location = New System.Drawing.Point(9, 11)
        Me.lblShowClocks.Name = "lblShowClocks"
        Me.lblShowClocks.Size = New System.Drawing.Size(71, 20)
        Me.lblShowClocks.Text = "Show"
        '
        'ShowClocks
        '
        Me.ShowClocks.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ShowClocks.BackColor = System.Drawing.Color.White
        Me.ShowClocks.Items.Add("All")
        Me.ShowClocks.Items.Add("Analog")
        Me.ShowClocks.Items.Add("Analog+Date")
        Me.ShowClocks.Items.Add("Digital")
        Me.ShowClocks.Items.Add("Digital+Date")
        Me.ShowClocks.Items.Add("Nothing")
        Me.ShowClocks.Location = New System.Drawing.Point(86, 10)
        Me.ShowClocks.Name = "ShowClocks"
        Me.ShowClocks.Size = New System.Drawing.Size(133, 22)
        Me.ShowClocks.TabIndex = 0
        '
        'ClockDimHour
        '
        Me.ClockDimHour.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDimHour.BackColor = System.Drawing.Color.White
        Me.ClockDimHour.Location = New System.Drawing.Point(107, 157)
        Me.ClockDimHour.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ClockDimHour.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClockDimHour.Name = "ClockDimHour"
        Me.ClockDimHour.Size = New System.Drawing.Size(52, 22)
        Me.ClockDimHour.TabIndex = 9
        Me.ClockDimHour.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ClockColorHour
        '
        Me.ClockColorHour.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockColorHour.Location = New System.Drawing.Point(167, 159)
        Me.ClockColorHour.Name = "ClockColorHour"
        Me.ClockColorHour.Size = New System.Drawing.Size(52, 20)
        Me.ClockColorHour.TabIndex = 10
        '
        'lblClockHour
        '
        Me.lblClockHour.BackColor = System.Drawing.Color.White
        Me.lblClockHour.Location = New System.Drawing.Point(9, 158)
        Me.lblClockHour.Name = "lblClockHour"
        Me.lblClockHour.Size = New System.Drawing.Size(92, 20)
        Me.lblClockHour.Text = "Hours line"
        '
        'ClockDimMin
        '
        Me.ClockDimMin.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDimMin.BackColor = System.Drawing.Color.White
        Me.ClockDimMin.Location = New System.Drawing.Point(107, 132)
        Me.ClockDimMin.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ClockDimMin.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClockDimMin.Name = "ClockDimMin"
        Me.ClockDimMin.Size = New System.Drawing.Size(52, 22)
        Me.ClockDimMin.TabIndex = 7
        Me.ClockDimMin.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'ClockColorMin
        '
        Me.ClockColorMin.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockColorMin.Location = New System.Drawing.Point(167, 134)
        Me.ClockColorMin.Name = "ClockColorMin"
        Me.ClockColorMin.Size = New System.Drawing.Size(52, 20)
        Me.ClockColorMin.TabIndex = 8
        '
        'lblClockMinute
        '
        Me.lblClockMinute.BackColor = System.Drawing.Color.White
        Me.lblClockMinute.Location = New System.Drawing.Point(9, 133)
        Me.lblClockMinute.Name = "lblClockMinute"
        Me.lblClockMinute.Size = New System.Drawing.Size(92, 20)
        Me.lblClockMinute.Text = "Minutes line"
        '
        'ClockDimSec
        '
        Me.ClockDimSec.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockDimSec.BackColor = System.Drawing.Color.White
        Me.ClockDimSec.Location = New System.Drawing.Point(107, 107)
        Me.ClockDimSec.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ClockDimSec.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClockDimSec.Name = "ClockDimSec"
        Me.ClockDimSec.Size = New System.Drawing.Size(52, 22)
        Me.ClockDimSec.TabIndex = 5
        Me.ClockDimSec.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'ClockColorSec
        '
        Me.ClockColorSec.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockColorSec.Location = New System.Drawing.Point(167, 108)
        Me.ClockColorSec.Name = "ClockColorSec"
        Me.ClockColorSec.Size = New System.Drawing.Size(52, 20)
        Me.ClockColorSec.TabIndex = 6
        '
        'lblClockSecond
        '
        Me.lblClockSecond.BackColor = System.Drawing.Color.White
        Me.lblClockSecond.Location = New System.Drawing.Point(9, 108)
        Me.lblClockSecond.Name = "lblClockSecond"
        Me.lblClockSecond.Size = New System.Drawing.Size(92, 20)
        Me.lblClockSecond.Text = "Seconds line"
        '
        'lblClockBackArrow
        '
        Me.lblClockBackArrow.BackColor = System.Drawing.Color.White
        Me.lblClockBackArrow.Location = New System.Drawing.Point(9, 84)
        Me.lblClockBackArrow.Name = "lblClockBackArrow"
        Me.lblClockBackArrow.Size = New System.Drawing.Size(92, 20)
        Me.lblClockBackArrow.Text = "Back arrow"
        '
        'ClockBackArrow
        '
        Me.ClockBackArrow.BackColor = System.Drawing.Color.White
        Me.ClockBackArrow.Location = New System.Drawing.Point(107, 84)
        Me.ClockBackArrow.Name = "ClockBackArrow"
        Me.ClockBackArrow.Size = New System.Drawing.Size(29, 20)
        Me.ClockBackArrow.TabIndex = 4
        '
        'lblClockArrowType
        '
        Me.lblClockArrowType.BackColor = System.Drawing.Color.White
        Me.lblClockArrowType.Location = New System.Drawing.Point(9, 60)
        Me.lblClockArrowType.Name = "lblClockArrowType"
        Me.lblClockArrowType.Size = New System.Drawing.Size(71, 20)
        Me.lblClockArrowType.Text = "Arrows type"
        '
        'ClockArrowType
        '
        Me.ClockArrowType.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ClockArrowType.BackColor = System.Drawing.Color.White
        Me.ClockArrowType.Items.Add("Normal")
        Me.ClockArrowType.Items.Add("Full arrows")
        Me.ClockArrowType.Items.Add("Empty arrows")
        Me.ClockArrowType.Location = New System.Drawing.Point(86, 59)
        Me.ClockArrowType.Name = "ClockArrowType"
        Me.ClockArrowType.Size = New System.Drawing.Size(133, 22)
        Me.ClockArrowType.TabIndex = 3
        '
        'pctBackHome2
        '
        Me.pctBackHome2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackHome2.Location = New System.Drawing.Point(0, 0)
        Me.pctBackHome2.Name = "pctBackHome2"
        Me.pctBackHome2.Size = New System.Drawing.Size(240, 228)
        Me.pctBackHome2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tpHome3
        '
        Me.tpHome3.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpHome3.Controls.Add(Me.lblPreview)
        Me.tpHome3.Controls.Add(Me.HomeBtnOpenAnimColor)
        Me.tpHome3.Controls.Add(Me.pctHomeBtn)
        Me.tpHome3.Controls.Add(Me.txtPreview)
        Me.tpHome3.Controls.Add(Me.HomeBtnLinkBrowse)
        Me.tpHome3.Controls.Add(Me.HomeBtnImmBrowse)
        Me.tpHome3.Controls.Add(Me.HomeBtnLinkDel)
        Me.tpHome3.Controls.Add(Me.HomeBtnImmDel)
        Me.tpHome3.Controls.Add(Me.HomeBtnLinkArgsDel)
        Me.tpHome3.Controls.Add(Me.HomeBtnType)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnType)
        Me.tpHome3.Controls.Add(Me.HomeBtnOpenAnim)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnOpenAnim)
        Me.tpHome3.Controls.Add(Me.HomeBtnLinkArgs)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnLinkArgs)
        Me.tpHome3.Controls.Add(Me.HomeBtnLink)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnLink)
        Me.tpHome3.Controls.Add(Me.HomeBtnImm)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnImm)
        Me.tpHome3.Controls.Add(Me.HomeBtnActive)
        Me.tpHome3.Controls.Add(Me.lblHomeBtnActive)
        Me.tpHome3.Controls.Add(Me.lstHomeButtons)
        Me.tpHome3.Controls.Add(Me.pctBackHome3)
        Me.tpHome3.Location = New System.Drawing.Point(0, 0)
        Me.tpHome3.Name = "tpHome3"
        Me.tpHome3.Size = New System.Drawing.Size(240, 228)
        Me.tpHome3.Text = "Home buttons"
        '
        'HomeBtnOpenAnimColor
        '
        Me.HomeBtnOpenAnimColor.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnOpenAnimColor.Location = New System.Drawing.Point(157, 199)
        Me.HomeBtnOpenAnimColor.Name = "HomeBtnOpenAnimColor"
        Me.HomeBtnOpenAnimColor.Size = New System.Drawing.Size(37, 20)
        Me.HomeBtnOpenAnimColor.TabIndex = 27
        '
        'pctHomeBtn
        '
        Me.pctHomeBtn.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.pctHomeBtn.BackColor = System.Drawing.Color.White
        Me.pctHomeBtn.Location = New System.Drawing.Point(150, 23)
        Me.pctHomeBtn.Name = "pctHomeBtn"
        Me.pctHomeBtn.Size = New System.Drawing.Size(60, 60)
        Me.pctHomeBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'lblPreview
        '
        Me.lblPreview.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.lblPreview.BackColor = System.Drawing.Color.White
        Me.lblPreview.Location = New System.Drawing.Point(150, 9)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(60, 13)
        Me.lblPreview.Text = "Preview"
        Me.lblPreview.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPreview
        '
        Me.txtPreview.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.txtPreview.BackColor = System.Drawing.Color.White
        Me.txtPreview.Enabled = False
        Me.txtPreview.Location = New System.Drawing.Point(141, 6)
        Me.txtPreview.Multiline = True
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.ReadOnly = True
        Me.txtPreview.Size = New System.Drawing.Size(78, 80)
        Me.txtPreview.TabIndex = 19
        '
        'HomeBtnLinkBrowse
        '
        Me.HomeBtnLinkBrowse.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnLinkBrowse.Location = New System.Drawing.Point(215, 153)
        Me.HomeBtnLinkBrowse.Name = "HomeBtnLinkBrowse"
        Me.HomeBtnLinkBrowse.Size = New System.Drawing.Size(18, 20)
        Me.HomeBtnLinkBrowse.TabIndex = 8
        Me.HomeBtnLinkBrowse.Text = ">"
        '
        'HomeBtnImmBrowse
        '
        Me.HomeBtnImmBrowse.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnImmBrowse.Location = New System.Drawing.Point(215, 131)
        Me.HomeBtnImmBrowse.Name = "HomeBtnImmBrowse"
        Me.HomeBtnImmBrowse.Size = New System.Drawing.Size(18, 20)
        Me.HomeBtnImmBrowse.TabIndex = 5
        Me.HomeBtnImmBrowse.Text = ">"
        '
        'HomeBtnLinkDel
        '
        Me.HomeBtnLinkDel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnLinkDel.Location = New System.Drawing.Point(195, 153)
        Me.HomeBtnLinkDel.Name = "HomeBtnLinkDel"
        Me.HomeBtnLinkDel.Size = New System.Drawing.Size(18, 20)
        Me.HomeBtnLinkDel.TabIndex = 7
        Me.HomeBtnLinkDel.Text = "X"
        '
        'HomeBtnImmDel
        '
        Me.HomeBtnImmDel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnImmDel.Location = New System.Drawing.Point(195, 131)
        Me.HomeBtnImmDel.Name = "HomeBtnImmDel"
        Me.HomeBtnImmDel.Size = New System.Drawing.Size(18, 20)
        Me.HomeBtnImmDel.TabIndex = 4
        Me.HomeBtnImmDel.Text = "X"
        '
        'HomeBtnLinkArgsDel
        '
        Me.HomeBtnLinkArgsDel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnLinkArgsDel.Location = New System.Drawing.Point(195, 176)
        Me.HomeBtnLinkArgsDel.Name = "HomeBtnLinkArgsDel"
        Me.HomeBtnLinkArgsDel.Size = New System.Drawing.Size(18, 20)
        Me.HomeBtnLinkArgsDel.TabIndex = 10
        Me.HomeBtnLinkArgsDel.Text = "X"
        '
        'HomeBtnType
        '
        Me.HomeBtnType.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnType.Items.Add("Normal")
        Me.HomeBtnType.Items.Add("Phone")
        Me.HomeBtnType.Items.Add("SMS")
        Me.HomeBtnType.Items.Add("MMS")
        Me.HomeBtnType.Items.Add("Mail")
        Me.HomeBtnType.Items.Add("VoiceMail")
        Me.HomeBtnType.Items.Add("Calendar")
        Me.HomeBtnType.Items.Add("Task")
        Me.HomeBtnType.Location = New System.Drawing.Point(96, 110)
        Me.HomeBtnType.Name = "HomeBtnType"
        Me.HomeBtnType.Size = New System.Drawing.Size(98, 22)
        Me.HomeBtnType.TabIndex = 2
        '
        'lblHomeBtnType
        '
        Me.lblHomeBtnType.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnType.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnType.Location = New System.Drawing.Point(9, 111)
        Me.lblHomeBtnType.Name = "lblHomeBtnType"
        Me.lblHomeBtnType.Size = New System.Drawing.Size(81, 18)
        Me.lblHomeBtnType.Text = "Type"
        '
        'HomeBtnOpenAnim
        '
        Me.HomeBtnOpenAnim.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.HomeBtnOpenAnim.BackColor = System.Drawing.Color.White
        Me.HomeBtnOpenAnim.Location = New System.Drawing.Point(122, 199)
        Me.HomeBtnOpenAnim.Name = "HomeBtnOpenAnim"
        Me.HomeBtnOpenAnim.Size = New System.Drawing.Size(29, 20)
        Me.HomeBtnOpenAnim.TabIndex = 11
        '
        'lblHomeBtnOpenAnim
        '
        Me.lblHomeBtnOpenAnim.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnOpenAnim.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnOpenAnim.Location = New System.Drawing.Point(9, 199)
        Me.lblHomeBtnOpenAnim.Name = "lblHomeBtnOpenAnim"
        Me.lblHomeBtnOpenAnim.Size = New System.Drawing.Size(107, 20)
        Me.lblHomeBtnOpenAnim.Text = "Open animation"
        '
        'HomeBtnLinkArgs
        '
        Me.HomeBtnLinkArgs.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnLinkArgs.Location = New System.Drawing.Point(96, 176)
        Me.HomeBtnLinkArgs.Name = "HomeBtnLinkArgs"
        Me.HomeBtnLinkArgs.Size = New System.Drawing.Size(98, 21)
        Me.HomeBtnLinkArgs.TabIndex = 9
        '
        'lblHomeBtnLinkArgs
        '
        Me.lblHomeBtnLinkArgs.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnLinkArgs.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnLinkArgs.Location = New System.Drawing.Point(9, 177)
        Me.lblHomeBtnLinkArgs.Name = "lblHomeBtnLinkArgs"
        Me.lblHomeBtnLinkArgs.Size = New System.Drawing.Size(81, 20)
        Me.lblHomeBtnLinkArgs.Text = "Arguments"
        '
        'HomeBtnLink
        '
        Me.HomeBtnLink.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnLink.Location = New System.Drawing.Point(96, 153)
        Me.HomeBtnLink.Name = "HomeBtnLink"
        Me.HomeBtnLink.Size = New System.Drawing.Size(98, 21)
        Me.HomeBtnLink.TabIndex = 6
        '
        'lblHomeBtnLink
        '
        Me.lblHomeBtnLink.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnLink.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnLink.Location = New System.Drawing.Point(9, 154)
        Me.lblHomeBtnLink.Name = "lblHomeBtnLink"
        Me.lblHomeBtnLink.Size = New System.Drawing.Size(81, 20)
        Me.lblHomeBtnLink.Text = "Link"
        '
        'HomeBtnImm
        '
        Me.HomeBtnImm.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.HomeBtnImm.Location = New System.Drawing.Point(96, 131)
        Me.HomeBtnImm.Name = "HomeBtnImm"
        Me.HomeBtnImm.Size = New System.Drawing.Size(98, 21)
        Me.HomeBtnImm.TabIndex = 3
        '
        'lblHomeBtnImm
        '
        Me.lblHomeBtnImm.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnImm.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnImm.Location = New System.Drawing.Point(9, 131)
        Me.lblHomeBtnImm.Name = "lblHomeBtnImm"
        Me.lblHomeBtnImm.Size = New System.Drawing.Size(81, 20)
        Me.lblHomeBtnImm.Text = "Image"
        '
        'HomeBtnActive
        '
        Me.HomeBtnActive.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.HomeBtnActive.BackColor = System.Drawing.Color.White
        Me.HomeBtnActive.Location = New System.Drawing.Point(96, 88)
        Me.HomeBtnActive.Name = "HomeBtnActive"
        Me.HomeBtnActive.Size = New System.Drawing.Size(29, 20)
        Me.HomeBtnActive.TabIndex = 1
        '
        'lblHomeBtnActive
        '
        Me.lblHomeBtnActive.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblHomeBtnActive.BackColor = System.Drawing.Color.White
        Me.lblHomeBtnActive.Location = New System.Drawing.Point(9, 88)
        Me.lblHomeBtnActive.Name = "lblHomeBtnActive"
        Me.lblHomeBtnActive.Size = New System.Drawing.Size(81, 20)
        Me.lblHomeBtnActive.Text = "Active"
        '
        'lstHomeButtons
        '
        Me.lstHomeButtons.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.lstHomeButtons.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lstHomeButtons.Items.Add("Button 1")
        Me.lstHomeButtons.Items.Add("Button 2")
        Me.lstHomeButtons.Items.Add("Button 3")
        Me.lstHomeButtons.Items.Add("Button 4")
        Me.lstHomeButtons.Items.Add("Button 5")
        Me.lstHomeButtons.Items.Add("Button 6")
        Me.lstHomeButtons.Items.Add("Button 7")
        Me.lstHomeButtons.Items.Add("Button 8")
        Me.lstHomeButtons.Items.Add("Button 9")
        Me.lstHomeButtons.Items.Add("Button 10")
        Me.lstHomeButtons.Items.Add("Button 11")
        Me.lstHomeButtons.Items.Add("Button 12")
        Me.lstHomeButtons.Items.Add("")
        Me.lstHomeButtons.Location = New System.Drawing.Point(9, 6)
        Me.lstHomeButtons.Name = "lstHomeButtons"
        Me.lstHomeButtons.Size = New System.Drawing.Size(116, 80)
        Me.lstHomeButtons.TabIndex = 0
        '
        'pctBackHome3
        '
        Me.pctBackHome3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackHome3.Location = New System.Drawing.Point(0, 0)
        Me.pctBackHome3.Name = "pctBackHome3"
        Me.pctBackHome3.Size = New System.Drawing.Size(240, 228)
        Me.pctBackHome3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tpPrograms1
        '
        Me.tpPrograms1.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpPrograms1.Controls.Add(Me.BackTextRoundedColor)
        Me.tpPrograms1.Controls.Add(Me.BackTextRounded)
        Me.tpPrograms1.Controls.Add(Me.lblBackTextRounded)
        Me.tpPrograms1.Controls.Add(Me.BackTextColor)
        Me.tpPrograms1.Controls.Add(Me.BackText)
        Me.tpPrograms1.Controls.Add(Me.lblBackText)
        Me.tpPrograms1.Controls.Add(Me.BackIconsImageBrowse)
        Me.tpPrograms1.Controls.Add(Me.BackIconsImageDel)
        Me.tpPrograms1.Controls.Add(Me.BackIconsImage)
        Me.tpPrograms1.Controls.Add(Me.lblBackIconsImage)
        Me.tpPrograms1.Controls.Add(Me.IconTextColor)
        Me.tpPrograms1.Controls.Add(Me.BackColorIconsPage)
        Me.tpPrograms1.Controls.Add(Me.lblBackColorIconsPage)
        Me.tpPrograms1.Controls.Add(Me.lblIconsSize)
        Me.tpPrograms1.Controls.Add(Me.IconTextSize)
        Me.tpPrograms1.Controls.Add(Me.ShowNameIcons)
        Me.tpPrograms1.Controls.Add(Me.lblShowNameIcons)
        Me.tpPrograms1.Controls.Add(Me.lblIconsSpace)
        Me.tpPrograms1.Controls.Add(Me.IconWidth)
        Me.tpPrograms1.Controls.Add(Me.IconSpaceY)
        Me.tpPrograms1.Controls.Add(Me.IconHeight)
        Me.tpPrograms1.Controls.Add(Me.IconSpaceX)
        Me.tpPrograms1.Controls.Add(Me.pctBackPrograms1)
        Me.tpPrograms1.Location = New System.Drawing.Point(0, 0)
        Me.tpPrograms1.Name = "tpPrograms1"
        Me.tpPrograms1.Size = New System.Drawing.Size(240, 228)
        Me.tpPrograms1.Text = "Programs"
        '
        'BackTextRoundedColor
        '
        Me.BackTextRoundedColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackTextRoundedColor.Location = New System.Drawing.Point(157, 162)
        Me.BackTextRoundedColor.Name = "BackTextRoundedColor"
        Me.BackTextRoundedColor.Size = New System.Drawing.Size(52, 20)
        Me.BackTextRoundedColor.TabIndex = 14
        '
        'BackTextRounded
        '
        Me.BackTextRounded.BackColor = System.Drawing.Color.White
        Me.BackTextRounded.Location = New System.Drawing.Point(128, 162)
        Me.BackTextRounded.Name = "BackTextRounded"
        Me.BackTextRounded.Size = New System.Drawing.Size(24, 19)
        Me.BackTextRounded.TabIndex = 13
        '
        'lblBackTextRounded
        '
        Me.lblBackTextRounded.BackColor = System.Drawing.Color.White
        Me.lblBackTextRounded.Location = New System.Drawing.Point(9, 162)
        Me.lblBackTextRounded.Name = "lblBackTextRounded"
        Me.lblBackTextRounded.Size = New System.Drawing.Size(115, 19)
        Me.lblBackTextRounded.Text = "Back text rounded"
        '
        'BackTextColor
        '
        Me.BackTextColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackTextColor.Location = New System.Drawing.Point(157, 139)
        Me.BackTextColor.Name = "BackTextColor"
        Me.BackTextColor.Size = New System.Drawing.Size(52, 20)
        Me.BackTextColor.TabIndex = 12
        '
        'BackText
        '
        Me.BackText.BackColor = System.Drawing.Color.White
        Me.BackText.Location = New System.Drawing.Point(128, 138)
        Me.BackText.Name = "BackText"
        Me.BackText.Size = New System.Drawing.Size(24, 19)
        Me.BackText.TabIndex = 11
        '
        'lblBackText
        '
        Me.lblBackText.BackColor = System.Drawing.Color.White
        Me.lblBackText.Location = New System.Drawing.Point(9, 138)
        Me.lblBackText.Name = "lblBackText"
        Me.lblBackText.Size = New System.Drawing.Size(115, 19)
        Me.lblBackText.Text = "Back icons text"
        '
        'BackIconsImageBrowse
        '
        Me.BackIconsImageBrowse.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackIconsImageBrowse.Location = New System.Drawing.Point(214, 34)
        Me.BackIconsImageBrowse.Name = "BackIconsImageBrowse"
        Me.BackIconsImageBrowse.Size = New System.Drawing.Size(18, 20)
        Me.BackIconsImageBrowse.TabIndex = 3
        Me.BackIconsImageBrowse.Text = ">"
        '
        'BackIconsImageDel
        '
        Me.BackIconsImageDel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackIconsImageDel.Location = New System.Drawing.Point(195, 34)
        Me.BackIconsImageDel.Name = "BackIconsImageDel"
        Me.BackIconsImageDel.Size = New System.Drawing.Size(18, 20)
        Me.BackIconsImageDel.TabIndex = 2
        Me.BackIconsImageDel.Text = "X"
        '
        'BackIconsImage
        '
        Me.BackIconsImage.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.BackIconsImage.Location = New System.Drawing.Point(100, 34)
        Me.BackIconsImage.Name = "BackIconsImage"
        Me.BackIconsImage.Size = New System.Drawing.Size(89, 21)
        Me.BackIconsImage.TabIndex = 1
        '
        'lblBackIconsImage
        '
        Me.lblBackIconsImage.BackColor = System.Drawing.Color.White
        Me.lblBackIconsImage.Location = New System.Drawing.Point(9, 34)
        Me.lblBackIconsImage.Name = "lblBackIconsImage"
        Me.lblBackIconsImage.Size = New System.Drawing.Size(87, 20)
        Me.lblBackIconsImage.Text = "Background"
        '
        'IconTextColor
        '
        Me.IconTextColor.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconTextColor.Location = New System.Drawing.Point(178, 113)
        Me.IconTextColor.Name = "IconTextColor"
        Me.IconTextColor.Size = New System.Drawing.Size(52, 20)
        Me.IconTextColor.TabIndex = 10
        '
        'BackColorIconsPage
        '
        Me.BackColorIconsPage.Location = New System.Drawing.Point(100, 11)
        Me.BackColorIconsPage.Name = "BackColorIconsPage"
        Me.BackColorIconsPage.Size = New System.Drawing.Size(52, 20)
        Me.BackColorIconsPage.TabIndex = 0
        '
        'lblBackColorIconsPage
        '
        Me.lblBackColorIconsPage.BackColor = System.Drawing.Color.White
        Me.lblBackColorIconsPage.Location = New System.Drawing.Point(9, 11)
        Me.lblBackColorIconsPage.Name = "lblBackColorIconsPage"
        Me.lblBackColorIconsPage.Size = New System.Drawing.Size(87, 20)
        Me.lblBackColorIconsPage.Text = "Back color"
        '
        'lblIconsSize
        '
        Me.lblIconsSize.BackColor = System.Drawing.Color.White
        Me.lblIconsSize.Location = New System.Drawing.Point(9, 57)
        Me.lblIconsSize.Name = "lblIconsSize"
        Me.lblIconsSize.Size = New System.Drawing.Size(109, 20)
        Me.lblIconsSize.Text = "Icons size (W;H)"
        '
        'IconTextSize
        '
        Me.IconTextSize.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconTextSize.BackColor = System.Drawing.Color.White
        Me.IconTextSize.Location = New System.Drawing.Point(130, 111)
        Me.IconTextSize.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.IconTextSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IconTextSize.Name = "IconTextSize"
        Me.IconTextSize.Size = New System.Drawing.Size(46, 22)
        Me.IconTextSize.TabIndex = 9
        Me.IconTextSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ShowNameIcons
        '
        Me.ShowNameIcons.BackColor = System.Drawing.Color.White
        Me.ShowNameIcons.Location = New System.Drawing.Point(100, 113)
        Me.ShowNameIcons.Name = "ShowNameIcons"
        Me.ShowNameIcons.Size = New System.Drawing.Size(24, 20)
        Me.ShowNameIcons.TabIndex = 8
        '
        'lblShowNameIcons
        '
        Me.lblShowNameIcons.BackColor = System.Drawing.Color.White
        Me.lblShowNameIcons.Location = New System.Drawing.Point(9, 113)
        Me.lblShowNameIcons.Name = "lblShowNameIcons"
        Me.lblShowNameIcons.Size = New System.Drawing.Size(87, 20)
        Me.lblShowNameIcons.Text = "Icons text"
        '
        'lblIconsSpace
        '
        Me.lblIconsSpace.BackColor = System.Drawing.Color.White
        Me.lblIconsSpace.Location = New System.Drawing.Point(9, 83)
        Me.lblIconsSpace.Name = "lblIconsSpace"
        Me.lblIconsSpace.Size = New System.Drawing.Size(109, 20)
        Me.lblIconsSpace.Text = "Icons space (W;H)"
        '
        'IconWidth
        '
        Me.IconWidth.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconWidth.BackColor = System.Drawing.Color.White
        Me.IconWidth.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.IconWidth.Location = New System.Drawing.Point(124, 57)
        Me.IconWidth.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.IconWidth.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.IconWidth.Name = "IconWidth"
        Me.IconWidth.Size = New System.Drawing.Size(52, 22)
        Me.IconWidth.TabIndex = 4
        Me.IconWidth.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'IconSpaceY
        '
        Me.IconSpaceY.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconSpaceY.BackColor = System.Drawing.Color.White
        Me.IconSpaceY.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.IconSpaceY.Location = New System.Drawing.Point(180, 83)
        Me.IconSpaceY.Name = "IconSpaceY"
        Me.IconSpaceY.Size = New System.Drawing.Size(52, 22)
        Me.IconSpaceY.TabIndex = 7
        '
        'IconHeight
        '
        Me.IconHeight.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconHeight.BackColor = System.Drawing.Color.White
        Me.IconHeight.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.IconHeight.Location = New System.Drawing.Point(180, 57)
        Me.IconHeight.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.IconHeight.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.IconHeight.Name = "IconHeight"
        Me.IconHeight.Size = New System.Drawing.Size(52, 22)
        Me.IconHeight.TabIndex = 5
        Me.IconHeight.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'IconSpaceX
        '
        Me.IconSpaceX.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.IconSpaceX.BackColor = System.Drawing.Color.White
        Me.IconSpaceX.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.IconSpaceX.Location = New System.Drawing.Point(124, 83)
        Me.IconSpaceX.Name = "IconSpaceX"
        Me.IconSpaceX.Size = New System.Drawing.Size(52, 22)
        Me.IconSpaceX.TabIndex = 6
        '
        'pctBackPrograms1
        '
        Me.pctBackPrograms1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackPrograms1.Location = New System.Drawing.Point(0, 0)
        Me.pctBackPrograms1.Name = "pctBackPrograms1"
        Me.pctBackPrograms1.Size = New System.Drawing.Size(240, 228)
        Me.pctBackPrograms1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tpScrollList
        '
        Me.tpScrollList.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tpScrollList.Controls.Add(Me.ScrollListWindows)
        Me.tpScrollList.Controls.Add(Me.lblScrollListWindows)
        Me.tpScrollList.Controls.Add(Me.lblScrollListNumRows)
        Me.tpScrollList.Controls.Add(Me.ScrollListNumRows)
        Me.tpScrollList.Controls.Add(Me.ScrollListLoadIcons)
        Me.tpScrollList.Controls.Add(Me.lblScrollListLoadIcons)
        Me.tpScrollList.Controls.Add(Me.pctBackScrollList)
        Me.tpScrollList.Location = New System.Drawing.Point(0, 0)
        Me.tpScrollList.Name = "tpScrollList"
        Me.tpScrollList.Size = New System.Drawing.Size(240, 228)
        Me.tpScrollList.Text = "Search list"
        '
        'ScrollListWindows
        '
        Me.ScrollListWindows.BackColor = System.Drawing.Color.White
        Me.ScrollListWindows.Location = New System.Drawing.Point(151, 62)
        Me.ScrollListWindows.Name = "ScrollListWindows"
        Me.ScrollListWindows.Size = New System.Drawing.Size(29, 20)
        Me.ScrollListWindows.TabIndex = 2
        '
        'lblScrollListWindows
        '
        Me.lblScrollListWindows.BackColor = System.Drawing.Color.White
        Me.lblScrollListWindows.Location = New System.Drawing.Point(9, 62)
        Me.lblScrollListWindows.Name = "lblScrollListWindows"
        Me.lblScrollListWindows.Size = New System.Drawing.Size(136, 20)
        Me.lblScrollListWindows.Text = "Show Windows files"
        '
        'lblScrollListNumRows
        '
        Me.lblScrollListNumRows.BackColor = System.Drawing.Color.White
        Me.lblScrollListNumRows.Location = New System.Drawing.Point(9, 37)
        Me.lblScrollListNumRows.Name = "lblScrollListNumRows"
        Me.lblScrollListNumRows.Size = New System.Drawing.Size(136, 20)
        Me.lblScrollListNumRows.Text = "N° rows in screen"
        '
        'ScrollListNumRows
        '
        Me.ScrollListNumRows.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.ScrollListNumRows.BackColor = System.Drawing.Color.White
        Me.ScrollListNumRows.Location = New System.Drawing.Point(151, 37)
        Me.ScrollListNumRows.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ScrollListNumRows.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ScrollListNumRows.Name = "ScrollListNumRows"
        Me.ScrollListNumRows.Size = New System.Drawing.Size(52, 22)
        Me.ScrollListNumRows.TabIndex = 1
        Me.ScrollListNumRows.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ScrollListLoadIcons
        '
        Me.ScrollListLoadIcons.BackColor = System.Drawing.Color.White
        Me.ScrollListLoadIcons.Location = New System.Drawing.Point(151, 11)
        Me.ScrollListLoadIcons.Name = "ScrollListLoadIcons"
        Me.ScrollListLoadIcons.Size = New System.Drawing.Size(29, 20)
        Me.ScrollListLoadIcons.TabIndex = 0
        '
        'lblScrollListLoadIcons
        '
        Me.lblScrollListLoadIcons.BackColor = System.Drawing.Color.White
        Me.lblScrollListLoadIcons.Location = New System.Drawing.Point(9, 11)
        Me.lblScrollListLoadIcons.Name = "lblScrollListLoadIcons"
        Me.lblScrollListLoadIcons.Size = New System.Drawing.Size(136, 20)
        Me.lblScrollListLoadIcons.Text = "Load icons"
        '
        'pctBackScrollList
        '
        Me.pctBackScrollList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctBackScrollList.Location = New System.Drawing.Point(0, 0)
        Me.pctBackScrollList.Name = "pctBackScrollList"
        Me.pctBackScrollList.Size = New System.Drawing.Size(240, 228)
        Me.pctBackScrollList.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblNPage
        '
        Me.lblNPage.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.lblNPage.BackColor = System.Drawing.Color.White
        Me.lblNPage.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lblNPage.Location = New System.Drawing.Point(203, 244)
        Me.lblNPage.Name = "lblNPage"
        Me.lblNPage.Size = New System.Drawing.Size(29, 15)
        Me.lblNPage.Text = "1/6"
        Me.lblNPage.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbTop
        '
        Me.pbTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbTop.Location = New System.Drawing.Point(0, 0)
        Me.pbTop.Name = "pbTop"
        Me.pbTop.Size = New System.Drawing.Size(240, 40)
        Me.pbTop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Configurator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.lblNPage)
        Me.Controls.Add(Me.pbTop)
        Me.Controls.Add(Me.tcConfig)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mnMenu
        Me.Name = "Configurator"
        Me.Text = "drateTix 2 Configurator"
        Me.tcConfig.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpHome1.ResumeLayout(False)
        Me.tpHome2.ResumeLayout(False)
        Me.tpHome3.ResumeLayout(False)
        Me.tpPrograms1.ResumeLayout(False)
        Me.tpScrollList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
