Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model


Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread


Imports DevExpress.XtraEditors

Imports pelnodexCalculateStructure.clsCalculateStructure
Imports ConvenientLib

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Lays out the CDR assessment sheet on the given sheet, fills it through DataLoad, and prints
    ''' it when Print is True. The grid is 46 rows by 53 columns. Rows 0-2 hold the title and
    ''' patient header, rows 3-4 the table header, and rows 5-40 six domains of 6 rows each. Rows
    ''' 41-45 hold the scoring rules, evaluator, signature and final score.
    ''' </summary>
    Public Sub F1PrintLoad(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal nSheet As Integer, ByVal gubun As String, ByVal cf As CommonformRecord, Optional ByVal Print As Boolean = False, Optional ByVal gongPrint As Boolean = False)
        ' Spread is passed ByVal, so a control created here is never handed back to the caller. It
        ' is only used by DataLoad and fprint within this call, and nSheet is forced to 0 to match
        ' its single sheet.
        If Spread Is Nothing Then
            Spread = New FpSpread()
            Spread.Sheets.Add(New SheetView())
            nSheet = 0
        End If

        '해당 테이블에 등록번호 및 이름 업데이트
        SetSuname(cf)

        ' Only the copy loop below uses this counter, running 0 to 42 to match the highest slot of
        ' sSpcName.
        Dim iRowCnt As Integer = 0
        ' Holds the baselist rows returned by My_SELECT. Its Rows.Count is read twice: once to
        ' decide whether texts are copied, and again to choose between the database texts and the
        ' built-in ones. Both decisions therefore always agree.
        Dim daTa As DataTable
        Dim sSql As String
        ' Declared without bounds and sized to 43 slots by ReDim Preserve before any use. The
        ' array is still empty at that point, so Preserve has nothing to keep.
        Dim sSpcName() As String

        ' Every later layout call works on this one SheetView, so nSheet must be a valid index
        ' into Spread.Sheets. The same Spread and nSheet go on to DataLoad, which therefore sees
        ' the layout built here.
        Dim sheet As SheetView = Spread.Sheets(nSheet)

        ' One shared GridLine of type None hides the default grid in both directions, so the only
        ' lines on screen and paper are the ones drawn by the BorderSet calls below.
        Dim objGrid = New GridLine(GridLineType.None)
        sheet.HorizontalGridLine = objGrid
        sheet.VerticalGridLine = objGrid

        '항목 표시를 위하여
        sSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'F1' ORDER BY SUBSTRING_INDEX(bl_code, 'F1_', -1) + 0 "
        ' SUBSTRING_INDEX(bl_code, 'F1_', -1) keeps the text after the last 'F1_', and adding 0
        ' turns it into a number in MySQL, so codes sort numerically. For example, F1_2 comes
        ' before F1_10, where plain text order would put F1_10 first. This order is what lets row
        ' n of the result fill slot n of sSpcName.
        daTa = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' Indices 0-42 give 43 slots. Slots 0-41 hold six domains times seven levels, with index =
        ' domain * 7 + level position. For example, orientation (domain 1) at CDR 1 (position 2)
        ' is 1 * 7 + 2 = 9.
        ReDim Preserve sSpcName(42)
        ' Any non-empty result is read as rows 0 to 42, so the query must return at least 43 rows
        ' when it returns any. With none, the built-in default texts are used instead.
        If (daTa.Rows.Count <> 0) Then
            ' The copy runs only when rows came back, and then reads exactly rows 0 through 42.
            ' Any rows from 43 onward are ignored.
            For iRowCnt = 0 To 42
                ' Item returns an Object, which is converted to String implicitly because Option
                ' Strict is Off. A DBNull in bl_etc1 cannot be converted this way and raises an
                ' InvalidCastException.
                sSpcName(iRowCnt) = daTa.Rows(iRowCnt).Item("bl_etc1")
            Next
        End If

        ' Inside this block every call that starts with a dot targets sheet. CellSet, CellSetTxt,
        ' DataCellSet and BorderSet are called without the dot and receive the cell or the sheet
        ' as an argument.
        With sheet
            ' 46 rows = 5 header rows + 6 domains * 6 rows + 5 footer rows.
            .RowCount = 46
            ' 53 columns = 8 label columns + 7 levels * 6 columns + 3 score columns. The level
            ' blocks start at columns 8, 14, 20, 26, 32, 38 and 44, and the score block starts at
            ' column 50.
            .ColumnCount = 53

            ' Columns(0, 52) and Rows(0, 45) are inclusive ranges covering every column and row.
            ' Changing RowCount or ColumnCount without these bounds leaves part of the grid at the
            ' default size.
            .Columns(0, 52).Width = 22.0F
            ' With 22-unit columns and 20-unit rows the grid measures 53 × 22 = 1166 wide by 46 ×
            ' 20 = 920 high. Every span below is sized in whole cells of this fixed size.
            .Rows(0, 45).Height = 20.0F

            '제목
            CellSet(.Cells(0, 0), "CDR", 2, 2, New Font("돋움", 20, FontStyle.Bold))
            ' The title covers rows 0-2 and columns 0-30. Columns 31 onward are left for the
            ' patient header.
            .AddSpanCell(0, 0, 3, 31)

            '우상단
            CellSet(.Cells(0, 31), "등록번호 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            ' Each header item is a 3-column label followed by a 4-column value, 7 columns per
            ' pair. The pairs start at 31, 38 and 45, so the values end at 37, 44 and 51.
            .AddSpanCell(0, 31, 1, 3)
            ' DataCellSet is given a name here rather than display text, and the same False final
            ' flag that every DataCellSet call in this method passes. The visible label comes from
            ' the CellSet call just above.
            DataCellSet(.Cells(0, 34), "등록번호", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(0, 34, 1, 4)
            CellSet(.Cells(0, 38), "이     름 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(0, 38, 1, 3)
            DataCellSet(.Cells(0, 41), "이름", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(0, 41, 1, 4)
            CellSet(.Cells(0, 45), "성별/나이 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(0, 45, 1, 3)
            DataCellSet(.Cells(0, 48), "성별나이", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            ' The third value ends at column 51. No header span covers column 52, which only
            ' receives the right border drawn at the end.
            .AddSpanCell(0, 48, 1, 4)

            ' Row 1 repeats row 0's column pattern exactly: labels at 31, 38 and 45 and values at
            ' 34, 41 and 48. This keeps the separators drawn later on columns 30, 37 and 44
            ' aligned for all three header rows.
            CellSet(.Cells(1, 31), "진 료 과 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(1, 31, 1, 3)
            DataCellSet(.Cells(1, 34), "진료과", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(1, 34, 1, 4)
            CellSet(.Cells(1, 38), "입원일자 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(1, 38, 1, 3)
            DataCellSet(.Cells(1, 41), "입원일자", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(1, 41, 1, 4)
            CellSet(.Cells(1, 45), "작성일자 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(1, 45, 1, 3)
            DataCellSet(.Cells(1, 48), "작성일자", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(1, 48, 1, 4)

            ' Row 2 uses the same 31/34/38/41/45/48 starts and is the last header row. The title
            ' span over columns 0-30 also ends here, since it covers rows 0 through 2.
            CellSet(.Cells(2, 31), "입원병실 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(2, 31, 1, 3)
            DataCellSet(.Cells(2, 34), "병실", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(2, 34, 1, 4)
            CellSet(.Cells(2, 38), "입원시간 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(2, 38, 1, 3)
            DataCellSet(.Cells(2, 41), "입원시간", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(2, 41, 1, 4)
            CellSet(.Cells(2, 45), "작성시간 : ", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(2, 45, 1, 3)
            DataCellSet(.Cells(2, 48), "작성시간", 1, 2, New Font("돋움", 9.0F, FontStyle.Bold), False)
            .AddSpanCell(2, 48, 1, 4)

            '테이블 헤더(좌측 항목)
            CellSet(.Cells(3, 0), "항 목", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            ' The table header spans rows 3-4, so the domain blocks start at row 5.
            .AddSpanCell(3, 0, 2, 8)

            '테이블 헤더(CDR항목)
            CellSet(.Cells(3, 8), "CDR 0", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            ' Each level header is 6 columns wide, starting at 8 + 6 × its position. CDR 5, the
            ' seventh level, therefore starts at 8 + 6 × 6 = 44 and ends at column 49, just before
            ' the score block.
            .AddSpanCell(3, 8, 2, 6)
            CellSet(.Cells(3, 14), "CDR 0.5", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 14, 2, 6)
            CellSet(.Cells(3, 20), "CDR 1", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 20, 2, 6)
            CellSet(.Cells(3, 26), "CDR 2", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 26, 2, 6)
            CellSet(.Cells(3, 32), "CDR 3", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 32, 2, 6)
            CellSet(.Cells(3, 38), "CDR 4", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 38, 2, 6)
            CellSet(.Cells(3, 44), "CDR 5", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 44, 2, 6)

            ' The score column header covers columns 50-52, matching the per-domain score cells
            ' below.
            CellSet(.Cells(3, 50), "점 수", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold))
            .AddSpanCell(3, 50, 2, 3)

            '기억력
            CellSetTxt(.Cells(5, 0), "기억력" + vbCrLf + "Memory", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            ' Each domain label spans its full 6 rows and columns 0-7. The other domains follow at
            ' rows 11, 17, 23, 29 and 35.
            .AddSpanCell(5, 0, 6, 8)

            '지남력
            CellSetTxt(.Cells(11, 0), "지남력" + vbCrLf + "Orientation", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            ' Orientation occupies rows 11-16. Each domain starts at 5 + 6 × its position, here 5
            ' + 6 × 1 = 11.
            .AddSpanCell(11, 0, 6, 8)

            '판단력과 문제해결 능력
            CellSetTxt(.Cells(17, 0), "판단력과 문제해결 능력" + vbCrLf + "Judgment and" + vbCrLf + "Problem solving", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            ' This label holds three lines of text, split by two vbCrLf breaks, in the same 6-row
            ' by 8-column block (120 units high) that holds the two-line labels.
            .AddSpanCell(17, 0, 6, 8)

            '사회활동
            CellSetTxt(.Cells(23, 0), "사회활동" + vbCrLf + "Community Affairs", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            .AddSpanCell(23, 0, 6, 8)

            '집안 생활과 취미
            CellSetTxt(.Cells(29, 0), "집안 생활과 취미" + vbCrLf + "Home and Hobbies", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            .AddSpanCell(29, 0, 6, 8)

            '위생 및 몸치장
            CellSetTxt(.Cells(35, 0), "위생 및 몸치장" + vbCrLf + "Personal Care", 2, 2, New Font("돋움", 9.0F, FontStyle.Bold), True)
            ' The last domain starts at 5 + 6 × 5 = 35 and ends at row 40, leaving rows 41-45 for
            ' the footer.
            .AddSpanCell(35, 0, 6, 8)

            ' Both branches place cells at the same positions and use the same DataCellSet names.
            ' Only the description source differs, so data filling does not depend on which branch
            ' ran.
            If daTa.Rows.Count <> 0 Then
                '-- 기억력 --
                '기억력CDR0
                CellSetTxt(.Cells(5, 8), sSpcName(0), 2, 2, Nothing, True)
                ' Each level cell is split in two. The description spans 5 rows, here rows 5-9,
                ' and a one-row DataCellSet cell sits right under it at domain start + 5, here row
                ' 10. Both are 6 columns wide.
                .AddSpanCell(5, 8, 5, 6)
                ' The level cells are named domain plus level. The cell in column 14, under the
                ' CDR 0.5 header, is named with CDR05, as in the other domains.
                DataCellSet(.Cells(10, 8), "기억력CDR0", 2, 2, Nothing, False)
                ' The value cell spans 1 row × 6 columns and is given Nothing for its font, unlike
                ' the bold 굴림 score cells.
                .AddSpanCell(10, 8, 1, 6)
                '기억력CDR05
                CellSetTxt(.Cells(5, 14), sSpcName(1), 2, 2, Nothing, True)
                .AddSpanCell(5, 14, 5, 6)
                ' CDR 0.5 sits 6 columns to the right of CDR 0, at column 14, with the same 5 + 1
                ' row split. Every later level moves another 6 columns.
                DataCellSet(.Cells(10, 14), "기억력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(10, 14, 1, 6)
                '기억력CDR1
                CellSetTxt(.Cells(5, 20), sSpcName(2), 2, 2, Nothing, True)
                .AddSpanCell(5, 20, 5, 6)
                DataCellSet(.Cells(10, 20), "기억력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(10, 20, 1, 6)
                '기억력CDR2
                CellSetTxt(.Cells(5, 26), sSpcName(3), 2, 2, Nothing, True)
                .AddSpanCell(5, 26, 5, 6)
                DataCellSet(.Cells(10, 26), "기억력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(10, 26, 1, 6)
                '기억력CDR3
                CellSetTxt(.Cells(5, 32), sSpcName(4), 2, 2, Nothing, True)
                .AddSpanCell(5, 32, 5, 6)
                DataCellSet(.Cells(10, 32), "기억력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(10, 32, 1, 6)
                '기억력CDR4
                CellSetTxt(.Cells(5, 38), sSpcName(5), 2, 2, Nothing, True)
                .AddSpanCell(5, 38, 5, 6)
                DataCellSet(.Cells(10, 38), "기억력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(10, 38, 1, 6)
                '기억력CDR5
                CellSetTxt(.Cells(5, 44), sSpcName(6), 2, 2, Nothing, True)
                .AddSpanCell(5, 44, 5, 6)
                DataCellSet(.Cells(10, 44), "기억력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(10, 44, 1, 6)
                '기억력점수
                DataCellSet(.Cells(5, 50), "기억력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                ' The score cell covers the whole domain, rows 5-10, in columns 50-52, so it lines
                ' up under the 3-column score header. The other domains use the same 6 × 3 span at
                ' their own start row.
                .AddSpanCell(5, 50, 6, 3)


                '-- 지남력 --
                '지남력CDR0
                CellSetTxt(.Cells(11, 8), sSpcName(7), 2, 2, Nothing, True)
                ' sSpcName(7) is the orientation CDR 0 text, from 1 × 7 + 0 = 7. Its value cell
                ' sits on row 11 + 5 = 16.
                .AddSpanCell(11, 8, 5, 6)
                DataCellSet(.Cells(16, 8), "지남력CDR0", 2, 2, Nothing, False)
                .AddSpanCell(16, 8, 1, 6)
                '지남력CDR05
                CellSetTxt(.Cells(11, 14), sSpcName(8), 2, 2, Nothing, True)
                .AddSpanCell(11, 14, 5, 6)
                DataCellSet(.Cells(16, 14), "지남력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(16, 14, 1, 6)
                '지남력CDR1
                CellSetTxt(.Cells(11, 20), sSpcName(9), 2, 2, Nothing, True)
                .AddSpanCell(11, 20, 5, 6)
                DataCellSet(.Cells(16, 20), "지남력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(16, 20, 1, 6)
                '지남력CDR2
                CellSetTxt(.Cells(11, 26), sSpcName(10), 2, 2, Nothing, True)
                .AddSpanCell(11, 26, 5, 6)
                DataCellSet(.Cells(16, 26), "지남력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(16, 26, 1, 6)
                '지남력CDR3
                CellSetTxt(.Cells(11, 32), sSpcName(11), 2, 2, Nothing, True)
                .AddSpanCell(11, 32, 5, 6)
                DataCellSet(.Cells(16, 32), "지남력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(16, 32, 1, 6)
                '지남력CDR4
                CellSetTxt(.Cells(11, 38), sSpcName(12), 2, 2, Nothing, True)
                .AddSpanCell(11, 38, 5, 6)
                DataCellSet(.Cells(16, 38), "지남력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(16, 38, 1, 6)
                '지남력CDR5
                CellSetTxt(.Cells(11, 44), sSpcName(13), 2, 2, Nothing, True)
                ' Orientation CDR 5 reads slot 1 × 7 + 6 = 13, the last slot of this domain.
                ' Judgment starts at 14.
                .AddSpanCell(11, 44, 5, 6)
                DataCellSet(.Cells(16, 44), "지남력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(16, 44, 1, 6)
                '지남력점수
                DataCellSet(.Cells(11, 50), "지남력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(11, 50, 6, 3)

                '-- 판단력과 문제해결 능력 --
                '판단력CDR0
                CellSetTxt(.Cells(17, 8), sSpcName(14), 2, 2, Nothing, True)
                ' Judgment starts at row 17 = 5 + 6 × 2 and at slot 14 = 2 × 7 + 0. Its value
                ' cells sit on row 22.
                .AddSpanCell(17, 8, 5, 6)
                DataCellSet(.Cells(22, 8), "판단력CDR0", 2, 2, Nothing, False)
                .AddSpanCell(22, 8, 1, 6)
                '판단력CDR05
                CellSetTxt(.Cells(17, 14), sSpcName(15), 2, 2, Nothing, True)
                .AddSpanCell(17, 14, 5, 6)
                DataCellSet(.Cells(22, 14), "판단력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(22, 14, 1, 6)
                '판단력CDR1
                CellSetTxt(.Cells(17, 20), sSpcName(16), 2, 2, Nothing, True)
                .AddSpanCell(17, 20, 5, 6)
                DataCellSet(.Cells(22, 20), "판단력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(22, 20, 1, 6)
                '판단력CDR2
                CellSetTxt(.Cells(17, 26), sSpcName(17), 2, 2, Nothing, True)
                .AddSpanCell(17, 26, 5, 6)
                DataCellSet(.Cells(22, 26), "판단력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(22, 26, 1, 6)
                '판단력CDR3
                CellSetTxt(.Cells(17, 32), sSpcName(18), 2, 2, Nothing, True)
                .AddSpanCell(17, 32, 5, 6)
                DataCellSet(.Cells(22, 32), "판단력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(22, 32, 1, 6)
                '판단력CDR4
                CellSetTxt(.Cells(17, 38), sSpcName(19), 2, 2, Nothing, True)
                .AddSpanCell(17, 38, 5, 6)
                DataCellSet(.Cells(22, 38), "판단력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(22, 38, 1, 6)
                '판단력CDR5
                CellSetTxt(.Cells(17, 44), sSpcName(20), 2, 2, Nothing, True)
                .AddSpanCell(17, 44, 5, 6)
                DataCellSet(.Cells(22, 44), "판단력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(22, 44, 1, 6)
                '판단력점수
                DataCellSet(.Cells(17, 50), "판단력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(17, 50, 6, 3)

                '-- 사회활동 --
                '사회활동CDR0
                CellSetTxt(.Cells(23, 8), sSpcName(21), 2, 2, Nothing, True)
                .AddSpanCell(23, 8, 5, 6)
                DataCellSet(.Cells(28, 8), "사회활동CDR0", 2, 2, Nothing, False)
                .AddSpanCell(28, 8, 1, 6)
                '사회활동CDR05
                CellSetTxt(.Cells(23, 14), sSpcName(22), 2, 2, Nothing, True)
                .AddSpanCell(23, 14, 5, 6)
                DataCellSet(.Cells(28, 14), "사회활동CDR05", 2, 2, Nothing, False)
                .AddSpanCell(28, 14, 1, 6)
                '사회활동CDR1
                CellSetTxt(.Cells(23, 20), sSpcName(23), 2, 2, New Font("돋움", 8.0F), True)
                ' The description just above is set in 8-point 돋움. It is the only level
                ' description in either branch given its own font; all others pass Nothing.
                .AddSpanCell(23, 20, 5, 6)
                DataCellSet(.Cells(28, 20), "사회활동CDR1", 2, 2, Nothing, False)
                .AddSpanCell(28, 20, 1, 6)
                '사회활동CDR2
                CellSetTxt(.Cells(23, 26), sSpcName(24), 2, 2, Nothing, True)
                .AddSpanCell(23, 26, 5, 6)
                DataCellSet(.Cells(28, 26), "사회활동CDR2", 2, 2, Nothing, False)
                .AddSpanCell(28, 26, 1, 6)
                '사회활동CDR3
                CellSetTxt(.Cells(23, 32), sSpcName(25), 2, 2, Nothing, True)
                .AddSpanCell(23, 32, 5, 6)
                DataCellSet(.Cells(28, 32), "사회활동CDR3", 2, 2, Nothing, False)
                .AddSpanCell(28, 32, 1, 6)
                '사회활동CDR4
                CellSetTxt(.Cells(23, 38), sSpcName(26), 2, 2, Nothing, True)
                .AddSpanCell(23, 38, 5, 6)
                DataCellSet(.Cells(28, 38), "사회활동CDR4", 2, 2, Nothing, False)
                .AddSpanCell(28, 38, 1, 6)
                '사회활동CDR5
                CellSetTxt(.Cells(23, 44), sSpcName(27), 2, 2, Nothing, True)
                ' Community affairs CDR 5 reads slot 3 × 7 + 6 = 27, the last slot of domain 3.
                ' The next domain begins at slot 28.
                .AddSpanCell(23, 44, 5, 6)
                DataCellSet(.Cells(28, 44), "사회활동CDR5", 2, 2, Nothing, False)
                .AddSpanCell(28, 44, 1, 6)
                '사회활동점수
                DataCellSet(.Cells(23, 50), "사회활동점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(23, 50, 6, 3)

                '-- 집안쌩활 --
                '집안생활CDR0
                CellSetTxt(.Cells(29, 8), sSpcName(28), 2, 2, Nothing, True)
                ' Home and hobbies uses slots 28-34 and rows 29-34, with its value cells on row
                ' 34.
                .AddSpanCell(29, 8, 5, 6)
                DataCellSet(.Cells(34, 8), "집안생활CDR0", 2, 2, Nothing, False)
                .AddSpanCell(34, 8, 1, 6)
                '집안생활CDR05
                CellSetTxt(.Cells(29, 14), sSpcName(29), 2, 2, Nothing, True)
                .AddSpanCell(29, 14, 5, 6)
                DataCellSet(.Cells(34, 14), "집안생활CDR05", 2, 2, Nothing, False)
                .AddSpanCell(34, 14, 1, 6)
                '집안생활CDR1
                CellSetTxt(.Cells(29, 20), sSpcName(30), 2, 2, Nothing, True)
                .AddSpanCell(29, 20, 5, 6)
                DataCellSet(.Cells(34, 20), "집안생활CDR1", 2, 2, Nothing, False)
                .AddSpanCell(34, 20, 1, 6)
                '집안생활CDR2
                CellSetTxt(.Cells(29, 26), sSpcName(31), 2, 2, Nothing, True)
                .AddSpanCell(29, 26, 5, 6)
                DataCellSet(.Cells(34, 26), "집안생활CDR2", 2, 2, Nothing, False)
                .AddSpanCell(34, 26, 1, 6)
                '집안생활CDR3
                CellSetTxt(.Cells(29, 32), sSpcName(32), 2, 2, Nothing, True)
                .AddSpanCell(29, 32, 5, 6)
                DataCellSet(.Cells(34, 32), "집안생활CDR3", 2, 2, Nothing, False)
                .AddSpanCell(34, 32, 1, 6)
                '집안생활CDR4
                CellSetTxt(.Cells(29, 38), sSpcName(33), 2, 2, Nothing, True)
                .AddSpanCell(29, 38, 5, 6)
                DataCellSet(.Cells(34, 38), "집안생활CDR4", 2, 2, Nothing, False)
                .AddSpanCell(34, 38, 1, 6)
                '집안생활CDR5
                CellSetTxt(.Cells(29, 44), sSpcName(34), 2, 2, Nothing, True)
                .AddSpanCell(29, 44, 5, 6)
                DataCellSet(.Cells(34, 44), "집안생활CDR5", 2, 2, Nothing, False)
                .AddSpanCell(34, 44, 1, 6)
                '집안생활점수
                DataCellSet(.Cells(29, 50), "집안생활점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(29, 50, 6, 3)

                '-- 위생 --
                '위생CDR0
                CellSetTxt(.Cells(35, 8), sSpcName(35), 2, 2, Nothing, True)
                ' Personal care, domain 5, starts at slot 35 = 5 × 7 and at row 35 = 5 + 6 × 5.
                .AddSpanCell(35, 8, 5, 6)
                DataCellSet(.Cells(40, 8), "위생CDR0", 2, 2, Nothing, False)
                .AddSpanCell(40, 8, 1, 6)
                '위생CDR05
                CellSetTxt(.Cells(35, 14), sSpcName(36), 2, 2, Nothing, True)
                .AddSpanCell(35, 14, 5, 6)
                DataCellSet(.Cells(40, 14), "위생CDR05", 2, 2, Nothing, False)
                .AddSpanCell(40, 14, 1, 6)
                '위생CDR1
                CellSetTxt(.Cells(35, 20), sSpcName(37), 2, 2, Nothing, True)
                .AddSpanCell(35, 20, 5, 6)
                DataCellSet(.Cells(40, 20), "위생CDR1", 2, 2, Nothing, False)
                .AddSpanCell(40, 20, 1, 6)
                '위생CDR2
                CellSetTxt(.Cells(35, 26), sSpcName(38), 2, 2, Nothing, True)
                .AddSpanCell(35, 26, 5, 6)
                DataCellSet(.Cells(40, 26), "위생CDR2", 2, 2, Nothing, False)
                .AddSpanCell(40, 26, 1, 6)
                '위생CDR3
                CellSetTxt(.Cells(35, 32), sSpcName(39), 2, 2, Nothing, True)
                .AddSpanCell(35, 32, 5, 6)
                DataCellSet(.Cells(40, 32), "위생CDR3", 2, 2, Nothing, False)
                .AddSpanCell(40, 32, 1, 6)
                '위생CDR4
                CellSetTxt(.Cells(35, 38), sSpcName(40), 2, 2, Nothing, True)
                .AddSpanCell(35, 38, 5, 6)
                DataCellSet(.Cells(40, 38), "위생CDR4", 2, 2, Nothing, False)
                .AddSpanCell(40, 38, 1, 6)
                '위생CDR5
                CellSetTxt(.Cells(35, 44), sSpcName(41), 2, 2, Nothing, True)
                ' Slot 41 = 5 × 7 + 6 gives personal care at CDR 5, closing the 6 × 7 grid of
                ' description texts.
                .AddSpanCell(35, 44, 5, 6)
                DataCellSet(.Cells(40, 44), "위생CDR5", 2, 2, Nothing, False)
                .AddSpanCell(40, 44, 1, 6)
                '위생점수
                DataCellSet(.Cells(35, 50), "위생점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                ' The last score span covers rows 35-40, ending exactly where the footer begins.
                .AddSpanCell(35, 50, 6, 3)
            Else
                '-- 기억력 --
                '기억력CDR0
                CellSetTxt(.Cells(5, 8), "기억 장애가 전혀 없거나 경미한 건망증이 때때로 나타남", 2, 2, Nothing, True)
                ' From here the same 42 positions are filled with fixed texts instead of sSpcName.
                ' An empty query result still produces a form with every level description.
                .AddSpanCell(5, 8, 5, 6)
                DataCellSet(.Cells(10, 8), "기억력CDR0", 2, 2, Nothing, False)
                .AddSpanCell(10, 8, 1, 6)
                '기억력CDR05
                CellSetTxt(.Cells(5, 14), "경하지만 지속적인 건망증. 사건의 부분적인 회상만 가능. 양성 건망증.", 2, 2, Nothing, True)
                .AddSpanCell(5, 14, 5, 6)
                DataCellSet(.Cells(10, 14), "기억력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(10, 14, 1, 6)
                '기억력CDR1
                CellSetTxt(.Cells(5, 20), "중등도의 기억장애. 최근 것에 대한 기억장애가 더 심함. 일상생활에 지장이 있음.", 2, 2, Nothing, True)
                .AddSpanCell(5, 20, 5, 6)
                DataCellSet(.Cells(10, 20), "기억력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(10, 20, 1, 6)
                '기억력CDR2
                CellSetTxt(.Cells(5, 26), "심한 기억장애. 과거에 반복적으로 많이 학습한 것만 기억. 새로운 정보는 금방 잊음.", 2, 2, Nothing, True)
                .AddSpanCell(5, 26, 5, 6)
                DataCellSet(.Cells(10, 26), "기억력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(10, 26, 1, 6)
                '기억력CDR3
                CellSetTxt(.Cells(5, 32), "심한 기억장애. 부분적이고 단편적인 사실만 보존됨.", 2, 2, Nothing, True)
                .AddSpanCell(5, 32, 5, 6)
                DataCellSet(.Cells(10, 32), "기억력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(10, 32, 1, 6)
                '기억력CDR4
                CellSetTxt(.Cells(5, 38), "부분적인 사실조차도 보통 잊어버림. 난해하거나 부적절한 말을 사용하기 때문에 기억력을 검사하기 힘든 경우가 잦음.", 2, 2, Nothing, True)
                .AddSpanCell(5, 38, 5, 6)
                DataCellSet(.Cells(10, 38), "기억력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(10, 38, 1, 6)
                '기억력CDR5
                CellSetTxt(.Cells(5, 44), "의미 있는 기억 기능이 전혀 없음. 이해력이 없거나 둔한 경우가 잦음.", 2, 2, Nothing, True)
                .AddSpanCell(5, 44, 5, 6)
                DataCellSet(.Cells(10, 44), "기억력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(10, 44, 1, 6)
                '기억력점수
                DataCellSet(.Cells(5, 50), "기억력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(5, 50, 6, 3)

                '-- 지남력 --
                '지남력CDR0
                CellSetTxt(.Cells(11, 8), "정상", 2, 2, Nothing, True)
                ' Coordinates in this branch repeat the first branch cell for cell. For example,
                ' orientation CDR 0 is again at (11, 8) with its value at (16, 8).
                .AddSpanCell(11, 8, 5, 6)
                DataCellSet(.Cells(16, 8), "지남력CDR0", 2, 2, Nothing, False)
                .AddSpanCell(16, 8, 1, 6)
                '지남력CDR05
                CellSetTxt(.Cells(11, 14), "시간에 대한 경미한 장애가 있는 것 외에는 정상", 2, 2, Nothing, True)
                .AddSpanCell(11, 14, 5, 6)
                DataCellSet(.Cells(16, 14), "지남력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(16, 14, 1, 6)
                '지남력CDR1
                CellSetTxt(.Cells(11, 20), "시간에 대해 중등도의 장애가 있음. 사람과 장소에 대해서 검사상으로는 정상이나 실생활에서 길찾기에 장애가 있을 수 있음.", 2, 2, Nothing, True)
                .AddSpanCell(11, 20, 5, 6)
                DataCellSet(.Cells(16, 20), "지남력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(16, 20, 1, 6)
                '지남력CDR2
                CellSetTxt(.Cells(11, 26), "시간에 대한 지남력은 상실되어 있고 장소에 대한 지남력 역시 자주 손상됨.", 2, 2, Nothing, True)
                .AddSpanCell(11, 26, 5, 6)
                DataCellSet(.Cells(16, 26), "지남력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(16, 26, 1, 6)
                '지남력CDR3
                CellSetTxt(.Cells(11, 32), "사람에 대한 지남력만 유지되고 있음.", 2, 2, Nothing, True)
                .AddSpanCell(11, 32, 5, 6)
                DataCellSet(.Cells(16, 32), "지남력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(16, 32, 1, 6)
                '지남력CDR4
                CellSetTxt(.Cells(11, 38), "자신의 이름에 대해서만 때때로 반응함.", 2, 2, Nothing, True)
                .AddSpanCell(11, 38, 5, 6)
                DataCellSet(.Cells(16, 38), "지남력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(16, 38, 1, 6)
                '지남력CDR5
                CellSetTxt(.Cells(11, 44), "자신에 대한 인식이 전혀 없음.", 2, 2, Nothing, True)
                .AddSpanCell(11, 44, 5, 6)
                DataCellSet(.Cells(16, 44), "지남력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(16, 44, 1, 6)
                '지남력점수
                DataCellSet(.Cells(11, 50), "지남력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(11, 50, 6, 3)

                '-- 판단력과 문제해결 능력 --
                '판단력CDR0
                CellSetTxt(.Cells(17, 8), "일상생활의 문제를 잘 해결하고 사업이나 재정문제도 잘 처리함. 과거에 비해 판단력은 아직 좋음.", 2, 2, Nothing, True)
                .AddSpanCell(17, 8, 5, 6)
                DataCellSet(.Cells(22, 8), "판단력CDR0", 2, 2, Nothing, False)
                .AddSpanCell(22, 8, 1, 6)
                '판단력CDR05
                CellSetTxt(.Cells(17, 14), "문제해결능력, 유사성, 상이성 해석에 대한 경미한 장애", 2, 2, Nothing, True)
                .AddSpanCell(17, 14, 5, 6)
                DataCellSet(.Cells(22, 14), "판단력CDR05", 2, 2, Nothing, False)
                .AddSpanCell(22, 14, 1, 6)
                '판단력CDR1
                CellSetTxt(.Cells(17, 20), "문제해결능력, 유사성, 상이성 해석에 대한 중등도의 장애, 사회생활에 대한 판단력은 대부분 유지되어 있음.", 2, 2, Nothing, True)
                .AddSpanCell(17, 20, 5, 6)
                DataCellSet(.Cells(22, 20), "판단력CDR1", 2, 2, Nothing, False)
                .AddSpanCell(22, 20, 1, 6)
                '판단력CDR2
                CellSetTxt(.Cells(17, 26), "문제해결, 유사성, 상이성 해석에 심한 장애. 사회생활에서의 판단력이 대부분 손상됨.", 2, 2, Nothing, True)
                .AddSpanCell(17, 26, 5, 6)
                DataCellSet(.Cells(22, 26), "판단력CDR2", 2, 2, Nothing, False)
                .AddSpanCell(22, 26, 1, 6)
                '판단력CDR3
                CellSetTxt(.Cells(17, 32), "판단이나 문제해결이 불가능함.", 2, 2, Nothing, True)
                .AddSpanCell(17, 32, 5, 6)
                DataCellSet(.Cells(22, 32), "판단력CDR3", 2, 2, Nothing, False)
                .AddSpanCell(22, 32, 1, 6)
                '판단력CDR4
                CellSetTxt(.Cells(17, 38), "단순한 지시나 명령에 대해서도 수행할 능력이 없음.", 2, 2, Nothing, True)
                .AddSpanCell(17, 38, 5, 6)
                DataCellSet(.Cells(22, 38), "판단력CDR4", 2, 2, Nothing, False)
                .AddSpanCell(22, 38, 1, 6)
                '판단력CDR5
                CellSetTxt(.Cells(17, 44), "문제에 대한 인식이나 주변환경에 대한 이해가 전혀 없음.", 2, 2, Nothing, True)
                .AddSpanCell(17, 44, 5, 6)
                DataCellSet(.Cells(22, 44), "판단력CDR5", 2, 2, Nothing, False)
                .AddSpanCell(22, 44, 1, 6)
                '판단력점수
                DataCellSet(.Cells(17, 50), "판단력점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(17, 50, 6, 3)

                '-- 사회활동 --
                '사회활동CDR0
                CellSetTxt(.Cells(23, 8), "직장생활, 물건사기, 자원봉사, 사회적 활동 등에서 보통수준의 독립적 기능이 가능함.", 2, 2, Nothing, True)
                .AddSpanCell(23, 8, 5, 6)
                DataCellSet(.Cells(28, 8), "사회활동CDR0", 2, 2, Nothing, False)
                .AddSpanCell(28, 8, 1, 6)
                '사회활동CDR05
                CellSetTxt(.Cells(23, 14), "이와 같은 활동에 있어서의 장애가 의심되거나 약간의 장애가 있음.", 2, 2, Nothing, True)
                .AddSpanCell(23, 14, 5, 6)
                DataCellSet(.Cells(28, 14), "사회활동CDR05", 2, 2, Nothing, False)
                .AddSpanCell(28, 14, 1, 6)
                '사회활동CDR1
                CellSetTxt(.Cells(23, 20), "이와 같은 활동의 일부에 아직 참여하고 있고 언뜻 보기에는 정상활동을 수행하는 것 처럼 보이나 사실상 독립적인 수행이 불가능함.", 2, 2, New Font("돋움", 8.0F), True)
                ' As in the first branch, this one description is given an 8-point 돋움 font instead
                ' of Nothing.
                .AddSpanCell(23, 20, 5, 6)
                DataCellSet(.Cells(28, 20), "사회활동CDR1", 2, 2, Nothing, False)
                .AddSpanCell(28, 20, 1, 6)
                '사회활동CDR2
                CellSetTxt(.Cells(23, 26), "집 밖에서 독립적인 활동을 할 수 없으나 외견상으로는 집 밖에서도 기능을 잘 할 수 있어 보임.", 2, 2, Nothing, True)
                .AddSpanCell(23, 26, 5, 6)
                DataCellSet(.Cells(28, 26), "사회활동CDR2", 2, 2, Nothing, False)
                .AddSpanCell(28, 26, 1, 6)
                '사회활동CDR3
                CellSetTxt(.Cells(23, 32), "집 밖에서 독립적인 활동을 할 수 없고 외견상으로도 가정을 떠나 외부에서는 정상적인 기능을 할 수 없어 보임.", 2, 2, Nothing, True)
                .AddSpanCell(23, 32, 5, 6)
                DataCellSet(.Cells(28, 32), "사회활동CDR3", 2, 2, Nothing, False)
                .AddSpanCell(28, 32, 1, 6)
                '사회활동CDR4
                CellSetTxt(.Cells(23, 38), "어떠한 사회적 상황에서도 의미있는 참여를 할 수 없음", 2, 2, Nothing, True)
                .AddSpanCell(23, 38, 5, 6)
                DataCellSet(.Cells(28, 38), "사회활동CDR4", 2, 2, Nothing, False)
                .AddSpanCell(28, 38, 1, 6)
                '사회활동CDR5
                CellSetTxt(.Cells(23, 44), "어떠한 활동에도 참여할 수 없음.", 2, 2, Nothing, True)
                .AddSpanCell(23, 44, 5, 6)
                DataCellSet(.Cells(28, 44), "사회활동CDR5", 2, 2, Nothing, False)
                .AddSpanCell(28, 44, 1, 6)
                '사회활동점수
                DataCellSet(.Cells(23, 50), "사회활동점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(23, 50, 6, 3)

                '-- 집안쌩활 --
                '집안생활CDR0
                CellSetTxt(.Cells(29, 8), "집안생활, 취미생활, 지적인 관심이 잘 유지되어 있음.", 2, 2, Nothing, True)
                .AddSpanCell(29, 8, 5, 6)
                DataCellSet(.Cells(34, 8), "집안생활CDR0", 2, 2, Nothing, False)
                .AddSpanCell(34, 8, 1, 6)
                '집안생활CDR05
                CellSetTxt(.Cells(29, 14), "집안생활, 취미생활, 지적인 관심이 다소 손상되어 있음.", 2, 2, Nothing, True)
                .AddSpanCell(29, 14, 5, 6)
                DataCellSet(.Cells(34, 14), "집안생활CDR05", 2, 2, Nothing, False)
                .AddSpanCell(34, 14, 1, 6)
                '집안생활CDR1
                CellSetTxt(.Cells(29, 20), "집안생활에 경하지만 분명한 장애가 있고, 어려운 집안일은 포기된 상태임. 복잡한 취미나 흥미(예를 들어 바둑)는 포기됨.", 2, 2, Nothing, True)
                .AddSpanCell(29, 20, 5, 6)
                DataCellSet(.Cells(34, 20), "집안생활CDR1", 2, 2, Nothing, False)
                .AddSpanCell(34, 20, 1, 6)
                '집안생활CDR2
                CellSetTxt(.Cells(29, 26), "아주 간단한 집안일만 할 수 있고, 관심이나 흥미가 매우 제한됨", 2, 2, Nothing, True)
                .AddSpanCell(29, 26, 5, 6)
                DataCellSet(.Cells(34, 26), "집안생활CDR2", 2, 2, Nothing, False)
                .AddSpanCell(34, 26, 1, 6)
                '집안생활CDR3
                CellSetTxt(.Cells(29, 32), "집안에서 의미있는 기능 수행이 없음.", 2, 2, Nothing, True)
                .AddSpanCell(29, 32, 5, 6)
                DataCellSet(.Cells(34, 32), "집안생활CDR3", 2, 2, Nothing, False)
                .AddSpanCell(34, 32, 1, 6)
                '집안생활CDR4
                CellSetTxt(.Cells(29, 38), "어떠한 취미 활동이나 집안일에도 의미 있는 참여를 할 수 없음.", 2, 2, Nothing, True)
                .AddSpanCell(29, 38, 5, 6)
                DataCellSet(.Cells(34, 38), "집안생활CDR4", 2, 2, Nothing, False)
                .AddSpanCell(34, 38, 1, 6)
                '집안생활CDR5
                CellSetTxt(.Cells(29, 44), "어떠한 활동에도 전혀 참여할 수 없음.", 2, 2, Nothing, True)
                .AddSpanCell(29, 44, 5, 6)
                DataCellSet(.Cells(34, 44), "집안생활CDR5", 2, 2, Nothing, False)
                .AddSpanCell(34, 44, 1, 6)
                '집안생활점수
                DataCellSet(.Cells(29, 50), "집안생활점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(29, 50, 6, 3)

                '-- 위생 --
                '위생CDR0
                CellSetTxt(.Cells(35, 8), "정상", 2, 2, Nothing, True)
                ' The text set just above is the same default text as the CDR 0.5 cell that
                ' follows. The two cells stay separate, each with its own value cell on row 40.
                .AddSpanCell(35, 8, 5, 6)
                DataCellSet(.Cells(40, 8), "위생CDR0", 2, 2, Nothing, False)
                .AddSpanCell(40, 8, 1, 6)
                '위생CDR05
                CellSetTxt(.Cells(35, 14), "정상", 2, 2, Nothing, True)
                .AddSpanCell(35, 14, 5, 6)
                DataCellSet(.Cells(40, 14), "위생CDR05", 2, 2, Nothing, False)
                .AddSpanCell(40, 14, 1, 6)
                '위생CDR1
                CellSetTxt(.Cells(35, 20), "가끔 개인 위생에 대한 권고가 필요함.", 2, 2, Nothing, True)
                .AddSpanCell(35, 20, 5, 6)
                DataCellSet(.Cells(40, 20), "위생CDR1", 2, 2, Nothing, False)
                .AddSpanCell(40, 20, 1, 6)
                '위생CDR2
                CellSetTxt(.Cells(35, 26), "옷 입기, 개인위생, 개인 소지품의 유지에 도움이 필요함.", 2, 2, Nothing, True)
                .AddSpanCell(35, 26, 5, 6)
                DataCellSet(.Cells(40, 26), "위생CDR2", 2, 2, Nothing, False)
                .AddSpanCell(40, 26, 1, 6)
                '위생CDR3
                CellSetTxt(.Cells(35, 32), "개인위생과 몸치장의 유지에 많은 도움이 필요하며, 자주 대소변의 실금이 있음.", 2, 2, Nothing, True)
                .AddSpanCell(35, 32, 5, 6)
                DataCellSet(.Cells(40, 32), "위생CDR3", 2, 2, Nothing, False)
                .AddSpanCell(40, 32, 1, 6)
                '위생CDR4
                CellSetTxt(.Cells(35, 38), "옷 입기나 식사를 하려는 시도는 있음. 도움 없이는 이동하지 못함.", 2, 2, Nothing, True)
                .AddSpanCell(35, 38, 5, 6)
                DataCellSet(.Cells(40, 38), "위생CDR4", 2, 2, Nothing, False)
                .AddSpanCell(40, 38, 1, 6)
                '위생CDR5
                CellSetTxt(.Cells(35, 44), "식사 시 먹여주어야 함. 누워 지내는 상태임.", 2, 2, Nothing, True)
                .AddSpanCell(35, 44, 5, 6)
                DataCellSet(.Cells(40, 44), "위생CDR5", 2, 2, Nothing, False)
                .AddSpanCell(40, 44, 1, 6)
                '위생점수
                DataCellSet(.Cells(35, 50), "위생점수", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
                .AddSpanCell(41, 50, 2, 3)
                .AddSpanCell(35, 50, 6, 3)
            End If

            '임상적 기초
            CellSetTxt(.Cells(41, 0), "1. 기억점수 = 0인 경우 : CDR = 0 (다른항목도 전부 0이거나 한 가지가 0.5인 경우에도 0)" +
                                    vbCrLf + "2. 기억점수 = 0.5인 경우 : CDR = 0.5 / 기억력을 제외한 나머지 항목 중 적어도 3가지가 CDR1 이상 되는 경우 : CDR = 1" +
                                    vbCrLf + "3. 기억점수 = 1 이상인 경우 : 기억력을 제외한 5항목 중 3가지 이상 공콩되는 항목의 점수를 CDR 점수로 한다. 단, 이때 세가지 항목이 기억력 점수보다 높은 (또는 낮은) 점수로 일치하고, 또 다른 두 가지 항목이 기억력 점수보다 낮은(또는 높은) 점수로 일치할 때는 기억력 점수를 전체 CDR 점수로 한다. / 기억력점수보다 큰 쪽이든 작은쪽이든 한쪽으로 치우치면서 흩어진 경우는 기억력 점수에 가장 가까운 점수를 전체 CDR 점수로 한다. (단, 기억력 제외 3항목이 일치할 경우에는 일치한 항목이 CDR 점수) / 한개나 두개 항목의 점수가 기억력 점수와 일치하고, 나머지 항목 점수는 기억력 점수의 양쪽으로 두개 이하씩 흩어진 경우는 기억력 점수를 전체 CDR 점수로 한다. / 기억력 점수가 1 이상인 경우는 전체 CDR 점수는 0이 될 수 없다.", 1, 2, New Font("굴림", 8.0F), True)
            ' The scoring rules fill a 5-row by 44-column block, rows 41-45 across columns 0-43,
            ' in 8-point 굴림. The three numbered rules are separated by vbCrLf.
            .AddSpanCell(41, 0, 5, 44)

            '평가자 / 서명 / 총점
            CellSet(.Cells(41, 44), "평가자", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold))
            ' The right-hand footer stacks three parts: the evaluator in row 41, the signature in
            ' rows 42-43, and the final CDR score in rows 44-45. Each has a 6-column label and a
            ' 3-column value.
            .AddSpanCell(41, 44, 1, 6)
            DataCellSet(.Cells(41, 50), "평가자", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
            ' The evaluator value takes a single row, 41, in columns 50-52, directly under the
            ' last domain score span, which ends at row 40.
            .AddSpanCell(41, 50, 1, 3)
            CellSet(.Cells(42, 44), "서 명", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold))
            .AddSpanCell(42, 44, 2, 6)
            DataCellSet(.Cells(42, 50), "서명", 2, 2, Nothing, False)
            ' The signature cell spans rows 42-43 in columns 50-52. It passes Nothing for its
            ' font, where the evaluator and total cells pass bold 굴림.
            .AddSpanCell(42, 50, 2, 3)
            CellSet(.Cells(44, 44), "CDR 점수 최종", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold))
            .AddSpanCell(44, 44, 2, 6)
            DataCellSet(.Cells(44, 50), "총점", 2, 2, New Font("굴림", 9.0F, FontStyle.Bold), False)
            ' The final total sits in rows 44-45, columns 50-52, the bottom-right corner of the
            ' grid. It is the last cell created before the borders.
            .AddSpanCell(44, 50, 2, 3)

            '테두리 (전체, 정렬은 임시로)
            BorderSet(sheet, 0, 0, 0, 52, Nothing, False, True, False, False) '제목 상단
            ' The four flags after Nothing are used here as left, top, right and bottom edges. The
            ' left-edge call sets the first, the right-edge calls set the third, the closing line
            ' sets the fourth, and horizontal rules like this one set the second.
            BorderSet(sheet, 1, 31, 1, 52, Nothing, False, True, False, False) '우측상단 라인
            ' Rows 1 and 2 get a top line only from column 31. This separates the three patient
            ' header rows without crossing the title span over columns 0-30.
            BorderSet(sheet, 2, 31, 2, 52, Nothing, False, True, False, False) '우측상단 라인
            BorderSet(sheet, 3, 0, 3, 52, Nothing, False, True, False, False) '테이블 상단
            ' Right edges on columns 30, 37 and 44 fall at the end of the title span (0-30) and
            ' the first two value spans (34-37 and 41-44). They cover rows 0-2 only, separating
            ' the header pairs.
            BorderSet(sheet, 0, 30, 2, 30, Nothing, False, False, True, False) '제목 구분선
            BorderSet(sheet, 0, 37, 2, 37, Nothing, False, False, True, False) '제목 구분선
            BorderSet(sheet, 0, 44, 2, 44, Nothing, False, False, True, False) '제목 구분선
            BorderSet(sheet, 3, 0, 3, 52, Nothing, False, True, False, False) '제목 최종 하단
            ' The domain top lines use the same starting rows as the labels: 5, 11, 17, 23, 29 and
            ' 35. Moving a domain means moving its line too.
            BorderSet(sheet, 5, 0, 5, 52, Nothing, False, True, False, False) '기억력 상단
            BorderSet(sheet, 11, 0, 11, 52, Nothing, False, True, False, False) '지남력 상단
            BorderSet(sheet, 17, 0, 17, 52, Nothing, False, True, False, False) '판단력과 문제해결 능력 상단
            BorderSet(sheet, 23, 0, 23, 52, Nothing, False, True, False, False) '사회활동 상단
            BorderSet(sheet, 29, 0, 29, 52, Nothing, False, True, False, False) '집안 생활과 취미 상단
            BorderSet(sheet, 35, 0, 35, 52, Nothing, False, True, False, False) '위생 및 몸치장 상단
            ' The footer's top line on row 41 marks where the 36 domain rows, 5 through 40, end.
            BorderSet(sheet, 41, 0, 41, 52, Nothing, False, True, False, False) '임상적 기초 상단
            ' These two lines start at column 43 so they meet the vertical line drawn on column
            ' 43's right edge.
            BorderSet(sheet, 42, 43, 42, 52, Nothing, False, True, False, False) '서명 구분선
            ' Row 44's top line separates the signature (rows 42-43) from the final score (rows
            ' 44-45), as row 42's line separates the evaluator above.
            BorderSet(sheet, 44, 43, 44, 52, Nothing, False, True, False, False) 'cdr 구분선
            ' Only the last row gets a bottom edge, which closes the table at row 45.
            BorderSet(sheet, 45, 0, 45, 52, Nothing, False, False, False, True) '임상적 하단

            ' The left edge is drawn on column 0 for the full height, rows 0-45.
            BorderSet(sheet, 0, 0, 45, 0, Nothing, True, False, False, False) '좌측
            ' Vertical lines fall on the right edge of the last column of each block: 7, 13, 19,
            ' 25, 31, 37, 43 and 49. They start at row 3, so the title and header rows above are
            ' not split by them.
            BorderSet(sheet, 3, 7, 45, 7, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 13, 45, 13, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 19, 45, 19, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 25, 45, 25, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 31, 45, 31, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 37, 45, 37, Nothing, False, False, True, False)
            BorderSet(sheet, 3, 43, 45, 43, Nothing, False, False, True, False)
            ' Column 49 closes the CDR 5 block. It is also the right edge of the footer labels,
            ' which span columns 44-49.
            BorderSet(sheet, 3, 49, 45, 49, Nothing, False, False, True, False)
            ' The right edge is drawn on column 52, the last column, for the full height.
            BorderSet(sheet, 0, 52, 45, 52, Nothing, False, False, True, False) '우측
        End With
        '데이터 세팅
        If gongPrint Then
            ' Data is loaded only after every cell and span exists, so values land in the finished
            ' layout.
            DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            ' Both calls differ only in the last argument, which equals gongPrint. A change to one
            ' call needs the same change to the other.
            DataLoad(Spread, nSheet, cf, gubun, False)
        End If

        ' Printing comes after DataLoad, so the output carries the patient's data and not just the
        ' blank form.
        If Print = True Then
            ' fprint receives the same Spread and sheet that DataLoad filled. When Spread was
            ' created at the top, this is the only point where its content is used, because the
            ' control itself is not returned.
            fprint(Spread, sheet, False, True, "")
        End If

        ' This clears only the local reference. The sheet itself stays in Spread.Sheets.
        sheet = Nothing
    End Sub
End Class
