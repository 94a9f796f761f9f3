Partial Public Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.chkGanhoJJA04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJA04.Location = New System.Drawing.Point(556, 27)
        Me.chkGanhoJJA04.Name = "chkGanhoJJA04"
        Me.chkGanhoJJA04.Size = New System.Drawing.Size(83, 23)
        Me.chkGanhoJJA04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJA04.TabIndex = 3
        Me.chkGanhoJJA04.Text = "파스도포"
        '
        'chkGanhoJJA03
        '
        Me.chkGanhoJJA03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJA03.Location = New System.Drawing.Point(422, 27)
        Me.chkGanhoJJA03.Name = "chkGanhoJJA03"
        Me.chkGanhoJJA03.Size = New System.Drawing.Size(97, 23)
        Me.chkGanhoJJA03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJA03.TabIndex = 2
        Me.chkGanhoJJA03.Text = "냉/온도법"
        '
        'chkGanhoJJA02
        '
        Me.chkGanhoJJA02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJA02.Location = New System.Drawing.Point(299, 27)
        Me.chkGanhoJJA02.Name = "chkGanhoJJA02"
        Me.chkGanhoJJA02.Size = New System.Drawing.Size(76, 23)
        Me.chkGanhoJJA02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJA02.TabIndex = 1
        Me.chkGanhoJJA02.Text = "지압/진동"
        '
        'chkGanhoJJA01
        '
        Me.chkGanhoJJA01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJA01.Location = New System.Drawing.Point(188, 27)
        Me.chkGanhoJJA01.Name = "chkGanhoJJA01"
        Me.chkGanhoJJA01.Size = New System.Drawing.Size(99, 23)
        Me.chkGanhoJJA01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJA01.TabIndex = 0
        Me.chkGanhoJJA01.Text = "표피마사지"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(82, 129)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(88, 23)
        Me.LabelX7.TabIndex = 10
        Me.LabelX7.Text = "3) 기타"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(65, 93)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(88, 23)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "- 약품"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(82, 64)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(88, 23)
        Me.LabelX5.TabIndex = 8
        Me.LabelX5.Text = "2) 약물중재"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(82, 27)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(88, 23)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "1) 피부자극법"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(8, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(109, 23)
        Me.LabelX8.TabIndex = 6
        Me.LabelX8.Text = "7. 간호 중재"
        '
        'PanelEx4
        '
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.txtPainPeriod)
        Me.PanelEx4.Controls.Add(Me.chkPeriod05)
        Me.PanelEx4.Controls.Add(Me.chkPeriod04)
        Me.PanelEx4.Controls.Add(Me.chkPeriod03)
        Me.PanelEx4.Controls.Add(Me.chkPeriod02)
        Me.PanelEx4.Controls.Add(Me.chkPeriod01)
        Me.PanelEx4.Controls.Add(Me.chkPeriod06)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(0, 240)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(929, 51)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx4.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 3
        '
        'txtPainPeriod
        '
        Me.txtPainPeriod.Border.Class = "TextBoxBorder"
        Me.txtPainPeriod.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPainPeriod.Location = New System.Drawing.Point(822, 15)
        Me.txtPainPeriod.Name = "txtPainPeriod"
        Me.txtPainPeriod.PreventEnterBeep = True
        Me.txtPainPeriod.Size = New System.Drawing.Size(94, 21)
        Me.txtPainPeriod.TabIndex = 6
        '
        'chkPeriod05
        '
        Me.chkPeriod05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod05.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod05.Location = New System.Drawing.Point(654, 15)
        Me.chkPeriod05.Name = "chkPeriod05"
        Me.chkPeriod05.Size = New System.Drawing.Size(91, 23)
        Me.chkPeriod05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod05.TabIndex = 4
        Me.chkPeriod05.Text = "5~10시간"
        '
        'chkPeriod04
        '
        Me.chkPeriod04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod04.Location = New System.Drawing.Point(537, 15)
        Me.chkPeriod04.Name = "chkPeriod04"
        Me.chkPeriod04.Size = New System.Drawing.Size(95, 23)
        Me.chkPeriod04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod04.TabIndex = 3
        Me.chkPeriod04.Text = "3~4시간"
        '
        'chkPeriod03
        '
        Me.chkPeriod03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod03.Location = New System.Drawing.Point(422, 15)
        Me.chkPeriod03.Name = "chkPeriod03"
        Me.chkPeriod03.Size = New System.Drawing.Size(86, 23)
        Me.chkPeriod03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod03.TabIndex = 2
        Me.chkPeriod03.Text = "1~2시간"
        '
        'chkPeriod02
        '
        Me.chkPeriod02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod02.Location = New System.Drawing.Point(299, 15)
        Me.chkPeriod02.Name = "chkPeriod02"
        Me.chkPeriod02.Size = New System.Drawing.Size(94, 23)
        Me.chkPeriod02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod02.TabIndex = 1
        Me.chkPeriod02.Text = "30분~1시간"
        '
        'chkPeriod01
        '
        Me.chkPeriod01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod01.Location = New System.Drawing.Point(188, 15)
        Me.chkPeriod01.Name = "chkPeriod01"
        Me.chkPeriod01.Size = New System.Drawing.Size(82, 23)
        Me.chkPeriod01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod01.TabIndex = 0
        Me.chkPeriod01.Text = "30분이내"
        '
        'chkPeriod06
        '
        Me.chkPeriod06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPeriod06.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPeriod06.Location = New System.Drawing.Point(772, 15)
        Me.chkPeriod06.Name = "chkPeriod06"
        Me.chkPeriod06.Size = New System.Drawing.Size(53, 23)
        Me.chkPeriod06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPeriod06.TabIndex = 5
        Me.chkPeriod06.Text = "기타"
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(8, 16)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(109, 23)
        Me.LabelX10.TabIndex = 6
        Me.LabelX10.Text = "6. 통증 기간"
        '
        'PanelEx3
        '
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.txtPainFreq)
        Me.PanelEx3.Controls.Add(Me.chkPainFreq04)
        Me.PanelEx3.Controls.Add(Me.chkPainFreq03)
        Me.PanelEx3.Controls.Add(Me.chkPainFreq02)
        Me.PanelEx3.Controls.Add(Me.LabelX11)
        Me.PanelEx3.Controls.Add(Me.chkPainFreq01)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(0, 187)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(929, 51)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx3.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 2
        '
        'txtPainFreq
        '
        Me.txtPainFreq.Border.Class = "TextBoxBorder"
        Me.txtPainFreq.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPainFreq.Enabled = False
        Me.txtPainFreq.Location = New System.Drawing.Point(681, 15)
        Me.txtPainFreq.Name = "txtPainFreq"
        Me.txtPainFreq.PreventEnterBeep = True
        Me.txtPainFreq.Size = New System.Drawing.Size(235, 21)
        Me.txtPainFreq.TabIndex = 4
        '
        'chkPainFreq04
        '
        Me.chkPainFreq04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainFreq04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainFreq04.Location = New System.Drawing.Point(622, 13)
        Me.chkPainFreq04.Name = "chkPainFreq04"
        Me.chkPainFreq04.Size = New System.Drawing.Size(123, 23)
        Me.chkPainFreq04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainFreq04.TabIndex = 3
        Me.chkPainFreq04.Text = "기타"
        '
        'chkPainFreq03
        '
        Me.chkPainFreq03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainFreq03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainFreq03.Location = New System.Drawing.Point(477, 13)
        Me.chkPainFreq03.Name = "chkPainFreq03"
        Me.chkPainFreq03.Size = New System.Drawing.Size(123, 23)
        Me.chkPainFreq03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainFreq03.TabIndex = 2
        Me.chkPainFreq03.Text = "발작적"
        '
        'chkPainFreq02
        '
        Me.chkPainFreq02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainFreq02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainFreq02.Location = New System.Drawing.Point(339, 13)
        Me.chkPainFreq02.Name = "chkPainFreq02"
        Me.chkPainFreq02.Size = New System.Drawing.Size(123, 23)
        Me.chkPainFreq02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainFreq02.TabIndex = 1
        Me.chkPainFreq02.Text = "지속적"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(8, 14)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(109, 23)
        Me.LabelX11.TabIndex = 6
        Me.LabelX11.Text = "5. 통증 빈도"
        '
        'chkPainFreq01
        '
        Me.chkPainFreq01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainFreq01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainFreq01.Location = New System.Drawing.Point(188, 13)
        Me.chkPainFreq01.Name = "chkPainFreq01"
        Me.chkPainFreq01.Size = New System.Drawing.Size(123, 23)
        Me.chkPainFreq01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainFreq01.TabIndex = 0
        Me.chkPainFreq01.Text = "간헐적"
        '
        'PanelEx2
        '
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.txtPainYS)
        Me.PanelEx2.Controls.Add(Me.chkPainYS14)
        Me.PanelEx2.Controls.Add(Me.chkPainYS13)
        Me.PanelEx2.Controls.Add(Me.chkPainYS12)
        Me.PanelEx2.Controls.Add(Me.chkPainYS11)
        Me.PanelEx2.Controls.Add(Me.chkPainYS10)
        Me.PanelEx2.Controls.Add(Me.chkPainYS09)
        Me.PanelEx2.Controls.Add(Me.chkPainYS08)
        Me.PanelEx2.Controls.Add(Me.chkPainYS07)
        Me.PanelEx2.Controls.Add(Me.chkPainYS06)
        Me.PanelEx2.Controls.Add(Me.chkPainYS05)
        Me.PanelEx2.Controls.Add(Me.chkPainYS04)
        Me.PanelEx2.Controls.Add(Me.chkPainYS03)
        Me.PanelEx2.Controls.Add(Me.chkPainYS02)
        Me.PanelEx2.Controls.Add(Me.LabelX12)
        Me.PanelEx2.Controls.Add(Me.chkPainYS01)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(0, 66)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(929, 119)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'txtPainYS
        '
        Me.txtPainYS.Border.Class = "TextBoxBorder"
        Me.txtPainYS.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPainYS.Enabled = False
        Me.txtPainYS.Location = New System.Drawing.Point(399, 84)
        Me.txtPainYS.Name = "txtPainYS"
        Me.txtPainYS.PreventEnterBeep = True
        Me.txtPainYS.Size = New System.Drawing.Size(290, 21)
        Me.txtPainYS.TabIndex = 14
        '
        'chkPainYS14
        '
        Me.chkPainYS14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS14.Location = New System.Drawing.Point(307, 82)
        Me.chkPainYS14.Name = "chkPainYS14"
        Me.chkPainYS14.Size = New System.Drawing.Size(71, 23)
        Me.chkPainYS14.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS14.TabIndex = 13
        Me.chkPainYS14.Text = "기타"
        '
        'chkPainYS13
        '
        Me.chkPainYS13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS13.Location = New System.Drawing.Point(188, 82)
        Me.chkPainYS13.Name = "chkPainYS13"
        Me.chkPainYS13.Size = New System.Drawing.Size(99, 23)
        Me.chkPainYS13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS13.TabIndex = 12
        Me.chkPainYS13.Text = "표현못함"
        '
        'chkPainYS12
        '
        Me.chkPainYS12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS12.Location = New System.Drawing.Point(824, 42)
        Me.chkPainYS12.Name = "chkPainYS12"
        Me.chkPainYS12.Size = New System.Drawing.Size(95, 23)
        Me.chkPainYS12.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS12.TabIndex = 11
        Me.chkPainYS12.Text = "화끈거리다"
        '
        'chkPainYS11
        '
        Me.chkPainYS11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS11.Location = New System.Drawing.Point(697, 43)
        Me.chkPainYS11.Name = "chkPainYS11"
        Me.chkPainYS11.Size = New System.Drawing.Size(85, 23)
        Me.chkPainYS11.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS11.TabIndex = 10
        Me.chkPainYS11.Text = "따끔하다"
        '
        'chkPainYS10
        '
        Me.chkPainYS10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS10.Location = New System.Drawing.Point(565, 42)
        Me.chkPainYS10.Name = "chkPainYS10"
        Me.chkPainYS10.Size = New System.Drawing.Size(86, 23)
        Me.chkPainYS10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS10.TabIndex = 9
        Me.chkPainYS10.Text = "묵직하다"
        '
        'chkPainYS09
        '
        Me.chkPainYS09.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS09.Location = New System.Drawing.Point(429, 42)
        Me.chkPainYS09.Name = "chkPainYS09"
        Me.chkPainYS09.Size = New System.Drawing.Size(93, 23)
        Me.chkPainYS09.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS09.TabIndex = 8
        Me.chkPainYS09.Text = "베인듯하다"
        '
        'chkPainYS08
        '
        Me.chkPainYS08.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS08.Location = New System.Drawing.Point(307, 42)
        Me.chkPainYS08.Name = "chkPainYS08"
        Me.chkPainYS08.Size = New System.Drawing.Size(71, 23)
        Me.chkPainYS08.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS08.TabIndex = 7
        Me.chkPainYS08.Text = "뻐근하다"
        '
        'chkPainYS07
        '
        Me.chkPainYS07.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS07.Location = New System.Drawing.Point(188, 42)
        Me.chkPainYS07.Name = "chkPainYS07"
        Me.chkPainYS07.Size = New System.Drawing.Size(99, 23)
        Me.chkPainYS07.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS07.TabIndex = 6
        Me.chkPainYS07.Text = "찌르는듯하다"
        '
        'chkPainYS06
        '
        Me.chkPainYS06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS06.Location = New System.Drawing.Point(824, 2)
        Me.chkPainYS06.Name = "chkPainYS06"
        Me.chkPainYS06.Size = New System.Drawing.Size(95, 23)
        Me.chkPainYS06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS06.TabIndex = 5
        Me.chkPainYS06.Text = "타는듯하다"
        '
        'chkPainYS05
        '
        Me.chkPainYS05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS05.Location = New System.Drawing.Point(697, 3)
        Me.chkPainYS05.Name = "chkPainYS05"
        Me.chkPainYS05.Size = New System.Drawing.Size(85, 23)
        Me.chkPainYS05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS05.TabIndex = 4
        Me.chkPainYS05.Text = "저리다"
        '
        'chkPainYS04
        '
        Me.chkPainYS04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS04.Location = New System.Drawing.Point(565, 2)
        Me.chkPainYS04.Name = "chkPainYS04"
        Me.chkPainYS04.Size = New System.Drawing.Size(86, 23)
        Me.chkPainYS04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS04.TabIndex = 3
        Me.chkPainYS04.Text = "쓰리다"
        '
        'chkPainYS03
        '
        Me.chkPainYS03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS03.Location = New System.Drawing.Point(429, 2)
        Me.chkPainYS03.Name = "chkPainYS03"
        Me.chkPainYS03.Size = New System.Drawing.Size(93, 23)
        Me.chkPainYS03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS03.TabIndex = 2
        Me.chkPainYS03.Text = "결리다"
        '
        'chkPainYS02
        '
        Me.chkPainYS02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS02.Location = New System.Drawing.Point(307, 2)
        Me.chkPainYS02.Name = "chkPainYS02"
        Me.chkPainYS02.Size = New System.Drawing.Size(71, 23)
        Me.chkPainYS02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS02.TabIndex = 1
        Me.chkPainYS02.Text = "쑤시다"
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(8, 3)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(109, 23)
        Me.LabelX12.TabIndex = 6
        Me.LabelX12.Text = "4. 통증 양상"
        '
        'chkPainYS01
        '
        Me.chkPainYS01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainYS01.Location = New System.Drawing.Point(188, 2)
        Me.chkPainYS01.Name = "chkPainYS01"
        Me.chkPainYS01.Size = New System.Drawing.Size(99, 23)
        Me.chkPainYS01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainYS01.TabIndex = 0
        Me.chkPainYS01.Text = "욱신욱신하다"
        '
        'PanelEx7
        '
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx7.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(945, 15)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 39
        '
        'Pain_TCi2
        '
        Me.Pain_TCi2.AttachedControl = Me.TabControlPanel2
        Me.Pain_TCi2.Name = "Pain_TCi2"
        Me.Pain_TCi2.Text = "02"
        '
        'PainAssessmentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Pain_TC)
        Me.DoubleBuffered = True
        Me.Name = "PainAssessmentControl"
        Me.Size = New System.Drawing.Size(969, 884)
        CType(Me.Pain_TC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pain_TC.ResumeLayout(False)
        Me.Pain_TC.PerformLayout()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabTwoPanel.ResumeLayout(False)
        Me.FpsPanel.ResumeLayout(False)
        CType(Me.sprFPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFPS_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLbl2.ResumeLayout(False)
        CType(Me.pnlSpaceW02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.pnlFLACC.ResumeLayout(False)
        Me.pnlLb3.ResumeLayout(False)
        CType(Me.sprFLACC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFLACC_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOnePanel.ResumeLayout(False)
        Me.VasPanel.ResumeLayout(False)
        CType(Me.VasSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprVAS_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLb1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.DetailPanel.ResumeLayout(False)
        CType(Me.pb_sign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
