Partial Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PainAssessmentControl))
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType15 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        CheckBoxCellType11.Picture.False = CType(resources.GetObject("resource.False27"), System.Drawing.Image)
        CheckBoxCellType11.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled27"), System.Drawing.Image)
        CheckBoxCellType11.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed27"), System.Drawing.Image)
        CheckBoxCellType11.Picture.True = CType(resources.GetObject("resource.True27"), System.Drawing.Image)
        CheckBoxCellType11.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled27"), System.Drawing.Image)
        CheckBoxCellType11.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed27"), System.Drawing.Image)
        Me.sprVAS_Sheet1.Cells.Get(2, 6).CellType = CheckBoxCellType11
        Me.sprVAS_Sheet1.Cells.Get(2, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVAS_Sheet1.Cells.Get(2, 6).Tag = "vas6"
        Me.sprVAS_Sheet1.Cells.Get(2, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType12.Picture.False = CType(resources.GetObject("resource.False28"), System.Drawing.Image)
        CheckBoxCellType12.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled28"), System.Drawing.Image)
        CheckBoxCellType12.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed28"), System.Drawing.Image)
        CheckBoxCellType12.Picture.True = CType(resources.GetObject("resource.True28"), System.Drawing.Image)
        CheckBoxCellType12.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled28"), System.Drawing.Image)
        CheckBoxCellType12.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed28"), System.Drawing.Image)
        Me.sprVAS_Sheet1.Cells.Get(2, 7).CellType = CheckBoxCellType12
        Me.sprVAS_Sheet1.Cells.Get(2, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVAS_Sheet1.Cells.Get(2, 7).Tag = "vas7"
        Me.sprVAS_Sheet1.Cells.Get(2, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType13.Picture.False = CType(resources.GetObject("resource.False29"), System.Drawing.Image)
        CheckBoxCellType13.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled29"), System.Drawing.Image)
        CheckBoxCellType13.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed29"), System.Drawing.Image)
        CheckBoxCellType13.Picture.True = CType(resources.GetObject("resource.True29"), System.Drawing.Image)
        CheckBoxCellType13.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled29"), System.Drawing.Image)
        CheckBoxCellType13.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed29"), System.Drawing.Image)
        Me.sprVAS_Sheet1.Cells.Get(2, 8).CellType = CheckBoxCellType13
        Me.sprVAS_Sheet1.Cells.Get(2, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVAS_Sheet1.Cells.Get(2, 8).Tag = "vas8"
        Me.sprVAS_Sheet1.Cells.Get(2, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType14.Picture.False = CType(resources.GetObject("resource.False30"), System.Drawing.Image)
        CheckBoxCellType14.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled30"), System.Drawing.Image)
        CheckBoxCellType14.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed30"), System.Drawing.Image)
        CheckBoxCellType14.Picture.True = CType(resources.GetObject("resource.True30"), System.Drawing.Image)
        CheckBoxCellType14.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled30"), System.Drawing.Image)
        CheckBoxCellType14.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed30"), System.Drawing.Image)
        Me.sprVAS_Sheet1.Cells.Get(2, 9).CellType = CheckBoxCellType14
        Me.sprVAS_Sheet1.Cells.Get(2, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVAS_Sheet1.Cells.Get(2, 9).Tag = "vas9"
        Me.sprVAS_Sheet1.Cells.Get(2, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType15.Picture.False = CType(resources.GetObject("resource.False31"), System.Drawing.Image)
        CheckBoxCellType15.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled31"), System.Drawing.Image)
        CheckBoxCellType15.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed31"), System.Drawing.Image)
        CheckBoxCellType15.Picture.True = CType(resources.GetObject("resource.True31"), System.Drawing.Image)
        CheckBoxCellType15.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled31"), System.Drawing.Image)
        CheckBoxCellType15.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed31"), System.Drawing.Image)
        Me.sprVAS_Sheet1.Cells.Get(2, 10).CellType = CheckBoxCellType15
        Me.sprVAS_Sheet1.Cells.Get(2, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVAS_Sheet1.Cells.Get(2, 10).Tag = "vas10"
        Me.sprVAS_Sheet1.Cells.Get(2, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVAS_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprVAS_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "0"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "1"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "2"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "3"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "4"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "5"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "6"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "7"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "8"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "9"
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.sprVAS_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "10"
        Me.sprVAS_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprVAS_Sheet1.Columns.Get(0).Label = "0"
        Me.sprVAS_Sheet1.Columns.Get(0).Tag = "vas0"
        Me.sprVAS_Sheet1.Columns.Get(0).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(1).Label = "1"
        Me.sprVAS_Sheet1.Columns.Get(1).Tag = "vas1"
        Me.sprVAS_Sheet1.Columns.Get(1).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(2).Label = "2"
        Me.sprVAS_Sheet1.Columns.Get(2).Tag = "vas2"
        Me.sprVAS_Sheet1.Columns.Get(2).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(3).Label = "3"
        Me.sprVAS_Sheet1.Columns.Get(3).Tag = "vas3"
        Me.sprVAS_Sheet1.Columns.Get(3).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(4).Label = "4"
        Me.sprVAS_Sheet1.Columns.Get(4).Tag = "vas4"
        Me.sprVAS_Sheet1.Columns.Get(4).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(5).Label = "5"
        Me.sprVAS_Sheet1.Columns.Get(5).Tag = "vas5"
        Me.sprVAS_Sheet1.Columns.Get(5).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(6).Label = "6"
        Me.sprVAS_Sheet1.Columns.Get(6).Tag = "vas6"
        Me.sprVAS_Sheet1.Columns.Get(6).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(7).Label = "7"
        Me.sprVAS_Sheet1.Columns.Get(7).Tag = "vas7"
        Me.sprVAS_Sheet1.Columns.Get(7).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(8).Label = "8"
        Me.sprVAS_Sheet1.Columns.Get(8).Tag = "vas8"
        Me.sprVAS_Sheet1.Columns.Get(8).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(9).Label = "9"
        Me.sprVAS_Sheet1.Columns.Get(9).Tag = "vas9"
        Me.sprVAS_Sheet1.Columns.Get(9).Width = 84.0!
        Me.sprVAS_Sheet1.Columns.Get(10).Label = "10"
        Me.sprVAS_Sheet1.Columns.Get(10).Tag = "vas10"
        Me.sprVAS_Sheet1.Columns.Get(10).Width = 84.0!
        Me.sprVAS_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.DefaultStyle.Locked = False
        Me.sprVAS_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprVAS_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVAS_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprVAS_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprVAS_Sheet1.Rows.Get(0).Height = 27.0!
        Me.sprVAS_Sheet1.Rows.Get(1).Height = 27.0!
        Me.sprVAS_Sheet1.Rows.Get(2).Height = 27.0!
        Me.sprVAS_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprVAS_Sheet1.SheetCornerStyle.Locked = False
        Me.sprVAS_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVAS_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlLb1
        '
        Me.pnlLb1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLb1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlLb1.Controls.Add(Me.lblVASexp)
        Me.pnlLb1.Controls.Add(Me.lblVASname1)
        Me.pnlLb1.Controls.Add(Me.lblVASname2)
        Me.pnlLb1.Controls.Add(Me.lblVASscore)
        Me.pnlLb1.Controls.Add(Me.VasCheckBox)
        Me.pnlLb1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLb1.Location = New System.Drawing.Point(0, 56)
        Me.pnlLb1.Name = "pnlLb1"
        Me.pnlLb1.Size = New System.Drawing.Size(945, 16)
        Me.pnlLb1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLb1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlLb1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlLb1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLb1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLb1.Style.GradientAngle = 90
        Me.pnlLb1.TabIndex = 56
        '
        'lblVASexp
        '
        Me.lblVASexp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVASexp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVASexp.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblVASexp.Location = New System.Drawing.Point(206, 0)
        Me.lblVASexp.Name = "lblVASexp"
        Me.lblVASexp.Size = New System.Drawing.Size(546, 16)
        Me.lblVASexp.TabIndex = 7
        '
        'lblVASname1
        '
        Me.lblVASname1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVASname1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVASname1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblVASname1.Location = New System.Drawing.Point(0, 0)
        Me.lblVASname1.Name = "lblVASname1"
        Me.lblVASname1.Size = New System.Drawing.Size(206, 16)
        Me.lblVASname1.TabIndex = 4
        Me.lblVASname1.Text = "   1) VAS(Visual Analogue Scale)"
        '
        'lblVASname2
        '
        Me.lblVASname2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVASname2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblVASname2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.lblVASname2.Location = New System.Drawing.Point(752, 0)
        Me.lblVASname2.Name = "lblVASname2"
        Me.lblVASname2.Size = New System.Drawing.Size(77, 16)
        Me.lblVASname2.TabIndex = 6
        Me.lblVASname2.Text = "VAS 점수 : "
        Me.lblVASname2.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'lblVASscore
        '
        Me.lblVASscore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVASscore.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblVASscore.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblVASscore.Location = New System.Drawing.Point(829, 0)
        Me.lblVASscore.Name = "lblVASscore"
        Me.lblVASscore.Size = New System.Drawing.Size(65, 16)
        Me.lblVASscore.TabIndex = 5
        Me.lblVASscore.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'VasCheckBox
        '
        Me.VasCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.VasCheckBox.Dock = System.Windows.Forms.DockStyle.Right
        Me.VasCheckBox.Location = New System.Drawing.Point(894, 0)
        Me.VasCheckBox.Name = "chkVAS"
        Me.VasCheckBox.Size = New System.Drawing.Size(51, 16)
        Me.VasCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.VasCheckBox.TabIndex = 1
        Me.VasCheckBox.Tag = "1"
        Me.VasCheckBox.Text = "선택"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(945, 5)
        Me.PanelControl1.TabIndex = 63
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Black
        Me.LabelX13.Location = New System.Drawing.Point(0, 30)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(945, 21)
        Me.LabelX13.TabIndex = 52
        Me.LabelX13.Text = "  2. 통증 강도"
        Me.LabelX13.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx9
        '
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx9.Controls.Add(Me.C1YMD)
        Me.PanelEx9.Controls.Add(Me.txtPainEx)
        Me.PanelEx9.Controls.Add(Me.chkPainEx03)
        Me.PanelEx9.Controls.Add(Me.chkPainEx02)
        Me.PanelEx9.Controls.Add(Me.LabelX14)
        Me.PanelEx9.Controls.Add(Me.chkPainEx01)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx9.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(945, 30)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx9.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 0
        '
        'C1YMD
        '
        Me.C1YMD.Border.Class = "TextBoxBorder"
        Me.C1YMD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.C1YMD.Location = New System.Drawing.Point(979, 3)
        Me.C1YMD.Name = "C1YMD"
        Me.C1YMD.PreventEnterBeep = True
        Me.C1YMD.Size = New System.Drawing.Size(100, 21)
        Me.C1YMD.TabIndex = 32
        Me.C1YMD.Visible = False
        '
        'txtPainEx
        '
        Me.txtPainEx.Border.Class = "TextBoxBorder"
        Me.txtPainEx.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPainEx.Enabled = False
        Me.txtPainEx.Location = New System.Drawing.Point(565, 3)
        Me.txtPainEx.Name = "txtPainEx"
        Me.txtPainEx.PreventEnterBeep = True
        Me.txtPainEx.Size = New System.Drawing.Size(355, 21)
        Me.txtPainEx.TabIndex = 4
        '
        'chkPainEx03
        '
        Me.chkPainEx03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainEx03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainEx03.Location = New System.Drawing.Point(478, 1)
        Me.chkPainEx03.Name = "chkPainEx03"
        Me.chkPainEx03.Size = New System.Drawing.Size(123, 23)
        Me.chkPainEx03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainEx03.TabIndex = 3
        Me.chkPainEx03.Text = "측정불가"
        '
        'chkPainEx02
        '
        Me.chkPainEx02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainEx02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainEx02.Location = New System.Drawing.Point(339, 1)
        Me.chkPainEx02.Name = "chkPainEx02"
        Me.chkPainEx02.Size = New System.Drawing.Size(123, 23)
        Me.chkPainEx02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainEx02.TabIndex = 2
        Me.chkPainEx02.Text = "무"
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Black
        Me.LabelX14.Location = New System.Drawing.Point(8, 3)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(109, 23)
        Me.LabelX14.TabIndex = 27
        Me.LabelX14.Text = "1. 통증 유무"
        '
        'chkPainEx01
        '
        Me.chkPainEx01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainEx01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPainEx01.Location = New System.Drawing.Point(188, 1)
        Me.chkPainEx01.Name = "chkPainEx01"
        Me.chkPainEx01.Size = New System.Drawing.Size(123, 23)
        Me.chkPainEx01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainEx01.TabIndex = 1
        Me.chkPainEx01.Text = "유"
        '
        'Pain_TCi1
        '
        Me.Pain_TCi1.AttachedControl = Me.TabControlPanel1
        Me.Pain_TCi1.Name = "Pain_TCi1"
        Me.Pain_TCi1.Text = "01"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.AutoScroll = True
        Me.TabControlPanel2.AutoSize = True
        Me.TabControlPanel2.Controls.Add(Me.pnlBottom)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(947, 834)
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Bottom) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.Pain_TCi2
        '
        'pnlBottom
        '
        Me.pnlBottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBottom.Controls.Add(Me.PanelEx8)
        Me.pnlBottom.Controls.Add(Me.DetailPanel)
        Me.pnlBottom.Controls.Add(Me.PanelEx6)
        Me.pnlBottom.Controls.Add(Me.PanelEx1)
        Me.pnlBottom.Controls.Add(Me.PanelEx4)
        Me.pnlBottom.Controls.Add(Me.PanelEx3)
        Me.pnlBottom.Controls.Add(Me.PanelEx2)
        Me.pnlBottom.Controls.Add(Me.PanelEx7)
        Me.pnlBottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBottom.Location = New System.Drawing.Point(1, 1)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(945, 832)
        Me.pnlBottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBottom.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlBottom.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlBottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBottom.Style.GradientAngle = 90
        Me.pnlBottom.TabIndex = 47
        '
        'PanelEx8
        '
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.txtPainLo)
        Me.PanelEx8.Controls.Add(Me.chkPainLo05)
        Me.PanelEx8.Controls.Add(Me.chkPainLo04)
        Me.PanelEx8.Controls.Add(Me.chkPainLo03)
        Me.PanelEx8.Controls.Add(Me.chkPainLo02)
        Me.PanelEx8.Controls.Add(Me.LabelX16)
        Me.PanelEx8.Controls.Add(Me.chkPainLo01)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(-1, 15)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(943, 51)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx8.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 0
        '
        'txtPainLo
        '
        Me.txtPainLo.Border.Class = "TextBoxBorder"
        Me.txtPainLo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPainLo.Enabled = False
        Me.txtPainLo.Location = New System.Drawing.Point(557, 15)
        Me.txtPainLo.Name = "txtPainLo"
        Me.txtPainLo.PreventEnterBeep = True
        Me.txtPainLo.Size = New System.Drawing.Size(373, 21)
        Me.txtPainLo.TabIndex = 5
        '
        'chkPainLo05
        '
        Me.chkPainLo05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainLo05.Location = New System.Drawing.Point(504, 13)
        Me.chkPainLo05.Name = "chkPainLo05"
        Me.chkPainLo05.Size = New System.Drawing.Size(52, 23)
        Me.chkPainLo05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainLo05.TabIndex = 4
        Me.chkPainLo05.Text = "기타"
        '
        'chkPainLo04
        '
        Me.chkPainLo04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainLo04.Location = New System.Drawing.Point(429, 13)
        Me.chkPainLo04.Name = "chkPainLo04"
        Me.chkPainLo04.Size = New System.Drawing.Size(87, 23)
        Me.chkPainLo04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainLo04.TabIndex = 3
        Me.chkPainLo04.Text = "전신"
        '
        'chkPainLo03
        '
        Me.chkPainLo03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainLo03.Location = New System.Drawing.Point(349, 13)
        Me.chkPainLo03.Name = "chkPainLo03"
        Me.chkPainLo03.Size = New System.Drawing.Size(78, 23)
        Me.chkPainLo03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainLo03.TabIndex = 2
        Me.chkPainLo03.Text = "복부"
        '
        'chkPainLo02
        '
        Me.chkPainLo02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainLo02.Location = New System.Drawing.Point(265, 13)
        Me.chkPainLo02.Name = "chkPainLo02"
        Me.chkPainLo02.Size = New System.Drawing.Size(71, 23)
        Me.chkPainLo02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainLo02.TabIndex = 1
        Me.chkPainLo02.Text = "무릎"
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Black
        Me.LabelX16.Location = New System.Drawing.Point(8, 15)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(109, 23)
        Me.LabelX16.TabIndex = 6
        Me.LabelX16.Text = "3. 통증 위치"
        '
        'chkPainLo01
        '
        Me.chkPainLo01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPainLo01.Location = New System.Drawing.Point(189, 13)
        Me.chkPainLo01.Name = "chkPainLo01"
        Me.chkPainLo01.Size = New System.Drawing.Size(82, 23)
        Me.chkPainLo01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPainLo01.TabIndex = 0
        Me.chkPainLo01.Text = "허리"
        '
        'DetailPanel
        '
        Me.DetailPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DetailPanel.Controls.Add(Me.pb_sign)
        Me.DetailPanel.Controls.Add(Me.lblSign)
        Me.DetailPanel.Controls.Add(Me.BogojaTextBox)
        Me.DetailPanel.Controls.Add(Me.LabelX15)
        Me.DetailPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.DetailPanel.Location = New System.Drawing.Point(0, 511)
        Me.DetailPanel.Name = "pnl17"
        Me.DetailPanel.Size = New System.Drawing.Size(942, 53)
        Me.DetailPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.DetailPanel.Style.BackColor1.Color = System.Drawing.Color.White
        Me.DetailPanel.Style.BackColor2.Color = System.Drawing.Color.White
        Me.DetailPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.DetailPanel.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.DetailPanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.DetailPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.DetailPanel.Style.GradientAngle = 90
        Me.DetailPanel.TabIndex = 182
        '
        'pb_sign
        '
        Me.pb_sign.Location = New System.Drawing.Point(829, 10)
        Me.pb_sign.Name = "pb_sign"
        Me.pb_sign.Size = New System.Drawing.Size(96, 38)
        Me.pb_sign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_sign.TabIndex = 20
        Me.pb_sign.TabStop = False
        '
        'lblSign
        '
        Me.lblSign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSign.Location = New System.Drawing.Point(970, 11)
        Me.lblSign.Name = "lblSign"
        Me.lblSign.Size = New System.Drawing.Size(38, 23)
        Me.lblSign.TabIndex = 19
        '
        'BogojaTextBox
        '
        Me.BogojaTextBox.Border.Class = "TextBoxBorder"
        Me.BogojaTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BogojaTextBox.Location = New System.Drawing.Point(681, 18)
        Me.BogojaTextBox.Name = "txtbogoja"
        Me.BogojaTextBox.PreventEnterBeep = True
        Me.BogojaTextBox.ReadOnly = True
        Me.BogojaTextBox.Size = New System.Drawing.Size(144, 21)
        Me.BogojaTextBox.TabIndex = 100
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(566, 18)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(109, 23)
        Me.LabelX15.TabIndex = 6
        Me.LabelX15.Text = "작   성   자 :"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx6
        '
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtPReAction)
        Me.PanelEx6.Controls.Add(Me.chkPReAction04)
        Me.PanelEx6.Controls.Add(Me.chkPReAction03)
        Me.PanelEx6.Controls.Add(Me.chkPReAction02)
        Me.PanelEx6.Controls.Add(Me.LabelX9)
        Me.PanelEx6.Controls.Add(Me.chkPReAction01)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(0, 458)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(929, 51)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx6.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 5
        '
        'txtPReAction
        '
        Me.txtPReAction.Border.Class = "TextBoxBorder"
        Me.txtPReAction.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPReAction.Enabled = False
        Me.txtPReAction.Location = New System.Drawing.Point(681, 15)
        Me.txtPReAction.Name = "txtPReAction"
        Me.txtPReAction.PreventEnterBeep = True
        Me.txtPReAction.Size = New System.Drawing.Size(238, 21)
        Me.txtPReAction.TabIndex = 4
        '
        'chkPReAction04
        '
        Me.chkPReAction04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPReAction04.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPReAction04.Location = New System.Drawing.Point(622, 13)
        Me.chkPReAction04.Name = "chkPReAction04"
        Me.chkPReAction04.Size = New System.Drawing.Size(123, 23)
        Me.chkPReAction04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPReAction04.TabIndex = 3
        Me.chkPReAction04.Text = "기타"
        '
        'chkPReAction03
        '
        Me.chkPReAction03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPReAction03.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPReAction03.Location = New System.Drawing.Point(477, 13)
        Me.chkPReAction03.Name = "chkPReAction03"
        Me.chkPReAction03.Size = New System.Drawing.Size(123, 23)
        Me.chkPReAction03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPReAction03.TabIndex = 2
        Me.chkPReAction03.Text = "악화"
        '
        'chkPReAction02
        '
        Me.chkPReAction02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPReAction02.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPReAction02.Location = New System.Drawing.Point(339, 13)
        Me.chkPReAction02.Name = "chkPReAction02"
        Me.chkPReAction02.Size = New System.Drawing.Size(123, 23)
        Me.chkPReAction02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPReAction02.TabIndex = 1
        Me.chkPReAction02.Text = "지속"
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(8, 15)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(109, 23)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "8. 환자 반응"
        '
        'chkPReAction01
        '
        Me.chkPReAction01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPReAction01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.chkPReAction01.Location = New System.Drawing.Point(188, 13)
        Me.chkPReAction01.Name = "chkPReAction01"
        Me.chkPReAction01.Size = New System.Drawing.Size(123, 23)
        Me.chkPReAction01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPReAction01.TabIndex = 0
        Me.chkPReAction01.Text = "완화"
        '
        'PanelEx1
        '
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.GanhoJjcTextBox)
        Me.PanelEx1.Controls.Add(Me.GanhoJjbYakTextBox)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB06)
        Me.PanelEx1.Controls.Add(Me.GanhoJjbTextBox)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB05)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB04)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB03)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB02)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJB01)
        Me.PanelEx1.Controls.Add(Me.txtGanhoJJA)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJA05)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJA04)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJA03)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJA02)
        Me.PanelEx1.Controls.Add(Me.chkGanhoJJA01)
        Me.PanelEx1.Controls.Add(Me.LabelX7)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX8)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(0, 294)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(929, 163)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Silver
        Me.PanelEx1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'GanhoJjcTextBox
        '
        Me.GanhoJjcTextBox.Border.Class = "TextBoxBorder"
        Me.GanhoJjcTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GanhoJjcTextBox.Location = New System.Drawing.Point(188, 129)
        Me.GanhoJjcTextBox.Name = "txtGanhoJJC"
        Me.GanhoJjcTextBox.PreventEnterBeep = True
        Me.GanhoJjcTextBox.Size = New System.Drawing.Size(731, 21)
        Me.GanhoJjcTextBox.TabIndex = 14
        '
        'GanhoJjbYakTextBox
        '
        Me.GanhoJjbYakTextBox.Border.Class = "TextBoxBorder"
        Me.GanhoJjbYakTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GanhoJjbYakTextBox.Location = New System.Drawing.Point(188, 93)
        Me.GanhoJjbYakTextBox.Name = "txtGanhoJJBYak"
        Me.GanhoJjbYakTextBox.PreventEnterBeep = True
        Me.GanhoJjbYakTextBox.Size = New System.Drawing.Size(731, 21)
        Me.GanhoJjbYakTextBox.TabIndex = 13
        '
        'chkGanhoJJB06
        '
        Me.chkGanhoJJB06.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB06.Location = New System.Drawing.Point(778, 64)
        Me.chkGanhoJJB06.Name = "chkGanhoJJB06"
        Me.chkGanhoJJB06.Size = New System.Drawing.Size(48, 23)
        Me.chkGanhoJJB06.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB06.TabIndex = 11
        Me.chkGanhoJJB06.Text = "기타"
        '
        'GanhoJjbTextBox
        '
        Me.GanhoJjbTextBox.Border.Class = "TextBoxBorder"
        Me.GanhoJjbTextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GanhoJjbTextBox.Enabled = False
        Me.GanhoJjbTextBox.Location = New System.Drawing.Point(829, 64)
        Me.GanhoJjbTextBox.Name = "txtGanhoJJB"
        Me.GanhoJjbTextBox.PreventEnterBeep = True
        Me.GanhoJjbTextBox.Size = New System.Drawing.Size(90, 21)
        Me.GanhoJjbTextBox.TabIndex = 12
        '
        'chkGanhoJJB05
        '
        Me.chkGanhoJJB05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB05.Location = New System.Drawing.Point(675, 65)
        Me.chkGanhoJJB05.Name = "chkGanhoJJB05"
        Me.chkGanhoJJB05.Size = New System.Drawing.Size(80, 23)
        Me.chkGanhoJJB05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB05.TabIndex = 10
        Me.chkGanhoJJB05.Text = "항경련제"
        '
        'chkGanhoJJB04
        '
        Me.chkGanhoJJB04.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB04.Location = New System.Drawing.Point(556, 64)
        Me.chkGanhoJJB04.Name = "chkGanhoJJB04"
        Me.chkGanhoJJB04.Size = New System.Drawing.Size(83, 23)
        Me.chkGanhoJJB04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB04.TabIndex = 9
        Me.chkGanhoJJB04.Text = "항우울제"
        '
        'chkGanhoJJB03
        '
        Me.chkGanhoJJB03.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB03.Location = New System.Drawing.Point(422, 64)
        Me.chkGanhoJJB03.Name = "chkGanhoJJB03"
        Me.chkGanhoJJB03.Size = New System.Drawing.Size(97, 23)
        Me.chkGanhoJJB03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB03.TabIndex = 8
        Me.chkGanhoJJB03.Text = "보조진통제"
        '
        'chkGanhoJJB02
        '
        Me.chkGanhoJJB02.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB02.Location = New System.Drawing.Point(299, 64)
        Me.chkGanhoJJB02.Name = "chkGanhoJJB02"
        Me.chkGanhoJJB02.Size = New System.Drawing.Size(76, 23)
        Me.chkGanhoJJB02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB02.TabIndex = 7
        Me.chkGanhoJJB02.Text = "비마약성"
        '
        'chkGanhoJJB01
        '
        Me.chkGanhoJJB01.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJB01.Location = New System.Drawing.Point(188, 64)
        Me.chkGanhoJJB01.Name = "chkGanhoJJB01"
        Me.chkGanhoJJB01.Size = New System.Drawing.Size(99, 23)
        Me.chkGanhoJJB01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJB01.TabIndex = 6
        Me.chkGanhoJJB01.Text = "마약성"
        '
        'txtGanhoJJA
        '
        Me.txtGanhoJJA.Border.Class = "TextBoxBorder"
        Me.txtGanhoJJA.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGanhoJJA.Enabled = False
        Me.txtGanhoJJA.Location = New System.Drawing.Point(727, 30)
        Me.txtGanhoJJA.Name = "txtGanhoJJA"
        Me.txtGanhoJJA.PreventEnterBeep = True
        Me.txtGanhoJJA.Size = New System.Drawing.Size(140, 21)
        Me.txtGanhoJJA.TabIndex = 5
        '
        'chkGanhoJJA05
        '
        Me.chkGanhoJJA05.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGanhoJJA05.Location = New System.Drawing.Point(675, 28)
        Me.chkGanhoJJA05.Name = "chkGanhoJJA05"
        Me.chkGanhoJJA05.Size = New System.Drawing.Size(62, 23)
        Me.chkGanhoJJA05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGanhoJJA05.TabIndex = 4
        Me.chkGanhoJJA05.Text = "기타"
    End Sub

End Class
