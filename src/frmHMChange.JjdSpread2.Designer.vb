Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.SprYokchang_Sheet1.Rows.Get(19).Height = 30.0!
        Me.SprYokchang_Sheet1.Rows.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(19).Tag = "습기4"
        Me.SprYokchang_Sheet1.Rows.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(20).Height = 30.0!
        Me.SprYokchang_Sheet1.Rows.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(20).Tag = "활동1"
        Me.SprYokchang_Sheet1.Rows.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(21).Height = 30.0!
        Me.SprYokchang_Sheet1.Rows.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(21).Tag = "활동2"
        Me.SprYokchang_Sheet1.Rows.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(22).Height = 30.0!
        Me.SprYokchang_Sheet1.Rows.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(22).Tag = "활동3"
        Me.SprYokchang_Sheet1.Rows.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(23).Height = 30.0!
        Me.SprYokchang_Sheet1.Rows.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(23).Tag = "활동4"
        Me.SprYokchang_Sheet1.Rows.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYokchang_Sheet1.Rows.Get(24).Height = 50.0!
        Me.SprYokchang_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYokchang_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYokchang_Sheet1.SheetCornerStyle.Locked = False
        Me.SprYokchang_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprYokchang_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlB_chk1
        '
        Me.pnlB_chk1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlB_chk1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlB_chk1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlB_chk1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlB_chk1.Location = New System.Drawing.Point(0, 0)
        Me.pnlB_chk1.Name = "pnlB_chk1"
        Me.pnlB_chk1.Size = New System.Drawing.Size(584, 40)
        Me.pnlB_chk1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlB_chk1.Style.BackColor1.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlB_chk1.Style.BackColor2.Color = System.Drawing.Color.LightSteelBlue
        Me.pnlB_chk1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlB_chk1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlB_chk1.Style.GradientAngle = 90
        Me.pnlB_chk1.TabIndex = 12
        Me.pnlB_chk1.Text = "1번"
        '
        'PanelEx11
        '
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx11.Controls.Add(Me.PanelEx13)
        Me.PanelEx11.Controls.Add(Me.ChkB1Option2)
        Me.PanelEx11.Controls.Add(Me.ChkB1Option1)
        Me.PanelEx11.Controls.Add(Me.LabelX7)
        Me.PanelEx11.Controls.Add(Me.btnB1Cancel)
        Me.PanelEx11.Controls.Add(Me.btnB1Save)
        Me.PanelEx11.Controls.Add(Me.LabelX8)
        Me.PanelEx11.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx11.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(1144, 63)
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.TabIndex = 530
        '
        'PanelEx13
        '
        Me.PanelEx13.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx13.Controls.Add(Me.LabelX18)
        Me.PanelEx13.Controls.Add(Me.chkTitleB01)
        Me.PanelEx13.Controls.Add(Me.chkTitleB02)
        Me.PanelEx13.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx13.Location = New System.Drawing.Point(453, 1)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(533, 40)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx13.Style.GradientAngle = 90
        Me.PanelEx13.TabIndex = 532
        '
        'LabelX18
        '
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(9, 10)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(170, 23)
        Me.LabelX18.TabIndex = 508
        Me.LabelX18.Text = "욕창위험도평가 타이틀 선택"
        '
        'chkTitleB01
        '
        '
        '
        '
        Me.chkTitleB01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTitleB01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkTitleB01.Location = New System.Drawing.Point(202, 7)
        Me.chkTitleB01.Name = "chkTitleB01"
        Me.chkTitleB01.Size = New System.Drawing.Size(143, 23)
        Me.chkTitleB01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkTitleB01.TabIndex = 506
        Me.chkTitleB01.Text = "욕창위험도평가 도구"
        '
        'chkTitleB02
        '
        '
        '
        '
        Me.chkTitleB02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTitleB02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkTitleB02.Location = New System.Drawing.Point(351, 7)
        Me.chkTitleB02.Name = "chkTitleB02"
        Me.chkTitleB02.Size = New System.Drawing.Size(169, 23)
        Me.chkTitleB02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkTitleB02.TabIndex = 507
        Me.chkTitleB02.Text = "욕창위험도평가 기록지"
        '
        'ChkB1Option2
        '
        '
        '
        '
        Me.ChkB1Option2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkB1Option2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ChkB1Option2.Location = New System.Drawing.Point(230, 8)
        Me.ChkB1Option2.Name = "ChkB1Option2"
        Me.ChkB1Option2.Size = New System.Drawing.Size(59, 23)
        Me.ChkB1Option2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ChkB1Option2.TabIndex = 508
        Me.ChkB1Option2.Text = "2번"
        '
        'ChkB1Option1
        '
        '
        '
        '
        Me.ChkB1Option1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkB1Option1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ChkB1Option1.Location = New System.Drawing.Point(154, 8)
        Me.ChkB1Option1.Name = "ChkB1Option1"
        Me.ChkB1Option1.Size = New System.Drawing.Size(70, 23)
        Me.ChkB1Option1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ChkB1Option1.TabIndex = 507
        Me.ChkB1Option1.Text = "1번"
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Red
        Me.LabelX7.Location = New System.Drawing.Point(12, 37)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(494, 23)
        Me.LabelX7.TabIndex = 513
        Me.LabelX7.Text = "(항목 변경 : 변경할 항목을 더블클릭하여 텍스트 입력 후 저장하시면 됩니다.)"
        '
        'btnB1Cancel
        '
        Me.btnB1Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnB1Cancel.BackColor = System.Drawing.Color.HotPink
        Me.btnB1Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnB1Cancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnB1Cancel.Location = New System.Drawing.Point(1075, 5)
        Me.btnB1Cancel.Name = "btnB1Cancel"
        Me.btnB1Cancel.Size = New System.Drawing.Size(61, 54)
        Me.btnB1Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnB1Cancel.SymbolColor = System.Drawing.Color.White
        Me.btnB1Cancel.TabIndex = 512
        Me.btnB1Cancel.TabStop = False
        Me.btnB1Cancel.Text = "취소"
        Me.btnB1Cancel.TextColor = System.Drawing.Color.White
        '
        'btnB1Save
        '
        Me.btnB1Save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnB1Save.BackColor = System.Drawing.Color.SteelBlue
        Me.btnB1Save.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnB1Save.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnB1Save.Location = New System.Drawing.Point(1012, 5)
        Me.btnB1Save.Name = "btnB1Save"
        Me.btnB1Save.Size = New System.Drawing.Size(61, 54)
        Me.btnB1Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnB1Save.SymbolColor = System.Drawing.Color.White
        Me.btnB1Save.TabIndex = 511
        Me.btnB1Save.TabStop = False
        Me.btnB1Save.Text = "저장"
        Me.btnB1Save.TextColor = System.Drawing.Color.White
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(12, 10)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(132, 23)
        Me.LabelX8.TabIndex = 509
        Me.LabelX8.Text = "욕창위험도 평가 설정 "
        '
        'tcn3
        '
        Me.tcn3.AttachedControl = Me.TabControlPanel3
        Me.tcn3.Name = "tcn3"
        Me.tcn3.Text = "욕창위험도 평가도구"
        '
        'TabControlPanel8
        '
        Me.TabControlPanel8.Controls.Add(Me.PanelControl3)
        Me.TabControlPanel8.Controls.Add(Me.pnljjd_Right)
        Me.TabControlPanel8.Controls.Add(Me.pnljjd_Left)
        Me.TabControlPanel8.Controls.Add(Me.PanelEx10)
        Me.TabControlPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel8.Size = New System.Drawing.Size(1146, 827)
        Me.TabControlPanel8.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel8.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel8.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel8.Style.GradientAngle = 90
        Me.TabControlPanel8.TabIndex = 31
        Me.TabControlPanel8.TabItem = Me.TabItem8
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(691, 64)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1, 762)
        Me.PanelControl3.TabIndex = 539
        '
        'pnljjd_Right
        '
        Me.pnljjd_Right.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnljjd_Right.Controls.Add(Me.JjdSpread2)
        Me.pnljjd_Right.Controls.Add(Me.PanelControl2)
        Me.pnljjd_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnljjd_Right.Location = New System.Drawing.Point(691, 64)
        Me.pnljjd_Right.Name = "pnljjd_Right"
        Me.pnljjd_Right.Size = New System.Drawing.Size(454, 762)
        Me.pnljjd_Right.TabIndex = 535
        '
        'JjdSpread2
        '
        Me.JjdSpread2.AccessibleDescription = "sprJJD2, 성인, Row 0, Column 0"
        Me.JjdSpread2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JjdSpread2.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.JjdSpread2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.JjdSpread2.Location = New System.Drawing.Point(0, 32)
        Me.JjdSpread2.Name = "JjdSpread2"
        Me.JjdSpread2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJJD2_성인})
        Me.JjdSpread2.Size = New System.Drawing.Size(454, 730)
        Me.JjdSpread2.TabIndex = 3
        Me.JjdSpread2.TabStripInsertTab = False
        Me.JjdSpread2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprJJD2_성인
        '
        Me.sprJJD2_성인.Reset()
        Me.sprJJD2_성인.SheetName = "성인"
        Me.sprJJD2_성인.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJJD2_성인.ColumnCount = 1
        Me.sprJJD2_성인.RowCount = 5
        Me.sprJJD2_성인.Cells.Get(0, 0).Border = Nothing
        TextCellType28.Multiline = True
        Me.sprJJD2_성인.Cells.Get(0, 0).CellType = TextCellType28
        Me.sprJJD2_성인.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Cells.Get(0, 0).Locked = False
        Me.sprJJD2_성인.Cells.Get(0, 0).Tag = "G1_25"
        Me.sprJJD2_성인.Cells.Get(0, 0).Value = "C(Confusion)"
        Me.sprJJD2_성인.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.Cells.Get(1, 0).Border = Nothing
        Me.sprJJD2_성인.Cells.Get(1, 0).CellType = TextCellType28
        Me.sprJJD2_성인.Cells.Get(1, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Cells.Get(1, 0).Locked = False
        Me.sprJJD2_성인.Cells.Get(1, 0).Tag = "G1_26"
        Me.sprJJD2_성인.Cells.Get(1, 0).Value = "U(BUN, Bolld urea nitrogen) : > 19mg/dL"
        Me.sprJJD2_성인.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Cells.Get(1, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.Cells.Get(2, 0).Border = Nothing
        Me.sprJJD2_성인.Cells.Get(2, 0).CellType = TextCellType28
        Me.sprJJD2_성인.Cells.Get(2, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Cells.Get(2, 0).Locked = False
        Me.sprJJD2_성인.Cells.Get(2, 0).Tag = "G1_27"
        Me.sprJJD2_성인.Cells.Get(2, 0).Value = "R(Respiratory rate) : ≥ 30회/min"
        Me.sprJJD2_성인.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Cells.Get(2, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.Cells.Get(3, 0).Border = Nothing
        Me.sprJJD2_성인.Cells.Get(3, 0).CellType = TextCellType28
        Me.sprJJD2_성인.Cells.Get(3, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Cells.Get(3, 0).Locked = False
        Me.sprJJD2_성인.Cells.Get(3, 0).Tag = "G1_28"
        Me.sprJJD2_성인.Cells.Get(3, 0).Value = "B(Blood pressure)" & Global.Microsoft.VisualBasic.ChrW(10) & "Systolic pressure < 90 mmHg or Diastolic pressure ≤ 60 mmHg"
        Me.sprJJD2_성인.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Cells.Get(3, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.Cells.Get(4, 0).Border = Nothing
        Me.sprJJD2_성인.Cells.Get(4, 0).CellType = TextCellType28
        Me.sprJJD2_성인.Cells.Get(4, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Cells.Get(4, 0).Locked = False
        Me.sprJJD2_성인.Cells.Get(4, 0).Tag = "G1_29"
        Me.sprJJD2_성인.Cells.Get(4, 0).Value = "65 : ≥ 65 years"
        Me.sprJJD2_성인.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Cells.Get(4, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprJJD2_성인.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJJD2_성인.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJJD2_성인.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD2_성인.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprJJD2_성인.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).Border = Nothing
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).Value = "조 건"
        Me.sprJJD2_성인.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJJD2_성인.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJJD2_성인.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD2_성인.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprJJD2_성인.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Columns.Default.Width = 72.0!
        Me.sprJJD2_성인.Columns.Get(0).CellType = TextCellType28
        Me.sprJJD2_성인.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD2_성인.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD2_성인.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJJD2_성인.Columns.Get(0).Label = "조 건"
        Me.sprJJD2_성인.Columns.Get(0).Locked = False
        Me.sprJJD2_성인.Columns.Get(0).Tag = "조건"
        Me.sprJJD2_성인.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.Columns.Get(0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD2_성인.Columns.Get(0).Width = 385.0!
        Me.sprJJD2_성인.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.DefaultStyle.Locked = False
        Me.sprJJD2_성인.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.FilterBar.DefaultStyle.Locked = False
        Me.sprJJD2_성인.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.FilterBarHeaderStyle.Locked = False
        Me.sprJJD2_성인.RowHeader.Columns.Default.Resizable = False
        Me.sprJJD2_성인.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.RowHeader.DefaultStyle.Locked = False
        Me.sprJJD2_성인.Rows.Default.Height = 21.0!
        Me.sprJJD2_성인.Rows.Get(0).Height = 38.0!
        Me.sprJJD2_성인.Rows.Get(1).Height = 34.0!
        Me.sprJJD2_성인.Rows.Get(2).Height = 32.0!
        Me.sprJJD2_성인.Rows.Get(3).Height = 44.0!
        Me.sprJJD2_성인.Rows.Get(4).Height = 32.0!
        Me.sprJJD2_성인.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD2_성인.SheetCornerStyle.Locked = False
        Me.sprJJD2_성인.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD2_성인.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.MidnightBlue
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(454, 32)
        Me.PanelControl2.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(142, 15)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "※ 성인용 중증도 판정도구"
        '
        'pnljjd_Left
        '
        Me.pnljjd_Left.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnljjd_Left.Controls.Add(Me.JjdSpread1)
        Me.pnljjd_Left.Controls.Add(Me.PanelControl1)
        Me.pnljjd_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnljjd_Left.Location = New System.Drawing.Point(1, 64)
        Me.pnljjd_Left.Name = "pnljjd_Left"
        Me.pnljjd_Left.Size = New System.Drawing.Size(690, 762)
        Me.pnljjd_Left.TabIndex = 534
        '
        'JjdSpread1
        '
        Me.JjdSpread1.AccessibleDescription = "sprJJD, 소아, Row 0, Column 0"
        Me.JjdSpread1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JjdSpread1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.JjdSpread1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.JjdSpread1.Location = New System.Drawing.Point(0, 32)
        Me.JjdSpread1.Name = "JjdSpread1"
        Me.JjdSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJJD1_소아})
        Me.JjdSpread1.Size = New System.Drawing.Size(690, 730)
        Me.JjdSpread1.TabIndex = 3
        Me.JjdSpread1.TabStripInsertTab = False
        Me.JjdSpread1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprJJD1_소아
        '
        Me.sprJJD1_소아.Reset()
        Me.sprJJD1_소아.SheetName = "소아"
        Me.sprJJD1_소아.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJJD1_소아.ColumnCount = 4
        Me.sprJJD1_소아.RowCount = 6
        Me.sprJJD1_소아.Cells.Get(0, 0).Border = Nothing
    End Sub

End Class
