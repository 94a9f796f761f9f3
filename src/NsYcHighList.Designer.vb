<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NsYcHighList
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NsYcHighList))
        Me.pnlBack = New DevExpress.XtraEditors.PanelControl()
        Me.sprNsYc = New FarPoint.Win.Spread.FpSpread(FarPoint.Win.Spread.LegacyBehaviors.None, resources.GetObject("pnlBack.Controls"))
        Me.sprNsYc_Sheet1 = Me.sprNsYc.GetSheet(0)
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnIbwonSearch = New DevComponents.DotNetBar.ButtonX()
        Me.chkPeriod2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPeriod1 = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpListEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpListSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkYC = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNS = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack.SuspendLayout()
        CType(Me.sprNsYc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.chkPeriod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpListEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpListSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBack
        '
        Me.pnlBack.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBack.Controls.Add(Me.sprNsYc)
        Me.pnlBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBack.Location = New System.Drawing.Point(0, 55)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(761, 395)
        Me.pnlBack.TabIndex = 0
        '
        'sprNsYc
        '
        Me.sprNsYc.AccessibleDescription = "Book1, Sheet1"
        Me.sprNsYc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprNsYc.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprNsYc.Location = New System.Drawing.Point(0, 0)
        Me.sprNsYc.Name = "sprNsYc"
        Me.sprNsYc.Size = New System.Drawing.Size(761, 395)
        Me.sprNsYc.TabIndex = 0
        Me.sprNsYc_Sheet1.ColumnCount = 7
        Me.sprNsYc_Sheet1.Columns.Get(0).Label = "병실"
        Me.sprNsYc_Sheet1.Columns.Get(0).Tag = "병실"
        Me.sprNsYc_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprNsYc_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprNsYc_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprNsYc_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprNsYc_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprNsYc_Sheet1.Columns.Get(3).Label = "구분"
        Me.sprNsYc_Sheet1.Columns.Get(3).Tag = "구분"
        Me.sprNsYc_Sheet1.Columns.Get(3).Width = 90.0!
        Me.sprNsYc_Sheet1.Columns.Get(4).Label = "점검표작성"
        Me.sprNsYc_Sheet1.Columns.Get(4).Tag = "점검표작성"
        Me.sprNsYc_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprNsYc_Sheet1.Columns.Get(5).Label = "입원일자"
        Me.sprNsYc_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprNsYc_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprNsYc_Sheet1.Columns.Get(6).Label = "퇴원일자"
        Me.sprNsYc_Sheet1.Columns.Get(6).Tag = "퇴원일자"
        Me.sprNsYc_Sheet1.Columns.Get(6).Width = 80.0!
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.btnIbwonSearch)
        Me.pnlTop.Controls.Add(Me.chkPeriod2)
        Me.pnlTop.Controls.Add(Me.chkPeriod1)
        Me.pnlTop.Controls.Add(Me.dtpListEymd)
        Me.pnlTop.Controls.Add(Me.dtpListSymd)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.chkYC)
        Me.pnlTop.Controls.Add(Me.chkNS)
        Me.pnlTop.Controls.Add(Me.chkAll)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(761, 55)
        Me.pnlTop.TabIndex = 1
        '
        'btnIbwonSearch
        '
        Me.btnIbwonSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIbwonSearch.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnIbwonSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIbwonSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnIbwonSearch.Location = New System.Drawing.Point(662, 12)
        Me.btnIbwonSearch.Name = "btnIbwonSearch"
        Me.btnIbwonSearch.Size = New System.Drawing.Size(87, 30)
        Me.btnIbwonSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIbwonSearch.SymbolColor = System.Drawing.Color.White
        Me.btnIbwonSearch.TabIndex = 519
        Me.btnIbwonSearch.TabStop = False
        Me.btnIbwonSearch.Text = "조회"
        Me.btnIbwonSearch.TextColor = System.Drawing.Color.White
        '
        'chkPeriod2
        '
        Me.chkPeriod2.Location = New System.Drawing.Point(335, 16)
        Me.chkPeriod2.Name = "chkPeriod2"
        Me.chkPeriod2.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPeriod2.Properties.Appearance.Options.UseFont = True
        Me.chkPeriod2.Properties.Caption = "기간"
        Me.chkPeriod2.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.chkPeriod2.Properties.RadioGroupIndex = 2
        Me.chkPeriod2.Size = New System.Drawing.Size(52, 20)
        Me.chkPeriod2.TabIndex = 518
        Me.chkPeriod2.TabStop = False
        '
        'chkPeriod1
        '
        Me.chkPeriod1.EditValue = True
        Me.chkPeriod1.Location = New System.Drawing.Point(277, 16)
        Me.chkPeriod1.Name = "chkPeriod1"
        Me.chkPeriod1.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPeriod1.Properties.Appearance.Options.UseFont = True
        Me.chkPeriod1.Properties.Caption = "당일"
        Me.chkPeriod1.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.chkPeriod1.Properties.RadioGroupIndex = 2
        Me.chkPeriod1.Size = New System.Drawing.Size(52, 20)
        Me.chkPeriod1.TabIndex = 517
        '
        'dtpListEymd
        '
        '
        '
        '
        Me.dtpListEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpListEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpListEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpListEymd.ButtonDropDown.Visible = True
        Me.dtpListEymd.Enabled = False
        Me.dtpListEymd.IsPopupCalendarOpen = False
        Me.dtpListEymd.Location = New System.Drawing.Point(531, 14)
        '
        '
        '
        Me.dtpListEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpListEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpListEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.DisplayMonth = New Date(2019, 8, 19, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpListEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpListEymd.Name = "dtpListEymd"
        Me.dtpListEymd.Size = New System.Drawing.Size(114, 22)
        Me.dtpListEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpListEymd.TabIndex = 515
        '
        'dtpListSymd
        '
        '
        '
        '
        Me.dtpListSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpListSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpListSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpListSymd.ButtonDropDown.Visible = True
        Me.dtpListSymd.Enabled = False
        Me.dtpListSymd.IsPopupCalendarOpen = False
        Me.dtpListSymd.Location = New System.Drawing.Point(393, 14)
        '
        '
        '
        Me.dtpListSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpListSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpListSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.DisplayMonth = New Date(2019, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtpListSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpListSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpListSymd.Name = "dtpListSymd"
        Me.dtpListSymd.Size = New System.Drawing.Size(114, 22)
        Me.dtpListSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpListSymd.TabIndex = 514
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(500, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 23)
        Me.Label1.TabIndex = 516
        Me.Label1.Text = "~"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkYC
        '
        Me.chkYC.Location = New System.Drawing.Point(139, 16)
        Me.chkYC.Name = "chkYC"
        Me.chkYC.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYC.Properties.Appearance.Options.UseFont = True
        Me.chkYC.Properties.Caption = "욕창"
        Me.chkYC.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.chkYC.Properties.RadioGroupIndex = 1
        Me.chkYC.Size = New System.Drawing.Size(52, 20)
        Me.chkYC.TabIndex = 2
        Me.chkYC.TabStop = False
        '
        'chkNS
        '
        Me.chkNS.Location = New System.Drawing.Point(81, 16)
        Me.chkNS.Name = "chkNS"
        Me.chkNS.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNS.Properties.Appearance.Options.UseFont = True
        Me.chkNS.Properties.Caption = "낙상"
        Me.chkNS.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.chkNS.Properties.RadioGroupIndex = 1
        Me.chkNS.Size = New System.Drawing.Size(52, 20)
        Me.chkNS.TabIndex = 1
        Me.chkNS.TabStop = False
        '
        'chkAll
        '
        Me.chkAll.EditValue = True
        Me.chkAll.Location = New System.Drawing.Point(23, 16)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAll.Properties.Appearance.Options.UseFont = True
        Me.chkAll.Properties.Caption = "전체"
        Me.chkAll.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2003
        Me.chkAll.Properties.RadioGroupIndex = 1
        Me.chkAll.Size = New System.Drawing.Size(52, 20)
        Me.chkAll.TabIndex = 0
        '
        'NsYcHighList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 450)
        Me.Controls.Add(Me.pnlBack)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "NsYcHighList"
        Me.Text = "낙상욕창 고위험군 리스트"
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack.ResumeLayout(False)
        CType(Me.sprNsYc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.chkPeriod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpListEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpListSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBack As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprNsYc As FarPoint.Win.Spread.FpSpread
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkYC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPeriod2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPeriod1 As DevExpress.XtraEditors.CheckEdit
    Public WithEvents dtpListEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents dtpListSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents btnIbwonSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprNsYc_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
