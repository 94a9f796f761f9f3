Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart14()
        Dim ComplexBorder103 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim NoPrinterPrintInfo1 As FarPoint.Win.Spread.NoPrinterPrintInfo = New FarPoint.Win.Spread.NoPrinterPrintInfo()
        Dim ComplexBorder104 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.SprMMSEChg_Sheet1.Cells.Get(30, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprMMSEChg_Sheet1.Cells.Get(30, 2).Locked = False
        Me.SprMMSEChg_Sheet1.Cells.Get(30, 2).Tag = "D1_42"
        Me.SprMMSEChg_Sheet1.Cells.Get(30, 2).Value = "쉽게 주인에게 돌려줄 수 있습니까?"
        Me.SprMMSEChg_Sheet1.Cells.Get(30, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprMMSEChg_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.SprMMSEChg_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprMMSEChg_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprMMSEChg_Sheet1.ColumnHeader.Visible = False
        Me.SprMMSEChg_Sheet1.Columns.Get(0).Border = ComplexBorder103
        Me.SprMMSEChg_Sheet1.Columns.Get(0).Width = 160.0!
        Me.SprMMSEChg_Sheet1.Columns.Get(1).Width = 140.0!
        Me.SprMMSEChg_Sheet1.Columns.Get(2).Width = 208.0!
        Me.SprMMSEChg_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprMMSEChg_Sheet1.DefaultStyle.Locked = False
        Me.SprMMSEChg_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprMMSEChg_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprMMSEChg_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.SprMMSEChg_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprMMSEChg_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        NoPrinterPrintInfo1.Bounds = New System.Drawing.Rectangle(0, 0, 816, 11)
        NoPrinterPrintInfo1.HardMarginX = 0!
        NoPrinterPrintInfo1.HardMarginY = 0!
        NoPrinterPrintInfo1.SupportColor = True
        Me.SprMMSEChg_Sheet1.PrintInfo.NoPrinterSetting = NoPrinterPrintInfo1
        Me.SprMMSEChg_Sheet1.PrintInfo.ZoomFactor = 1.0!
        Me.SprMMSEChg_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprMMSEChg_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprMMSEChg_Sheet1.RowHeader.Visible = False
        Me.SprMMSEChg_Sheet1.Rows.Get(0).Border = ComplexBorder104
        Me.SprMMSEChg_Sheet1.Rows.Get(0).Height = 40.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(1).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(1).Tag = "R1"
        Me.SprMMSEChg_Sheet1.Rows.Get(2).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(2).Tag = "R2"
        Me.SprMMSEChg_Sheet1.Rows.Get(3).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(3).Tag = "R3"
        Me.SprMMSEChg_Sheet1.Rows.Get(4).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(4).Tag = "R4"
        Me.SprMMSEChg_Sheet1.Rows.Get(5).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(5).Tag = "R5"
        Me.SprMMSEChg_Sheet1.Rows.Get(6).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(6).Tag = "R6"
        Me.SprMMSEChg_Sheet1.Rows.Get(7).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(7).Tag = "R7"
        Me.SprMMSEChg_Sheet1.Rows.Get(8).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(8).Tag = "R8"
        Me.SprMMSEChg_Sheet1.Rows.Get(9).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(9).Tag = "R9"
        Me.SprMMSEChg_Sheet1.Rows.Get(10).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(10).Tag = "R10"
        Me.SprMMSEChg_Sheet1.Rows.Get(11).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(11).Tag = "R11"
        Me.SprMMSEChg_Sheet1.Rows.Get(12).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(12).Tag = "R12"
        Me.SprMMSEChg_Sheet1.Rows.Get(13).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(13).Tag = "R13"
        Me.SprMMSEChg_Sheet1.Rows.Get(14).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(14).Tag = "R14"
        Me.SprMMSEChg_Sheet1.Rows.Get(15).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(15).Tag = "R15"
        Me.SprMMSEChg_Sheet1.Rows.Get(16).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(16).Tag = "R16"
        Me.SprMMSEChg_Sheet1.Rows.Get(17).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(17).Tag = "R17"
        Me.SprMMSEChg_Sheet1.Rows.Get(18).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(18).Tag = "R18"
        Me.SprMMSEChg_Sheet1.Rows.Get(19).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(19).Tag = "R19"
        Me.SprMMSEChg_Sheet1.Rows.Get(20).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(20).Tag = "R20"
        Me.SprMMSEChg_Sheet1.Rows.Get(21).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(21).Tag = "R21"
        Me.SprMMSEChg_Sheet1.Rows.Get(22).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(22).Tag = "R22"
        Me.SprMMSEChg_Sheet1.Rows.Get(23).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(23).Tag = "R23"
        Me.SprMMSEChg_Sheet1.Rows.Get(24).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(24).Tag = "R24"
        Me.SprMMSEChg_Sheet1.Rows.Get(25).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(25).Tag = "R25"
        Me.SprMMSEChg_Sheet1.Rows.Get(26).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(26).Tag = "R26"
        Me.SprMMSEChg_Sheet1.Rows.Get(27).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(27).Tag = "R27"
        Me.SprMMSEChg_Sheet1.Rows.Get(28).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(28).Tag = "R28"
        Me.SprMMSEChg_Sheet1.Rows.Get(29).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(29).Tag = "R29"
        Me.SprMMSEChg_Sheet1.Rows.Get(30).Height = 24.0!
        Me.SprMMSEChg_Sheet1.Rows.Get(30).Tag = "R30"
        Me.SprMMSEChg_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprMMSEChg_Sheet1.SheetCornerStyle.Locked = False
        Me.SprMMSEChg_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprMMSEChg_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.SprMMSEChg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Spr01Label
        '
        Me.Spr01Label.BackColor = System.Drawing.Color.Black
        Me.Spr01Label.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Spr01Label.Dock = System.Windows.Forms.DockStyle.Top
        Me.Spr01Label.ForeColor = System.Drawing.Color.White
        Me.Spr01Label.Location = New System.Drawing.Point(0, 0)
        Me.Spr01Label.Name = "Spr01Label"
        Me.Spr01Label.Size = New System.Drawing.Size(530, 23)
        Me.Spr01Label.TabIndex = 10
        Me.Spr01Label.Text = "MMSE-K or K-MMSE"
        '
        'pnlD1Top
        '
        Me.pnlD1Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlD1Top.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlD1Top.Controls.Add(Me.CheckOption4)
        Me.pnlD1Top.Controls.Add(Me.CheckOption3)
        Me.pnlD1Top.Controls.Add(Me.LabelX2)
        Me.pnlD1Top.Controls.Add(Me.btnD1Cancel)
        Me.pnlD1Top.Controls.Add(Me.btnD1save)
        Me.pnlD1Top.Controls.Add(Me.LabelX1)
        Me.pnlD1Top.Controls.Add(Me.chk2)
        Me.pnlD1Top.Controls.Add(Me.chk1)
        Me.pnlD1Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlD1Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlD1Top.Location = New System.Drawing.Point(1, 1)
        Me.pnlD1Top.Name = "pnlD1Top"
        Me.pnlD1Top.Size = New System.Drawing.Size(1144, 63)
        Me.pnlD1Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlD1Top.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlD1Top.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlD1Top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlD1Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlD1Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlD1Top.Style.GradientAngle = 90
        Me.pnlD1Top.TabIndex = 521
        '
        'CheckOption4
        '
        Me.CheckOption4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckOption4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckOption4.Location = New System.Drawing.Point(456, 8)
        Me.CheckOption4.Name = "CheckOption4"
        Me.CheckOption4.Size = New System.Drawing.Size(100, 23)
        Me.CheckOption4.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CheckOption4.TabIndex = 515
        Me.CheckOption4.Text = "MMSE-BLUE"
        '
        'CheckOption3
        '
        Me.CheckOption3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckOption3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckOption3.Location = New System.Drawing.Point(349, 8)
        Me.CheckOption3.Name = "CheckOption3"
        Me.CheckOption3.Size = New System.Drawing.Size(98, 23)
        Me.CheckOption3.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CheckOption3.TabIndex = 514
        Me.CheckOption3.Text = "MMSE-RED"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(12, 37)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(494, 23)
        Me.LabelX2.TabIndex = 513
        Me.LabelX2.Text = "(항목 변경 : 변경할 항목을 더블클릭하여 텍스트 입력 후 저장하시면 됩니다.)"
        '
        'btnD1Cancel
        '
        Me.btnD1Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnD1Cancel.BackColor = System.Drawing.Color.HotPink
        Me.btnD1Cancel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnD1Cancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnD1Cancel.Location = New System.Drawing.Point(1072, 5)
        Me.btnD1Cancel.Name = "btnD1Cancel"
        Me.btnD1Cancel.Size = New System.Drawing.Size(61, 54)
        Me.btnD1Cancel.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnD1Cancel.SymbolColor = System.Drawing.Color.White
        Me.btnD1Cancel.TabIndex = 512
        Me.btnD1Cancel.TabStop = False
        Me.btnD1Cancel.Text = "취소"
        Me.btnD1Cancel.TextColor = System.Drawing.Color.White
        '
        'btnD1save
        '
        Me.btnD1save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnD1save.BackColor = System.Drawing.Color.SteelBlue
        Me.btnD1save.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnD1save.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnD1save.Location = New System.Drawing.Point(1009, 5)
        Me.btnD1save.Name = "btnD1save"
        Me.btnD1save.Size = New System.Drawing.Size(61, 54)
        Me.btnD1save.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnD1save.SymbolColor = System.Drawing.Color.White
        Me.btnD1save.TabIndex = 511
        Me.btnD1save.TabStop = False
        Me.btnD1save.Text = "저장"
        Me.btnD1save.TextColor = System.Drawing.Color.White
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(143, 23)
        Me.LabelX1.TabIndex = 509
        Me.LabelX1.Text = "MMSE 타이틀 설정 ->"
        '
        'chk2
        '
        Me.chk2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk2.Location = New System.Drawing.Point(254, 8)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(89, 23)
        Me.chk2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chk2.TabIndex = 508
        Me.chk2.Text = "K-MMSE"
        '
        'chk1
        '
        Me.chk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chk1.Location = New System.Drawing.Point(158, 8)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(87, 23)
        Me.chk1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chk1.TabIndex = 507
        Me.chk1.Text = "MMSE-K"
        '
        'tcn5
        '
        Me.tcn5.AttachedControl = Me.TabControlPanel5
        Me.tcn5.Name = "tcn5"
        Me.tcn5.Text = "MMSE"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(1146, 827)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 13
        Me.TabControlPanel4.TabItem = Me.tcn4
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.PanelEx14)
        Me.PanelEx1.Controls.Add(Me.PanelEx12)
        Me.PanelEx1.Controls.Add(Me.PanelEx8)
        Me.PanelEx1.Controls.Add(Me.PanelEx7)
        Me.PanelEx1.Controls.Add(Me.btnC1Cancel)
        Me.PanelEx1.Controls.Add(Me.btnC1Save)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1144, 825)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 522
        '
        'PanelEx14
        '
        Me.PanelEx14.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx14.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx14.Controls.Add(Me.LabelControl8)
        Me.PanelEx14.Controls.Add(Me.LabelControl7)
        Me.PanelEx14.Controls.Add(Me.LabelControl6)
        Me.PanelEx14.Controls.Add(Me.LabelControl5)
        Me.PanelEx14.Controls.Add(Me.txtFlaccExp)
        Me.PanelEx14.Controls.Add(Me.LabelControl4)
        Me.PanelEx14.Controls.Add(Me.txtFpsExp)
        Me.PanelEx14.Controls.Add(Me.LabelControl3)
        Me.PanelEx14.Controls.Add(Me.txtVasExp)
        Me.PanelEx14.Controls.Add(Me.LabelX19)
        Me.PanelEx14.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx14.Location = New System.Drawing.Point(38, 169)
        Me.PanelEx14.Name = "PanelEx14"
        Me.PanelEx14.Size = New System.Drawing.Size(761, 148)
        Me.PanelEx14.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx14.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx14.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx14.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx14.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx14.Style.GradientAngle = 90
        Me.PanelEx14.TabIndex = 545
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(558, 108)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(185, 15)
        Me.LabelControl8.TabIndex = 517
        Me.LabelControl8.Text = "(한글 36자 이하 / 영문 55자 이하)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(558, 78)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(185, 15)
        Me.LabelControl7.TabIndex = 516
        Me.LabelControl7.Text = "(한글 48자 이하 / 영문 72자 이하)"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(558, 47)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(185, 15)
        Me.LabelControl6.TabIndex = 515
        Me.LabelControl6.Text = "(한글 46자 이하 / 영문 68자 이하)"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(39, 108)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(123, 15)
        Me.LabelControl5.TabIndex = 514
        Me.LabelControl5.Text = "FLACC 예시점수 입력 :"
        '
        'txtFlaccExp
        '
        Me.txtFlaccExp.EditValue = ""
        Me.txtFlaccExp.Location = New System.Drawing.Point(178, 107)
        Me.txtFlaccExp.Name = "txtFlaccExp"
        Me.txtFlaccExp.Size = New System.Drawing.Size(374, 20)
        Me.txtFlaccExp.TabIndex = 513
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(55, 80)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(107, 15)
        Me.LabelControl4.TabIndex = 512
        Me.LabelControl4.Text = "FPS 예시점수 입력 :"
        '
        'txtFpsExp
        '
        Me.txtFpsExp.Location = New System.Drawing.Point(178, 77)
        Me.txtFpsExp.Name = "txtFpsExp"
        Me.txtFpsExp.Size = New System.Drawing.Size(374, 20)
        Me.txtFpsExp.TabIndex = 511
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(10, 49)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(152, 15)
        Me.LabelControl3.TabIndex = 510
        Me.LabelControl3.Text = "VAS or NRS 예시점수 입력 :"
        '
        'txtVasExp
        '
        Me.txtVasExp.Location = New System.Drawing.Point(178, 46)
        Me.txtVasExp.Name = "txtVasExp"
        Me.txtVasExp.Size = New System.Drawing.Size(374, 20)
        Me.txtVasExp.TabIndex = 509
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(18, 14)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(204, 23)
        Me.LabelX19.TabIndex = 508
        Me.LabelX19.Text = "통증강도 (예시점수) 입력"
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx12.Controls.Add(Me.txtPainTitle)
        Me.PanelEx12.Controls.Add(Me.chkTitleC03)
        Me.PanelEx12.Controls.Add(Me.LabelX17)
        Me.PanelEx12.Controls.Add(Me.chkTitleC01)
        Me.PanelEx12.Controls.Add(Me.chkTitleC02)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Location = New System.Drawing.Point(38, 27)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(305, 136)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 528
        '
        'txtPainTitle
        '
        Me.txtPainTitle.Location = New System.Drawing.Point(87, 102)
        Me.txtPainTitle.Name = "txtPainTitle"
        Me.txtPainTitle.Size = New System.Drawing.Size(190, 20)
        Me.txtPainTitle.TabIndex = 510
        '
        'chkTitleC03
        '
        Me.chkTitleC03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTitleC03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkTitleC03.Location = New System.Drawing.Point(7, 100)
        Me.chkTitleC03.Name = "chkTitleC03"
        Me.chkTitleC03.Size = New System.Drawing.Size(80, 23)
        Me.chkTitleC03.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkTitleC03.TabIndex = 509
        Me.chkTitleC03.Text = "직접입력 :"
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(18, 14)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(152, 23)
        Me.LabelX17.TabIndex = 508
        Me.LabelX17.Text = "통증정도평가 타이틀 선택"
        '
        'chkTitleC01
        '
        Me.chkTitleC01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTitleC01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkTitleC01.Location = New System.Drawing.Point(7, 43)
        Me.chkTitleC01.Name = "chkTitleC01"
        Me.chkTitleC01.Size = New System.Drawing.Size(166, 23)
        Me.chkTitleC01.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkTitleC01.TabIndex = 506
        Me.chkTitleC01.Text = "통증정도평가 도구"
        '
        'chkTitleC02
        '
        Me.chkTitleC02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTitleC02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkTitleC02.Location = New System.Drawing.Point(7, 71)
        Me.chkTitleC02.Name = "chkTitleC02"
        Me.chkTitleC02.Size = New System.Drawing.Size(166, 23)
        Me.chkTitleC02.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkTitleC02.TabIndex = 507
        Me.chkTitleC02.Text = "통증정도평가 기록지"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx8.Controls.Add(Me.ChkFPS2)
        Me.PanelEx8.Controls.Add(Me.ChkFPS1)
        Me.PanelEx8.Controls.Add(Me.LabelX13)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(578, 27)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(221, 136)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 518
        '
        'ChkFPS2
        '
        Me.ChkFPS2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkFPS2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ChkFPS2.Checked = True
        Me.ChkFPS2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFPS2.CheckValue = "Y"
        Me.ChkFPS2.Location = New System.Drawing.Point(7, 73)
        Me.ChkFPS2.Name = "ChkFPS2"
        Me.ChkFPS2.Size = New System.Drawing.Size(197, 23)
        Me.ChkFPS2.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ChkFPS2.TabIndex = 511
        Me.ChkFPS2.Text = "0, 2, 4, 6, 8, 10"
        '
        'ChkFPS1
        '
        Me.ChkFPS1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkFPS1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ChkFPS1.Location = New System.Drawing.Point(7, 44)
        Me.ChkFPS1.Name = "ChkFPS1"
        Me.ChkFPS1.Size = New System.Drawing.Size(197, 23)
        Me.ChkFPS1.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ChkFPS1.TabIndex = 510
        Me.ChkFPS1.Text = "0, 1, 2, 3, 4, 5"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(18, 15)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(152, 23)
        Me.LabelX13.TabIndex = 509
        Me.LabelX13.Text = "통증강도 점수 선택(FPS)"
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx7.Controls.Add(Me.LabelX4)
        Me.PanelEx7.Controls.Add(Me.chkVAS)
        Me.PanelEx7.Controls.Add(Me.chkNRS)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(349, 27)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(221, 136)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 511
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(18, 14)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(152, 23)
        Me.LabelX4.TabIndex = 508
        Me.LabelX4.Text = "통증강도 1번 타이틀 설정"
        '
        'chkVAS
        '
        Me.chkVAS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkVAS.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkVAS.Location = New System.Drawing.Point(7, 43)
        Me.chkVAS.Name = "chkVAS"
        Me.chkVAS.Size = New System.Drawing.Size(211, 23)
        Me.chkVAS.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkVAS.TabIndex = 506
        Me.chkVAS.Text = "VAS(Visual Analogue Scale)"
        '
        'chkNRS
        '
        Me.chkNRS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNRS.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkNRS.Location = New System.Drawing.Point(7, 71)
        Me.chkNRS.Name = "chkNRS"
        Me.chkNRS.Size = New System.Drawing.Size(211, 23)
        Me.chkNRS.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkNRS.TabIndex = 507
        Me.chkNRS.Text = "NRS(Numerical Rating Scale)"
        '
        'btnC1Cancel
        '
        Me.btnC1Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnC1Cancel.BackColor = System.Drawing.Color.HotPink
        Me.btnC1Cancel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnC1Cancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnC1Cancel.Location = New System.Drawing.Point(881, 27)
        Me.btnC1Cancel.Name = "btnC1Cancel"
        Me.btnC1Cancel.Size = New System.Drawing.Size(61, 54)
        Me.btnC1Cancel.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnC1Cancel.SymbolColor = System.Drawing.Color.White
        Me.btnC1Cancel.TabIndex = 510
        Me.btnC1Cancel.TabStop = False
        Me.btnC1Cancel.Text = "취소"
        Me.btnC1Cancel.TextColor = System.Drawing.Color.White
        '
        'btnC1Save
        '
        Me.btnC1Save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnC1Save.BackColor = System.Drawing.Color.SteelBlue
    End Sub
#End Region
End Class
