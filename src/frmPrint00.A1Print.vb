' Builds the Morse Fall Scale assessment page in a FarPoint Spread sheet. It sets the grid size,
' writes the patient header labels and the six scored items with their options, fixed scores and
' select cells, then draws borders. The item texts come from baselist rows when enough are found
' and from hard-coded Korean defaults otherwise; the row and column geometry and the DataCellSet
' keys are identical in both branches. Every cell, span and border is placed before DataLoad runs,
' and fprint is reached only after DataLoad returns, so the sheet is fully built and filled before
' printing.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
	Inherits DevComponents.DotNetBar.OfficeForm
    ''' <summary>
    ''' Lays out the one-page Morse Fall Scale form on sheet nSheet, fills it through DataLoad, and
    ''' prints it only when Print is True. Item texts come from baselist rows when all 21 exist;
    ''' otherwise built-in defaults are used. Scores and select cells are the same in both cases.
    ''' </summary>
    Public Sub A1PrintLoad(Spread As FpSpread, nSheet As Integer, gubun As String, cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        Dim SQL As String
        Dim DtTemp As DataTable
        Dim contentsData() As String

		' With no grid supplied, a private FpSpread holding one SheetView is made and nSheet is
		' forced to 0, so the Sheets.Item lookup below always succeeds. Spread is ByVal, so the
		' caller never sees this control; only DataLoad and fprint receive it.
		If Spread Is Nothing Then
			Spread = New FpSpread()
            Spread.Sheets.Add(New SheetView())
            nSheet = 0
        End If

        ' SetSuname runs with cf before any cell on the sheet is written.
        Call SetSuname(cf)

        Dim SS1 As SheetView = Spread.Sheets.Item(nSheet)

        ' A single GridLine of type None is shared by both directions, so the sheet shows only the
        ' lines that the BorderSet calls below draw.
        Dim mySetBorder As New GridLine(GridLineType.None)
        SS1.HorizontalGridLine = mySetBorder
        SS1.VerticalGridLine = mySetBorder

        With SS1
            ' The layout uses rows 0–42 and columns 0–31; column 32 is reached only by the title
            ' span. The width and height calls cover columns 0–31 and rows 0–40 inclusive, so
            ' column 32 and rows 41–42 keep their default sizes.
            .RowCount = 43
            .ColumnCount = 33
            .Columns(0, 31).Width = 24

            .Rows(0, 40).Height = 20

            ' The title spans rows 0–2 across all 33 columns; row 3 is left empty above the header
            ' block.
            Call CellSet(.Cells(0, 0), "낙상 위험도 평가도구(Morse Fall Scale)", 2, , New Font("돋움", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 33)

            ' Each header row has three label/value pairs: a label spans 3 columns starting at 10,
            ' 17 or 24, and its value spans 4 columns starting at 13, 20 or 27. Each pair
            ' therefore covers 7 columns and the block runs from column 10 to 30. The value cells
            ' go through DataCellSet with a key string instead of shown text.
            Call CellSet(.Cells(4, 10), "등록번호 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 10, 1, 3)
            Call DataCellSet(.Cells(4, 13), "등록번호", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 13, 1, 4)

            Call CellSet(.Cells(4, 17), "이     름 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 17, 1, 3)
            Call DataCellSet(.Cells(4, 20), "이름", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 4)

            Call CellSet(.Cells(4, 24), "성별/나이 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 24, 1, 3)
            Call DataCellSet(.Cells(4, 27), "성별나이", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 4)


            Call CellSet(.Cells(5, 10), "진 료 과 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 10, 1, 3)
            Call DataCellSet(.Cells(5, 13), "진료과", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 4)

            Call CellSet(.Cells(5, 17), "입원일자 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 17, 1, 3)
            Call DataCellSet(.Cells(5, 20), "입원일자", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 4)

            Call CellSet(.Cells(5, 24), "작성일자 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 24, 1, 3)
            Call DataCellSet(.Cells(5, 27), "작성일자", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 4)


            Call CellSet(.Cells(6, 10), "입원병실 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 10, 1, 3)
            Call DataCellSet(.Cells(6, 13), "병실", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 4)

            Call CellSet(.Cells(6, 17), "입원시간 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 17, 1, 3)
            Call DataCellSet(.Cells(6, 20), "입원시간", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 4)

            Call CellSet(.Cells(6, 24), "작성시간 : ", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 24, 1, 3)
            Call DataCellSet(.Cells(6, 27), "작성시간", 1, , New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 4)

            ' The table header splits columns 1–31 into 구분 (1–9, 9 wide), 척도 (10–25, 16 wide), 점수
            ' (26–28) and 선택 (29–31): 9+16+3+3 = 31 columns. Every item row below reuses these
            ' same start columns and widths.
            Call CellSet(.Cells(8, 1), "구 분", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 1, 1, 9)

            Call CellSet(.Cells(8, 10), "척 도", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 10, 1, 16)

            Call CellSet(.Cells(8, 26), "점 수", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 26, 1, 3)

            Call CellSet(.Cells(8, 29), "선 택", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 29, 1, 3)

            ' substring_index with -1 keeps the text after the last 'A1_1_', and the CAST makes
            ' the sort numeric, so 'A1_1_12' sorts as 12. Sorted as text, 10 and 11 would land
            ' between 1 and 2 and shift every later text into the wrong cell.
            SQL = "SELECT * " & vbCrLf & _
                  "FROM baselist " & vbCrLf & _
                  "WHERE bl_gubun = 'CF' AND bl_myung = 'A1_1' " & vbCrLf & _
                  "ORDER BY CAST(substring_index(bl_code, 'A1_1_', -1) AS UNSIGNED)"
            ' Rows.Count is read from the result with no Nothing check, so My_SELECT must return a
            ' DataTable here even when it has no rows.
            DtTemp = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

            ' ReDim Preserve on the still-unallocated array creates indexes 0–21. Index 0 is never
            ' used, so contentsData(n) holds the nth sorted row, and any rows past the 21st are
            ' ignored.
            ReDim Preserve contentsData(21)

            ' Only a full set of at least 21 rows is read. With fewer rows the built-in
            ' defaults below are used instead.
            If DtTemp.Rows.Count >= 21 Then
                For Cnt As Integer = 1 To 21
                    ' bl_etc1 is converted to String implicitly under Option Strict Off; a DBNull
                    ' value in that column raises an InvalidCastException instead of giving an
                    ' empty text.
                    contentsData(Cnt) = DtTemp.Rows(Cnt - 1).Item("bl_etc1")
                Next Cnt
            End If

            ' Index map for the baselist branch: contentsData 1–6 are the item titles in column 1,
            ' 7–20 are the option texts in order down the 척도 column, and 21 is the footer. For
            ' example, item 3 takes title 3 and options 11, 12 and 13.
            If DtTemp.Rows.Count >= 21 Then
                ' This one multiline, word-wrapping cell type is applied only to the item 2 title
                ' and the footer cell; every other text cell keeps its default type.
                Dim celltype1 As New TextCellType
                celltype1.Multiline = True
                celltype1.WordWrap = True

                Call CellSet(.Cells(9, 1), contentsData(1), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(9, 1, 4, 9)
                Call CellSet(.Cells(9, 10), contentsData(7))
                .AddSpanCell(9, 10, 2, 16)

                Call CellSet(.Cells(11, 10), contentsData(8))
                .AddSpanCell(11, 10, 2, 16)
                ' The scores are literals in both branches, not read from baselist, so edited
                ' option texts never change the points. The highest possible total is
                ' 25+15+30+20+20+15 = 125.
                Call CellSet(.Cells(9, 26), "25", 2, 2)
                .AddSpanCell(9, 26, 2, 3)
                Call CellSet(.Cells(11, 26), "0", 2, 2)
                .AddSpanCell(11, 26, 2, 3)

                ' Select-cell keys are the item number plus a letter, with A for the top option.
                ' Each option takes 2 rows, so a two-option item spans 4 rows and a three-option
                ' item spans 6, which matches the title span heights.
                Call DataCellSet(.Cells(9, 29), "1A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(9, 29, 2, 3)
                Call DataCellSet(.Cells(11, 29), "1B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(11, 29, 2, 3)


                ' Item 2 starts at row 13 because item 1 took rows 9–12 (9 + 4).
                Call CellSet(.Cells(13, 1), contentsData(2), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(13, 1, 4, 9)
                .Cells(13, 1).CellType = celltype1
                Call CellSet(.Cells(13, 10), contentsData(9))
                .AddSpanCell(13, 10, 2, 16)
                Call CellSet(.Cells(15, 10), contentsData(10))
                .AddSpanCell(15, 10, 2, 16)
                Call CellSet(.Cells(13, 26), "15", 2, 2)
                .AddSpanCell(13, 26, 2, 3)
                Call CellSet(.Cells(15, 26), "0", 2, 2)
                .AddSpanCell(15, 26, 2, 3)
                Call DataCellSet(.Cells(13, 29), "2A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(13, 29, 2, 3)
                Call DataCellSet(.Cells(15, 29), "2B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(15, 29, 2, 3)


                ' Item 3 has three options at rows 17, 19 and 21, so its title spans 6 rows and
                ' ends at row 22. Item 4 then starts at 23.
                Call CellSet(.Cells(17, 1), contentsData(3), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 1, 6, 9)
                Call CellSet(.Cells(17, 10), contentsData(11))
                .AddSpanCell(17, 10, 2, 16)
                Call CellSet(.Cells(19, 10), contentsData(12))
                .AddSpanCell(19, 10, 2, 16)
                Call CellSet(.Cells(21, 10), contentsData(13))
                .AddSpanCell(21, 10, 2, 16)
                Call CellSet(.Cells(17, 26), "30", 2, 2)
                .AddSpanCell(17, 26, 2, 3)
                Call CellSet(.Cells(19, 26), "15", 2, 2)
                .AddSpanCell(19, 26, 2, 3)
                Call CellSet(.Cells(21, 26), "0", 2, 2)
                .AddSpanCell(21, 26, 2, 3)
                Call DataCellSet(.Cells(17, 29), "3A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 29, 2, 3)
                Call DataCellSet(.Cells(19, 29), "3B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(19, 29, 2, 3)
                Call DataCellSet(.Cells(21, 29), "3C", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(21, 29, 2, 3)


                Call CellSet(.Cells(23, 1), contentsData(4), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(23, 1, 4, 9)
                Call CellSet(.Cells(23, 10), contentsData(14))
                .AddSpanCell(23, 10, 2, 16)
                Call CellSet(.Cells(25, 10), contentsData(15))
                .AddSpanCell(25, 10, 2, 16)
                Call CellSet(.Cells(23, 26), "20", 2, 2)
                .AddSpanCell(23, 26, 2, 3)
                Call CellSet(.Cells(25, 26), "0", 2, 2)
                .AddSpanCell(25, 26, 2, 3)
                Call DataCellSet(.Cells(23, 29), "4A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(23, 29, 2, 3)
                Call DataCellSet(.Cells(25, 29), "4B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(25, 29, 2, 3)


                Call CellSet(.Cells(27, 1), contentsData(5), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(27, 1, 6, 9)
                Call CellSet(.Cells(27, 10), contentsData(16))
                .AddSpanCell(27, 10, 2, 16)
                Call CellSet(.Cells(29, 10), contentsData(17))
                .AddSpanCell(29, 10, 2, 16)
                Call CellSet(.Cells(31, 10), contentsData(18))
                .AddSpanCell(31, 10, 2, 16)
                Call CellSet(.Cells(27, 26), "20", 2, 2)
                .AddSpanCell(27, 26, 2, 3)
                Call CellSet(.Cells(29, 26), "10", 2, 2)
                .AddSpanCell(29, 26, 2, 3)
                Call CellSet(.Cells(31, 26), "0", 2, 2)
                .AddSpanCell(31, 26, 2, 3)
                Call DataCellSet(.Cells(27, 29), "5A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(27, 29, 2, 3)
                Call DataCellSet(.Cells(29, 29), "5B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(29, 29, 2, 3)
                Call DataCellSet(.Cells(31, 29), "5C", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(31, 29, 2, 3)

                ' Item 6 ends at row 36. Row 37 starts the footer block that runs to the last row,
                ' 42.
                Call CellSet(.Cells(33, 1), contentsData(6), 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(33, 1, 4, 9)
                Call CellSet(.Cells(33, 10), contentsData(19))
                .AddSpanCell(33, 10, 2, 16)
                Call CellSet(.Cells(35, 10), contentsData(20))
                .AddSpanCell(35, 10, 2, 16)
                Call CellSet(.Cells(33, 26), "15", 2, 2)
                .AddSpanCell(33, 26, 2, 3)
                Call CellSet(.Cells(35, 26), "0", 2, 2)
                .AddSpanCell(35, 26, 2, 3)
                Call DataCellSet(.Cells(33, 29), "6A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(33, 29, 2, 3)
                Call DataCellSet(.Cells(35, 29), "6B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(35, 29, 2, 3)

                ' The footer spans rows 37–42 over columns 1–25. Beside it, the 평가자, 서명 and 총점
                ' label rows sit at 37, 39 and 41 in columns 26–31.
                Call CellSet(.Cells(37, 1), contentsData(21), 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(37, 1, 6, 25)
                .Cells(37, 1).CellType = celltype1
                Call CellSet(.Cells(37, 26), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(37, 26, 2, 3)
                Call CellSet(.Cells(39, 26), "서 명", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(39, 26, 2, 3)
                Call CellSet(.Cells(41, 26), "총 점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 26, 2, 3)
                ' The three DataCellSet cells use the keys 평가자, 서명 and 총점. The 서명 cell is the only
                ' one set without a bold font.
                Call DataCellSet(.Cells(37, 29), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(37, 29, 2, 3)
                Call DataCellSet(.Cells(39, 29), "서명", 2, 2)
                .AddSpanCell(39, 29, 2, 3)
                Call DataCellSet(.Cells(41, 29), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 29, 2, 3)

            Else
                ' The default branch repeats the same spans and keys with fixed texts. The footer
                ' here gets no multiline cell type, and only the item 2 title receives one
                ' (celltype2).
                Call CellSet(.Cells(9, 1), "1. 과거 낙상 경험 (3개월 이내)", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(9, 1, 4, 9)
                Call CellSet(.Cells(9, 10), "있음")
                .AddSpanCell(9, 10, 2, 16)

                Call CellSet(.Cells(11, 10), "없음")
                .AddSpanCell(11, 10, 2, 16)
                Call CellSet(.Cells(9, 26), "25", 2, 2)
                .AddSpanCell(9, 26, 2, 3)
                Call CellSet(.Cells(11, 26), "0", 2, 2)
                .AddSpanCell(11, 26, 2, 3)

                Call DataCellSet(.Cells(9, 29), "1A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(9, 29, 2, 3)
                Call DataCellSet(.Cells(11, 29), "1B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(11, 29, 2, 3)


                ' The explicit vbCrLf breaks the title into two lines, and the multiline cell type
                ' set just below is what lets the 4-row span show both of them.
                Call CellSet(.Cells(13, 1), "2. 이차진단(부진단, 주진단 이외 " & vbCrLf & "치료중인) 확정된 질병 2가지 이상", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(13, 1, 4, 9)
                Dim celltype2 As New TextCellType
                celltype2.Multiline = True
                celltype2.WordWrap = True
                .Cells(13, 1).CellType = celltype2
                Call CellSet(.Cells(13, 10), "있음")
                .AddSpanCell(13, 10, 2, 16)
                Call CellSet(.Cells(15, 10), "없음")
                .AddSpanCell(15, 10, 2, 16)
                Call CellSet(.Cells(13, 26), "15", 2, 2)
                .AddSpanCell(13, 26, 2, 3)
                Call CellSet(.Cells(15, 26), "0", 2, 2)
                .AddSpanCell(15, 26, 2, 3)

                Call DataCellSet(.Cells(13, 29), "2A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(13, 29, 2, 3)
                Call DataCellSet(.Cells(15, 29), "2B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(15, 29, 2, 3)


                Call CellSet(.Cells(17, 1), "3. 보행보조", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 1, 6, 9)
                Call CellSet(.Cells(17, 10), "이동 보조 가구(Furniture)를 잡고 보행")
                .AddSpanCell(17, 10, 2, 16)
                Call CellSet(.Cells(19, 10), "목발 / 지팡이 / 보행기 사용")
                .AddSpanCell(19, 10, 2, 16)
                Call CellSet(.Cells(21, 10), "보조기 사용안함 / 침상안정 / 휠체어 / 간호사 도와줌")
                .AddSpanCell(21, 10, 2, 16)
                Call CellSet(.Cells(17, 26), "30", 2, 2)
                .AddSpanCell(17, 26, 2, 3)
                Call CellSet(.Cells(19, 26), "15", 2, 2)
                .AddSpanCell(19, 26, 2, 3)
                Call CellSet(.Cells(21, 26), "0", 2, 2)
                .AddSpanCell(21, 26, 2, 3)
                Call DataCellSet(.Cells(17, 29), "3A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 29, 2, 3)
                Call DataCellSet(.Cells(19, 29), "3B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(19, 29, 2, 3)
                Call DataCellSet(.Cells(21, 29), "3C", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(21, 29, 2, 3)

                Call CellSet(.Cells(23, 1), "4. 정맥수액요법 / HepainLock", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(23, 1, 4, 9)
                Call CellSet(.Cells(23, 10), "있음")
                .AddSpanCell(23, 10, 2, 16)
                Call CellSet(.Cells(25, 10), "없음")
                .AddSpanCell(25, 10, 2, 16)
                Call CellSet(.Cells(23, 26), "20", 2, 2)
                .AddSpanCell(23, 26, 2, 3)
                Call CellSet(.Cells(25, 26), "0", 2, 2)
                .AddSpanCell(25, 26, 2, 3)
                Call DataCellSet(.Cells(23, 29), "4A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(23, 29, 2, 3)
                Call DataCellSet(.Cells(25, 29), "4B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(25, 29, 2, 3)


                Call CellSet(.Cells(27, 1), "5. 걸음걸이 / 이동", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(27, 1, 6, 9)
                Call CellSet(.Cells(27, 10), "장애가 있음")
                .AddSpanCell(27, 10, 2, 16)
                Call CellSet(.Cells(29, 10), "허약함")
                .AddSpanCell(29, 10, 2, 16)
                Call CellSet(.Cells(31, 10), "정상 / 침상안정 / 부동")
                .AddSpanCell(31, 10, 2, 16)
                Call CellSet(.Cells(27, 26), "20", 2, 2)
                .AddSpanCell(27, 26, 2, 3)
                Call CellSet(.Cells(29, 26), "10", 2, 2)
                .AddSpanCell(29, 26, 2, 3)
                Call CellSet(.Cells(31, 26), "0", 2, 2)
                .AddSpanCell(31, 26, 2, 3)

                Call DataCellSet(.Cells(27, 29), "5A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(27, 29, 2, 3)
                Call DataCellSet(.Cells(29, 29), "5B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(29, 29, 2, 3)
                Call DataCellSet(.Cells(31, 29), "5C", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(31, 29, 2, 3)

                Call CellSet(.Cells(33, 1), "6. 의식 / 정신상태", 1, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(33, 1, 4, 9)
                Call CellSet(.Cells(33, 10), "자신의 기능 수준을 과대평가 하거나 잊어버림")
                .AddSpanCell(33, 10, 2, 16)
                Call CellSet(.Cells(35, 10), "자신의 기능 수준에 대해 잘 알고 있음")
                .AddSpanCell(35, 10, 2, 16)
                Call CellSet(.Cells(33, 26), "15", 2, 2)
                .AddSpanCell(33, 26, 2, 3)
                Call CellSet(.Cells(35, 26), "0", 2, 2)
                .AddSpanCell(35, 26, 2, 3)

                Call DataCellSet(.Cells(33, 29), "6A", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(33, 29, 2, 3)
                Call DataCellSet(.Cells(35, 29), "6B", 2, , New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(35, 29, 2, 3)

                ' The bands cover the full score range: for example, a total of 45 (25 + 20) falls
                ' in 25–50, and 55 (25 + 30) is at or above 51.
                Call CellSet(.Cells(37, 1), "MFS <= 24 [정상] / 25 <= MFS <= 50 [낙상 저위험 환자] / MFS >= 51 [낙상 고위험 환자]", 2, 2)
                .AddSpanCell(37, 1, 6, 25)

                Call CellSet(.Cells(37, 26), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(37, 26, 2, 3)

                Call CellSet(.Cells(39, 26), "서 명", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(39, 26, 2, 3)

                Call CellSet(.Cells(41, 26), "총 점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 26, 2, 3)

                Call DataCellSet(.Cells(37, 29), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(37, 29, 2, 3)
                Call DataCellSet(.Cells(39, 29), "서명", 2, 2)
                .AddSpanCell(39, 29, 2, 3)
                Call DataCellSet(.Cells(41, 29), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 29, 2, 3)
            End If

            Dim Cur_Row As Integer

            ' Rows 3–6 each get a call over columns 10–30, the exact width of the header
            ' label/value block.
            For Cur_Row = 3 To 6
                Call BorderSet(SS1, Cur_Row, 10, Cur_Row, 30, , False, False, False, True)
            Next

            ' The four calls share the start (4, 1) and end at row 6. Their end columns 9, 16, 23
            ' and 30 are the column just left of the block, the last value columns of the first
            ' two pairs (13+4-1 = 16, 20+4-1 = 23), and the block's last column (27+4-1 = 30).
            Call BorderSet(SS1, 4, 1, 6, 9,,,, True)
            Call BorderSet(SS1, 4, 1, 6, 16,,,, True)
            Call BorderSet(SS1, 4, 1, 6, 23,,,, True)
            Call BorderSet(SS1, 4, 1, 6, 30,,,, True)

            ' Row calls run mostly across columns 1–31. Rows 10, 14, 18 and 20 start at column 9
            ' instead, and rows 38 and 40 start at 25, so they stay inside the
            ' evaluator/sign/total area beside the footer span.
            Call BorderSet(SS1, 7, 1, 7, 31,,,, False, True)
            Call BorderSet(SS1, 8, 1, 8, 31,,,, False, True)
            Call BorderSet(SS1, 10, 9, 10, 31,,,, False, True)
            Call BorderSet(SS1, 12, 1, 12, 31,,,, False, True)
            Call BorderSet(SS1, 14, 9, 14, 31,,,, False, True)
            Call BorderSet(SS1, 16, 1, 16, 31,,,, False, True)
            Call BorderSet(SS1, 18, 9, 18, 31,,,, False, True)
            Call BorderSet(SS1, 20, 9, 20, 31,,,, False, True)
            Call BorderSet(SS1, 22, 1, 22, 31,,,, False, True)
            Call BorderSet(SS1, 24, 1, 24, 31,,,, False, True)

            Call BorderSet(SS1, 26, 1, 26, 31,,,, False, True)
            Call BorderSet(SS1, 28, 1, 28, 31,,,, False, True)
            Call BorderSet(SS1, 30, 1, 30, 31,,,, False, True)
            Call BorderSet(SS1, 32, 1, 32, 31,,,, False, True)
            Call BorderSet(SS1, 34, 1, 34, 31,,,, False, True)
            Call BorderSet(SS1, 36, 1, 36, 31,,,, False, True)
            Call BorderSet(SS1, 38, 25, 38, 31,,,, False, True)
            Call BorderSet(SS1, 40, 25, 40, 31,,,, False, True)

            Call BorderSet(SS1, 42, 1, 42, 31,,,, False, True)

            ' Column calls start at row 8 and follow the table boundaries: 1 at the left edge, 9
            ' the end of 구분, 25 the end of 척도, 28 the end of 점수 and 31 the end of 선택. Column 9
            ' stops at row 36 so its call does not reach into the footer span.
            Call BorderSet(SS1, 8, 1, 42, 1,, True)
            Call BorderSet(SS1, 8, 1, 36, 9,,,, True)
            Call BorderSet(SS1, 8, 1, 42, 25,,,, True)
            Call BorderSet(SS1, 8, 1, 42, 28,,,, True)
            Call BorderSet(SS1, 8, 1, 42, 31,,,, True)

            ' gongPrint only decides whether DataLoad gets True as its fifth argument or uses its
            ' own default. In both cases DataLoad runs after every span and border is in place.
            If gongPrint = True Then
                Call DataLoad(Spread, nSheet, cf, gubun, True)
            Else
                Call DataLoad(Spread, nSheet, cf, gubun)
            End If

            ' fprint is reached only when Print is True, and it receives both the Spread control
            ' and the built sheet along with the "A1" string.
            If Print = True Then
                Call fprint(Spread, SS1, False, False, "A1")
            End If

        End With
    End Sub

End Class
