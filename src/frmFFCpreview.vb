' Lays out a form template in the spread control as a grid of item rows against column groups.
' Preview loads the template rows for FormCode, reads header settings from the first row and picks
' a layout by type code: Tg1Set for D, Tg2Set with Tg2SetOption for T, and Tg3Set for O and M.
' Each layout has a first column group followed by Period repeated groups, usually separated by
' narrow spacer columns, and assigns cell types to the item rows. HangmokSpr then writes item
' labels and colours, header and footer captions, and merges label cells through AddSpanCellRow
' and AddSpanCellCol. Preview sets the Scol, Srow and Ecol fields before these helpers run, and
' Tg2SetOption and Allchk read those fields directly.
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModComSpread

Public Class frmFFCpreview

    ''' <summary>
    ''' Key passed to GetElementData when the form loads, so it has to be assigned before the form
    ''' is shown.
    ''' </summary>
    Public FormCode As String
    ''' <summary>
    ''' First data column. It equals the number of label columns read from mff_cell, and the layout
    ''' methods handle the values 1, 2 and 3.
    ''' </summary>
    Public Scol As Integer
    ''' <summary>
    ''' For D and T, one past the last column of the first group, which is the first spacer column.
    ''' For O and M it equals Scol.
    ''' </summary>
    Public Ecol As Integer
    ''' <summary>
    ''' First item row. The rows above it hold the date, the row-1 save checkboxes and the title or
    ''' time rows.
    ''' </summary>
    Public Srow As Integer
    Public Erow As Integer
    ''' <summary>
    ''' Number of column groups repeated after the first. It is a String used in arithmetic, so it
    ''' must hold a whole number.
    ''' </summary>
    Public Period As String

    Private Sub frmFFCpreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me) '//스프레드시트 및 MENU 권한 설정
        ' Runs on load, so Period must also be set before the form is shown, because every layout
        ' method sizes the sheet from it.
        Call Preview()

    End Sub

    ''' <summary>
    ''' Rebuilds the whole sheet. It clears the rows, reads the header fields, sizes rows and
    ''' columns for the type code, runs the matching layout method and then HangmokSpr, and finally
    ''' sets the label column widths.
    ''' </summary>
    Private Sub Preview()
        ' The header fields come from row 0, so an empty table leaves the sheet empty
        ' here. Every row repeats the form header alongside its item data.
        Dim dT As DataTable = clsFixFormController.Query.GetElementData(FormCode, "")
        ' Carries the header settings into the helpers, which also overwrite its per-row fields as
        ' they walk the item rows.
        Dim MM As New modCommonForm.MffModel
        ' Dropping the rows first means no cells from an earlier layout survive into this one.
        spr.Sheets(0).RowCount = 0
        If dT.Rows.Count = 0 Then Exit Sub
        With MM
            .Code = dT.Rows(0)("mff_code")
            .FormName = dT.Rows(0)("mff_name")
            .TypeCode = dT.Rows(0)("mff_typecode")
            .TypeSebucode = dT.Rows(0)("mff_typesebucode")
            .ComboList = dT.Rows(0)("mff_combolist")
            .Gubun = dT.Rows(0)("mff_sayonggubun")
            .CellSu = dT.Rows(0)("mff_cell")
        End With

        ' Label columns occupy 0 to CellSu-1, so data starts right after them. For example,
        ' mff_cell 2 puts labels in columns 0 and 1 and data from column 2.
        Scol = MM.CellSu

        With spr.Sheets(0)
            Select Case MM.TypeCode
                Case "D"
                    If MM.TypeSebucode = "Y" Then
                        ' The count is the item rows plus four header rows (date, save checkboxes,
                        ' time input, D/E/N titles) plus two footer rows that HangmokSpr captions.
                        ' For example, 4 items give 10 rows, with items in rows 4 to 7.
                        .RowCount = dT.Rows.Count + 6   'row 10
                        Srow = 4
                        Tg1Set(Scol, Srow, True, dT, MM)

                    Else
                        ' Without the time-input row there is one header row fewer, so items start
                        ' at row 3.
                        .RowCount = dT.Rows.Count + 5   'row 9
                        Srow = 3
                        Tg1Set(Scol, Srow, False, dT, MM)

                    End If

                    ' Scol+3 is the first spacer column, so HangmokSpr colours only the three
                    ' D/E/N columns of the first group (Scol to Scol+2).
                    Ecol = Scol + 3
                    HangmokSpr(dT, MM, Srow, Scol, Ecol)

                Case "T"
                    ' Three header rows (date, save checkboxes, hour headings) plus two footer
                    ' rows, with items from row 3.
                    .RowCount = dT.Rows.Count + 5 'row. 10
                    Dim lst As New List(Of String) From {"1", "2", "3", "4", "6", "8"}
                    ' Rejects any interval other than 1, 2, 3, 4, 6 or 8 before any column work.
                    ' RowCount is already set at this point, so after the message the sheet keeps
                    ' its empty rows.
                    For Each item As String In lst
                        If lst.Contains(MM.TypeSebucode) = False Then
                            Msg("간격으로 지정한 시간이 잘못되었습니다.", MessageBoxButtons.OK, 1, "")
                            Exit Sub
                        End If
                    Next
                    ' The first group holds 24 / interval hour columns, so Ecol lands one past
                    ' them. For example, "3" gives 8 columns, and with Scol 2 they are columns 2
                    ' to 9 with Ecol 10. Tg2Set later calls Tg2SetOption, which replaces the
                    ' ColumnCount set here.
                    Select Case MM.TypeSebucode
                        Case "1"
                            .ColumnCount = MM.CellSu + 25
                            Ecol = Scol + 24
                        Case "2"
                            .ColumnCount = MM.CellSu + 26
                            Ecol = Scol + 12

                        Case "3"
                            .ColumnCount = MM.CellSu + 27
                            Ecol = Scol + 8

                        Case "4"
                            .ColumnCount = MM.CellSu + 21
                            Ecol = Scol + 6
                        Case "6"
                            .ColumnCount = MM.CellSu + 15
                            Ecol = Scol + 4
                        Case "8"
                            .ColumnCount = MM.CellSu + 12
                            Ecol = Scol + 3

                    End Select
                    Srow = 3
                    Tg2Set(Scol, Srow, MM.TypeSebucode, Ecol, dT, MM)
                    HangmokSpr(dT, MM, Srow, Scol, Ecol)
                Case "O"
                    ' Date and checkbox rows, then items from row 2, then two footer rows. Tg3Set
                    ' recomputes ColumnCount from Period.
                    .RowCount = dT.Rows.Count + 4   'row.7
                    .ColumnCount = MM.CellSu + 9
                    ' With Ecol equal to Scol, the data-column colouring loop in HangmokSpr has no
                    ' columns to visit, so only label cells get colours.
                    Ecol = Scol
                    Srow = 2
                    Tg3Set(Scol, Srow, dT, MM)

                    HangmokSpr(dT, MM, Srow, Scol, Ecol)
                Case "M"
                    ' Y adds a time-input row 2, which Tg3Set fills because Srow then exceeds 2.
                    If MM.TypeSebucode = "Y" Then
                        .RowCount = dT.Rows.Count + 5   'row 9
                        Srow = 3
                    Else
                        .RowCount = dT.Rows.Count + 4   'row 8
                        Srow = 2

                    End If
                    .ColumnCount = MM.CellSu + 10
                    Ecol = Scol
                    Tg3Set(Scol, Srow, dT, MM)

                    HangmokSpr(dT, MM, Srow, Scol, Ecol)
            End Select


            ' Sets label column widths after the helpers have run. When CellSu is 3 and the type
            ' is D or T, the loop also reaches the first group's data columns (up to Ecol-1) and
            ' resets them to 80. With CellSu 2 only columns 0 and 1 get 120, and with CellSu 1
            ' only column 0 gets 240.
            For i As Integer = 0 To Ecol - 1
                If MM.CellSu = 3 Then
                    .Columns(i).Width = 80
                ElseIf MM.CellSu = 2 Then
                    If i <= 1 Then .Columns(i).Width = 120
                Else
                    If i = 0 Then .Columns(i).Width = 240
                End If
            Next
        End With

    End Sub
    Private Sub Tg4Set(Scol As Integer, Srow As Integer, dT As DataTable, MM As modCommonForm.MffModel, cmb As FarPoint.Win.Spread.CellType.ComboBoxCellType)
        Dim ChkReadOnlyCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkSaveCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSavedCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim TxtCellType As New FarPoint.Win.Spread.CellType.TextCellType


    End Sub
    ''' <summary>
    ''' Lays out types O and M. It has one entry column at Scol and a narrow spacer at Scol+1, then
    ''' Period single columns that use the saved-column checkbox image. Each item row from Srow gets
    ''' its cell type from mff_celltype.
    ''' </summary>
    Private Sub Tg3Set(Scol As Integer, Srow As Integer, dT As DataTable, MM As modCommonForm.MffModel)

        Dim ChkReadOnlyCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkSaveCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSavedCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim TxtCellType As New FarPoint.Win.Spread.CellType.TextCellType
        Dim cmb As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        Dim mst As FarPoint.Win.Spread.CellType.MaskCellType = New FarPoint.Win.Spread.CellType.MaskCellType()
        Dim iC As Integer = Srow
        With spr.Sheets(0)

            CellX(spr.Sheets(0), 0, Scol).Value = Date.Now.ToString("yyyy-MM-dd")
            ' Every case works out to Scol + 2 + Period. For example, Scol 2 and Period 3 give 7
            ' columns: 2 for entry, 3 as spacer, and 4 to 6 for the later columns. A Scol outside
            ' 1 to 3 keeps the count Preview set.
            Select Case Scol
                Case 1
                    .ColumnCount = 3 + Period
                Case 2
                    .ColumnCount = 4 + Period
                Case 3
                    .ColumnCount = 5 + Period
            End Select

            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                .Columns(i).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

            Next

            For Each row As DataRow In dT.Rows


                MM.CellType = row("mff_celltype")
                MM.ChkExcept = row("mff_chkexcept")
                MM.ComboList = row("mff_combolist")

                '------------------저장열  or  수정 가능한 텍스트 설정(콤보박스 또는 시간으로 들어온 셀)
                If Srow > 2 Then
                ' Reached only when Srow exceeds 2, which from Preview means type M with
                ' TypeSebucode Y. It runs once per item row but writes the same row-2 cell at Scol
                ' each time.
                If dT.Rows(0)("mff_etc1") <> "" Then

                    CellX(spr.Sheets(0), 2, Scol).CellType = cmb
                    ' The setting from the first row is split on comma-space, so "A, B, C" gives
                    ' three items. They are assigned to the same cmb instance that was set as the
                    ' cell type just above.
                    Dim comValues As String() = Strings.Split(dT.Rows(0)("mff_etc1"), ", ")
                    For index As Integer = 0 To comValues.Count - 1
                        cmb.Items = comValues.ToArray
                    Next
                Else

                    ' Given the Srow guard and the values Preview sets, TypeSebucode is Y here
                    ' when called from Preview, so the masked time cell with its "Time" tag is the
                    ' branch taken. CellClick uses that tag.
                    If MM.TypeSebucode = "Y" Then
                        '---C. 시간
                        mst.Mask = "##:##"
                        CellX(spr.Sheets(0), 2, Scol).CellType = mst
                        CellX(spr.Sheets(0), 2, Scol).Tag = "Time"
                    Else    '---B. 텍스트
                        CellX(spr.Sheets(0), 2, Scol).CellType = TxtCellType
                    End If
                End If
                End If

                '=========================옵션에 따른 값세팅==================
                For j As Integer = Scol To .ColumnCount - 1
                    ' The entry column gets live cell types. Checkbox cells are tagged Y or N from
                    ' mff_chkexcept, and Allchk toggles only the N ones.
                    If j = Scol Then
                        .Columns(Scol).Width = 200
                        CellX(spr.Sheets(0), 1, Scol).CellType = ChkSaveCellType

                        Select Case MM.CellType
                            Case "chk"
                                CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType '체크박스
                                If MM.ChkExcept = "Y" Then
                                    CellX(spr.Sheets(0), iC, j).Tag = "Y"
                                Else
                                    CellX(spr.Sheets(0), iC, j).Tag = "N"

                                End If
                            Case "txt"

                                CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                            Case "cmb"
                                Dim cmb1 As New FarPoint.Win.Spread.CellType.ComboBoxCellType()

                                ' A new combo is built for each cmb row from the mffcombo lookup.
                                ' When nothing is stored, ComboListSet shows a message and returns
                                ' Nothing, and the ?. leaves Items as Nothing.
                                cmb1.Items = ComboListSet(MM.ComboList)?.ToArray()
                                CellX(spr.Sheets(0), iC, j).CellType = cmb1

                        End Select

                    ElseIf j = Scol + 1 Then
                        ' Narrow spacer between the entry column and the later columns.
                        .Columns(Scol + 1).Width = 5
                    ElseIf j > Scol + 1 Then
                        ' In later columns a cmb item is shown as plain text rather than as a
                        ' combo, and row 1 uses the saved-column image.
                        .Columns(j).Width = 100
                        CellX(spr.Sheets(0), 1, j).CellType = ChkSavedCellType2 '체크박스
                        Select Case MM.CellType
                            Case "chk"
                                CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType '체크박스
                            Case "txt"
                                CellX(spr.Sheets(0), iC, j).CellType = TxtCellType '텍스트
                            Case "cmb"
                                CellX(spr.Sheets(0), iC, j).CellType = TxtCellType ' 콤보박스
                        End Select
                    End If
                Next
                ' Moves to the sheet row of the next item, starting from Srow.
                iC += 1
            Next

        End With
    End Sub
    ''' <summary>
    ''' Sizes the sheet for type T from the form fields Scol and Period, not from parameters. Each
    ''' group is colCount hour columns plus one spacer, so the count is Scol + colCount +
    ''' (colCount+1) * Period. For example, Scol 2, colCount 12 and Period 2 give 40 columns.
    ''' </summary>
    Private Sub Tg2SetOption(colCount As Integer)
        Dim icount As Integer = 1
        Dim sh As FarPoint.Win.Spread.SheetView = spr.Sheets(0)
        sh.ColumnCount = Scol + colCount + ((colCount + 1) * Period)
        ' Spans the row-0 date cell across the hour columns of each of the Period+1 groups. All
        ' three branches reduce to a start of Scol + (icount-1) * (colCount+1), so the example
        ' above spans from columns 2, 15 and 28.
        For icount = 1 To Period + 1

            If Scol = 1 Then
                sh.AddSpanCell(0, (Scol * icount) + ((icount - 1) * colCount), 1, colCount)
            ElseIf Scol = 2 Then
                sh.AddSpanCell(0, (Scol * icount) + ((icount - 1) * (colCount - 1)), 1, colCount)
            ElseIf Scol = 3 Then
                sh.AddSpanCell(0, (Scol * icount) + ((icount - 1) * (colCount - 2)), 1, colCount)
            End If

        Next

        sh = Nothing
    End Sub
    ''' <summary>
    ''' Lays out type T. Hour columns run from Scol to iE, with a spacer at Ecol and then Period
    ''' groups of GroupCol columns each (hours plus spacer). It fills row 2 with hour headings, row
    ''' 1 with checkboxes and each item row with cell types. Ecol arrives as a String and is
    ''' compared numerically.
    ''' </summary>
    Private Sub Tg2Set(Scol As Integer, Srow As Integer, TimeGubun As String, Ecol As String, dT As DataTable, MM As modCommonForm.MffModel)
        Dim ChkReadOnlyCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkSaveCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSavedCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim TxtCellType As New FarPoint.Win.Spread.CellType.TextCellType
        Dim cmb As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim iC As Integer = Srow

        Dim ColL As Integer = Ecol + 1

        Dim iE As Integer
        Dim colw As Integer
        Dim GroupCol As Integer
        Dim sh As FarPoint.Win.Spread.SheetView = spr.Sheets(0)
        ' iE is the last hour column of the first group (Ecol-1), and GroupCol is the group width
        ' including its spacer. For example, "6" gives 4 hours, so with Scol 1, iE is 4 and
        ' GroupCol is 5. Other intervals never get here because Preview exits first.
        Select Case TimeGubun
            Case "1"
                iE = 24 + (Scol - 1)
                colw = 37
                GroupCol = 25
                Tg2SetOption(24)
            Case "2"
                iE = 12 + (Scol - 1)
                colw = 48
                GroupCol = 13
                Tg2SetOption(12)
            Case "3"
                iE = 8 + (Scol - 1)
                colw = 52
                GroupCol = 9
                Tg2SetOption(8)
            Case "4"
                iE = 6 + (Scol - 1)
                colw = 55
                GroupCol = 7
                Tg2SetOption(6)
            Case "6"
                iE = 4 + (Scol - 1)
                colw = 60
                GroupCol = 5
                Tg2SetOption(4)
            Case "8"
                iE = 3 + (Scol - 1)
                colw = 60
                GroupCol = 4
                Tg2SetOption(3)

        End Select
        CellX(sh, 0, Scol).Value = Date.Now.ToString("yyyy-MM-dd")
        ' Each heading adds the interval to the column before it, and the first adds it to its own
        ' still-blank cell. Interval "4" therefore reads 04, 08, up to 24. Srow-1 is row 2 because
        ' Preview passes 3.
        For i As Integer = Scol To iE
            sh.Columns(i).Width = colw
            If i = Scol Then
                CellX(sh, Srow - 1, i).Value = Format(Val(CellX(sh, Srow - 1, i).Value) + TimeGubun, "00")
            Else
                CellX(sh, Srow - 1, i).Value = Format(Val(CellX(sh, Srow - 1, i - 1).Value) + TimeGubun, "00")
            End If


        Next
        For Each row As DataRow In dT.Rows
            MM.CellType = row("mff_celltype")
            MM.ChkExcept = row("mff_chkexcept")
            MM.ComboList = row("mff_combolist")

            ' Visits every column for each item row, so the column-wide settings (row-1 types,
            ' widths, alignment) are reapplied once per item.
            For j As Integer = Scol To sh.ColumnCount - 1

                ' First-group columns (below Ecol) get the save-selection image, and every column
                ' from the spacer onward gets the saved image.
                CellX(sh, 1, j).CellType = IIf(j < Ecol, ChkSaveCellType, ChkSavedCellType2)
                sh.Columns(j).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                sh.Columns(j).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

                If CDbl(j) = CDbl(Ecol) Then
                    sh.Columns(j).Width = 5
                End If

                If j >= CDbl(Ecol) + 1 Then


                    ' Spacers fall where j Mod GroupCol equals Scol-1, and later groups start
                    ' where it equals Scol. For example, with Scol 1 and "6", GroupCol is 5:
                    ' column 5 is a spacer, 6 to 9 are hours, 10 is a spacer, and 11 to 14 are
                    ' hours.
                    Select Case Scol
                        '-----------시작열 1 끝열 4의 배수
                        '---------시간 스프레드로 구성
                        Case 1
                            If j Mod GroupCol = 0 Then
                                sh.Columns(j).Width = 5
                            ElseIf j Mod GroupCol = 1 Then
                                ' The first column of a later group restarts at the interval by
                                ' adding to its own blank cell. The iC = Srow guard stops later
                                ' item rows from adding the interval to it again.
                                If iC = Srow Then
                                    CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j).Value) + TimeGubun, "00")
                                    If CDbl(TimeGubun) = 1 Then
                                        sh.Columns(j).Width = 37
                                    Else
                                        sh.Columns(j).Width = 42
                                    End If
                                End If

                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            ElseIf j > iE Then
                                ' The rest of the group continues from its left neighbour. For
                                ' Scol 1 this runs for every item row, but each pass produces the
                                ' same value.
                                CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j - 1).Value) + TimeGubun, "00")
                                If CDbl(TimeGubun) = 1 Then
                                    sh.Columns(j).Width = 37
                                Else
                                    sh.Columns(j).Width = 42
                                End If
                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            End If
                        ' Same scheme as Scol 1 with the residues shifted by one. Here the
                        ' headings are written only on the first item row.
                        Case 2
                            If j Mod GroupCol = 1 Then
                                sh.Columns(j).Width = 5
                            ElseIf j Mod GroupCol = 2 Then
                                If iC = Srow Then
                                    CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j).Value) + TimeGubun, "00")
                                    If CDbl(TimeGubun) = 1 Then
                                        sh.Columns(j).Width = 37
                                    Else
                                        sh.Columns(j).Width = 42
                                    End If


                                End If
                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            ElseIf j > iE Then


                                If iC = Srow Then
                                    CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j - 1).Value) + TimeGubun, "00")
                                    If CDbl(TimeGubun) = 1 Then
                                        sh.Columns(j).Width = 37
                                    Else
                                        sh.Columns(j).Width = 42
                                    End If
                                End If
                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            End If
                        ' Residues shifted by two for three label columns.
                        Case 3
                            If j Mod GroupCol = 2 Then
                                sh.Columns(j).Width = 5
                            ElseIf j Mod GroupCol = 3 Then

                                If iC = Srow Then
                                    CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j).Value) + TimeGubun, "00")
                                    If CDbl(TimeGubun) = 1 Then
                                        sh.Columns(j).Width = 37
                                    Else
                                        sh.Columns(j).Width = 42
                                    End If


                                End If
                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            ElseIf j > iE Then

                                If iC = Srow Then
                                    CellX(sh, 2, j).Value = Format(Val(CellX(sh, 2, j - 1).Value) + TimeGubun, "00")
                                    If CDbl(TimeGubun) = 1 Then
                                        sh.Columns(j).Width = 37
                                    Else
                                        sh.Columns(j).Width = 42
                                    End If

                                End If
                                Select Case MM.CellType
                                    Case "chk"
                                        CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                                    Case "txt"
                                        CellX(sh, iC, j).CellType = TxtCellType
                                    Case "cmb"
                                        CellX(sh, iC, j).CellType = TxtCellType ' 콤보박스
                                End Select
                            End If
                    End Select
                End If

                '------------------저장열  or  수정 가능한 텍스트 설정(콤보박스 또는 시간으로 들어온 셀)

                '=========================옵션에 따른 값세팅==================
                If j < Ecol Then
                    ' First-group item cells get live cell types. Checkboxes are tagged for
                    ' Allchk, and each cmb row builds its own combo from ComboListSet.
                    Select Case MM.CellType
                        Case "chk"
                            CellX(sh, iC, j).CellType = ChkReadOnlyCellType '체크박스
                            If MM.ChkExcept = "Y" Then
                                CellX(sh, iC, j).Tag = "Y"
                            Else
                                CellX(sh, iC, j).Tag = "N"

                            End If
                        Case "txt"

                            CellX(sh, iC, j).CellType = TxtCellType
                        Case "cmb"
                            Dim cmb1 As New FarPoint.Win.Spread.CellType.ComboBoxCellType()

                            cmb1.Items = ComboListSet(MM.ComboList)?.ToArray()
                            CellX(sh, iC, j).CellType = cmb1

                    End Select
                End If
            Next
            iC += 1
        Next
        ' Centres every column after the item loop, which covers columns the loop also aligned.
        For i As Integer = 0 To sh.ColumnCount - 1
            sh.Columns(i).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
            sh.Columns(i).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

        Next
        sh = Nothing
    End Sub
    ''' <summary>
    ''' Lays out type D in groups of four columns (D, E, N, spacer): the first group plus Period
    ''' more. For example, Scol 2 and Period 2 give 14 columns, with groups at 2-4, 6-8 and 10-12
    ''' and spacers at 5, 9 and 13. When chkTinput is true, row 2 becomes a time-input row and the
    ''' titles move to row 3.
    ''' </summary>
    Private Sub Tg1Set(Scol As Integer, Srow As Integer, chkTinput As Boolean, dT As DataTable, MM As modCommonForm.MffModel)
        Dim ChkReadOnlyCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkSaveCellType As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSavedCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim TxtCellType As New FarPoint.Win.Spread.CellType.TextCellType
        Dim cmb As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim mst As FarPoint.Win.Spread.CellType.MaskCellType = New FarPoint.Win.Spread.CellType.MaskCellType()
        Dim iC As Integer = Srow
        ' Local start of the second group, which hides the form field of the same name.
        Dim Ecol As Integer = Scol + 4
        With spr.Sheets(0)
            .ColumnCount = Scol + 4 + (4 * Period)
            CellX(spr.Sheets(0), 0, Scol).Value = Date.Now.ToString("yyyy-MM-dd")
            If chkTinput = True Then '=======================시간측정일때=================
                ' The time-input cell is a combo when the first row's mff_etc1 holds values,
                ' otherwise a masked cell tagged "Time" for CellClick.
                If dT.Rows(0)("mff_etc1") <> "" Then

                    CellX(spr.Sheets(0), 2, Scol).CellType = cmb
                    Dim comValues As String() = Strings.Split(dT.Rows(0)("mff_etc1"), ", ")
                    For index As Integer = 0 To comValues.Count - 1
                        cmb.Items = comValues.ToArray
                    Next
                Else
                    mst.Mask = "##:##"
                    CellX(spr.Sheets(0), 2, Scol).CellType = mst
                    CellX(spr.Sheets(0), 2, Scol).Tag = "Time"

                End If

                '=======================(열달라짐)시간 입력 행 제목====================='
                CellX(spr.Sheets(0), 3, Scol).Value = "D"
                CellX(spr.Sheets(0), 3, Scol + 1).Value = "E"
                CellX(spr.Sheets(0), 3, Scol + 2).Value = "N"

            Else     '===============================시간 입력행 제목=====================
                CellX(spr.Sheets(0), 2, Scol).Value = "D"
                CellX(spr.Sheets(0), 2, Scol + 1).Value = "E"
                CellX(spr.Sheets(0), 2, Scol + 2).Value = "N"

            End If

            ' Spans the date across the D/E/N columns of the first group.
            .AddSpanCell(0, Scol, 1, 3)
            For Each row As DataRow In dT.Rows
                MM.CellType = row("mff_celltype")
                MM.ChkExcept = row("mff_chkexcept")
                MM.ComboList = row("mff_combolist")

                For j As Integer = Scol To .ColumnCount - 1
                    ' Row 1 marks the first group's three columns with the save-selection image
                    ' and the tag "chkR", and every later column with the saved image.
                    If j <= Scol + 2 Then
                        CellX(spr.Sheets(0), 1, j).CellType = ChkSaveCellType '저장할 열 선택
                        CellX(spr.Sheets(0), 1, j).Tag = "chkR"
                    Else
                        CellX(spr.Sheets(0), 1, j).CellType = ChkSavedCellType2 '저장되어있는 열
                    End If
                    If chkTinput = True AndAlso j <> Scol Then
                        ' With time input, row 2 of every column after the first gets the "##:##" mask.
                        mst.Mask = "##:##"
                        CellX(spr.Sheets(0), 2, j).CellType = mst
                    End If
                    .Columns(j).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                    .Columns(j).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                    ' The three cases use different expressions, but each divisor is 4 and each
                    ' selects the spacer columns, where j Mod 4 = (Scol+3) Mod 4. Spacer cells in
                    ' item rows get no cell type.
                    Select Case Scol
                        Case 3

                            If j > Scol + 2 Then  '//해당 열 및 이전열이 선택된 더블 클릭 열 인경우
                                ' Scol 3 puts spacers at 6, 10, 14 and so on, and each of those
                                ' Mod 4 is 2.
                                If j Mod (Scol + 1) = 2 Then
                                    CellX(spr.Sheets(0), iC, j).CellType = Nothing
                                Else
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType
                                        Case "txt"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                                        Case "cmb"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                                    End Select

                                End If
                            End If
                        Case 2
                            If j > Scol + 2 Then
                                If j Mod (Scol + 2) = 1 Then
                                    CellX(spr.Sheets(0), iC, j).CellType = Nothing
                                Else
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType
                                        Case "txt"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                                        Case "cmb"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType

                                    End Select

                                End If
                            End If
                        Case 1

                            If j > Scol + 2 Then
                                If j Mod (Scol + 3) = 0 Then
                                    CellX(spr.Sheets(0), iC, j).CellType = Nothing
                                Else
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType
                                        Case "txt"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                                        Case "cmb"
                                            CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                                    End Select

                                End If
                            End If

                    End Select

                    ' The first group gets live cell types. Checkboxes are tagged for Allchk, and
                    ' each cmb row builds its own combo.
                    If j <= Scol + 2 Then
                        '************************************ 옵션체크 되지 않은 부분
                        Select Case MM.CellType
                            Case "chk"
                                CellX(spr.Sheets(0), iC, j).CellType = ChkReadOnlyCellType
                                If MM.ChkExcept = "Y" Then
                                    CellX(spr.Sheets(0), iC, j).Tag = "Y"
                                Else
                                    CellX(spr.Sheets(0), iC, j).Tag = "N"
                                End If
                            Case "txt"
                                CellX(spr.Sheets(0), iC, j).CellType = TxtCellType
                            Case "cmb"
                                Dim cmb1 As New FarPoint.Win.Spread.CellType.ComboBoxCellType()
                                cmb1.Items = ComboListSet(MM.ComboList)?.ToArray()
                                CellX(spr.Sheets(0), iC, j).CellType = cmb1
                        End Select
                    End If
                Next

                iC += 1
            Next

            '=====================================저장열
            .Columns(Scol + 3).Width = 5
            ' Later groups are sized with spacers at width 5 and cleared in row Srow, and all
            ' their columns are marked Locked.
            For i As Integer = Ecol To .ColumnCount - 1

                If Scol = 3 Then
                    If i Mod (Scol + 1) = 2 Then
                        CellX(spr.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                ElseIf Scol = 2 Then
                    If i Mod (Scol + 2) = 1 Then
                        CellX(spr.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                ElseIf Scol = 1 Then

                    If i Mod (Scol + 3) = 0 Then
                        CellX(spr.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                End If
                .Columns(i).Locked = True
            Next

            '=====================================첫번째 그룹의 [DEN] 설정
            For j As Integer = Scol To .ColumnCount - 1 Step 4
                ' Writes D/E/N titles in row Srow-1 for every group, including the first. The last
                ' group starts at Scol+4*Period, so j+2 stays inside ColumnCount.
                CellX(spr.Sheets(0), Srow - 1, j).Value = "D"
                CellX(spr.Sheets(0), Srow - 1, j + 1).Value = "E"
                CellX(spr.Sheets(0), Srow - 1, j + 2).Value = "N"
            Next

            '========================================================================================
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                .Columns(i).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

            Next

            For p As Integer = 1 To Period
                ' Scol is a ByVal copy, so stepping it by 4 moves the date span onto each later
                ' group's D/E/N triple without affecting the caller.
                Scol = Scol + 4
                .AddSpanCell(0, Scol, 1, 3)
            Next

        End With
    End Sub
    ''' <summary>
    ''' Returns the stored values for one combo key from the mffcombo table, one item per row in the
    ''' order the query returns them.
    ''' </summary>
    Private Function ComboListSet(num As String) As List(Of String)


        '콤보값을 지정하는 Function
        Dim Lst As New List(Of String)
        ' The key is passed through MySqlHelper.EscapeString before being placed in the quoted
        ' literal, and a Nothing key becomes an empty string.
        Dim sql As String = String.Format(" SELECT mc_combolist FROM mffcombo WHERE mc_num = '{0}' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(num, "")))
        Dim Dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

        ' With no rows it shows a message and returns Nothing, which the callers handle with ?.
        ' when building combo items.
        If Dt.Rows.Count <> 0 Then
            For Each row As DataRow In Dt.Rows

                Lst.Add(row("mc_combolist"))


            Next
            Return Lst
        Else
            Msg("저장된 콤보값이 없습니다. 콤보박스를 저장해주세요", MessageBoxButtons.OK, 1, "")
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Writes each item's labels and colours from Srow down, then captions the header and footer
    ''' rows in column 0 and merges label cells according to CellSu.
    ''' </summary>
    Private Sub HangmokSpr(DT As DataTable, MM As modCommonForm.MffModel, Srow As Integer, Scol As Integer, Ecol As Integer)
        Dim iC As Integer = Srow
        Dim TxtCellType As New FarPoint.Win.Spread.CellType.TextCellType
        With spr.Sheets(0)
            For Each row As DataRow In DT.Rows
                MM.Num = row("mff_num")
                MM.BigCode = row("mff_bigcode")
                MM.BigName = row("mff_bigname")
                MM.MidCode = row("mff_midcode")
                MM.MidName = row("mff_midname")
                MM.SmlCode = row("mff_smlcode")
                MM.SmlName = row("mff_smlname")
                MM.CellType = row("mff_celltype")
                MM.BackColor = row("mff_backcolor")
                MM.FontColor = row("mff_fontcolor")
                ' Reassigned for every row, so the spans and merges after the loop use the value
                ' left by the last row.
                MM.CellSu = row("mff_cell")

                ' A blank font colour falls back to black. A blank background colour has no
                ' fallback.
                If MM.FontColor = "" Then MM.FontColor = "0,0,0"
                MM.ChkExcept = row("mff_chkexcept") '//옵션 스프레드 체크 해제된 셀

                ' Names always land in fixed columns 0, 1 and 2 for big, middle and small,
                ' whichever levels are blank; a small name beside a big name needs the third
                ' label column.
                If MM.BigName <> "" Then

                    CellX(spr.Sheets(0), iC, 0).Value = MM.BigName
                    If MM.MidName <> "" Then

                        .Cells(iC, 1).Value = MM.MidName
                    End If
                    If MM.SmlName <> "" And MM.CellSu = "3" Then
                        CellX(spr.Sheets(0), iC, 2).Value = MM.SmlName

                    End If
                Else
                    If MM.MidName <> "" Then

                        .Cells(iC, 1).Value = MM.MidName
                        If MM.SmlName <> "" Then
                            CellX(spr.Sheets(0), iC, 2).Value = MM.SmlName


                        End If
                    Else
                        If MM.SmlName <> "" Then
                            CellX(spr.Sheets(0), iC, 2).Value = MM.SmlName
                        End If
                    End If
                End If

                ' Colours label columns 0 to CellSu-1 and data columns Scol to Ecol-1. For D that
                ' is the three D/E/N columns, for T the first group's hours, and for O and M no
                ' data columns.
                Select Case MM.CellSu
                    Case "1"
                        CellX(spr.Sheets(0), iC, 0).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 0).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        For j As Integer = Scol To Ecol - 1
                            CellX(spr.Sheets(0), iC, j).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                            CellX(spr.Sheets(0), iC, j).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        Next
                    Case "2"
                        CellX(spr.Sheets(0), iC, 0).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 1).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 0).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        CellX(spr.Sheets(0), iC, 1).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        For j As Integer = Scol To Ecol - 1
                            CellX(spr.Sheets(0), iC, j).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                            CellX(spr.Sheets(0), iC, j).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        Next
                    Case "3"
                        CellX(spr.Sheets(0), iC, 0).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 1).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 2).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                        CellX(spr.Sheets(0), iC, 0).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        CellX(spr.Sheets(0), iC, 1).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        CellX(spr.Sheets(0), iC, 2).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        For j As Integer = Scol To Ecol - 1
                            CellX(spr.Sheets(0), iC, j).BackColor = ColorFromArgb_Str(MM.BackColor) '배경색
                            CellX(spr.Sheets(0), iC, j).ForeColor = ColorFromArgb_Str(MM.FontColor) '글자색
                        Next
                End Select
                iC += 1
            Next
            For i As Integer = 0 To .RowCount - 1
                ' Header rows above Srow and the two footer rows get column 0 spanned across all
                ' label columns. Item rows instead get multiline text in each label column.
                If i < Srow Or i > .RowCount - 3 Then
                    .AddSpanCell(i, 0, 1, MM.CellSu)
                    CellX(spr.Sheets(0), i, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center '가운데 정렬
                    CellX(spr.Sheets(0), i, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center '가운데 정렬
                Else
                    For j As Integer = 0 To Val(MM.CellSu) - 1
                        TxtCellType.Multiline = True
                        CellX(spr.Sheets(0), i, j).CellType = TxtCellType
                    Next
                End If
                ' Sizes each row to its content plus 10. Rows 0 and 1 are then fixed at 40.
                .Rows(i).Height = .GetPreferredRowHeight(i) + 10
            Next

            CellX(spr.Sheets(0), 0, 0).Value = "날짜" '//첫번째 열
            CellX(spr.Sheets(0), 1, 0).Value = "저장할 열 선택" '//첫번째 열
            CellX(spr.Sheets(0), 1, 0).ForeColor = Color.Red '//첫번째 열
            .Rows(0).Height = 40
            .Rows(0).Font = New Font("굴림", 11, FontStyle.Bold)
            .Rows(1).Height = 40
            .Rows(1).Font = New Font("굴림", 11, FontStyle.Bold)


            ' Type-specific captions go in column 0 of rows 2 and 3. O, and M without Y, have none
            ' because row 2 already holds items.
            Select Case MM.TypeCode
                Case "D"
                    If MM.TypeSebucode = "Y" Then
                        CellX(spr.Sheets(0), 2, 0).Value = "시간입력"
                        CellX(spr.Sheets(0), 3, 0).Value = "당일구분"
                    Else
                        CellX(spr.Sheets(0), 2, 0).Value = "당일구분"
                    End If
                Case "T"
                    CellX(spr.Sheets(0), 2, 0).Value = "시간"
                Case "M"
                    If MM.TypeSebucode = "Y" Then
                        CellX(spr.Sheets(0), 2, 0).Value = "시간입력" '//첫번째 열
                    End If
            End Select

            ' The last two rows are the footer rows that every RowCount in Preview sets aside.
            CellX(spr.Sheets(0), .RowCount - 2, 0).Value = "작성자 이름" '//첫번째 열
            CellX(spr.Sheets(0), .RowCount - 1, 0).Value = "작성자 서명" '//첫번째 열

            ' CellSu 1 needs no merging. For 2, blank column-0 cells merge vertically and then
            ' names widen over a blank column 1. For 3, columns 0 and 1 merge vertically and then
            ' cells widen across.
            Select Case MM.CellSu

                Case "2"
                    AddSpanCellRow(0, Srow)
                    AddSpanCellCol(1, Srow)

                Case "3"
                    AddSpanCellRow(0, Srow)
                    AddSpanCellRow(1, Srow)
                    AddSpanCellCol(2, Srow)
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Merges runs of blank cells in one label column into the filled cell above them. HangmokSpr
    ''' passes only 0 and 1.
    ''' </summary>
    Private Sub AddSpanCellRow(Gubun As Integer, iiChk As Integer)
        Dim iCnt As Integer = 1
        Dim iSc As Integer
        With spr.Sheets(0)

            ' The upper bound includes the first footer row. Its column-0 caption closes a run
            ' that reaches the last item row.
            For i As Integer = iiChk To .RowCount - 2
                If Gubun = 0 Then
                    If CellX(spr.Sheets(0), i, Gubun).Value = "" Then
                        ' An iSc of 0 means no run is open. Scanning starts at Srow, which is at
                        ' least 2, so a real run start is never 0.
                        If iSc = 0 Then
                            iSc = i - 1
                        End If
                        ' For example, rows 3 "A", 4 blank, 5 blank, 6 "B" give iSc 3 and iCnt 3,
                        ' so row 6 spans rows 3 to 5.
                        iCnt = iCnt + 1
                    ElseIf iCnt > 1 Then
                        .AddSpanCell(iSc, Gubun, iCnt, 1)
                        iCnt = 1
                        iSc = 0
                    End If
                ElseIf Gubun = 1 Then
                    ' Column 1 runs are counted only while column 0 is blank. A new column-0 name
                    ' closes the open run, so a merge never crosses into the next big-level group.
                    If CellX(spr.Sheets(0), i, 0).Value = "" Then
                        If CellX(spr.Sheets(0), i, Gubun).Value = "" Then
                            If iSc = 0 Then
                                iSc = i - 1
                            End If
                            iCnt = iCnt + 1
                        ElseIf iCnt > 1 Then
                            .AddSpanCell(iSc, Gubun, iCnt, 1)
                            iCnt = 1
                            iSc = 0
                        End If
                    ElseIf iCnt > 1 Then
                        .AddSpanCell(iSc, Gubun, iCnt, 1)
                        iCnt = 1
                        iSc = 0
                    End If
                ElseIf Gubun = 2 Then
                    ' Column 2 runs are extended only where column 1 is blank. A filled column 1
                    ' does not close a run here.
                    If CellX(spr.Sheets(0), i, 1).Value = "" Then
                        If CellX(spr.Sheets(0), i, Gubun).Value = "" Then
                            If iSc = 0 Then
                                iSc = i - 1
                            End If
                            iCnt = iCnt + 1
                        ElseIf iCnt > 1 Then
                            .AddSpanCell(iSc, Gubun, iCnt, 1)
                            iCnt = 1
                            iSc = 0
                        End If


                    End If
                End If

            Next 'Scol(0) Srow(1)

        End With
    End Sub
    ''' <summary>
    ''' Widens label cells across blank lower-level columns in item rows. Gubun is the last label
    ''' column checked, which HangmokSpr passes as CellSu-1.
    ''' </summary>
    Private Sub AddSpanCellCol(Gubun As Integer, iiChk As Integer)

        With spr.Sheets(0)
            For i As Integer = iiChk To .RowCount - 3
                ' Item rows only. With two label columns, a blank column 1 widens column 0 over
                ' both. With three, a blank column 1 widens column 0 over three (two when column 2
                ' holds a name) and a blank column 2 widens column 1 over two.
                For j As Integer = 1 To Gubun
                    If CellX(spr.Sheets(0), i, j).Value = "" Then
                        If Gubun = 2 Then
                            If j = 2 Then

                                .AddSpanCell(i, j - 1, 1, 2)
                            Else
                                .AddSpanCell(i, j - 1, 1, If(CStr(CellX(spr.Sheets(0), i, 2).Value) = "", 3, 2))
                            End If

                        ElseIf Gubun = 1 Then
                            .AddSpanCell(i, j - 1, 1, 2)
                        End If

                    End If

                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Each of the three checkbox factories gives the pressed and disabled states the same picture
    ''' as the plain state, so a cell shows only checked or unchecked. This one is used for item
    ''' checkboxes.
    ''' </summary>
    Private Function GetCheckCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType   '//콤보 1 저장선택
        Dim cellTypeReadOnly As New FarPoint.Win.Spread.CellType.CheckBoxCellType()

        cellTypeReadOnly.Picture.True = My.Resources.chkBlackMini01
        cellTypeReadOnly.Picture.TrueDisabled = My.Resources.chkBlackMini01
        cellTypeReadOnly.Picture.TruePressed = My.Resources.chkBlackMini01
        cellTypeReadOnly.Picture.False = My.Resources.chkBlackMini00
        cellTypeReadOnly.Picture.FalseDisabled = My.Resources.chkBlackMini00
        cellTypeReadOnly.Picture.FalsePressed = My.Resources.chkBlackMini00

        Return cellTypeReadOnly
    End Function
    ''' <summary>
    ''' Used in row 1 over the first column group.
    ''' </summary>
    Private Function GetCheckSaveCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType  '//저장열 선택 체크
        Dim cellTypeSave As New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        cellTypeSave.Picture.True = My.Resources.rdchkRed1
        cellTypeSave.Picture.TrueDisabled = My.Resources.rdchkRed1
        cellTypeSave.Picture.TruePressed = My.Resources.rdchkRed1
        cellTypeSave.Picture.False = My.Resources.rdchkRed
        cellTypeSave.Picture.FalseDisabled = My.Resources.rdchkRed
        cellTypeSave.Picture.FalsePressed = My.Resources.rdchkRed


        Return cellTypeSave
    End Function
    ''' <summary>
    ''' Used in row 1 over every column after the first group.
    ''' </summary>
    Private Function GetChkSavedCellType2() As FarPoint.Win.Spread.CellType.CheckBoxCellType '//저장되어 있는 열 선택
        Dim cellTypeSaved As New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        cellTypeSaved.Picture.True = My.Resources.chkW01 '//check
        cellTypeSaved.Picture.TrueDisabled = My.Resources.chkW01 '//check
        cellTypeSaved.Picture.TruePressed = My.Resources.chkW01 '//check
        cellTypeSaved.Picture.False = My.Resources.chkW03
        cellTypeSaved.Picture.FalseDisabled = My.Resources.chkW03
        cellTypeSaved.Picture.FalsePressed = My.Resources.chkW03


        Return cellTypeSaved
    End Function
    ''' <summary>
    ''' A click on a row-1 checkbox passes its new value to Allchk for that column. Clicks in rows 2
    ''' and 3 do nothing.
    ''' </summary>
    Private Sub spr_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.ButtonClicked

        With spr.Sheets(0)

            Select Case e.Row
                Case 1

                    If CellX(spr.Sheets(0), 1, e.Column).Value = True Then
                        Allchk(e.Column, True)
                    Else
                        Allchk(e.Column, False)
                    End If
                Case 2
                Case 3

            End Select
        End With

    End Sub
    ''' <summary>
    ''' Sets item checkboxes in one column, using the form field Srow as the first row and stopping
    ''' before the two footer rows. Only cells tagged "N" change. Tags are set only in first-group
    ''' columns, so a row-1 click on a later column changes nothing, and mff_chkexcept Y cells keep
    ''' their state.
    ''' </summary>
    Private Sub Allchk(ecol As Integer, chkBool As Boolean)

        With spr.Sheets(0)
            For i As Integer = Srow To .RowCount - 3
                If CellX(spr.Sheets(0), i, ecol).CellType?.ToString() = "CheckBoxCellType" And CellX(spr.Sheets(0), i, ecol).Tag = "N" Then '//옵션에 따른 tag 값 설정
                    CellX(spr.Sheets(0), i, ecol).Value = chkBool

                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' A left click on a cell tagged "Time" fills it with the current hour and minute as four
    ''' digits, one per # place in the ##:## mask those cells carry.
    ''' </summary>
    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        If e.Button = MouseButtons.Left Then
            If CellX(spr.ActiveSheet, e.Row, e.Column).Tag?.ToString() = "Time" Then
                CellX(spr.ActiveSheet, e.Row, e.Column).Value = Date.Now.ToString("HHmm")


            End If
        End If
    End Sub
End Class
