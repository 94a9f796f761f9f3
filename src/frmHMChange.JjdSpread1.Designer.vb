Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim sty90 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty30 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty31 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty32 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty33 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty34 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty35 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty36 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty37 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty38 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty39 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty40 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty41 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty42 As New FarPoint.Win.Spread.CellType.TextCellType()
        Dim sty43 As New FarPoint.Win.Spread.CellType.TextCellType()
        sty90.Multiline = True
        Me.sprJJD1_소아.Cells.Get(0, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(0, 0).Tag = "G1_1"
        Me.sprJJD1_소아.Cells.Get(0, 0).Value = "정신상태" & Global.Microsoft.VisualBasic.ChrW(10) & "(의식수준, 수유량, 활동, 탈수 등)"
        Me.sprJJD1_소아.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(0, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(0, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(0, 1).Tag = "G1_7"
        Me.sprJJD1_소아.Cells.Get(0, 1).Value = "좋음"
        Me.sprJJD1_소아.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(0, 2).Tag = "G1_13"
        Me.sprJJD1_소아.Cells.Get(0, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(0, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(0, 3).Tag = "G1_19"
        Me.sprJJD1_소아.Cells.Get(0, 3).Value = "나쁨"
        Me.sprJJD1_소아.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(1, 0).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(1, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(1, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(1, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(1, 0).Tag = "G1_2"
        Me.sprJJD1_소아.Cells.Get(1, 0).Value = "호흡수" & Global.Microsoft.VisualBasic.ChrW(10) & "2 ~ 12개월" & Global.Microsoft.VisualBasic.ChrW(10) & "1 ~ 5세" & Global.Microsoft.VisualBasic.ChrW(10) & "> 5세"
        Me.sprJJD1_소아.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(1, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(1, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(1, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(1, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(1, 1).Tag = "G1_8"
        Me.sprJJD1_소아.Cells.Get(1, 1).Value = Global.Microsoft.VisualBasic.ChrW(10) & "< 50" & Global.Microsoft.VisualBasic.ChrW(10) & "< 40" & Global.Microsoft.VisualBasic.ChrW(10) & "< 20"
        Me.sprJJD1_소아.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(1, 2).Tag = "G1_14"
        Me.sprJJD1_소아.Cells.Get(1, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(1, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(1, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(1, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(1, 3).Tag = "G1_20"
        Me.sprJJD1_소아.Cells.Get(1, 3).Value = Global.Microsoft.VisualBasic.ChrW(10) & "> 60" & Global.Microsoft.VisualBasic.ChrW(10) & "> 50" & Global.Microsoft.VisualBasic.ChrW(10) & "> 30"
        Me.sprJJD1_소아.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(1, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(2, 0).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(2, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(2, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(2, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(2, 0).Tag = "G1_3"
        Me.sprJJD1_소아.Cells.Get(2, 0).Value = "호흡곤란" & Global.Microsoft.VisualBasic.ChrW(10) & "(그렁거림, 비익호흡, 흉곽함몰 등)"
        Me.sprJJD1_소아.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(2, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(2, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(2, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(2, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(2, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(2, 1).Tag = "G1_9"
        Me.sprJJD1_소아.Cells.Get(2, 1).Value = "없음"
        Me.sprJJD1_소아.Cells.Get(2, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(2, 2).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(2, 2).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(2, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(2, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(2, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 2).Locked = False
        Me.sprJJD1_소아.Cells.Get(2, 2).Tag = "G1_15"
        Me.sprJJD1_소아.Cells.Get(2, 2).Value = "경도"
        Me.sprJJD1_소아.Cells.Get(2, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 2).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(2, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(2, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(2, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(2, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(2, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(2, 3).Tag = "G1_21"
        Me.sprJJD1_소아.Cells.Get(2, 3).Value = "중등도 ~ 심함"
        Me.sprJJD1_소아.Cells.Get(2, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(2, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(3, 0).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(3, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(3, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(3, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(3, 0).Tag = "G1_4"
        Me.sprJJD1_소아.Cells.Get(3, 0).Value = "청색증 또는" & Global.Microsoft.VisualBasic.ChrW(10) & "SpO2 at room air"
        Me.sprJJD1_소아.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(3, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(3, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(3, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(3, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(3, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(3, 1).Tag = "G1_10"
        Me.sprJJD1_소아.Cells.Get(3, 1).Value = "없음 또는 ≥95%"
        Me.sprJJD1_소아.Cells.Get(3, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(3, 2).Tag = "G1_16"
        Me.sprJJD1_소아.Cells.Get(3, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(3, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(3, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(3, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(3, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(3, 3).Tag = "G1_22"
        Me.sprJJD1_소아.Cells.Get(3, 3).Value = "있음 쪼는 ＜90%"
        Me.sprJJD1_소아.Cells.Get(3, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(3, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(4, 0).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(4, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(4, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(4, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(4, 0).Tag = "G1_5"
        Me.sprJJD1_소아.Cells.Get(4, 0).Value = "흉막삼출" & Global.Microsoft.VisualBasic.ChrW(10) & "(Pleural effusion)"
        Me.sprJJD1_소아.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(4, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(4, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(4, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(4, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(4, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(4, 1).Tag = "G1_11"
        Me.sprJJD1_소아.Cells.Get(4, 1).Value = "< 10mm on lateral" & Global.Microsoft.VisualBasic.ChrW(10) & "decubitus" & Global.Microsoft.VisualBasic.ChrW(10) & "혹은 흉곽의 1/4 미만"
        Me.sprJJD1_소아.Cells.Get(4, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(4, 2).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(4, 2).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(4, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(4, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(4, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 2).Locked = False
        Me.sprJJD1_소아.Cells.Get(4, 2).Tag = "G1_17"
        Me.sprJJD1_소아.Cells.Get(4, 2).Value = "흉곽의 1/4 ~ 1/2"
        Me.sprJJD1_소아.Cells.Get(4, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 2).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(4, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(4, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(4, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(4, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(4, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(4, 3).Tag = "G1_23"
        Me.sprJJD1_소아.Cells.Get(4, 3).Value = "흉곽의 1/2 이상"
        Me.sprJJD1_소아.Cells.Get(4, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(4, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(5, 0).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(5, 0).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(5, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(5, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 0).Locked = False
        Me.sprJJD1_소아.Cells.Get(5, 0).Tag = "G1_6"
        Me.sprJJD1_소아.Cells.Get(5, 0).Value = "엽 폐렴" & Global.Microsoft.VisualBasic.ChrW(10) & "(Lobar pneumonia)"
        Me.sprJJD1_소아.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(5, 1).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(5, 1).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(5, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(5, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(5, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 1).Locked = False
        Me.sprJJD1_소아.Cells.Get(5, 1).Tag = "G1_12"
        Me.sprJJD1_소아.Cells.Get(5, 1).Value = "없음"
        Me.sprJJD1_소아.Cells.Get(5, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(5, 2).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(5, 2).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(5, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(5, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(5, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 2).Locked = False
        Me.sprJJD1_소아.Cells.Get(5, 2).Tag = "G1_18"
        Me.sprJJD1_소아.Cells.Get(5, 2).Value = "1엽"
        Me.sprJJD1_소아.Cells.Get(5, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 2).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Cells.Get(5, 3).Border = Nothing
        Me.sprJJD1_소아.Cells.Get(5, 3).CellType = sty90
        Me.sprJJD1_소아.Cells.Get(5, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Cells.Get(5, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Cells.Get(5, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 3).Locked = False
        Me.sprJJD1_소아.Cells.Get(5, 3).Tag = "G1_24"
        Me.sprJJD1_소아.Cells.Get(5, 3).Value = "2엽 이상"
        Me.sprJJD1_소아.Cells.Get(5, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Cells.Get(5, 3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprJJD1_소아.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJJD1_소아.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJJD1_소아.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprJJD1_소아.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).Border = Nothing
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).Value = "평가지표"
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).Border = Nothing
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).Value = "경 도"
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).Border = Nothing
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).Value = "중등도"
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).Border = Nothing
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).Value = "중 증"
        Me.sprJJD1_소아.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJJD1_소아.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprJJD1_소아.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJJD1_소아.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprJJD1_소아.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Columns.Default.Width = 72.0!
        Me.sprJJD1_소아.Columns.Get(0).CellType = sty90
        Me.sprJJD1_소아.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(0).Label = "평가지표"
        Me.sprJJD1_소아.Columns.Get(0).Locked = False
        Me.sprJJD1_소아.Columns.Get(0).Tag = "평가지표"
        Me.sprJJD1_소아.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Columns.Get(0).Width = 205.0!
        Me.sprJJD1_소아.Columns.Get(1).CellType = sty90
        Me.sprJJD1_소아.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(1).Label = "경 도"
        Me.sprJJD1_소아.Columns.Get(1).Locked = False
        Me.sprJJD1_소아.Columns.Get(1).Tag = "경도"
        Me.sprJJD1_소아.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Columns.Get(1).Width = 147.0!
        Me.sprJJD1_소아.Columns.Get(2).CellType = sty90
        Me.sprJJD1_소아.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(2).Label = "중등도"
        Me.sprJJD1_소아.Columns.Get(2).Locked = False
        Me.sprJJD1_소아.Columns.Get(2).Tag = "중등도"
        Me.sprJJD1_소아.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(2).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Columns.Get(2).Width = 147.0!
        Me.sprJJD1_소아.Columns.Get(3).CellType = sty90
        Me.sprJJD1_소아.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprJJD1_소아.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprJJD1_소아.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(3).Label = "중 증"
        Me.sprJJD1_소아.Columns.Get(3).Locked = False
        Me.sprJJD1_소아.Columns.Get(3).Tag = "중증"
        Me.sprJJD1_소아.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.Columns.Get(3).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJJD1_소아.Columns.Get(3).Width = 147.0!
        Me.sprJJD1_소아.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.DefaultStyle.Locked = False
        Me.sprJJD1_소아.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.FilterBar.DefaultStyle.Locked = False
        Me.sprJJD1_소아.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.FilterBarHeaderStyle.Locked = False
        Me.sprJJD1_소아.RowHeader.Columns.Default.Resizable = False
        Me.sprJJD1_소아.RowHeader.Columns.Get(0).Width = 25.0!
        Me.sprJJD1_소아.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.RowHeader.DefaultStyle.Locked = False
        Me.sprJJD1_소아.Rows.Default.Height = 21.0!
        Me.sprJJD1_소아.Rows.Get(0).Height = 41.0!
        Me.sprJJD1_소아.Rows.Get(1).Height = 78.0!
        Me.sprJJD1_소아.Rows.Get(2).Height = 37.0!
        Me.sprJJD1_소아.Rows.Get(3).Height = 41.0!
        Me.sprJJD1_소아.Rows.Get(4).Height = 55.0!
        Me.sprJJD1_소아.Rows.Get(5).Height = 46.0!
        Me.sprJJD1_소아.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJJD1_소아.SheetCornerStyle.Locked = False
        Me.sprJJD1_소아.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJJD1_소아.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Navy
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(690, 32)
        Me.PanelControl1.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(142, 15)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "※ 소아용 중증도 판정도구"
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx10.Controls.Add(Me.LabelX14)
        Me.PanelEx10.Controls.Add(Me.btnG1Cancel)
        Me.PanelEx10.Controls.Add(Me.btnG1save)
        Me.PanelEx10.Controls.Add(Me.LabelX15)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(1144, 63)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 533
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Red
        Me.LabelX14.Location = New System.Drawing.Point(12, 37)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(494, 23)
        Me.LabelX14.TabIndex = 513
        Me.LabelX14.Text = "(항목 변경 : 변경할 항목을 더블클릭하여 텍스트 입력 후 저장하시면 됩니다.)"
        '
        'btnG1Cancel
        '
        Me.btnG1Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnG1Cancel.BackColor = System.Drawing.Color.HotPink
        Me.btnG1Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnG1Cancel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnG1Cancel.Location = New System.Drawing.Point(1077, 5)
        Me.btnG1Cancel.Name = "btnG1Cancel"
        Me.btnG1Cancel.Size = New System.Drawing.Size(61, 54)
        Me.btnG1Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnG1Cancel.SymbolColor = System.Drawing.Color.White
        Me.btnG1Cancel.TabIndex = 512
        Me.btnG1Cancel.TabStop = False
        Me.btnG1Cancel.Text = "취소"
        Me.btnG1Cancel.TextColor = System.Drawing.Color.White
        '
        'btnG1save
        '
        Me.btnG1save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnG1save.BackColor = System.Drawing.Color.SteelBlue
        Me.btnG1save.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnG1save.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnG1save.Location = New System.Drawing.Point(1014, 5)
        Me.btnG1save.Name = "btnG1save"
        Me.btnG1save.Size = New System.Drawing.Size(61, 54)
        Me.btnG1save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnG1save.SymbolColor = System.Drawing.Color.White
        Me.btnG1save.TabIndex = 511
        Me.btnG1save.TabStop = False
        Me.btnG1save.Text = "저장"
        Me.btnG1save.TextColor = System.Drawing.Color.White
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(12, 10)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(182, 23)
        Me.LabelX15.TabIndex = 509
        Me.LabelX15.Text = "중증도 판정도구 항목 변경"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel8
        Me.TabItem8.Name = "tcn8"
        Me.TabItem8.Text = "중증도 판정도구"
        '
        'TabControlPanel7
        '
        Me.TabControlPanel7.Controls.Add(Me.PanelEx6)
        Me.TabControlPanel7.Controls.Add(Me.PanelEx4)
        Me.TabControlPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel7.Size = New System.Drawing.Size(1146, 827)
        Me.TabControlPanel7.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel7.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel7.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel7.Style.GradientAngle = 90
        Me.TabControlPanel7.TabIndex = 25
        Me.TabControlPanel7.TabItem = Me.tcn7
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx6.Controls.Add(Me.CdrChangeSpread)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(1, 64)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(1144, 762)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 533
        '
        'CdrChangeSpread
        '
        Me.CdrChangeSpread.AccessibleDescription = "sprCDRchg, Sheet1, Row 0, Column 0, 기억장애가 전혀" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "없거나 경미한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "건망증이 때대로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "나타남."
        Me.CdrChangeSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CdrChangeSpread.Location = New System.Drawing.Point(0, 0)
        Me.CdrChangeSpread.Name = "CdrChangeSpread"
        Me.CdrChangeSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCDRchg_Sheet1})
        Me.CdrChangeSpread.Size = New System.Drawing.Size(1144, 762)
        Me.CdrChangeSpread.TabIndex = 0
        '
        'sprCDRchg_Sheet1
        '
        Me.sprCDRchg_Sheet1.Reset()
        Me.sprCDRchg_Sheet1.SheetName = "Sheet1"
        Me.sprCDRchg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCDRchg_Sheet1.ColumnCount = 7
        Me.sprCDRchg_Sheet1.RowCount = 6
        sty30.Multiline = True
        sty30.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 0).CellType = sty30
        Me.sprCDRchg_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 0).Tag = "F1_1"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 0).Value = "기억장애가 전혀" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "없거나 경미한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "건망증이 때대로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "나타남."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty31.Multiline = True
        sty31.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 1).CellType = sty31
        Me.sprCDRchg_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 1).Tag = "F1_2"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 1).Value = "경하지만 지속적인" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "건망증." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사건의 부분적인" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "회상만 가능." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "양성 건망증."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty32.Multiline = True
        sty32.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 2).CellType = sty32
        Me.sprCDRchg_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 2).Tag = "F1_3"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 2).Value = "중등도의 기억장애." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "최근 것에 대한 기억" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "장애가 더 심함. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일상생활에 지장이 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "있음"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty33.Multiline = True
        sty33.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 3).CellType = sty33
        Me.sprCDRchg_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 3).Tag = "F1_4"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 3).Value = "심한 기억장애." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "과거에 반복적으로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "많이 학습한 것만" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "기억." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "새로운 정보는" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "금방 잊음."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty34.Multiline = True
        sty34.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 4).CellType = sty34
        Me.sprCDRchg_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 4).Tag = "F1_5"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 4).Value = "심한 기억장애." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "부분적이고" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "단편적인" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사실만 보존됨."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty35.Multiline = True
        sty35.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 5).CellType = sty35
        Me.sprCDRchg_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 5).Tag = "F1_6"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 5).Value = "부분적인 사실조차도" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "보통 잊어버림." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "난해하거나 부적절한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "말을 사용하기 때문에" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기억력을 검사하기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "힘든 경우가 잦음."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty36.Multiline = True
        sty36.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(0, 6).CellType = sty36
        Me.sprCDRchg_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(0, 6).Tag = "F1_7"
        Me.sprCDRchg_Sheet1.Cells.Get(0, 6).Value = "의미 있는 기억" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기능이 전혀 없음." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이해력이 없거나" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "둔한 경우가 잦음."
        Me.sprCDRchg_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty37.Multiline = True
        sty37.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 0).CellType = sty37
        Me.sprCDRchg_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 0).Tag = "F1_8"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 0).Value = "정상"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty38.Multiline = True
        sty38.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 1).CellType = sty38
        Me.sprCDRchg_Sheet1.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 1).Tag = "F1_9"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 1).Value = "시간에 대한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "경미한 장애가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "있는 것 외에는" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "정상"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty39.Multiline = True
        sty39.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 2).CellType = sty39
        Me.sprCDRchg_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 2).Tag = "F1_10"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 2).Value = "시간에 대해 중등도의" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "장애가 있음." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사람과 장소에 대해서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "검사상으로는 정상" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이나 실생활에서 길찾" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기에 장애가 있을 수" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "있음."
        Me.sprCDRchg_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty40.Multiline = True
        sty40.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 3).CellType = sty40
        Me.sprCDRchg_Sheet1.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 3).Tag = "F1_11"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 3).Value = "시간에 대한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지남력은" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "상실되어 있고" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "장소에 대한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지남력 역시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "자주 손상됨."
        Me.sprCDRchg_Sheet1.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty41.Multiline = True
        sty41.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 4).CellType = sty41
        Me.sprCDRchg_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 4).Tag = "F1_12"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 4).Value = "사람에 대한" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지남력만 유지되고 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "있음."
        Me.sprCDRchg_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty42.Multiline = True
        sty42.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 5).CellType = sty42
        Me.sprCDRchg_Sheet1.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCDRchg_Sheet1.Cells.Get(1, 5).Tag = "F1_13"
        Me.sprCDRchg_Sheet1.Cells.Get(1, 5).Value = "자신의 이름에" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "대해서만 때대로" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "반응함."
        Me.sprCDRchg_Sheet1.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sty43.Multiline = True
        sty43.WordWrap = True
        Me.sprCDRchg_Sheet1.Cells.Get(1, 6).CellType = sty43

    End Sub

End Class
