<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommonForm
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
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtByungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtDoctor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtIbymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.dtpWrYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblScoreAll = New DevComponents.DotNetBar.LabelX()
        Me.pnlPainScore = New DevComponents.DotNetBar.PanelEx()
        Me.lblScoreVas = New DevComponents.DotNetBar.LabelX()
        Me.lblScoreFPS = New DevComponents.DotNetBar.LabelX()
        Me.lblScoreFLACC = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtSelectForm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnAddForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnWriteList = New DevComponents.DotNetBar.ButtonX()
        Me.btnHMChange = New DevComponents.DotNetBar.ButtonX()
        Me.btnYewe = New DevComponents.DotNetBar.ButtonX()
        Me.btnDoctorSign = New DevComponents.DotNetBar.ButtonX()
        Me.btnPop = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.pnlIbwon = New DevExpress.XtraEditors.PanelControl()
        Me.cmbListSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnIbwonSearch = New DevComponents.DotNetBar.ButtonX()
        Me.sprIbwon = New FarPoint.Win.Spread.FpSpread()
        Me.sprIbwon_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btnWeraeSearch = New DevComponents.DotNetBar.ButtonX()
        Me.sprWerae = New FarPoint.Win.Spread.FpSpread()
        Me.sprWerae_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlHistory = New DevExpress.XtraEditors.PanelControl()
        Me.cmbPformkind = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpPformSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpPformEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkPformAll = New System.Windows.Forms.CheckBox()
        Me.btnPForm = New DevComponents.DotNetBar.ButtonX()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabForm = New DevComponents.DotNetBar.TabControl()
        Me.tcp1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci7 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tcp8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tci8 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbwon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpWrYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPformSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPformEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprIbwon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprIbwon_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprWerae, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprWerae_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlPainScore.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlIbwon.SuspendLayout()
        Me.pnlHistory.SuspendLayout()
        Me.TabForm.SuspendLayout()
        Me.tcp1.SuspendLayout()
        Me.tcp2.SuspendLayout()
        Me.tcp3.SuspendLayout()
        Me.tcp4.SuspendLayout()
        Me.tcp5.SuspendLayout()
        Me.tcp6.SuspendLayout()
        Me.tcp7.SuspendLayout()
        Me.tcp8.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.LabelX1)
        Me.pnlTop.Controls.Add(Me.txtChart)
        Me.pnlTop.Controls.Add(Me.LabelX2)
        Me.pnlTop.Controls.Add(Me.txtSuname)
        Me.pnlTop.Controls.Add(Me.LabelX3)
        Me.pnlTop.Controls.Add(Me.txtSex)
        Me.pnlTop.Controls.Add(Me.LabelX4)
        Me.pnlTop.Controls.Add(Me.txtAge)
        Me.pnlTop.Controls.Add(Me.LabelX5)
        Me.pnlTop.Controls.Add(Me.txtByungsil)
        Me.pnlTop.Controls.Add(Me.LabelX6)
        Me.pnlTop.Controls.Add(Me.txtDoctor)
        Me.pnlTop.Controls.Add(Me.LabelX7)
        Me.pnlTop.Controls.Add(Me.txtIbymd)
        Me.pnlTop.Controls.Add(Me.LabelX8)
        Me.pnlTop.Controls.Add(Me.dtpWrYmd)
        Me.pnlTop.Controls.Add(Me.lblScoreAll)
        Me.pnlTop.Controls.Add(Me.pnlPainScore)
        Me.pnlTop.Controls.Add(Me.LabelX9)
        Me.pnlTop.Controls.Add(Me.txtSelectForm)
        Me.pnlTop.Controls.Add(Me.btnAddForm)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.btnDelete)
        Me.pnlTop.Controls.Add(Me.btnWriteList)
        Me.pnlTop.Controls.Add(Me.btnHMChange)
        Me.pnlTop.Controls.Add(Me.btnYewe)
        Me.pnlTop.Controls.Add(Me.btnDoctorSign)
        Me.pnlTop.Controls.Add(Me.btnPop)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1440, 90)
        Me.pnlTop.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.Location = New System.Drawing.Point(4, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(70, 22)
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtChart.Location = New System.Drawing.Point(78, 8)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(80, 22)
        Me.txtChart.TabIndex = 1
        Me.txtChart.TabStop = False
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.Location = New System.Drawing.Point(164, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(50, 22)
        Me.LabelX2.Text = "수진자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSuname
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtSuname.Location = New System.Drawing.Point(218, 8)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(80, 22)
        Me.txtSuname.TabIndex = 2
        Me.txtSuname.TabStop = False
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX3.Location = New System.Drawing.Point(304, 8)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(40, 22)
        Me.LabelX3.Text = "성별"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSex
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtSex.Location = New System.Drawing.Point(348, 8)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(30, 22)
        Me.txtSex.TabIndex = 3
        Me.txtSex.TabStop = False
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.Location = New System.Drawing.Point(384, 8)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(40, 22)
        Me.LabelX4.Text = "나이"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtAge
        '
        Me.txtAge.Border.Class = "TextBoxBorder"
        Me.txtAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAge.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtAge.Location = New System.Drawing.Point(428, 8)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(40, 22)
        Me.txtAge.TabIndex = 4
        Me.txtAge.TabStop = False
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX5.Location = New System.Drawing.Point(474, 8)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(40, 22)
        Me.LabelX5.Text = "병실"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtByungsil
        '
        Me.txtByungsil.Border.Class = "TextBoxBorder"
        Me.txtByungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtByungsil.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtByungsil.Location = New System.Drawing.Point(518, 8)
        Me.txtByungsil.Name = "txtByungsil"
        Me.txtByungsil.ReadOnly = True
        Me.txtByungsil.Size = New System.Drawing.Size(60, 22)
        Me.txtByungsil.TabIndex = 5
        Me.txtByungsil.TabStop = False
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.Location = New System.Drawing.Point(584, 8)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(50, 22)
        Me.LabelX6.Text = "담당의"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDoctor
        '
        Me.txtDoctor.Border.Class = "TextBoxBorder"
        Me.txtDoctor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDoctor.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtDoctor.Location = New System.Drawing.Point(638, 8)
        Me.txtDoctor.Name = "txtDoctor"
        Me.txtDoctor.ReadOnly = True
        Me.txtDoctor.Size = New System.Drawing.Size(80, 22)
        Me.txtDoctor.TabIndex = 6
        Me.txtDoctor.TabStop = False
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX7.Location = New System.Drawing.Point(724, 8)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 22)
        Me.LabelX7.Text = "입원일자"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtIbymd
        '
        Me.txtIbymd.Border.Class = "TextBoxBorder"
        Me.txtIbymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtIbymd.Location = New System.Drawing.Point(793, 8)
        Me.txtIbymd.Name = "txtIbymd"
        Me.txtIbymd.ReadOnly = True
        Me.txtIbymd.Size = New System.Drawing.Size(85, 22)
        Me.txtIbymd.TabIndex = 7
        Me.txtIbymd.TabStop = False
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX8.Location = New System.Drawing.Point(440, 42)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 22)
        Me.LabelX8.Text = "작성일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpWrYmd
        '
        Me.dtpWrYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpWrYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpWrYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpWrYmd.ButtonDropDown.Visible = True
        Me.dtpWrYmd.CustomFormat = "yyyy-MM-dd"
        Me.dtpWrYmd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpWrYmd.IsPopupCalendarOpen = False
        Me.dtpWrYmd.Location = New System.Drawing.Point(509, 42)
        Me.dtpWrYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpWrYmd.Name = "dtpWrYmd"
        Me.dtpWrYmd.Size = New System.Drawing.Size(110, 22)
        Me.dtpWrYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpWrYmd.TabIndex = 8
        '
        'lblScoreAll
        '
        Me.lblScoreAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScoreAll.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblScoreAll.ForeColor = System.Drawing.Color.Red
        Me.lblScoreAll.Location = New System.Drawing.Point(8, 38)
        Me.lblScoreAll.Name = "lblScoreAll"
        Me.lblScoreAll.Size = New System.Drawing.Size(420, 48)
        Me.lblScoreAll.TabIndex = 0
        '
        'pnlPainScore
        '
        Me.pnlPainScore.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPainScore.Controls.Add(Me.lblScoreVas)
        Me.pnlPainScore.Controls.Add(Me.lblScoreFPS)
        Me.pnlPainScore.Controls.Add(Me.lblScoreFLACC)
        Me.pnlPainScore.Location = New System.Drawing.Point(8, 38)
        Me.pnlPainScore.Name = "pnlPainScore"
        Me.pnlPainScore.Size = New System.Drawing.Size(420, 28)
        Me.pnlPainScore.TabIndex = 0
        Me.pnlPainScore.Visible = False
        '
        'lblScoreVas
        '
        Me.lblScoreVas.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScoreVas.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblScoreVas.ForeColor = System.Drawing.Color.Red
        Me.lblScoreVas.Location = New System.Drawing.Point(0, 0)
        Me.lblScoreVas.Name = "lblScoreVas"
        Me.lblScoreVas.Size = New System.Drawing.Size(138, 28)
        Me.lblScoreVas.TabIndex = 0
        '
        'lblScoreFPS
        '
        Me.lblScoreFPS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScoreFPS.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblScoreFPS.ForeColor = System.Drawing.Color.Red
        Me.lblScoreFPS.Location = New System.Drawing.Point(140, 0)
        Me.lblScoreFPS.Name = "lblScoreFPS"
        Me.lblScoreFPS.Size = New System.Drawing.Size(138, 28)
        Me.lblScoreFPS.TabIndex = 0
        '
        'lblScoreFLACC
        '
        Me.lblScoreFLACC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScoreFLACC.Font = New System.Drawing.Font("굴림", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblScoreFLACC.ForeColor = System.Drawing.Color.Red
        Me.lblScoreFLACC.Location = New System.Drawing.Point(280, 0)
        Me.lblScoreFLACC.Name = "lblScoreFLACC"
        Me.lblScoreFLACC.Size = New System.Drawing.Size(138, 28)
        Me.lblScoreFLACC.TabIndex = 0
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX9.Location = New System.Drawing.Point(625, 42)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 22)
        Me.LabelX9.Text = "추가서식"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSelectForm
        '
        Me.txtSelectForm.Border.Class = "TextBoxBorder"
        Me.txtSelectForm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSelectForm.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtSelectForm.Location = New System.Drawing.Point(694, 42)
        Me.txtSelectForm.Name = "txtSelectForm"
        Me.txtSelectForm.ReadOnly = True
        Me.txtSelectForm.Size = New System.Drawing.Size(70, 22)
        Me.txtSelectForm.TabIndex = 9
        Me.txtSelectForm.TabStop = False
        '
        'btnAddForm
        '
        Me.btnAddForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddForm.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnAddForm.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAddForm.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAddForm.Location = New System.Drawing.Point(768, 41)
        Me.btnAddForm.Name = "btnAddForm"
        Me.btnAddForm.Size = New System.Drawing.Size(80, 24)
        Me.btnAddForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAddForm.TabIndex = 10
        Me.btnAddForm.TabStop = False
        Me.btnAddForm.Text = "서식열기"
        Me.btnAddForm.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(1000, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(60, 56)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.TabIndex = 11
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.White
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.BackColor = System.Drawing.Color.IndianRed
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(938, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(60, 56)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete.TabIndex = 18
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.White
        '
        'btnWriteList
        '
        Me.btnWriteList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWriteList.BackColor = System.Drawing.Color.SteelBlue
        Me.btnWriteList.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnWriteList.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnWriteList.Location = New System.Drawing.Point(1062, 8)
        Me.btnWriteList.Name = "btnWriteList"
        Me.btnWriteList.Size = New System.Drawing.Size(60, 56)
        Me.btnWriteList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWriteList.TabIndex = 12
        Me.btnWriteList.TabStop = False
        Me.btnWriteList.Text = "작성리스트"
        Me.btnWriteList.TextColor = System.Drawing.Color.White
        '
        'btnHMChange
        '
        Me.btnHMChange.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHMChange.BackColor = System.Drawing.Color.SteelBlue
        Me.btnHMChange.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHMChange.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnHMChange.Location = New System.Drawing.Point(1124, 8)
        Me.btnHMChange.Name = "btnHMChange"
        Me.btnHMChange.Size = New System.Drawing.Size(60, 56)
        Me.btnHMChange.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHMChange.TabIndex = 13
        Me.btnHMChange.TabStop = False
        Me.btnHMChange.Text = "항목변경"
        Me.btnHMChange.TextColor = System.Drawing.Color.White
        '
        'btnYewe
        '
        Me.btnYewe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYewe.BackColor = System.Drawing.Color.SteelBlue
        Me.btnYewe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnYewe.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnYewe.Location = New System.Drawing.Point(1186, 8)
        Me.btnYewe.Name = "btnYewe"
        Me.btnYewe.Size = New System.Drawing.Size(60, 56)
        Me.btnYewe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnYewe.TabIndex = 14
        Me.btnYewe.TabStop = False
        Me.btnYewe.Text = "예외항목"
        Me.btnYewe.TextColor = System.Drawing.Color.White
        '
        'btnDoctorSign
        '
        Me.btnDoctorSign.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDoctorSign.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDoctorSign.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDoctorSign.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDoctorSign.Location = New System.Drawing.Point(1248, 8)
        Me.btnDoctorSign.Name = "btnDoctorSign"
        Me.btnDoctorSign.Size = New System.Drawing.Size(60, 56)
        Me.btnDoctorSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDoctorSign.TabIndex = 15
        Me.btnDoctorSign.TabStop = False
        Me.btnDoctorSign.Text = "의사서명"
        Me.btnDoctorSign.TextColor = System.Drawing.Color.White
        '
        'btnPop
        '
        Me.btnPop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPop.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPop.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPop.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPop.Location = New System.Drawing.Point(1310, 8)
        Me.btnPop.Name = "btnPop"
        Me.btnPop.Size = New System.Drawing.Size(60, 56)
        Me.btnPop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPop.TabIndex = 16
        Me.btnPop.TabStop = False
        Me.btnPop.Text = "새창"
        Me.btnPop.TextColor = System.Drawing.Color.White
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackColor = System.Drawing.Color.LightCoral
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(1372, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(60, 56)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 17
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.White
        '
        'pnlLeft
        '
        Me.pnlLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLeft.Controls.Add(Me.pnlHistory)
        Me.pnlLeft.Controls.Add(Me.pnlIbwon)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 90)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(300, 810)
        Me.pnlLeft.TabIndex = 0
        '
        'pnlIbwon
        '
        Me.pnlIbwon.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbwon.Controls.Add(Me.cmbListSearch)
        Me.pnlIbwon.Controls.Add(Me.btnIbwonSearch)
        Me.pnlIbwon.Controls.Add(Me.sprIbwon)
        Me.pnlIbwon.Controls.Add(Me.btnWeraeSearch)
        Me.pnlIbwon.Controls.Add(Me.sprWerae)
        Me.pnlIbwon.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIbwon.Location = New System.Drawing.Point(0, 0)
        Me.pnlIbwon.Name = "pnlIbwon"
        Me.pnlIbwon.Size = New System.Drawing.Size(300, 472)
        Me.pnlIbwon.TabIndex = 0
        '
        'cmbListSearch
        '
        Me.cmbListSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListSearch.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cmbListSearch.Location = New System.Drawing.Point(5, 5)
        Me.cmbListSearch.Name = "cmbListSearch"
        Me.cmbListSearch.Size = New System.Drawing.Size(185, 23)
        Me.cmbListSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbListSearch.TabIndex = 0
        '
        'btnIbwonSearch
        '
        Me.btnIbwonSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIbwonSearch.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnIbwonSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIbwonSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnIbwonSearch.Location = New System.Drawing.Point(194, 4)
        Me.btnIbwonSearch.Name = "btnIbwonSearch"
        Me.btnIbwonSearch.Size = New System.Drawing.Size(100, 25)
        Me.btnIbwonSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIbwonSearch.TabIndex = 1
        Me.btnIbwonSearch.TabStop = False
        Me.btnIbwonSearch.Text = "재원조회"
        Me.btnIbwonSearch.TextColor = System.Drawing.Color.White
        '
        'sprIbwon
        '
        Me.sprIbwon.AccessibleDescription = "sprIbwon, Sheet1"
        Me.sprIbwon.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprIbwon.Location = New System.Drawing.Point(5, 34)
        Me.sprIbwon.Name = "sprIbwon"
        Me.sprIbwon.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprIbwon_Sheet1})
        Me.sprIbwon.Size = New System.Drawing.Size(290, 200)
        Me.sprIbwon.TabIndex = 0
        '
        'sprIbwon_Sheet1
        '
        Me.sprIbwon_Sheet1.Reset()
        Me.sprIbwon_Sheet1.SheetName = "Sheet1"
        Me.sprIbwon_Sheet1.ColumnCount = 6
        Me.sprIbwon_Sheet1.RowCount = 0
        Me.sprIbwon_Sheet1.RowHeader.ColumnCount = 0
        Me.sprIbwon_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(0).Label = "병실"
        Me.sprIbwon_Sheet1.Columns.Get(0).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(0).Tag = "병실"
        Me.sprIbwon_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprIbwon_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprIbwon_Sheet1.Columns.Get(1).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprIbwon_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprIbwon_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprIbwon_Sheet1.Columns.Get(2).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.sprIbwon_Sheet1.Columns.Get(2).Width = 64.0!
        Me.sprIbwon_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(3).Label = "성별"
        Me.sprIbwon_Sheet1.Columns.Get(3).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(3).Tag = "성별"
        Me.sprIbwon_Sheet1.Columns.Get(3).Width = 34.0!
        Me.sprIbwon_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprIbwon_Sheet1.Columns.Get(4).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprIbwon_Sheet1.Columns.Get(4).Width = 34.0!
        Me.sprIbwon_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprIbwon_Sheet1.Columns.Get(5).Label = "입원일자"
        Me.sprIbwon_Sheet1.Columns.Get(5).Locked = True
        Me.sprIbwon_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprIbwon_Sheet1.Columns.Get(5).Width = 76.0!
        Me.sprIbwon_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprIbwon_Sheet1.Rows.Default.Height = 22.0!
        Me.sprIbwon_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'btnWeraeSearch
        '
        Me.btnWeraeSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWeraeSearch.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnWeraeSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnWeraeSearch.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnWeraeSearch.Location = New System.Drawing.Point(194, 238)
        Me.btnWeraeSearch.Name = "btnWeraeSearch"
        Me.btnWeraeSearch.Size = New System.Drawing.Size(100, 25)
        Me.btnWeraeSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWeraeSearch.TabIndex = 2
        Me.btnWeraeSearch.TabStop = False
        Me.btnWeraeSearch.Text = "외래조회"
        Me.btnWeraeSearch.TextColor = System.Drawing.Color.White
        '
        'sprWerae
        '
        Me.sprWerae.AccessibleDescription = "sprWerae, Sheet1"
        Me.sprWerae.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprWerae.Location = New System.Drawing.Point(5, 268)
        Me.sprWerae.Name = "sprWerae"
        Me.sprWerae.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprWerae_Sheet1})
        Me.sprWerae.Size = New System.Drawing.Size(290, 200)
        Me.sprWerae.TabIndex = 3
        '
        'sprWerae_Sheet1
        '
        Me.sprWerae_Sheet1.Reset()
        Me.sprWerae_Sheet1.SheetName = "Sheet1"
        Me.sprWerae_Sheet1.ColumnCount = 6
        Me.sprWerae_Sheet1.RowCount = 0
        Me.sprWerae_Sheet1.RowHeader.ColumnCount = 0
        Me.sprWerae_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprWerae_Sheet1.Columns.Get(0).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprWerae_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprWerae_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(1).Label = "수진자"
        Me.sprWerae_Sheet1.Columns.Get(1).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(1).Tag = "수진자"
        Me.sprWerae_Sheet1.Columns.Get(1).Width = 64.0!
        Me.sprWerae_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(2).Label = "성"
        Me.sprWerae_Sheet1.Columns.Get(2).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(2).Tag = "성"
        Me.sprWerae_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprWerae_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(3).Label = "나이"
        Me.sprWerae_Sheet1.Columns.Get(3).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(3).Tag = "나이"
        Me.sprWerae_Sheet1.Columns.Get(3).Width = 34.0!
        Me.sprWerae_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(4).Label = "유형"
        Me.sprWerae_Sheet1.Columns.Get(4).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(4).Tag = "유형"
        Me.sprWerae_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprWerae_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWerae_Sheet1.Columns.Get(5).Label = "진료실"
        Me.sprWerae_Sheet1.Columns.Get(5).Locked = True
        Me.sprWerae_Sheet1.Columns.Get(5).Tag = "진료실"
        Me.sprWerae_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprWerae_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprWerae_Sheet1.Rows.Default.Height = 22.0!
        Me.sprWerae_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'pnlHistory
        '
        Me.pnlHistory.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlHistory.Controls.Add(Me.cmbPformkind)
        Me.pnlHistory.Controls.Add(Me.dtpPformSymd)
        Me.pnlHistory.Controls.Add(Me.dtpPformEymd)
        Me.pnlHistory.Controls.Add(Me.chkPformAll)
        Me.pnlHistory.Controls.Add(Me.btnPForm)
        Me.pnlHistory.Controls.Add(Me.sprHistory)
        Me.pnlHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHistory.Location = New System.Drawing.Point(0, 472)
        Me.pnlHistory.Name = "pnlHistory"
        Me.pnlHistory.Size = New System.Drawing.Size(300, 338)
        Me.pnlHistory.TabIndex = 0
        '
        'cmbPformkind
        '
        Me.cmbPformkind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPformkind.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.cmbPformkind.Location = New System.Drawing.Point(5, 5)
        Me.cmbPformkind.Name = "cmbPformkind"
        Me.cmbPformkind.Size = New System.Drawing.Size(289, 23)
        Me.cmbPformkind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbPformkind.TabIndex = 0
        '
        'dtpPformSymd
        '
        Me.dtpPformSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPformSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPformSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPformSymd.ButtonDropDown.Visible = True
        Me.dtpPformSymd.CustomFormat = "yyyy-MM-dd"
        Me.dtpPformSymd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpPformSymd.IsPopupCalendarOpen = False
        Me.dtpPformSymd.Location = New System.Drawing.Point(5, 33)
        Me.dtpPformSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpPformSymd.Name = "dtpPformSymd"
        Me.dtpPformSymd.Size = New System.Drawing.Size(105, 22)
        Me.dtpPformSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpPformSymd.TabIndex = 1
        '
        'dtpPformEymd
        '
        Me.dtpPformEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPformEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPformEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPformEymd.ButtonDropDown.Visible = True
        Me.dtpPformEymd.CustomFormat = "yyyy-MM-dd"
        Me.dtpPformEymd.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpPformEymd.IsPopupCalendarOpen = False
        Me.dtpPformEymd.Location = New System.Drawing.Point(114, 33)
        Me.dtpPformEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpPformEymd.Name = "dtpPformEymd"
        Me.dtpPformEymd.Size = New System.Drawing.Size(105, 22)
        Me.dtpPformEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.dtpPformEymd.TabIndex = 2
        '
        'chkPformAll
        '
        Me.chkPformAll.AutoSize = True
        Me.chkPformAll.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.chkPformAll.Location = New System.Drawing.Point(226, 35)
        Me.chkPformAll.Name = "chkPformAll"
        Me.chkPformAll.Size = New System.Drawing.Size(50, 19)
        Me.chkPformAll.TabIndex = 3
        Me.chkPformAll.Text = "전체"
        Me.chkPformAll.UseVisualStyleBackColor = True
        '
        'btnPForm
        '
        Me.btnPForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPForm.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnPForm.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPForm.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPForm.Location = New System.Drawing.Point(5, 60)
        Me.btnPForm.Name = "btnPForm"
        Me.btnPForm.Size = New System.Drawing.Size(289, 25)
        Me.btnPForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPForm.TabIndex = 4
        Me.btnPForm.TabStop = False
        Me.btnPForm.Text = "작성이력 조회"
        Me.btnPForm.TextColor = System.Drawing.Color.White
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = "sprHistory, Sheet1"
        Me.sprHistory.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprHistory.Location = New System.Drawing.Point(5, 90)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1})
        Me.sprHistory.Size = New System.Drawing.Size(290, 242)
        Me.sprHistory.TabIndex = 0
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "Sheet1"
        Me.sprHistory_Sheet1.ColumnCount = 10
        Me.sprHistory_Sheet1.RowCount = 0
        Me.sprHistory_Sheet1.RowHeader.ColumnCount = 0
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprHistory_Sheet1.Columns.Get(0).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 78.0!
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "작성시간"
        Me.sprHistory_Sheet1.Columns.Get(1).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(1).Tag = "작성시간"
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 68.0!
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "서식명칭"
        Me.sprHistory_Sheet1.Columns.Get(2).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(2).Tag = "서식명칭"
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 120.0!
        Me.sprHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Label = "작성자"
        Me.sprHistory_Sheet1.Columns.Get(3).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(3).Tag = "작성자"
        Me.sprHistory_Sheet1.Columns.Get(3).Width = 60.0!
        Me.sprHistory_Sheet1.Columns.Get(4).CellType = CheckBoxCellType1
        Me.sprHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Label = "완료"
        Me.sprHistory_Sheet1.Columns.Get(4).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(4).Tag = "완료"
        Me.sprHistory_Sheet1.Columns.Get(4).Width = 36.0!
        Me.sprHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Label = "외입"
        Me.sprHistory_Sheet1.Columns.Get(5).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(5).Tag = "외입"
        Me.sprHistory_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Label = "입원일자"
        Me.sprHistory_Sheet1.Columns.Get(6).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprHistory_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprHistory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Label = "유형"
        Me.sprHistory_Sheet1.Columns.Get(7).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(7).Tag = "유형"
        Me.sprHistory_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(8).Label = "서식구분"
        Me.sprHistory_Sheet1.Columns.Get(8).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(8).Tag = "서식구분"
        Me.sprHistory_Sheet1.Columns.Get(8).Visible = False
        Me.sprHistory_Sheet1.Columns.Get(8).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(9).Label = "auto"
        Me.sprHistory_Sheet1.Columns.Get(9).Locked = True
        Me.sprHistory_Sheet1.Columns.Get(9).Tag = "auto"
        Me.sprHistory_Sheet1.Columns.Get(9).Visible = False
        Me.sprHistory_Sheet1.Columns.Get(9).Width = 40.0!
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprHistory_Sheet1.Rows.Default.Height = 22.0!
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'TabForm
        '
        Me.TabForm.CanReorderTabs = False
        Me.TabForm.Controls.Add(Me.tcp1)
        Me.TabForm.Controls.Add(Me.tcp2)
        Me.TabForm.Controls.Add(Me.tcp3)
        Me.TabForm.Controls.Add(Me.tcp4)
        Me.TabForm.Controls.Add(Me.tcp5)
        Me.TabForm.Controls.Add(Me.tcp6)
        Me.TabForm.Controls.Add(Me.tcp7)
        Me.TabForm.Controls.Add(Me.tcp8)
        Me.TabForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabForm.Location = New System.Drawing.Point(300, 90)
        Me.TabForm.Name = "TabForm"
        Me.TabForm.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabForm.SelectedTabIndex = 0
        Me.TabForm.Size = New System.Drawing.Size(1140, 810)
        Me.TabForm.TabIndex = 2
        Me.TabForm.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabForm.Tabs.Add(Me.tci1)
        Me.TabForm.Tabs.Add(Me.tci2)
        Me.TabForm.Tabs.Add(Me.tci3)
        Me.TabForm.Tabs.Add(Me.tci4)
        Me.TabForm.Tabs.Add(Me.tci5)
        Me.TabForm.Tabs.Add(Me.tci6)
        Me.TabForm.Tabs.Add(Me.tci7)
        Me.TabForm.Tabs.Add(Me.tci8)
        '
        'tcp1
        '
        Me.tcp1.AutoScroll = True
        Me.tcp1.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp1.Location = New System.Drawing.Point(0, 26)
        Me.tcp1.Name = "tcp1"
        Me.tcp1.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp1.Size = New System.Drawing.Size(1140, 784)
        Me.tcp1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp1.Style.GradientAngle = 90
        Me.tcp1.TabIndex = 1
        Me.tcp1.TabItem = Me.tci1
        '
        'tci1
        '
        Me.tci1.AttachedControl = Me.tcp1
        Me.tci1.Name = "tci1"
        Me.tci1.Text = "낙상위험도"
        '
        'tcp2
        '
        Me.tcp2.AutoScroll = True
        Me.tcp2.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp2.Location = New System.Drawing.Point(0, 26)
        Me.tcp2.Name = "tcp2"
        Me.tcp2.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp2.Size = New System.Drawing.Size(1140, 784)
        Me.tcp2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp2.Style.GradientAngle = 90
        Me.tcp2.TabIndex = 2
        Me.tcp2.TabItem = Me.tci2
        '
        'tci2
        '
        Me.tci2.AttachedControl = Me.tcp2
        Me.tci2.Name = "tci2"
        Me.tci2.Text = "낙상사고"
        '
        'tcp3
        '
        Me.tcp3.AutoScroll = True
        Me.tcp3.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp3.Location = New System.Drawing.Point(0, 26)
        Me.tcp3.Name = "tcp3"
        Me.tcp3.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp3.Size = New System.Drawing.Size(1140, 784)
        Me.tcp3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp3.Style.GradientAngle = 90
        Me.tcp3.TabIndex = 3
        Me.tcp3.TabItem = Me.tci3
        '
        'tci3
        '
        Me.tci3.AttachedControl = Me.tcp3
        Me.tci3.Name = "tci3"
        Me.tci3.Text = "욕창위험도"
        '
        'tcp4
        '
        Me.tcp4.AutoScroll = True
        Me.tcp4.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp4.Location = New System.Drawing.Point(0, 26)
        Me.tcp4.Name = "tcp4"
        Me.tcp4.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp4.Size = New System.Drawing.Size(1140, 784)
        Me.tcp4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp4.Style.GradientAngle = 90
        Me.tcp4.TabIndex = 4
        Me.tcp4.TabItem = Me.tci4
        '
        'tci4
        '
        Me.tci4.AttachedControl = Me.tcp4
        Me.tci4.Name = "tci4"
        Me.tci4.Text = "통증"
        '
        'tcp5
        '
        Me.tcp5.AutoScroll = True
        Me.tcp5.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp5.Location = New System.Drawing.Point(0, 26)
        Me.tcp5.Name = "tcp5"
        Me.tcp5.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp5.Size = New System.Drawing.Size(1140, 784)
        Me.tcp5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp5.Style.GradientAngle = 90
        Me.tcp5.TabIndex = 5
        Me.tcp5.TabItem = Me.tci5
        '
        'tci5
        '
        Me.tci5.AttachedControl = Me.tcp5
        Me.tci5.Name = "tci5"
        Me.tci5.Text = "MMSE"
        '
        'tcp6
        '
        Me.tcp6.AutoScroll = True
        Me.tcp6.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp6.Location = New System.Drawing.Point(0, 26)
        Me.tcp6.Name = "tcp6"
        Me.tcp6.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp6.Size = New System.Drawing.Size(1140, 784)
        Me.tcp6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp6.Style.GradientAngle = 90
        Me.tcp6.TabIndex = 6
        Me.tcp6.TabItem = Me.tci6
        '
        'tci6
        '
        Me.tci6.AttachedControl = Me.tcp6
        Me.tci6.Name = "tci6"
        Me.tci6.Text = "GDS"
        '
        'tcp7
        '
        Me.tcp7.AutoScroll = True
        Me.tcp7.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp7.Location = New System.Drawing.Point(0, 26)
        Me.tcp7.Name = "tcp7"
        Me.tcp7.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp7.Size = New System.Drawing.Size(1140, 784)
        Me.tcp7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp7.Style.GradientAngle = 90
        Me.tcp7.TabIndex = 7
        Me.tcp7.TabItem = Me.tci7
        '
        'tci7
        '
        Me.tci7.AttachedControl = Me.tcp7
        Me.tci7.Name = "tci7"
        Me.tci7.Text = "CDR"
        '
        'tcp8
        '
        Me.tcp8.AutoScroll = True
        Me.tcp8.DisabledBackColor = System.Drawing.Color.Empty
        Me.tcp8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcp8.Location = New System.Drawing.Point(0, 26)
        Me.tcp8.Name = "tcp8"
        Me.tcp8.Padding = New System.Windows.Forms.Padding(1)
        Me.tcp8.Size = New System.Drawing.Size(1140, 784)
        Me.tcp8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tcp8.Style.GradientAngle = 90
        Me.tcp8.TabIndex = 8
        Me.tcp8.TabItem = Me.tci8
        '
        'tci8
        '
        Me.tci8.AttachedControl = Me.tcp8
        Me.tci8.Name = "tci8"
        Me.tci8.Text = "중증도"
        '
        'frmCommonForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1440, 900)
        Me.Controls.Add(Me.TabForm)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmCommonForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "공통서식"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbwon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpWrYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPformSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPformEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprIbwon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprIbwon_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprWerae, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprWerae_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlPainScore.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlIbwon.ResumeLayout(False)
        Me.pnlHistory.ResumeLayout(False)
        Me.TabForm.ResumeLayout(False)
        Me.tcp1.ResumeLayout(False)
        Me.tcp2.ResumeLayout(False)
        Me.tcp3.ResumeLayout(False)
        Me.tcp4.ResumeLayout(False)
        Me.tcp5.ResumeLayout(False)
        Me.tcp6.ResumeLayout(False)
        Me.tcp7.ResumeLayout(False)
        Me.tcp8.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.pnlHistory.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtAge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtByungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDoctor As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIbymd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpWrYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents lblScoreAll As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlPainScore As DevComponents.DotNetBar.PanelEx
    Public WithEvents lblScoreVas As DevComponents.DotNetBar.LabelX
    Public WithEvents lblScoreFPS As DevComponents.DotNetBar.LabelX
    Public WithEvents lblScoreFLACC As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSelectForm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnAddForm As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWriteList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnHMChange As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnYewe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDoctorSign As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPop As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIbwon As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbListSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnIbwonSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprIbwon As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprIbwon_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnWeraeSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprWerae As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprWerae_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlHistory As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbPformkind As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpPformSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpPformEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkPformAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnPForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprHistory As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprHistory_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabForm As DevComponents.DotNetBar.TabControl
    Friend WithEvents tcp1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tcp8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tci8 As DevComponents.DotNetBar.TabItem
End Class
