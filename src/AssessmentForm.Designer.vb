Partial Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtWeight = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtHeight = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnl1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnl2 = New DevComponents.DotNetBar.PanelEx()
        Me.chkConsc05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkConsc04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkConsc03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkConsc02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.chkConsc01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl3 = New DevComponents.DotNetBar.PanelEx()
        Me.chkActivity05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkActivity04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkActivity03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkActivity02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.chkActivity01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl4 = New DevComponents.DotNetBar.PanelEx()
        Me.txtBojo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkBojo02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.chkBojo01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl5 = New DevComponents.DotNetBar.PanelEx()
        Me.chkDanger14 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger13 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger12 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger11 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger10 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger09 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger01_C = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger01_B = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDanger01_A = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.chkDanger01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNsScore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNsScore02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNsScore01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.pnl6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtThreat = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.chkThreat05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThreat04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThreat03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkThreat02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.chkThreat01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel14 = New DevComponents.DotNetBar.PanelEx()
        Me.txtbdInjury = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkbdInjury08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkbdInjury02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.chkbdInjury01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel13 = New DevComponents.DotNetBar.PanelEx()
        Me.chkNsResult04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNsResult03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNsResult02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.chkNsResult01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel12 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNaksangjj = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNaksangjj04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNaksangjj03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNaksangjj02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.chkNaksangjj01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel11 = New DevComponents.DotNetBar.PanelEx()
        Me.chkGanhojj03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhojj02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkGanhojj01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.Panel10 = New DevComponents.DotNetBar.PanelEx()
        Me.chkNSYuhyung04_E = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung04_D = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung04_C = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung04_B = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.chkNSYuhyung04_A = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung01_E = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung01_D = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung01_C = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung01_B = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.chkNSYuhyung01_A = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl9 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNSYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNSYuhyung05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSYuhyung01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.pnl16 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNSsituation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.pnl15 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTreatment = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkTreatment06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTreatment05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTreatment04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTreatment03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTreatment02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTreatment01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.chkNSplace01 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.chkNSplace02 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSplace03 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSplace04 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSplace05 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl8 = New DevComponents.DotNetBar.PanelEx()
        Me.txtNSplace = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNSplace08 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSplace07 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNSplace06 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnl17 = New DevComponents.DotNetBar.PanelEx()
        Me.A2auto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.A2YMD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtbogoja = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.pb_sign = New System.Windows.Forms.PictureBox()
        Me.lblSign = New DevComponents.DotNetBar.LabelX()
        Me.pnl1.SuspendLayout()
        Me.pnl2.SuspendLayout()
        Me.pnl3.SuspendLayout()
        Me.pnl4.SuspendLayout()
        Me.pnl5.SuspendLayout()
        Me.pnl7.SuspendLayout()
        Me.pnl6.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnl9.SuspendLayout()
        Me.pnl16.SuspendLayout()
        Me.pnl15.SuspendLayout()
        Me.pnl8.SuspendLayout()
        Me.pnl17.SuspendLayout()
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(109, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "▣ 환자 관련 사항"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(120, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(95, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "1. 체중  /  신장  "
        '
        'txtWeight
        '
        Me.txtWeight.Border.Class = "TextBoxBorder"
        Me.txtWeight.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeight.Location = New System.Drawing.Point(235, 4)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.PreventEnterBeep = True
        Me.txtWeight.Size = New System.Drawing.Size(59, 21)
        Me.txtWeight.TabIndex = 2
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(300, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(35, 23)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "kg /"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(400, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(25, 23)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "cm"
        '
        'txtHeight
        '
        Me.txtHeight.Border.Class = "TextBoxBorder"
        Me.txtHeight.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHeight.Location = New System.Drawing.Point(335, 4)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.PreventEnterBeep = True
        Me.txtHeight.Size = New System.Drawing.Size(59, 21)
        Me.txtHeight.TabIndex = 4
        '
        'pnl1
        '
        Me.pnl1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl1.Controls.Add(Me.LabelX2)
        Me.pnl1.Controls.Add(Me.txtWeight)
        Me.pnl1.Controls.Add(Me.LabelX3)
        Me.pnl1.Controls.Add(Me.txtHeight)
        Me.pnl1.Controls.Add(Me.LabelX4)
        Me.pnl1.Controls.Add(Me.LabelX1)
        Me.pnl1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl1.Location = New System.Drawing.Point(30, 11)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(1053, 30)
        Me.pnl1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl1.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl1.Style.GradientAngle = 90
        Me.pnl1.TabIndex = 8
        '
        'pnl2
        '
        Me.pnl2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl2.Controls.Add(Me.chkConsc05)
        Me.pnl2.Controls.Add(Me.chkConsc04)
        Me.pnl2.Controls.Add(Me.chkConsc03)
        Me.pnl2.Controls.Add(Me.chkConsc02)
        Me.pnl2.Controls.Add(Me.LabelX6)
        Me.pnl2.Controls.Add(Me.chkConsc01)
        Me.pnl2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl2.Location = New System.Drawing.Point(30, 41)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(1053, 30)
        Me.pnl2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl2.Style.GradientAngle = 90
        Me.pnl2.TabIndex = 19
        '
        'chkConsc05
        '
        Me.chkConsc05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkConsc05.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkConsc05.Location = New System.Drawing.Point(748, 3)
        Me.chkConsc05.Name = "chkConsc05"
        Me.chkConsc05.Size = New System.Drawing.Size(100, 23)
        Me.chkConsc05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkConsc05.TabIndex = 11
        Me.chkConsc05.Text = "coma(혼수)"
        '
        'chkConsc04
        '
        Me.chkConsc04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkConsc04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkConsc04.Location = New System.Drawing.Point(597, 3)
        Me.chkConsc04.Name = "chkConsc04"
        Me.chkConsc04.Size = New System.Drawing.Size(137, 23)
        Me.chkConsc04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkConsc04.TabIndex = 10
        Me.chkConsc04.Text = "semi-coma(반혼수)"
        '
        'chkConsc03
        '
        Me.chkConsc03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkConsc03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkConsc03.Location = New System.Drawing.Point(476, 3)
        Me.chkConsc03.Name = "chkConsc03"
        Me.chkConsc03.Size = New System.Drawing.Size(100, 23)
        Me.chkConsc03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkConsc03.TabIndex = 9
        Me.chkConsc03.Text = "stupor(혼돈)"
        '
        'chkConsc02
        '
        Me.chkConsc02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkConsc02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkConsc02.Location = New System.Drawing.Point(336, 3)
        Me.chkConsc02.Name = "chkConsc02"
        Me.chkConsc02.Size = New System.Drawing.Size(100, 23)
        Me.chkConsc02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkConsc02.TabIndex = 8
        Me.chkConsc02.Text = "drowsy(졸음)"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(120, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(95, 23)
        Me.LabelX6.TabIndex = 6
        Me.LabelX6.Text = "2. 의 식 상 태    "
        '
        'chkConsc01
        '
        Me.chkConsc01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkConsc01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkConsc01.Location = New System.Drawing.Point(235, 3)
        Me.chkConsc01.Name = "chkConsc01"
        Me.chkConsc01.Size = New System.Drawing.Size(87, 23)
        Me.chkConsc01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkConsc01.TabIndex = 7
        Me.chkConsc01.Text = "alert(명료)"
        '
        'pnl3
        '
        Me.pnl3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl3.Controls.Add(Me.chkActivity05)
        Me.pnl3.Controls.Add(Me.chkActivity04)
        Me.pnl3.Controls.Add(Me.chkActivity03)
        Me.pnl3.Controls.Add(Me.chkActivity02)
        Me.pnl3.Controls.Add(Me.LabelX5)
        Me.pnl3.Controls.Add(Me.chkActivity01)
        Me.pnl3.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl3.Location = New System.Drawing.Point(30, 71)
        Me.pnl3.Name = "pnl3"
        Me.pnl3.Size = New System.Drawing.Size(1053, 30)
        Me.pnl3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl3.Style.GradientAngle = 90
        Me.pnl3.TabIndex = 23
        '
        'chkActivity05
        '
        Me.chkActivity05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkActivity05.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkActivity05.Location = New System.Drawing.Point(748, 4)
        Me.chkActivity05.Name = "chkActivity05"
        Me.chkActivity05.Size = New System.Drawing.Size(100, 23)
        Me.chkActivity05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkActivity05.TabIndex = 11
        Me.chkActivity05.Text = "Bed bound"
        '
        'chkActivity04
        '
        Me.chkActivity04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkActivity04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkActivity04.Location = New System.Drawing.Point(597, 3)
        Me.chkActivity04.Name = "chkActivity04"
        Me.chkActivity04.Size = New System.Drawing.Size(74, 23)
        Me.chkActivity04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkActivity04.TabIndex = 10
        Me.chkActivity04.Text = "의존적"
        '
        'chkActivity03
        '
        Me.chkActivity03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkActivity03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkActivity03.Location = New System.Drawing.Point(476, 3)
        Me.chkActivity03.Name = "chkActivity03"
        Me.chkActivity03.Size = New System.Drawing.Size(100, 23)
        Me.chkActivity03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkActivity03.TabIndex = 9
        Me.chkActivity03.Text = "항상 도움필요"
        '
        'chkActivity02
        '
        Me.chkActivity02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkActivity02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkActivity02.Location = New System.Drawing.Point(336, 3)
        Me.chkActivity02.Name = "chkActivity02"
        Me.chkActivity02.Size = New System.Drawing.Size(125, 23)
        Me.chkActivity02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkActivity02.TabIndex = 8
        Me.chkActivity02.Text = "부분적인 도움필요"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(120, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 23)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "3. 활동 및 기능"
        '
        'chkActivity01
        '
        Me.chkActivity01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkActivity01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkActivity01.Location = New System.Drawing.Point(235, 3)
        Me.chkActivity01.Name = "chkActivity01"
        Me.chkActivity01.Size = New System.Drawing.Size(87, 23)
        Me.chkActivity01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkActivity01.TabIndex = 7
        Me.chkActivity01.Text = "독립적"
        '
        'pnl4
        '
        Me.pnl4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl4.Controls.Add(Me.txtBojo)
        Me.pnl4.Controls.Add(Me.chkBojo02)
        Me.pnl4.Controls.Add(Me.LabelX7)
        Me.pnl4.Controls.Add(Me.chkBojo01)
        Me.pnl4.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl4.Location = New System.Drawing.Point(30, 101)
        Me.pnl4.Name = "pnl4"
        Me.pnl4.Size = New System.Drawing.Size(1053, 30)
        Me.pnl4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl4.Style.GradientAngle = 90
        Me.pnl4.TabIndex = 27
        '
        'txtBojo
        '
        Me.txtBojo.Border.Class = "TextBoxBorder"
        Me.txtBojo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBojo.Enabled = False
        Me.txtBojo.Location = New System.Drawing.Point(383, 5)
        Me.txtBojo.Name = "txtBojo"
        Me.txtBojo.PreventEnterBeep = True
        Me.txtBojo.Size = New System.Drawing.Size(554, 21)
        Me.txtBojo.TabIndex = 9
        '
        'chkBojo02
        '
        Me.chkBojo02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBojo02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkBojo02.Location = New System.Drawing.Point(336, 3)
        Me.chkBojo02.Name = "chkBojo02"
        Me.chkBojo02.Size = New System.Drawing.Size(41, 23)
        Me.chkBojo02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkBojo02.TabIndex = 8
        Me.chkBojo02.Text = "유"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(120, 4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(95, 23)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "4. 보조기구사용"
        '
        'chkBojo01
        '
        Me.chkBojo01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBojo01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkBojo01.Location = New System.Drawing.Point(235, 3)
        Me.chkBojo01.Name = "chkBojo01"
        Me.chkBojo01.Size = New System.Drawing.Size(87, 23)
        Me.chkBojo01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkBojo01.TabIndex = 7
        Me.chkBojo01.Text = "무"
        '
        'pnl5
        '
        Me.pnl5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl5.Controls.Add(Me.chkDanger14)
        Me.pnl5.Controls.Add(Me.chkDanger13)
        Me.pnl5.Controls.Add(Me.chkDanger12)
        Me.pnl5.Controls.Add(Me.chkDanger11)
        Me.pnl5.Controls.Add(Me.chkDanger10)
        Me.pnl5.Controls.Add(Me.chkDanger09)
        Me.pnl5.Controls.Add(Me.chkDanger08)
        Me.pnl5.Controls.Add(Me.chkDanger07)
        Me.pnl5.Controls.Add(Me.chkDanger06)
        Me.pnl5.Controls.Add(Me.chkDanger05)
        Me.pnl5.Controls.Add(Me.chkDanger01_C)
        Me.pnl5.Controls.Add(Me.chkDanger01_B)
        Me.pnl5.Controls.Add(Me.chkDanger04)
        Me.pnl5.Controls.Add(Me.chkDanger03)
        Me.pnl5.Controls.Add(Me.chkDanger02)
        Me.pnl5.Controls.Add(Me.chkDanger01_A)
        Me.pnl5.Controls.Add(Me.LabelX8)
        Me.pnl5.Controls.Add(Me.chkDanger01)
        Me.pnl5.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl5.Location = New System.Drawing.Point(30, 131)
        Me.pnl5.Name = "pnl5"
        Me.pnl5.Size = New System.Drawing.Size(1053, 90)
        Me.pnl5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl5.Style.GradientAngle = 90
        Me.pnl5.TabIndex = 31
        '
        'chkDanger14
        '
        Me.chkDanger14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger14.Location = New System.Drawing.Point(748, 60)
        Me.chkDanger14.Name = "chkDanger14"
        Me.chkDanger14.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger14.TabIndex = 24
        Me.chkDanger14.Text = "기타"
        '
        'chkDanger13
        '
        Me.chkDanger13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger13.Location = New System.Drawing.Point(597, 61)
        Me.chkDanger13.Name = "chkDanger13"
        Me.chkDanger13.Size = New System.Drawing.Size(137, 23)
        Me.chkDanger13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger13.TabIndex = 23
        Me.chkDanger13.Text = "환경"
        '
        'chkDanger12
        '
        Me.chkDanger12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger12.Location = New System.Drawing.Point(476, 60)
        Me.chkDanger12.Name = "chkDanger12"
        Me.chkDanger12.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger12.TabIndex = 22
        Me.chkDanger12.Text = "시력장애"
        '
        'chkDanger11
        '
        Me.chkDanger11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger11.Location = New System.Drawing.Point(336, 60)
        Me.chkDanger11.Name = "chkDanger11"
        Me.chkDanger11.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger11.TabIndex = 21
        Me.chkDanger11.Text = "배뇨장애"
        '
        'chkDanger10
        '
        Me.chkDanger10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger10.Location = New System.Drawing.Point(235, 60)
        Me.chkDanger10.Name = "chkDanger10"
        Me.chkDanger10.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger10.TabIndex = 20
        Me.chkDanger10.Text = "배변장애"
        '
        'chkDanger09
        '
        Me.chkDanger09.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger09.Location = New System.Drawing.Point(748, 31)
        Me.chkDanger09.Name = "chkDanger09"
        Me.chkDanger09.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger09.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger09.TabIndex = 19
        Me.chkDanger09.Text = "수면장애"
        '
        'chkDanger08
        '
        Me.chkDanger08.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger08.Location = New System.Drawing.Point(597, 32)
        Me.chkDanger08.Name = "chkDanger08"
        Me.chkDanger08.Size = New System.Drawing.Size(137, 23)
        Me.chkDanger08.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger08.TabIndex = 18
        Me.chkDanger08.Text = "낙상과거력(1년이내)"
        '
        'chkDanger07
        '
        Me.chkDanger07.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger07.Location = New System.Drawing.Point(476, 31)
        Me.chkDanger07.Name = "chkDanger07"
        Me.chkDanger07.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger07.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger07.TabIndex = 17
        Me.chkDanger07.Text = "보행장애"
        '
        'chkDanger06
        '
        Me.chkDanger06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger06.Location = New System.Drawing.Point(336, 31)
        Me.chkDanger06.Name = "chkDanger06"
        Me.chkDanger06.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger06.TabIndex = 16
        Me.chkDanger06.Text = "체위성 저혈압"
        '
        'chkDanger05
        '
        Me.chkDanger05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger05.Location = New System.Drawing.Point(235, 31)
        Me.chkDanger05.Name = "chkDanger05"
        Me.chkDanger05.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger05.TabIndex = 15
        Me.chkDanger05.Text = "평형장애"
        '
        'chkDanger01_C
        '
        Me.chkDanger01_C.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger01_C.Enabled = False
        Me.chkDanger01_C.Location = New System.Drawing.Point(412, 3)
        Me.chkDanger01_C.Name = "chkDanger01_C"
        Me.chkDanger01_C.Size = New System.Drawing.Size(56, 23)
        Me.chkDanger01_C.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger01_C.TabIndex = 13
        Me.chkDanger01_C.Text = "우울 )"
        '
        'chkDanger01_B
        '
        Me.chkDanger01_B.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger01_B.Enabled = False
        Me.chkDanger01_B.Location = New System.Drawing.Point(361, 3)
        Me.chkDanger01_B.Name = "chkDanger01_B"
        Me.chkDanger01_B.Size = New System.Drawing.Size(49, 23)
        Me.chkDanger01_B.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger01_B.TabIndex = 12
        Me.chkDanger01_B.Text = "불안"
        '
        'chkDanger04
        '
        Me.chkDanger04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger04.Location = New System.Drawing.Point(748, 3)
        Me.chkDanger04.Name = "chkDanger04"
        Me.chkDanger04.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger04.TabIndex = 11
        Me.chkDanger04.Text = "마비"
        '
        'chkDanger03
        '
        Me.chkDanger03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger03.Location = New System.Drawing.Point(597, 3)
        Me.chkDanger03.Name = "chkDanger03"
        Me.chkDanger03.Size = New System.Drawing.Size(137, 23)
        Me.chkDanger03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger03.TabIndex = 10
        Me.chkDanger03.Text = "전신쇠약"
        '
        'chkDanger02
        '
        Me.chkDanger02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger02.Location = New System.Drawing.Point(476, 3)
        Me.chkDanger02.Name = "chkDanger02"
        Me.chkDanger02.Size = New System.Drawing.Size(100, 23)
        Me.chkDanger02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger02.TabIndex = 9
        Me.chkDanger02.Text = "어지러움"
        '
        'chkDanger01_A
        '
        Me.chkDanger01_A.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger01_A.Enabled = False
        Me.chkDanger01_A.Location = New System.Drawing.Point(311, 3)
        Me.chkDanger01_A.Name = "chkDanger01_A"
        Me.chkDanger01_A.Size = New System.Drawing.Size(49, 23)
        Me.chkDanger01_A.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger01_A.TabIndex = 8
        Me.chkDanger01_A.Text = "흥분"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(120, 4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(109, 23)
        Me.LabelX8.TabIndex = 6
        Me.LabelX8.Text = "5. 위 험 요 인"
        '
        'chkDanger01
        '
        Me.chkDanger01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDanger01.Location = New System.Drawing.Point(235, 3)
        Me.chkDanger01.Name = "chkDanger01"
        Me.chkDanger01.Size = New System.Drawing.Size(77, 23)
        Me.chkDanger01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDanger01.TabIndex = 7
        Me.chkDanger01.Text = "정서장애("
        '
        'pnl7
        '
        Me.pnl7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl7.Controls.Add(Me.txtNsScore)
        Me.pnl7.Controls.Add(Me.chkNsScore02)
        Me.pnl7.Controls.Add(Me.chkNsScore01)
        Me.pnl7.Controls.Add(Me.LabelX10)
        Me.pnl7.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl7.Location = New System.Drawing.Point(30, 281)
        Me.pnl7.Name = "pnl7"
        Me.pnl7.Size = New System.Drawing.Size(1053, 30)
        Me.pnl7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl7.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl7.Style.GradientAngle = 90
        Me.pnl7.TabIndex = 50
        '
        'txtNsScore
        '
        Me.txtNsScore.Border.Class = "TextBoxBorder"
        Me.txtNsScore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNsScore.Enabled = False
        Me.txtNsScore.Location = New System.Drawing.Point(383, 5)
        Me.txtNsScore.Name = "txtNsScore"
        Me.txtNsScore.PreventEnterBeep = True
        Me.txtNsScore.Size = New System.Drawing.Size(554, 21)
        Me.txtNsScore.TabIndex = 12
        '
        'chkNsScore02
        '
        Me.chkNsScore02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsScore02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsScore02.Location = New System.Drawing.Point(335, 3)
        Me.chkNsScore02.Name = "chkNsScore02"
        Me.chkNsScore02.Size = New System.Drawing.Size(41, 23)
        Me.chkNsScore02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsScore02.TabIndex = 11
        Me.chkNsScore02.Text = "유"
        '
        'chkNsScore01
        '
        Me.chkNsScore01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsScore01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsScore01.Location = New System.Drawing.Point(234, 3)
        Me.chkNsScore01.Name = "chkNsScore01"
        Me.chkNsScore01.Size = New System.Drawing.Size(87, 23)
        Me.chkNsScore01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsScore01.TabIndex = 10
        Me.chkNsScore01.Text = "무"
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(120, 4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(109, 23)
        Me.LabelX10.TabIndex = 6
        Me.LabelX10.Text = "7. 낙상평가점수"
        '
        'pnl6
        '
        Me.pnl6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl6.Controls.Add(Me.txtThreat)
        Me.pnl6.Controls.Add(Me.LabelX21)
        Me.pnl6.Controls.Add(Me.chkThreat05)
        Me.pnl6.Controls.Add(Me.chkThreat04)
        Me.pnl6.Controls.Add(Me.chkThreat03)
        Me.pnl6.Controls.Add(Me.chkThreat02)
        Me.pnl6.Controls.Add(Me.LabelX11)
        Me.pnl6.Controls.Add(Me.chkThreat01)
        Me.pnl6.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl6.Location = New System.Drawing.Point(30, 221)
        Me.pnl6.Name = "pnl6"
        Me.pnl6.Size = New System.Drawing.Size(1053, 60)
        Me.pnl6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl6.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl6.Style.GradientAngle = 90
        Me.pnl6.TabIndex = 49
        '
        'txtThreat
        '
        Me.txtThreat.Border.Class = "TextBoxBorder"
        Me.txtThreat.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtThreat.Location = New System.Drawing.Point(233, 32)
        Me.txtThreat.Name = "txtThreat"
        Me.txtThreat.PreventEnterBeep = True
        Me.txtThreat.Size = New System.Drawing.Size(704, 21)
        Me.txtThreat.TabIndex = 15
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(161, 31)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(74, 23)
        Me.LabelX21.TabIndex = 14
        Me.LabelX21.Text = "- [약물]"
        '
        'chkThreat05
        '
        Me.chkThreat05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkThreat05.Location = New System.Drawing.Point(748, 4)
        Me.chkThreat05.Name = "chkThreat05"
        Me.chkThreat05.Size = New System.Drawing.Size(100, 23)
        Me.chkThreat05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkThreat05.TabIndex = 11
        Me.chkThreat05.Text = "이뇨제"
        '
        'chkThreat04
        '
        Me.chkThreat04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkThreat04.Location = New System.Drawing.Point(597, 3)
        Me.chkThreat04.Name = "chkThreat04"
        Me.chkThreat04.Size = New System.Drawing.Size(137, 23)
        Me.chkThreat04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkThreat04.TabIndex = 10
        Me.chkThreat04.Text = "항고혈압제"
        '
        'chkThreat03
        '
        Me.chkThreat03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkThreat03.Location = New System.Drawing.Point(476, 3)
        Me.chkThreat03.Name = "chkThreat03"
        Me.chkThreat03.Size = New System.Drawing.Size(100, 23)
        Me.chkThreat03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkThreat03.TabIndex = 9
        Me.chkThreat03.Text = "최면진정제"
        '
        'chkThreat02
        '
        Me.chkThreat02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkThreat02.Location = New System.Drawing.Point(336, 3)
        Me.chkThreat02.Name = "chkThreat02"
        Me.chkThreat02.Size = New System.Drawing.Size(100, 23)
        Me.chkThreat02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkThreat02.TabIndex = 8
        Me.chkThreat02.Text = "항정신치료제"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(120, 4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(109, 23)
        Me.LabelX11.TabIndex = 6
        Me.LabelX11.Text = "6. 투약위협요인 "
        '
        'chkThreat01
        '
        Me.chkThreat01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkThreat01.Location = New System.Drawing.Point(235, 3)
        Me.chkThreat01.Name = "chkThreat01"
        Me.chkThreat01.Size = New System.Drawing.Size(87, 23)
        Me.chkThreat01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkThreat01.TabIndex = 7
        Me.chkThreat01.Text = "항우울제"
        '
        'Panel14
        '
        Me.Panel14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel14.Controls.Add(Me.txtbdInjury)
        Me.Panel14.Controls.Add(Me.chkbdInjury08)
        Me.Panel14.Controls.Add(Me.chkbdInjury07)
        Me.Panel14.Controls.Add(Me.chkbdInjury06)
        Me.Panel14.Controls.Add(Me.chkbdInjury05)
        Me.Panel14.Controls.Add(Me.chkbdInjury04)
        Me.Panel14.Controls.Add(Me.chkbdInjury03)
        Me.Panel14.Controls.Add(Me.chkbdInjury02)
        Me.Panel14.Controls.Add(Me.LabelX16)
        Me.Panel14.Controls.Add(Me.chkbdInjury01)
        Me.Panel14.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel14.Location = New System.Drawing.Point(30, 599)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1053, 55)
        Me.Panel14.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel14.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel14.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel14.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.Panel14.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.Panel14.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel14.Style.GradientAngle = 90
        Me.Panel14.TabIndex = 91
        '
        'txtbdInjury
        '
        Me.txtbdInjury.Border.Class = "TextBoxBorder"
        Me.txtbdInjury.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtbdInjury.Enabled = False
        Me.txtbdInjury.Location = New System.Drawing.Point(209, 26)
        Me.txtbdInjury.Name = "txtbdInjury"
        Me.txtbdInjury.PreventEnterBeep = True
        Me.txtbdInjury.Size = New System.Drawing.Size(728, 21)
        Me.txtbdInjury.TabIndex = 19
        '
        'chkbdInjury08
        '
        Me.chkbdInjury08.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury08.Location = New System.Drawing.Point(146, 26)
        Me.chkbdInjury08.Name = "chkbdInjury08"
        Me.chkbdInjury08.Size = New System.Drawing.Size(51, 23)
        Me.chkbdInjury08.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury08.TabIndex = 14
        Me.chkbdInjury08.Text = "기타"
        '
        'chkbdInjury07
        '
        Me.chkbdInjury07.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury07.Location = New System.Drawing.Point(736, 4)
        Me.chkbdInjury07.Name = "chkbdInjury07"
        Me.chkbdInjury07.Size = New System.Drawing.Size(100, 23)
        Me.chkbdInjury07.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury07.TabIndex = 13
        Me.chkbdInjury07.Text = "head injury"
        '
        'chkbdInjury06
        '
        Me.chkbdInjury06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury06.Location = New System.Drawing.Point(643, 4)
        Me.chkbdInjury06.Name = "chkbdInjury06"
        Me.chkbdInjury06.Size = New System.Drawing.Size(100, 23)
        Me.chkbdInjury06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury06.TabIndex = 12
        Me.chkbdInjury06.Text = "fracture"
        '
        'chkbdInjury05
        '
        Me.chkbdInjury05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury05.Location = New System.Drawing.Point(541, 4)
        Me.chkbdInjury05.Name = "chkbdInjury05"
        Me.chkbdInjury05.Size = New System.Drawing.Size(100, 23)
        Me.chkbdInjury05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury05.TabIndex = 11
        Me.chkbdInjury05.Text = "laceration"
        '
        'chkbdInjury04
        '
        Me.chkbdInjury04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury04.Location = New System.Drawing.Point(433, 4)
        Me.chkbdInjury04.Name = "chkbdInjury04"
        Me.chkbdInjury04.Size = New System.Drawing.Size(137, 23)
        Me.chkbdInjury04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury04.TabIndex = 10
        Me.chkbdInjury04.Text = "hematoma"
        '
        'chkbdInjury03
        '
        Me.chkbdInjury03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury03.Location = New System.Drawing.Point(332, 4)
        Me.chkbdInjury03.Name = "chkbdInjury03"
        Me.chkbdInjury03.Size = New System.Drawing.Size(100, 23)
        Me.chkbdInjury03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury03.TabIndex = 9
        Me.chkbdInjury03.Text = "contustion"
        '
        'chkbdInjury02
        '
        Me.chkbdInjury02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury02.Location = New System.Drawing.Point(239, 4)
        Me.chkbdInjury02.Name = "chkbdInjury02"
        Me.chkbdInjury02.Size = New System.Drawing.Size(100, 23)
        Me.chkbdInjury02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury02.TabIndex = 8
        Me.chkbdInjury02.Text = "abrasion"
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(3, 7)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(137, 20)
        Me.LabelX16.TabIndex = 6
        Me.LabelX16.Text = "▣ 환자의 신체적 손상"
        Me.LabelX16.WordWrap = True
        '
        'chkbdInjury01
        '
        Me.chkbdInjury01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkbdInjury01.Location = New System.Drawing.Point(146, 4)
        Me.chkbdInjury01.Name = "chkbdInjury01"
        Me.chkbdInjury01.Size = New System.Drawing.Size(87, 23)
        Me.chkbdInjury01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkbdInjury01.TabIndex = 7
        Me.chkbdInjury01.Text = "No Injury"
        '
        'Panel13
        '
        Me.Panel13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel13.Controls.Add(Me.chkNsResult04)
        Me.Panel13.Controls.Add(Me.chkNsResult03)
        Me.Panel13.Controls.Add(Me.chkNsResult02)
        Me.Panel13.Controls.Add(Me.LabelX17)
        Me.Panel13.Controls.Add(Me.chkNsResult01)
        Me.Panel13.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel13.Location = New System.Drawing.Point(30, 569)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1053, 30)
        Me.Panel13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel13.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel13.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel13.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.Panel13.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.Panel13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel13.Style.GradientAngle = 90
        Me.Panel13.TabIndex = 90
        '
        'chkNsResult04
        '
        Me.chkNsResult04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsResult04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsResult04.Location = New System.Drawing.Point(529, 4)
        Me.chkNsResult04.Name = "chkNsResult04"
        Me.chkNsResult04.Size = New System.Drawing.Size(137, 23)
        Me.chkNsResult04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsResult04.TabIndex = 10
        Me.chkNsResult04.Text = "병원의 경제적 손실"
        '
        'chkNsResult03
        '
        Me.chkNsResult03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsResult03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsResult03.Location = New System.Drawing.Point(378, 2)
        Me.chkNsResult03.Name = "chkNsResult03"
        Me.chkNsResult03.Size = New System.Drawing.Size(145, 23)
        Me.chkNsResult03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsResult03.TabIndex = 9
        Me.chkNsResult03.Text = "환자의 경제적 손실"
        '
        'chkNsResult02
        '
        Me.chkNsResult02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsResult02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsResult02.Location = New System.Drawing.Point(239, 3)
        Me.chkNsResult02.Name = "chkNsResult02"
        Me.chkNsResult02.Size = New System.Drawing.Size(133, 23)
        Me.chkNsResult02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsResult02.TabIndex = 8
        Me.chkNsResult02.Text = "환자의 신체적 손상"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(3, 4)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(109, 23)
        Me.LabelX17.TabIndex = 6
        Me.LabelX17.Text = "▣ 낙상 결과"
        '
        'chkNsResult01
        '
        Me.chkNsResult01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNsResult01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNsResult01.Location = New System.Drawing.Point(118, 3)
        Me.chkNsResult01.Name = "chkNsResult01"
        Me.chkNsResult01.Size = New System.Drawing.Size(87, 23)
        Me.chkNsResult01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNsResult01.TabIndex = 7
        Me.chkNsResult01.Text = "손실없음"
        '
        'Panel12
        '
        Me.Panel12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel12.Controls.Add(Me.txtNaksangjj)
        Me.Panel12.Controls.Add(Me.chkNaksangjj04)
        Me.Panel12.Controls.Add(Me.chkNaksangjj03)
        Me.Panel12.Controls.Add(Me.chkNaksangjj02)
        Me.Panel12.Controls.Add(Me.LabelX18)
        Me.Panel12.Controls.Add(Me.chkNaksangjj01)
        Me.Panel12.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel12.Location = New System.Drawing.Point(30, 539)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1053, 30)
        Me.Panel12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel12.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.Panel12.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.Panel12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel12.Style.GradientAngle = 90
        Me.Panel12.TabIndex = 89
        '
        'txtNaksangjj
        '
        Me.txtNaksangjj.Border.Class = "TextBoxBorder"
        Me.txtNaksangjj.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNaksangjj.Enabled = False
        Me.txtNaksangjj.Location = New System.Drawing.Point(593, 5)
        Me.txtNaksangjj.Name = "txtNaksangjj"
        Me.txtNaksangjj.PreventEnterBeep = True
        Me.txtNaksangjj.Size = New System.Drawing.Size(344, 21)
        Me.txtNaksangjj.TabIndex = 18
        '
        'chkNaksangjj04
        '
        Me.chkNaksangjj04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNaksangjj04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNaksangjj04.Location = New System.Drawing.Point(529, 4)
        Me.chkNaksangjj04.Name = "chkNaksangjj04"
        Me.chkNaksangjj04.Size = New System.Drawing.Size(137, 23)
        Me.chkNaksangjj04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNaksangjj04.TabIndex = 10
        Me.chkNaksangjj04.Text = "기타"
        '
        'chkNaksangjj03
        '
        Me.chkNaksangjj03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNaksangjj03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNaksangjj03.Location = New System.Drawing.Point(378, 3)
        Me.chkNaksangjj03.Name = "chkNaksangjj03"
        Me.chkNaksangjj03.Size = New System.Drawing.Size(100, 23)
        Me.chkNaksangjj03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNaksangjj03.TabIndex = 9
        Me.chkNaksangjj03.Text = "CT"
        '
        'chkNaksangjj02
        '
        Me.chkNaksangjj02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNaksangjj02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNaksangjj02.Location = New System.Drawing.Point(239, 3)
        Me.chkNaksangjj02.Name = "chkNaksangjj02"
        Me.chkNaksangjj02.Size = New System.Drawing.Size(133, 23)
        Me.chkNaksangjj02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNaksangjj02.TabIndex = 8
        Me.chkNaksangjj02.Text = "X-ray"
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(3, 4)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(109, 23)
        Me.LabelX18.TabIndex = 6
        Me.LabelX18.Text = "▣ 낙상 중재"
        '
        'chkNaksangjj01
        '
        Me.chkNaksangjj01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNaksangjj01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNaksangjj01.Location = New System.Drawing.Point(118, 3)
        Me.chkNaksangjj01.Name = "chkNaksangjj01"
        Me.chkNaksangjj01.Size = New System.Drawing.Size(100, 23)
        Me.chkNaksangjj01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNaksangjj01.TabIndex = 7
        Me.chkNaksangjj01.Text = "시행하지 않음"
        '
        'Panel11
        '
        Me.Panel11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel11.Controls.Add(Me.chkGanhojj03)
        Me.Panel11.Controls.Add(Me.chkGanhojj02)
        Me.Panel11.Controls.Add(Me.chkGanhojj01)
        Me.Panel11.Controls.Add(Me.LabelX20)
        Me.Panel11.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel11.Location = New System.Drawing.Point(30, 474)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1053, 65)
        Me.Panel11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel11.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel11.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel11.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.Panel11.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.Panel11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel11.Style.GradientAngle = 90
        Me.Panel11.TabIndex = 87
        '
        'chkGanhojj03
        '
        Me.chkGanhojj03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhojj03.Location = New System.Drawing.Point(118, 39)
        Me.chkGanhojj03.Name = "chkGanhojj03"
        Me.chkGanhojj03.Size = New System.Drawing.Size(299, 23)
        Me.chkGanhojj03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhojj03.TabIndex = 12
        Me.chkGanhojj03.Text = "낙상 시 보호자나 의료진이 옆에 있었는가?"
        '
        'chkGanhojj02
        '
        Me.chkGanhojj02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhojj02.Location = New System.Drawing.Point(118, 20)
        Me.chkGanhojj02.Name = "chkGanhojj02"
        Me.chkGanhojj02.Size = New System.Drawing.Size(341, 23)
        Me.chkGanhojj02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhojj02.TabIndex = 11
        Me.chkGanhojj02.Text = "환자 및 보호자에게 낙상예방교육을 하였는가?"
        '
        'chkGanhojj01
        '
        Me.chkGanhojj01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhojj01.Location = New System.Drawing.Point(118, 1)
        Me.chkGanhojj01.Name = "chkGanhojj01"
        Me.chkGanhojj01.Size = New System.Drawing.Size(214, 23)
        Me.chkGanhojj01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhojj01.TabIndex = 10
        Me.chkGanhojj01.Text = "낙상 위험도 평가를 하였는가?"
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(3, 4)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(109, 23)
        Me.LabelX20.TabIndex = 1
        Me.LabelX20.Text = "▣ 간호 중재"
        '
        'Panel10
        '
        Me.Panel10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel10.Controls.Add(Me.chkNSYuhyung04_E)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung04_D)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung04_C)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung04_B)
        Me.Panel10.Controls.Add(Me.LabelX14)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung04_A)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung01_E)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung01_D)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung01_C)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung01_B)
        Me.Panel10.Controls.Add(Me.LabelX26)
        Me.Panel10.Controls.Add(Me.chkNSYuhyung01_A)
        Me.Panel10.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel10.Location = New System.Drawing.Point(30, 371)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1053, 103)
        Me.Panel10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.Panel10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.Panel10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel10.Style.GradientAngle = 90
        Me.Panel10.TabIndex = 83
        '
        'chkNSYuhyung04_E
        '
        Me.chkNSYuhyung04_E.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04_E.Enabled = False
        Me.chkNSYuhyung04_E.Location = New System.Drawing.Point(581, 79)
        Me.chkNSYuhyung04_E.Name = "chkNSYuhyung04_E"
        Me.chkNSYuhyung04_E.Size = New System.Drawing.Size(310, 23)
        Me.chkNSYuhyung04_E.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04_E.TabIndex = 17
        Me.chkNSYuhyung04_E.Text = "주머니에 손을 넣지 않았는가?"
        '
        'chkNSYuhyung04_D
        '
        Me.chkNSYuhyung04_D.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04_D.Enabled = False
        Me.chkNSYuhyung04_D.Location = New System.Drawing.Point(581, 59)
        Me.chkNSYuhyung04_D.Name = "chkNSYuhyung04_D"
        Me.chkNSYuhyung04_D.Size = New System.Drawing.Size(310, 23)
        Me.chkNSYuhyung04_D.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04_D.TabIndex = 16
        Me.chkNSYuhyung04_D.Text = "바지는 흘러 내리지 않았는가?"
        '
        'chkNSYuhyung04_C
        '
        Me.chkNSYuhyung04_C.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04_C.Enabled = False
        Me.chkNSYuhyung04_C.Location = New System.Drawing.Point(581, 40)
        Me.chkNSYuhyung04_C.Name = "chkNSYuhyung04_C"
        Me.chkNSYuhyung04_C.Size = New System.Drawing.Size(310, 23)
        Me.chkNSYuhyung04_C.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04_C.TabIndex = 15
        Me.chkNSYuhyung04_C.Text = "발에 맞는 신발을 신고 있었는가?"
        '
        'chkNSYuhyung04_B
        '
        Me.chkNSYuhyung04_B.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04_B.Enabled = False
        Me.chkNSYuhyung04_B.Location = New System.Drawing.Point(581, 21)
        Me.chkNSYuhyung04_B.Name = "chkNSYuhyung04_B"
        Me.chkNSYuhyung04_B.Size = New System.Drawing.Size(310, 23)
        Me.chkNSYuhyung04_B.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04_B.TabIndex = 14
        Me.chkNSYuhyung04_B.Text = "주변의 물건에 걸려서 넘어졌는가?"
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(480, 40)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(90, 23)
        Me.LabelX14.TabIndex = 12
        Me.LabelX14.Text = "▣ 기립/보행시"
        '
        'chkNSYuhyung04_A
        '
        Me.chkNSYuhyung04_A.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04_A.Enabled = False
        Me.chkNSYuhyung04_A.Location = New System.Drawing.Point(581, 2)
        Me.chkNSYuhyung04_A.Name = "chkNSYuhyung04_A"
        Me.chkNSYuhyung04_A.Size = New System.Drawing.Size(310, 23)
        Me.chkNSYuhyung04_A.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04_A.TabIndex = 13
        Me.chkNSYuhyung04_A.Text = "바닥에 수액이나 물이 있었는가?"
        '
        'chkNSYuhyung01_E
        '
        Me.chkNSYuhyung01_E.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01_E.Enabled = False
        Me.chkNSYuhyung01_E.Location = New System.Drawing.Point(218, 79)
        Me.chkNSYuhyung01_E.Name = "chkNSYuhyung01_E"
        Me.chkNSYuhyung01_E.Size = New System.Drawing.Size(260, 23)
        Me.chkNSYuhyung01_E.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01_E.TabIndex = 11
        Me.chkNSYuhyung01_E.Text = "억제대는 사용하고 있는가?"
        '
        'chkNSYuhyung01_D
        '
        Me.chkNSYuhyung01_D.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01_D.Enabled = False
        Me.chkNSYuhyung01_D.Location = New System.Drawing.Point(218, 59)
        Me.chkNSYuhyung01_D.Name = "chkNSYuhyung01_D"
        Me.chkNSYuhyung01_D.Size = New System.Drawing.Size(260, 23)
        Me.chkNSYuhyung01_D.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01_D.TabIndex = 10
        Me.chkNSYuhyung01_D.Text = "침상에서 옷을 갈아 입었는가?"
        '
        'chkNSYuhyung01_C
        '
        Me.chkNSYuhyung01_C.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01_C.Enabled = False
        Me.chkNSYuhyung01_C.Location = New System.Drawing.Point(218, 40)
        Me.chkNSYuhyung01_C.Name = "chkNSYuhyung01_C"
        Me.chkNSYuhyung01_C.Size = New System.Drawing.Size(260, 23)
        Me.chkNSYuhyung01_C.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01_C.TabIndex = 9
        Me.chkNSYuhyung01_C.Text = "침상위의 물건에 걸려 넘어졌는가?"
        '
        'chkNSYuhyung01_B
        '
        Me.chkNSYuhyung01_B.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01_B.Enabled = False
        Me.chkNSYuhyung01_B.Location = New System.Drawing.Point(218, 21)
        Me.chkNSYuhyung01_B.Name = "chkNSYuhyung01_B"
        Me.chkNSYuhyung01_B.Size = New System.Drawing.Size(260, 23)
        Me.chkNSYuhyung01_B.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01_B.TabIndex = 8
        Me.chkNSYuhyung01_B.Text = "침대 바퀴는 고정되어 있는가?"
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(117, 40)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(87, 23)
        Me.LabelX26.TabIndex = 6
        Me.LabelX26.Text = "▣ 침대사용시"
        '
        'chkNSYuhyung01_A
        '
        Me.chkNSYuhyung01_A.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01_A.Enabled = False
        Me.chkNSYuhyung01_A.Location = New System.Drawing.Point(218, 2)
        Me.chkNSYuhyung01_A.Name = "chkNSYuhyung01_A"
        Me.chkNSYuhyung01_A.Size = New System.Drawing.Size(260, 23)
        Me.chkNSYuhyung01_A.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01_A.TabIndex = 7
        Me.chkNSYuhyung01_A.Text = "보조 난간은 올려져 있는가?"
        '
        'pnl9
        '
        Me.pnl9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl9.Controls.Add(Me.txtNSYuhyung)
        Me.pnl9.Controls.Add(Me.chkNSYuhyung05)
        Me.pnl9.Controls.Add(Me.chkNSYuhyung04)
        Me.pnl9.Controls.Add(Me.chkNSYuhyung03)
        Me.pnl9.Controls.Add(Me.chkNSYuhyung02)
        Me.pnl9.Controls.Add(Me.chkNSYuhyung01)
        Me.pnl9.Controls.Add(Me.LabelX13)
        Me.pnl9.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl9.Location = New System.Drawing.Point(30, 341)
        Me.pnl9.Name = "pnl9"
        Me.pnl9.Size = New System.Drawing.Size(1053, 30)
        Me.pnl9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl9.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl9.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl9.Style.GradientAngle = 90
        Me.pnl9.TabIndex = 82
        '
        'txtNSYuhyung
        '
        Me.txtNSYuhyung.Border.Class = "TextBoxBorder"
        Me.txtNSYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNSYuhyung.Enabled = False
        Me.txtNSYuhyung.Location = New System.Drawing.Point(683, 5)
        Me.txtNSYuhyung.Name = "txtNSYuhyung"
        Me.txtNSYuhyung.PreventEnterBeep = True
        Me.txtNSYuhyung.Size = New System.Drawing.Size(254, 21)
        Me.txtNSYuhyung.TabIndex = 17
        '
        'chkNSYuhyung05
        '
        Me.chkNSYuhyung05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung05.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSYuhyung05.Location = New System.Drawing.Point(631, 3)
        Me.chkNSYuhyung05.Name = "chkNSYuhyung05"
        Me.chkNSYuhyung05.Size = New System.Drawing.Size(100, 23)
        Me.chkNSYuhyung05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung05.TabIndex = 16
        Me.chkNSYuhyung05.Text = "기타"
        '
        'chkNSYuhyung04
        '
        Me.chkNSYuhyung04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSYuhyung04.Location = New System.Drawing.Point(480, 3)
        Me.chkNSYuhyung04.Name = "chkNSYuhyung04"
        Me.chkNSYuhyung04.Size = New System.Drawing.Size(137, 23)
        Me.chkNSYuhyung04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung04.TabIndex = 15
        Me.chkNSYuhyung04.Text = "기립/보행시"
        '
        'chkNSYuhyung03
        '
        Me.chkNSYuhyung03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSYuhyung03.Location = New System.Drawing.Point(359, 2)
        Me.chkNSYuhyung03.Name = "chkNSYuhyung03"
        Me.chkNSYuhyung03.Size = New System.Drawing.Size(100, 23)
        Me.chkNSYuhyung03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung03.TabIndex = 14
        Me.chkNSYuhyung03.Text = "의자사용시"
        '
        'chkNSYuhyung02
        '
        Me.chkNSYuhyung02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSYuhyung02.Location = New System.Drawing.Point(218, 2)
        Me.chkNSYuhyung02.Name = "chkNSYuhyung02"
        Me.chkNSYuhyung02.Size = New System.Drawing.Size(121, 23)
        Me.chkNSYuhyung02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung02.TabIndex = 13
        Me.chkNSYuhyung02.Text = "의료장비사용시"
        '
        'chkNSYuhyung01
        '
        Me.chkNSYuhyung01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSYuhyung01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSYuhyung01.Location = New System.Drawing.Point(118, 2)
        Me.chkNSYuhyung01.Name = "chkNSYuhyung01"
        Me.chkNSYuhyung01.Size = New System.Drawing.Size(87, 23)
        Me.chkNSYuhyung01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSYuhyung01.TabIndex = 12
        Me.chkNSYuhyung01.Text = "침대사용시"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(3, 3)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(95, 23)
        Me.LabelX13.TabIndex = 6
        Me.LabelX13.Text = "▣ 낙상 유형"
        '
        'pnl16
        '
        Me.pnl16.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl16.Controls.Add(Me.txtNSsituation)
        Me.pnl16.Controls.Add(Me.LabelX31)
        Me.pnl16.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl16.Location = New System.Drawing.Point(30, 712)
        Me.pnl16.Name = "pnl16"
        Me.pnl16.Size = New System.Drawing.Size(1053, 96)
        Me.pnl16.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl16.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl16.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl16.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl16.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl16.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl16.Style.GradientAngle = 90
        Me.pnl16.TabIndex = 110
        '
        'txtNSsituation
        '
        Me.txtNSsituation.Border.Class = "TextBoxBorder"
        Me.txtNSsituation.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNSsituation.Location = New System.Drawing.Point(3, 24)
        Me.txtNSsituation.Multiline = True
        Me.txtNSsituation.Name = "txtNSsituation"
        Me.txtNSsituation.PreventEnterBeep = True
        Me.txtNSsituation.Size = New System.Drawing.Size(1041, 64)
        Me.txtNSsituation.TabIndex = 7
        '
        'LabelX31
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX31.Location = New System.Drawing.Point(3, 4)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(230, 23)
        Me.LabelX31.TabIndex = 6
        Me.LabelX31.Text = "▣ 낙상 발생 상황 및 조치사항 "
        '
        'pnl15
        '
        Me.pnl15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl15.Controls.Add(Me.txtTreatment)
        Me.pnl15.Controls.Add(Me.chkTreatment06)
        Me.pnl15.Controls.Add(Me.chkTreatment05)
        Me.pnl15.Controls.Add(Me.chkTreatment04)
        Me.pnl15.Controls.Add(Me.chkTreatment03)
        Me.pnl15.Controls.Add(Me.chkTreatment02)
        Me.pnl15.Controls.Add(Me.chkTreatment01)
        Me.pnl15.Controls.Add(Me.LabelX33)
        Me.pnl15.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl15.Location = New System.Drawing.Point(30, 654)
        Me.pnl15.Name = "pnl15"
        Me.pnl15.Size = New System.Drawing.Size(1053, 58)
        Me.pnl15.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl15.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl15.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl15.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl15.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl15.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl15.Style.GradientAngle = 90
        Me.pnl15.TabIndex = 108
        '
        'txtTreatment
        '
        Me.txtTreatment.Border.Class = "TextBoxBorder"
        Me.txtTreatment.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTreatment.Enabled = False
        Me.txtTreatment.Location = New System.Drawing.Point(181, 26)
        Me.txtTreatment.Name = "txtTreatment"
        Me.txtTreatment.PreventEnterBeep = True
        Me.txtTreatment.Size = New System.Drawing.Size(756, 21)
        Me.txtTreatment.TabIndex = 21
        '
        'chkTreatment06
        '
        Me.chkTreatment06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment06.Location = New System.Drawing.Point(118, 26)
        Me.chkTreatment06.Name = "chkTreatment06"
        Me.chkTreatment06.Size = New System.Drawing.Size(51, 23)
        Me.chkTreatment06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment06.TabIndex = 20
        Me.chkTreatment06.Text = "기타"
        '
        'chkTreatment05
        '
        Me.chkTreatment05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment05.Location = New System.Drawing.Point(566, 3)
        Me.chkTreatment05.Name = "chkTreatment05"
        Me.chkTreatment05.Size = New System.Drawing.Size(100, 23)
        Me.chkTreatment05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment05.TabIndex = 17
        Me.chkTreatment05.Text = "operation"
        '
        'chkTreatment04
        '
        Me.chkTreatment04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment04.Location = New System.Drawing.Point(479, 3)
        Me.chkTreatment04.Name = "chkTreatment04"
        Me.chkTreatment04.Size = New System.Drawing.Size(67, 23)
        Me.chkTreatment04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment04.TabIndex = 16
        Me.chkTreatment04.Text = "cast"
        '
        'chkTreatment03
        '
        Me.chkTreatment03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment03.Location = New System.Drawing.Point(378, 3)
        Me.chkTreatment03.Name = "chkTreatment03"
        Me.chkTreatment03.Size = New System.Drawing.Size(63, 23)
        Me.chkTreatment03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment03.TabIndex = 15
        Me.chkTreatment03.Text = "suture"
        '
        'chkTreatment02
        '
        Me.chkTreatment02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment02.Location = New System.Drawing.Point(239, 4)
        Me.chkTreatment02.Name = "chkTreatment02"
        Me.chkTreatment02.Size = New System.Drawing.Size(121, 23)
        Me.chkTreatment02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment02.TabIndex = 14
        Me.chkTreatment02.Text = "simple dressing"
        '
        'chkTreatment01
        '
        Me.chkTreatment01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTreatment01.Location = New System.Drawing.Point(118, 4)
        Me.chkTreatment01.Name = "chkTreatment01"
        Me.chkTreatment01.Size = New System.Drawing.Size(115, 23)
        Me.chkTreatment01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTreatment01.TabIndex = 13
        Me.chkTreatment01.Text = "observation"
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX33.Location = New System.Drawing.Point(3, 4)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(109, 23)
        Me.LabelX33.TabIndex = 6
        Me.LabelX33.Text = "▣ 치료 내용 "
        '
        'chkNSplace01
        '
        Me.chkNSplace01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace01.Location = New System.Drawing.Point(118, 3)
        Me.chkNSplace01.Name = "chkNSplace01"
        Me.chkNSplace01.Size = New System.Drawing.Size(87, 23)
        Me.chkNSplace01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace01.TabIndex = 7
        Me.chkNSplace01.Text = "병실"
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(95, 23)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "▣ 낙상 장소"
        '
        'chkNSplace02
        '
        Me.chkNSplace02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace02.Location = New System.Drawing.Point(194, 4)
        Me.chkNSplace02.Name = "chkNSplace02"
        Me.chkNSplace02.Size = New System.Drawing.Size(60, 23)
        Me.chkNSplace02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace02.TabIndex = 8
        Me.chkNSplace02.Text = "화장실"
        '
        'chkNSplace03
        '
        Me.chkNSplace03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace03.Location = New System.Drawing.Point(285, 4)
        Me.chkNSplace03.Name = "chkNSplace03"
        Me.chkNSplace03.Size = New System.Drawing.Size(65, 23)
        Me.chkNSplace03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace03.TabIndex = 9
        Me.chkNSplace03.Text = "샤워실"
        '
        'chkNSplace04
        '
        Me.chkNSplace04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace04.Location = New System.Drawing.Point(378, 4)
        Me.chkNSplace04.Name = "chkNSplace04"
        Me.chkNSplace04.Size = New System.Drawing.Size(63, 23)
        Me.chkNSplace04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace04.TabIndex = 10
        Me.chkNSplace04.Text = "복도"
        '
        'chkNSplace05
        '
        Me.chkNSplace05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace05.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace05.Location = New System.Drawing.Point(457, 4)
        Me.chkNSplace05.Name = "chkNSplace05"
        Me.chkNSplace05.Size = New System.Drawing.Size(66, 23)
        Me.chkNSplace05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace05.TabIndex = 11
        Me.chkNSplace05.Text = "응급실"
        '
        'pnl8
        '
        Me.pnl8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl8.Controls.Add(Me.txtNSplace)
        Me.pnl8.Controls.Add(Me.chkNSplace08)
        Me.pnl8.Controls.Add(Me.chkNSplace07)
        Me.pnl8.Controls.Add(Me.chkNSplace06)
        Me.pnl8.Controls.Add(Me.chkNSplace05)
        Me.pnl8.Controls.Add(Me.chkNSplace04)
        Me.pnl8.Controls.Add(Me.chkNSplace03)
        Me.pnl8.Controls.Add(Me.chkNSplace02)
        Me.pnl8.Controls.Add(Me.LabelX9)
        Me.pnl8.Controls.Add(Me.chkNSplace01)
        Me.pnl8.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl8.Location = New System.Drawing.Point(30, 311)
        Me.pnl8.Name = "pnl8"
        Me.pnl8.Size = New System.Drawing.Size(1053, 30)
        Me.pnl8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl8.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl8.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.pnl8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl8.Style.GradientAngle = 90
        Me.pnl8.TabIndex = 51
        '
        'txtNSplace
        '
        Me.txtNSplace.Border.Class = "TextBoxBorder"
        Me.txtNSplace.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNSplace.Enabled = False
        Me.txtNSplace.Location = New System.Drawing.Point(770, 5)
        Me.txtNSplace.Name = "txtNSplace"
        Me.txtNSplace.PreventEnterBeep = True
        Me.txtNSplace.Size = New System.Drawing.Size(167, 21)
        Me.txtNSplace.TabIndex = 15
        '
        'chkNSplace08
        '
        Me.chkNSplace08.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace08.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace08.Location = New System.Drawing.Point(720, 4)
        Me.chkNSplace08.Name = "chkNSplace08"
        Me.chkNSplace08.Size = New System.Drawing.Size(49, 23)
        Me.chkNSplace08.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace08.TabIndex = 14
        Me.chkNSplace08.Text = "기타"
        '
        'chkNSplace07
        '
        Me.chkNSplace07.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace07.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace07.Location = New System.Drawing.Point(636, 4)
        Me.chkNSplace07.Name = "chkNSplace07"
        Me.chkNSplace07.Size = New System.Drawing.Size(67, 23)
        Me.chkNSplace07.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace07.TabIndex = 13
        Me.chkNSplace07.Text = "치료실"
        '
        'chkNSplace06
        '
        Me.chkNSplace06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNSplace06.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNSplace06.Location = New System.Drawing.Point(545, 4)
        Me.chkNSplace06.Name = "chkNSplace06"
        Me.chkNSplace06.Size = New System.Drawing.Size(73, 23)
        Me.chkNSplace06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkNSplace06.TabIndex = 12
        Me.chkNSplace06.Text = "검사실"
        '
        'pnl17
        '
        Me.pnl17.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl17.Controls.Add(Me.A2auto)
        Me.pnl17.Controls.Add(Me.A2YMD)
        Me.pnl17.Controls.Add(Me.txtbogoja)
        Me.pnl17.Controls.Add(Me.LabelX15)
        Me.pnl17.Controls.Add(Me.pb_sign)
        Me.pnl17.Controls.Add(Me.lblSign)
        Me.pnl17.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl17.Location = New System.Drawing.Point(30, 808)
        Me.pnl17.Name = "pnl17"
        Me.pnl17.Size = New System.Drawing.Size(1044, 40)
        Me.pnl17.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl17.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl17.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl17.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.pnl17.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl17.Style.GradientAngle = 90
        Me.pnl17.TabIndex = 178
        '
        'A2auto
        '
        Me.A2auto.Border.Class = "TextBoxBorder"
        Me.A2auto.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.A2auto.Location = New System.Drawing.Point(118, 6)
        Me.A2auto.Name = "A2auto"
        Me.A2auto.PreventEnterBeep = True
        Me.A2auto.Size = New System.Drawing.Size(100, 21)
        Me.A2auto.TabIndex = 24
        Me.A2auto.Visible = False
        '
        'A2YMD
        '
        Me.A2YMD.Border.Class = "TextBoxBorder"
        Me.A2YMD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.A2YMD.Location = New System.Drawing.Point(12, 6)
        Me.A2YMD.Name = "A2YMD"
        Me.A2YMD.PreventEnterBeep = True
        Me.A2YMD.Size = New System.Drawing.Size(100, 21)
        Me.A2YMD.TabIndex = 21
        Me.A2YMD.Visible = False
        '
        'txtbogoja
        '
        Me.txtbogoja.Border.Class = "TextBoxBorder"
        Me.txtbogoja.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtbogoja.Location = New System.Drawing.Point(813, 6)
        Me.txtbogoja.Name = "txtbogoja"
        Me.txtbogoja.PreventEnterBeep = True
        Me.txtbogoja.ReadOnly = True
        Me.txtbogoja.Size = New System.Drawing.Size(144, 21)
        Me.txtbogoja.TabIndex = 18
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(698, 6)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(109, 23)
        Me.LabelX15.TabIndex = 6
        Me.LabelX15.Text = "보  고  자  :"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pb_sign
        '
        Me.pb_sign.Location = New System.Drawing.Point(963, 6)
        Me.pb_sign.Name = "pb_sign"
        Me.pb_sign.Size = New System.Drawing.Size(68, 31)
        Me.pb_sign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pb_sign.TabIndex = 20
        Me.pb_sign.TabStop = False
        '
        'lblSign
        '
        Me.lblSign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lblSign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSign.Location = New System.Drawing.Point(963, 3)
        Me.lblSign.Name = "lblSign"
        Me.lblSign.Size = New System.Drawing.Size(75, 31)
        Me.lblSign.TabIndex = 23
        '
        'AssessmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnl17)
        Me.Controls.Add(Me.pnl16)
        Me.Controls.Add(Me.pnl15)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.pnl9)
        Me.Controls.Add(Me.pnl8)
        Me.Controls.Add(Me.pnl7)
        Me.Controls.Add(Me.pnl6)
        Me.Controls.Add(Me.pnl5)
        Me.Controls.Add(Me.pnl4)
        Me.Controls.Add(Me.pnl3)
        Me.Controls.Add(Me.pnl2)
        Me.Controls.Add(Me.pnl1)
        Me.Name = "AssessmentForm"
        Me.Size = New System.Drawing.Size(1115, 851)
        Me.pnl1.ResumeLayout(False)
        Me.pnl2.ResumeLayout(False)
        Me.pnl3.ResumeLayout(False)
        Me.pnl4.ResumeLayout(False)
        Me.pnl5.ResumeLayout(False)
        Me.pnl7.ResumeLayout(False)
        Me.pnl6.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnl9.ResumeLayout(False)
        Me.pnl16.ResumeLayout(False)
        Me.pnl15.ResumeLayout(False)
        Me.pnl8.ResumeLayout(False)
        Me.pnl17.ResumeLayout(False)
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
