<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWriteList
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWriteList))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnWjSearch = New DevComponents.DotNetBar.ButtonX()
        Me.chkTe = New System.Windows.Forms.CheckBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.chkAllPeriod = New System.Windows.Forms.CheckBox()
        Me.dtpListEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpListSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCF = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Pp_panel = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread(FarPoint.Win.Spread.LegacyBehaviors.None, resources.GetObject("PanelControl2.Controls"))
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.sprList_Sheet1 = Me.sprList.GetSheet(0)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtpListEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpListSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnWjSearch)
        Me.PanelControl1.Controls.Add(Me.chkTe)
        Me.PanelControl1.Controls.Add(Me.LabelX2)
        Me.PanelControl1.Controls.Add(Me.btnExit)
        Me.PanelControl1.Controls.Add(Me.btnSearch)
        Me.PanelControl1.Controls.Add(Me.chkAllPeriod)
        Me.PanelControl1.Controls.Add(Me.dtpListEymd)
        Me.PanelControl1.Controls.Add(Me.dtpListSymd)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.txtSearch)
        Me.PanelControl1.Controls.Add(Me.LabelX1)
        Me.PanelControl1.Controls.Add(Me.LabelX11)
        Me.PanelControl1.Controls.Add(Me.cmbBD)
        Me.PanelControl1.Controls.Add(Me.cmbCF)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(928, 84)
        Me.PanelControl1.TabIndex = 0
        '
        'btnWjSearch
        '
        Me.btnWjSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWjSearch.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnWjSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnWjSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnWjSearch.Location = New System.Drawing.Point(542, 49)
        Me.btnWjSearch.Name = "btnWjSearch"
        Me.btnWjSearch.Size = New System.Drawing.Size(56, 20)
        Me.btnWjSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWjSearch.Symbol = ChrW(&HF007)
        Me.btnWjSearch.SymbolColor = System.Drawing.Color.White
        Me.btnWjSearch.SymbolSize = 12.0!
        Me.btnWjSearch.TabIndex = 540
        Me.btnWjSearch.TabStop = False
        Me.btnWjSearch.Text = "검색"
        Me.btnWjSearch.TextColor = System.Drawing.Color.White
        '
        'chkTe
        '
        Me.chkTe.AutoSize = True
        Me.chkTe.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTe.Location = New System.Drawing.Point(617, 49)
        Me.chkTe.Name = "chkTe"
        Me.chkTe.Size = New System.Drawing.Size(98, 19)
        Me.chkTe.TabIndex = 539
        Me.chkTe.Text = "퇴원환자포함"
        Me.chkTe.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX2.Location = New System.Drawing.Point(10, 19)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(72, 20)
        Me.LabelX2.TabIndex = 538
        Me.LabelX2.Text = "서식종류"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackColor = System.Drawing.Color.LightCoral
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(821, 21)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 48)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = ChrW(&HF00D)
        Me.btnExit.SymbolColor = System.Drawing.Color.White
        Me.btnExit.SymbolSize = 12.0!
        Me.btnExit.TabIndex = 537
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.White
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(732, 21)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(85, 48)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolColor = System.Drawing.Color.White
        Me.btnSearch.SymbolSize = 12.0!
        Me.btnSearch.TabIndex = 536
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        '
        'chkAllPeriod
        '
        Me.chkAllPeriod.AutoSize = True
        Me.chkAllPeriod.Checked = True
        Me.chkAllPeriod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllPeriod.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllPeriod.Location = New System.Drawing.Point(12, 47)
        Me.chkAllPeriod.Name = "chkAllPeriod"
        Me.chkAllPeriod.Size = New System.Drawing.Size(74, 19)
        Me.chkAllPeriod.TabIndex = 517
        Me.chkAllPeriod.Text = "전체기간"
        Me.chkAllPeriod.UseVisualStyleBackColor = True
        '
        'dtpListEymd
        '
        '
        '
        '
        Me.dtpListEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpListEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpListEymd.ButtonDropDown.Visible = True
        Me.dtpListEymd.IsPopupCalendarOpen = False
        Me.dtpListEymd.Location = New System.Drawing.Point(230, 47)
        '
        '
        '
        Me.dtpListEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpListEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.DisplayMonth = New Date(2019, 8, 19, 0, 0, 0, 0)
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpListEymd.Name = "dtpListEymd"
        Me.dtpListEymd.Size = New System.Drawing.Size(114, 22)
        Me.dtpListEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpListEymd.TabIndex = 515
        Me.dtpListEymd.Value = New Date(2019, 8, 19, 0, 0, 0, 0)
        '
        'dtpListSymd
        '
        '
        '
        '
        Me.dtpListSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpListSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpListSymd.ButtonDropDown.Visible = True
        Me.dtpListSymd.IsPopupCalendarOpen = False
        Me.dtpListSymd.Location = New System.Drawing.Point(90, 46)
        '
        '
        '
        Me.dtpListSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpListSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpListSymd.Name = "dtpListSymd"
        Me.dtpListSymd.Size = New System.Drawing.Size(114, 22)
        Me.dtpListSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpListSymd.TabIndex = 514
        Me.dtpListSymd.Value = New Date(2019, 8, 1, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(198, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 23)
        Me.Label1.TabIndex = 516
        Me.Label1.Text = "~"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(422, 49)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(114, 20)
        Me.txtSearch.TabIndex = 14
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX1.Location = New System.Drawing.Point(350, 48)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 20)
        Me.LabelX1.TabIndex = 13
        Me.LabelX1.Text = "환자검색"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelX11.Location = New System.Drawing.Point(378, 21)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(38, 20)
        Me.LabelX11.TabIndex = 12
        Me.LabelX11.Text = "병동"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 17
        Me.cmbBD.Location = New System.Drawing.Point(422, 19)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(93, 23)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmbBD.TabIndex = 11
        '
        'cmbCF
        '
        Me.cmbCF.DisplayMember = "Text"
        Me.cmbCF.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCF.FormattingEnabled = True
        Me.cmbCF.ItemHeight = 17
        Me.cmbCF.Location = New System.Drawing.Point(90, 17)
        Me.cmbCF.Name = "cmbCF"
        Me.cmbCF.Size = New System.Drawing.Size(155, 23)
        Me.cmbCF.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmbCF.TabIndex = 9
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.Pp_panel)
        Me.PanelControl2.Controls.Add(Me.sprList)
        Me.PanelControl2.Controls.Add(Me.pBar)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 84)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(928, 366)
        Me.PanelControl2.TabIndex = 1
        '
        'Pp_panel
        '
        Me.Pp_panel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Pp_panel.Appearance.BorderColor = System.Drawing.Color.Black
        Me.Pp_panel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pp_panel.Appearance.Options.UseBackColor = True
        Me.Pp_panel.Appearance.Options.UseBorderColor = True
        Me.Pp_panel.Appearance.Options.UseFont = True
        Me.Pp_panel.AppearanceCaption.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Pp_panel.AppearanceCaption.Options.UseFont = True
        Me.Pp_panel.AppearanceDescription.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Pp_panel.AppearanceDescription.Options.UseFont = True
        Me.Pp_panel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.Pp_panel.Caption = "잠시만 기다려주세요"
        Me.Pp_panel.CaptionToDescriptionDistance = 3
        Me.Pp_panel.Description = "조회중입니다..."
        Me.Pp_panel.Location = New System.Drawing.Point(367, 141)
        Me.Pp_panel.Name = "Pp_panel"
        Me.Pp_panel.Size = New System.Drawing.Size(246, 66)
        Me.Pp_panel.TabIndex = 2
        Me.Pp_panel.Visible = False
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "Book1, Sheet1"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Size = New System.Drawing.Size(928, 343)
        Me.sprList.TabIndex = 0
        Me.sprList_Sheet1.ColumnCount = 12
        Me.sprList_Sheet1.Columns.Get(0).Label = "서식종류"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "서식종류"
        Me.sprList_Sheet1.Columns.Get(0).Width = 150.0!
        Me.sprList_Sheet1.Columns.Get(1).Label = "작성일자"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "작성일자"
        Me.sprList_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(2).Label = "작성시간"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "작성시간"
        Me.sprList_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(4).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(5).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "성별"
        Me.sprList_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(7).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(8).Label = "입원일자"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(8).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(9).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(10).Label = "진료실"
        Me.sprList_Sheet1.Columns.Get(10).Tag = "진료실"
        Me.sprList_Sheet1.Columns.Get(10).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(11).Label = "code"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "code"
        '
        'pBar
        '
        Me.pBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pBar.Location = New System.Drawing.Point(0, 343)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(928, 23)
        Me.pBar.TabIndex = 1
        Me.pBar.Visible = False
        '
        'frmWriteList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 450)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWriteList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "공통서식 작성리스트"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dtpListEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpListSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbCF As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkAllPeriod As System.Windows.Forms.CheckBox
    Public WithEvents dtpListEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents dtpListSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkTe As System.Windows.Forms.CheckBox
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Public WithEvents btnWjSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Pp_panel As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
