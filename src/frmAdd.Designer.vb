Partial Class frmAdd
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdd))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnNewSign = New DevComponents.DotNetBar.ButtonX()
        Me.btnPeriodSave = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPeriod = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnReset = New DevComponents.DotNetBar.ButtonX()
        Me.IbweCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.dtpIbTime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblIbTime = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtByungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtDoctor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dtpIbymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblIbYmd = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.Spread = New FarPoint.Win.Spread.FpSpread(CType(29, FarPoint.Win.Spread.LegacyBehaviors))
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.CMShistory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.리피트ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSh_Repeat = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.반복ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.삭제ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_Del = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.dtpWrTime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpWrYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.dtpIbTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIbymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMShistory.SuspendLayout()
        Me.CMSh_Repeat.SuspendLayout()
        Me.CMS_Del.SuspendLayout()
        CType(Me.dtpWrTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWrYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.LabelX14)
        Me.pnlTop.Controls.Add(Me.dtpWrTime)
        Me.pnlTop.Controls.Add(Me.dtpWrYmd)
        Me.pnlTop.Controls.Add(Me.LabelX8)
        Me.pnlTop.Controls.Add(Me.btnNewSign)
        Me.pnlTop.Controls.Add(Me.btnPeriodSave)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.txtPeriod)
        Me.pnlTop.Controls.Add(Me.btnReset)
        Me.pnlTop.Controls.Add(Me.IbweCheckBox)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Controls.Add(Me.btnPrint)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.dtpIbTime)
        Me.pnlTop.Controls.Add(Me.lblIbTime)
        Me.pnlTop.Controls.Add(Me.LabelX17)
        Me.pnlTop.Controls.Add(Me.txtSex)
        Me.pnlTop.Controls.Add(Me.LabelX7)
        Me.pnlTop.Controls.Add(Me.txtByungsil)
        Me.pnlTop.Controls.Add(Me.LabelX2)
        Me.pnlTop.Controls.Add(Me.txtDoctor)
        Me.pnlTop.Controls.Add(Me.dtpIbymd)
        Me.pnlTop.Controls.Add(Me.txtAge)
        Me.pnlTop.Controls.Add(Me.lblIbYmd)
        Me.pnlTop.Controls.Add(Me.LabelX5)
        Me.pnlTop.Controls.Add(Me.LabelX3)
        Me.pnlTop.Controls.Add(Me.txtSuname)
        Me.pnlTop.Controls.Add(Me.LabelX1)
        Me.pnlTop.Controls.Add(Me.txtChart)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1304, 102)
        Me.pnlTop.TabIndex = 0
        '
        'btnNewSign
        '
        Me.btnNewSign.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewSign.BackColor = System.Drawing.Color.LightCoral
        Me.btnNewSign.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnNewSign.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNewSign.Location = New System.Drawing.Point(845, 8)
        Me.btnNewSign.Name = "btnNewSign"
        Me.btnNewSign.Size = New System.Drawing.Size(117, 22)
        Me.btnNewSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNewSign.SymbolColor = System.Drawing.Color.White
        Me.btnNewSign.TabIndex = 545
        Me.btnNewSign.TabStop = False
        Me.btnNewSign.Text = "사인재설정"
        Me.btnNewSign.TextColor = System.Drawing.Color.White
        '
        'btnPeriodSave
        '
        Me.btnPeriodSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPeriodSave.BackColor = System.Drawing.Color.Salmon
        Me.btnPeriodSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPeriodSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPeriodSave.Location = New System.Drawing.Point(845, 57)
        Me.btnPeriodSave.Name = "btnPeriodSave"
        Me.btnPeriodSave.Size = New System.Drawing.Size(117, 24)
        Me.btnPeriodSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPeriodSave.SymbolColor = System.Drawing.Color.White
        Me.btnPeriodSave.TabIndex = 544
        Me.btnPeriodSave.TabStop = False
        Me.btnPeriodSave.Text = "과거력기간 고정"
        Me.btnPeriodSave.TextColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(842, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 543
        Me.Label1.Text = "※ 과거력 기간"
        '
        'txtPeriod
        '
        Me.txtPeriod.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtPeriod.Border.Class = "TextBoxBorder"
        Me.txtPeriod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPeriod.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriod.Location = New System.Drawing.Point(929, 32)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.PreventEnterBeep = True
        Me.txtPeriod.Size = New System.Drawing.Size(33, 21)
        Me.txtPeriod.TabIndex = 542
        Me.txtPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPeriod.WatermarkColor = System.Drawing.Color.White
        '
        'btnReset
        '
        Me.btnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset.BackColor = System.Drawing.Color.MediumAquamarine
        Me.btnReset.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnReset.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(1056, 32)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(77, 49)
        Me.btnReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReset.SymbolColor = System.Drawing.Color.White
        Me.btnReset.TabIndex = 541
        Me.btnReset.TabStop = False
        Me.btnReset.Text = "리셋"
        Me.btnReset.TextColor = System.Drawing.Color.White
        '
        'IbweCheckBox
        '
        Me.IbweCheckBox.AutoSize = True
        Me.IbweCheckBox.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IbweCheckBox.Location = New System.Drawing.Point(760, 11)
        Me.IbweCheckBox.Name = "chkIbwe"
        Me.IbweCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.IbweCheckBox.TabIndex = 540
        Me.IbweCheckBox.Text = "외래환자"
        Me.IbweCheckBox.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackColor = System.Drawing.Color.DeepPink
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(1214, 32)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(77, 49)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.SymbolColor = System.Drawing.Color.White
        Me.btnExit.TabIndex = 539
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.White
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.BackColor = System.Drawing.Color.DarkCyan
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrint.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(1135, 32)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(77, 49)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.SymbolColor = System.Drawing.Color.White
        Me.btnPrint.TabIndex = 538
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "출력"
        Me.btnPrint.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(977, 32)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(77, 49)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.SymbolColor = System.Drawing.Color.White
        Me.btnSave.TabIndex = 537
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.White
        '
        'dtpIbTime
        '
        '
        '
        '
        Me.dtpIbTime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpIbTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbTime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpIbTime.ButtonDropDown.Visible = True
        Me.dtpIbTime.DisabledBackColor = System.Drawing.Color.White
        Me.dtpIbTime.DisabledForeColor = System.Drawing.Color.Black
        Me.dtpIbTime.Enabled = False
        Me.dtpIbTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpIbTime.Format = DevComponents.Editors.eDateTimePickerFormat.Time
        Me.dtpIbTime.IsPopupCalendarOpen = False
        Me.dtpIbTime.Location = New System.Drawing.Point(721, 60)
        '
        '
        '
        Me.dtpIbTime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbTime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpIbTime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpIbTime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbTime.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpIbTime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpIbTime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpIbTime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpIbTime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbTime.MonthCalendar.TodayButtonVisible = True
        Me.dtpIbTime.MonthCalendar.Visible = False
        Me.dtpIbTime.Name = "dtpIbTime"
        Me.dtpIbTime.Size = New System.Drawing.Size(115, 21)
        Me.dtpIbTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpIbTime.TabIndex = 536
        Me.dtpIbTime.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.h24
        Me.dtpIbTime.TimeSelectorType = DevComponents.Editors.DateTimeAdv.eTimeSelectorType.Single
        Me.dtpIbTime.Value = New Date(2019, 6, 19, 10, 55, 10, 0)
        '
        'lblIbTime
        '
        Me.lblIbTime.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.lblIbTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIbTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIbTime.ForeColor = System.Drawing.Color.White
        Me.lblIbTime.Location = New System.Drawing.Point(655, 60)
        Me.lblIbTime.Name = "lblIbTime"
        Me.lblIbTime.Size = New System.Drawing.Size(61, 21)
        Me.lblIbTime.TabIndex = 535
        Me.lblIbTime.Text = "입원시간"
        Me.lblIbTime.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX17.ForeColor = System.Drawing.Color.White
        Me.LabelX17.Location = New System.Drawing.Point(362, 60)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(43, 21)
        Me.LabelX17.TabIndex = 534
        Me.LabelX17.Text = "나이"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Enabled = False
        Me.txtSex.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSex.Location = New System.Drawing.Point(411, 33)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(43, 21)
        Me.txtSex.TabIndex = 521
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.Location = New System.Drawing.Point(188, 60)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(61, 21)
        Me.LabelX7.TabIndex = 529
        Me.LabelX7.Text = "입원병실"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtByungsil
        '
        Me.txtByungsil.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtByungsil.Border.Class = "TextBoxBorder"
        Me.txtByungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtByungsil.Enabled = False
        Me.txtByungsil.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtByungsil.Location = New System.Drawing.Point(254, 60)
        Me.txtByungsil.Name = "txtByungsil"
        Me.txtByungsil.PreventEnterBeep = True
        Me.txtByungsil.ReadOnly = True
        Me.txtByungsil.Size = New System.Drawing.Size(100, 21)
        Me.txtByungsil.TabIndex = 528
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(188, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 21)
        Me.LabelX2.TabIndex = 527
        Me.LabelX2.Text = "의사/유형"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtDoctor
        '
        Me.txtDoctor.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtDoctor.Border.Class = "TextBoxBorder"
        Me.txtDoctor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDoctor.Enabled = False
        Me.txtDoctor.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoctor.Location = New System.Drawing.Point(254, 33)
        Me.txtDoctor.Name = "txtDoctor"
        Me.txtDoctor.PreventEnterBeep = True
        Me.txtDoctor.ReadOnly = True
        Me.txtDoctor.Size = New System.Drawing.Size(100, 21)
        Me.txtDoctor.TabIndex = 526
        '
        'dtpIbymd
        '
        '
        '
        '
        Me.dtpIbymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpIbymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpIbymd.ButtonDropDown.Visible = True
        Me.dtpIbymd.DisabledBackColor = System.Drawing.Color.White
        Me.dtpIbymd.DisabledForeColor = System.Drawing.Color.Black
        Me.dtpIbymd.Enabled = False
        Me.dtpIbymd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpIbymd.IsPopupCalendarOpen = False
        Me.dtpIbymd.Location = New System.Drawing.Point(721, 33)
        '
        '
        '
        Me.dtpIbymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpIbymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpIbymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbymd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpIbymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpIbymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpIbymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpIbymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpIbymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpIbymd.Name = "dtpIbymd"
        Me.dtpIbymd.Size = New System.Drawing.Size(115, 21)
        Me.dtpIbymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpIbymd.TabIndex = 525
        Me.dtpIbymd.Value = New Date(2019, 5, 15, 0, 0, 0, 0)
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtAge.Border.Class = "TextBoxBorder"
        Me.txtAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAge.Enabled = False
        Me.txtAge.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.Location = New System.Drawing.Point(411, 60)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.PreventEnterBeep = True
        Me.txtAge.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(43, 21)
        Me.txtAge.TabIndex = 524
        '
        'lblIbYmd
        '
        Me.lblIbYmd.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.lblIbYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIbYmd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIbYmd.ForeColor = System.Drawing.Color.White
        Me.lblIbYmd.Location = New System.Drawing.Point(655, 33)
        Me.lblIbYmd.Name = "lblIbYmd"
        Me.lblIbYmd.Size = New System.Drawing.Size(61, 21)
        Me.lblIbYmd.TabIndex = 523
        Me.lblIbYmd.Text = "입원일자"
        Me.lblIbYmd.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(362, 33)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(43, 21)
        Me.LabelX5.TabIndex = 522
        Me.LabelX5.Text = "성별"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(13, 60)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(61, 21)
        Me.LabelX3.TabIndex = 520
        Me.LabelX3.Text = "환자이름"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Enabled = False
        Me.txtSuname.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuname.Location = New System.Drawing.Point(79, 60)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 21)
        Me.txtSuname.TabIndex = 519
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(13, 33)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(61, 21)
        Me.LabelX1.TabIndex = 518
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Enabled = False
        Me.txtChart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChart.Location = New System.Drawing.Point(79, 33)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(100, 21)
        Me.txtChart.TabIndex = 517
        Me.txtChart.WatermarkColor = System.Drawing.Color.White
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.Spread)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 102)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1304, 899)
        Me.pnlMain.TabIndex = 1
        '
        'Spread
        '
        Me.Spread.AccessibleDescription = "Book1, Sheet1, Row 0, Column 0"
        Me.Spread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spread.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        '
        '
        '
        Me.Spread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.Spread.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Spread.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.Spread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.Spread.Location = New System.Drawing.Point(0, 0)
        Me.Spread.Name = "spr"
        Me.Spread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.Spread.Size = New System.Drawing.Size(1304, 899)
        Me.Spread.TabIndex = 0
        '
        '
        '
        Me.Spread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.Spread.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Spread.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 0
        Me.spr_Sheet1.RowCount = 0
        Me.spr_Sheet1.RowHeader.ColumnCount = 0
        Me.spr_Sheet1.ActiveColumnIndex = -1
        Me.spr_Sheet1.ActiveRowIndex = -1
        Me.spr_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.spr_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.spr_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ColumnHeader.Visible = False
        Me.spr_Sheet1.Columns.Default.Width = 72.0!
        Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Sheet1.Protect = True
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.Rows.Default.Height = 21.0!
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'CMShistory
        '
        Me.CMShistory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.리피트ToolStripMenuItem, Me.삭제ToolStripMenuItem})
        Me.CMShistory.Name = "CMShistory"
        Me.CMShistory.Size = New System.Drawing.Size(99, 48)
        '
        '리피트ToolStripMenuItem
        '
        Me.리피트ToolStripMenuItem.Name = "리피트ToolStripMenuItem"
        Me.리피트ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.리피트ToolStripMenuItem.Text = "반복"
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'CMSh_Repeat
        '
        Me.CMSh_Repeat.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.반복ToolStripMenuItem, Me.삭제ToolStripMenuItem2})
        Me.CMSh_Repeat.Name = "CMSh_Repeat"
        Me.CMSh_Repeat.Size = New System.Drawing.Size(99, 48)
        '
        '반복ToolStripMenuItem
        '
        Me.반복ToolStripMenuItem.Name = "반복ToolStripMenuItem"
        Me.반복ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.반복ToolStripMenuItem.Text = "반복"
        '
        '삭제ToolStripMenuItem2
        '
        Me.삭제ToolStripMenuItem2.Name = "삭제ToolStripMenuItem2"
        Me.삭제ToolStripMenuItem2.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem2.Text = "삭제"
        '
        'CMS_Del
        '
        Me.CMS_Del.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem1})
        Me.CMS_Del.Name = "CMS_Del"
        Me.CMS_Del.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem1
        '
        Me.삭제ToolStripMenuItem1.Name = "삭제ToolStripMenuItem1"
        Me.삭제ToolStripMenuItem1.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem1.Text = "삭제"
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.White
        Me.LabelX14.Location = New System.Drawing.Point(463, 60)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(61, 21)
        Me.LabelX14.TabIndex = 549
        Me.LabelX14.Text = "작성시간"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpWrTime
        '
        '
        '
        '
        Me.dtpWrTime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpWrTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrTime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpWrTime.ButtonDropDown.Visible = True
        Me.dtpWrTime.DisabledBackColor = System.Drawing.Color.White
        Me.dtpWrTime.DisabledForeColor = System.Drawing.Color.Black
        Me.dtpWrTime.Enabled = False
        Me.dtpWrTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpWrTime.Format = DevComponents.Editors.eDateTimePickerFormat.Time
        Me.dtpWrTime.IsPopupCalendarOpen = False
        Me.dtpWrTime.Location = New System.Drawing.Point(529, 60)
        '
        '
        '
        Me.dtpWrTime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrTime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpWrTime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpWrTime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrTime.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpWrTime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpWrTime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpWrTime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpWrTime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrTime.MonthCalendar.TodayButtonVisible = True
        Me.dtpWrTime.MonthCalendar.Visible = False
        Me.dtpWrTime.Name = "dtpWrTime"
        Me.dtpWrTime.Size = New System.Drawing.Size(117, 21)
        Me.dtpWrTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpWrTime.TabIndex = 548
        Me.dtpWrTime.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.h24
        Me.dtpWrTime.TimeSelectorType = DevComponents.Editors.DateTimeAdv.eTimeSelectorType.Single
        Me.dtpWrTime.Value = New Date(2019, 6, 19, 10, 55, 10, 0)
        '
        'dtpWrYmd
        '
        '
        '
        '
        Me.dtpWrYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpWrYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpWrYmd.ButtonDropDown.Visible = True
        Me.dtpWrYmd.DisabledBackColor = System.Drawing.Color.White
        Me.dtpWrYmd.DisabledForeColor = System.Drawing.Color.Black
        Me.dtpWrYmd.Enabled = False
        Me.dtpWrYmd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpWrYmd.IsPopupCalendarOpen = False
        Me.dtpWrYmd.Location = New System.Drawing.Point(529, 33)
        '
        '
        '
        Me.dtpWrYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpWrYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpWrYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrYmd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpWrYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpWrYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpWrYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpWrYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpWrYmd.Name = "dtpWrYmd"
        Me.dtpWrYmd.Size = New System.Drawing.Size(117, 21)
        Me.dtpWrYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpWrYmd.TabIndex = 547
        Me.dtpWrYmd.Value = New Date(2019, 6, 26, 0, 0, 0, 0)
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.Location = New System.Drawing.Point(463, 33)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(61, 21)
        Me.LabelX8.TabIndex = 546
        Me.LabelX8.Text = "작성일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'frmAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1304, 1001)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAdd"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.dtpIbTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIbymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMShistory.ResumeLayout(False)
        Me.CMSh_Repeat.ResumeLayout(False)
        Me.CMS_Del.ResumeLayout(False)
        CType(Me.dtpWrTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWrYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
