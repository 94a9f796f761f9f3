<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoctorSign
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
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoctorSign))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.RbError = New System.Windows.Forms.RadioButton()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinryo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.dtiYmEnd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiYmStart = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.RbsignAll = New System.Windows.Forms.RadioButton()
        Me.RbNosign = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.fpMMSEDocSign = New FarPoint.Win.Spread.FpSpread()
        Me.fpMMSEDocSign_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.dtiYmEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.fpMMSEDocSign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpMMSEDocSign_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.ControlDark
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.RbError)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.cmbJinryo)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.Controls.Add(Me.btnDelete)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.LabelX15)
        Me.PanelEx1.Controls.Add(Me.dtiYmEnd)
        Me.PanelEx1.Controls.Add(Me.dtiYmStart)
        Me.PanelEx1.Controls.Add(Me.RbsignAll)
        Me.PanelEx1.Controls.Add(Me.RbNosign)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(755, 77)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'RbError
        '
        Me.RbError.AutoSize = True
        Me.RbError.Location = New System.Drawing.Point(131, 17)
        Me.RbError.Name = "RbError"
        Me.RbError.Size = New System.Drawing.Size(95, 16)
        Me.RbError.TabIndex = 522
        Me.RbError.Text = "서명오류서식"
        Me.RbError.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(373, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 521
        Me.LabelX1.Text = "진료실선택"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbJinryo
        '
        Me.cmbJinryo.DisplayMember = "Text"
        Me.cmbJinryo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinryo.FormattingEnabled = True
        Me.cmbJinryo.ItemHeight = 15
        Me.cmbJinryo.Location = New System.Drawing.Point(352, 43)
        Me.cmbJinryo.Name = "cmbJinryo"
        Me.cmbJinryo.Size = New System.Drawing.Size(96, 21)
        Me.cmbJinryo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJinryo.TabIndex = 520
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.BackColor = System.Drawing.Color.SteelBlue
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnClose.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnClose.Location = New System.Drawing.Point(676, 15)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 50)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnClose.SymbolColor = System.Drawing.Color.White
        Me.btnClose.TabIndex = 519
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "종료"
        Me.btnClose.TextColor = System.Drawing.Color.MistyRose
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnDelete.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(605, 15)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 50)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnDelete.SymbolColor = System.Drawing.Color.White
        Me.btnDelete.TabIndex = 518
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "서명삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(534, 15)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 50)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnSave.TabIndex = 517
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "서명처리"
        Me.btnSave.TextColor = System.Drawing.Color.Gold
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(463, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(70, 50)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnSearch.SymbolColor = System.Drawing.Color.White
        Me.btnSearch.TabIndex = 516
        Me.btnSearch.TabStop = False
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.LabelX15.ForeColor = System.Drawing.Color.Red
        Me.LabelX15.Location = New System.Drawing.Point(235, 46)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(96, 20)
        Me.LabelX15.TabIndex = 515
        Me.LabelX15.Text = "(기본조회 한달)"
        '
        'dtiYmEnd
        '
        Me.dtiYmEnd.AllowEmptyState = False
        '
        '
        '
        Me.dtiYmEnd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmEnd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmEnd.ButtonDropDown.Shortcut = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Down), DevComponents.DotNetBar.eShortcut)
        Me.dtiYmEnd.ButtonDropDown.Visible = True
        Me.dtiYmEnd.CustomFormat = "yyyy-MM"
        Me.dtiYmEnd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiYmEnd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmEnd.IsPopupCalendarOpen = False
        Me.dtiYmEnd.Location = New System.Drawing.Point(138, 44)
        '
        '
        '
        Me.dtiYmEnd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmEnd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmEnd.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmEnd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmEnd.MonthCalendar.DisplayMonth = New Date(2019, 10, 1, 0, 0, 0, 0)
        Me.dtiYmEnd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiYmEnd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmEnd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiYmEnd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmEnd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmEnd.Name = "dtiYmEnd"
        Me.dtiYmEnd.Size = New System.Drawing.Size(92, 21)
        Me.dtiYmEnd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiYmEnd.TabIndex = 19
        '
        'dtiYmStart
        '
        Me.dtiYmStart.AllowEmptyState = False
        '
        '
        '
        Me.dtiYmStart.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmStart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmStart.ButtonDropDown.Shortcut = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Down), DevComponents.DotNetBar.eShortcut)
        Me.dtiYmStart.ButtonDropDown.Visible = True
        Me.dtiYmStart.CustomFormat = "yyyy-MM"
        Me.dtiYmStart.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiYmStart.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmStart.IsPopupCalendarOpen = False
        Me.dtiYmStart.Location = New System.Drawing.Point(13, 44)
        '
        '
        '
        Me.dtiYmStart.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmStart.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmStart.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmStart.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmStart.MonthCalendar.DisplayMonth = New Date(2019, 10, 1, 0, 0, 0, 0)
        Me.dtiYmStart.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiYmStart.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmStart.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiYmStart.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmStart.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmStart.Name = "dtiYmStart"
        Me.dtiYmStart.Size = New System.Drawing.Size(92, 21)
        Me.dtiYmStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiYmStart.TabIndex = 18
        Me.dtiYmStart.Value = New Date(2020, 1, 1, 0, 0, 0, 0)
        '
        'RbsignAll
        '
        Me.RbsignAll.AutoSize = True
        Me.RbsignAll.Location = New System.Drawing.Point(13, 17)
        Me.RbsignAll.Name = "RbsignAll"
        Me.RbsignAll.Size = New System.Drawing.Size(47, 16)
        Me.RbsignAll.TabIndex = 1
        Me.RbsignAll.Text = "전체"
        Me.RbsignAll.UseVisualStyleBackColor = True
        '
        'RbNosign
        '
        Me.RbNosign.AutoSize = True
        Me.RbNosign.Checked = True
        Me.RbNosign.Location = New System.Drawing.Point(66, 17)
        Me.RbNosign.Name = "RbNosign"
        Me.RbNosign.Size = New System.Drawing.Size(59, 16)
        Me.RbNosign.TabIndex = 0
        Me.RbNosign.TabStop = True
        Me.RbNosign.Text = "미처리"
        Me.RbNosign.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(111, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 23)
        Me.Label1.TabIndex = 514
        Me.Label1.Text = "~"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.fpMMSEDocSign)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 77)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(755, 557)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 7
        '
        'fpMMSEDocSign
        '
        Me.fpMMSEDocSign.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.fpMMSEDocSign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fpMMSEDocSign.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.fpMMSEDocSign.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.fpMMSEDocSign.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.fpMMSEDocSign.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.fpMMSEDocSign.Location = New System.Drawing.Point(0, 0)
        Me.fpMMSEDocSign.Name = "fpMMSEDocSign"
        Me.fpMMSEDocSign.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.fpMMSEDocSign_Sheet1})
        Me.fpMMSEDocSign.Size = New System.Drawing.Size(755, 557)
        Me.fpMMSEDocSign.TabIndex = 0
        Me.fpMMSEDocSign.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.fpMMSEDocSign.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.fpMMSEDocSign.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'fpMMSEDocSign_Sheet1
        '
        Me.fpMMSEDocSign_Sheet1.Reset()
        Me.fpMMSEDocSign_Sheet1.SheetName = "Sheet1"
        Me.fpMMSEDocSign_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '손대지마시오!!
        Me.fpMMSEDocSign_Sheet1.ColumnCount = 12
        Me.fpMMSEDocSign_Sheet1.RowCount = 0
        Me.fpMMSEDocSign_Sheet1.ActiveColumnIndex = -1
        Me.fpMMSEDocSign_Sheet1.ActiveRowIndex = -1
        Me.fpMMSEDocSign_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "작성일자"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "작성시간"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진료실"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "유형"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "총점"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "MMSE 평가"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "작성자"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "확인의사명"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "auto"
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.ColumnHeader.Rows.Get(0).Height = 29.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.fpMMSEDocSign_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.fpMMSEDocSign_Sheet1.Columns.Get(0).Label = "C"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(0).Tag = "C"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(0).Width = 20.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(1).Label = "작성일자"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(1).Tag = "작성일자"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(1).Width = 85.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(2).Label = "작성시간"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(2).Tag = "작성시간"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(2).Width = 75.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(3).Width = 76.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.fpMMSEDocSign_Sheet1.Columns.Get(4).Label = "수진자명"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(4).Width = 73.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(5).Label = "진료실"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(5).Tag = "진료실"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(5).Width = 46.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(6).Label = "유형"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(6).Tag = "유형"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(6).Width = 38.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(7).Label = "총점"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(7).Tag = "총점"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(7).Width = 34.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.fpMMSEDocSign_Sheet1.Columns.Get(8).Label = "MMSE 평가"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(8).Tag = "평가"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(8).Width = 122.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.fpMMSEDocSign_Sheet1.Columns.Get(9).Label = "작성자"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(9).Tag = "작성자"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(9).Width = 68.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.fpMMSEDocSign_Sheet1.Columns.Get(10).Label = "확인의사명"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(10).Tag = "의사명"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.Columns.Get(10).Width = 69.0!
        Me.fpMMSEDocSign_Sheet1.Columns.Get(11).Label = "auto"
        Me.fpMMSEDocSign_Sheet1.Columns.Get(11).Tag = "auto"
        Me.fpMMSEDocSign_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.DefaultStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.Protect = True
        Me.fpMMSEDocSign_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.fpMMSEDocSign_Sheet1.RowHeader.Columns.Get(0).Width = 25.0!
        Me.fpMMSEDocSign_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.fpMMSEDocSign_Sheet1.SheetCornerStyle.Locked = False
        Me.fpMMSEDocSign_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpMMSEDocSign_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmDoctorSign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 634)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDoctorSign"
        Me.Text = "MMSE 의사 서명 일괄확인"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.dtiYmEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.fpMMSEDocSign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpMMSEDocSign_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RbsignAll As RadioButton
    Friend WithEvents RbNosign As RadioButton
    Friend WithEvents dtiYmStart As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiYmEnd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Public WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents fpMMSEDocSign As FarPoint.Win.Spread.FpSpread
    Friend WithEvents fpMMSEDocSign_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinryo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents RbError As RadioButton
End Class
