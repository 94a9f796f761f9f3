' Builds one page of a seven-level rating form on a FarPoint sheet and can send it to the printer.
' The page has a "GDS" title, a block of patient header fields and a two-row column header. Below
' that come seven bands, each with a title, a description and a selection cell, then a footer row
' for the evaluator, signature and total. Band titles and descriptions come from `baselist` rows
' (`bl_gubun` 'CF', `bl_myung` 'E1') when that query returns rows; otherwise built-in Korean text
' is used with the same cell geometry. The calls run in a fixed order: layout, then borders, then
' `DataLoad`, then `fprint` when `Print` is set.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' `Spread` and `nSheet` are passed ByVal, so any replacement made inside this method is not
    ''' seen by the caller. `gubun` and `cf` are handed on to `DataLoad`, and `cf` is also passed to
    ''' `SetSuname` before any layout starts.
    ''' </summary>
    Public Sub E1PrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)

        ' With no control supplied, a fresh `FpSpread` is built with exactly one sheet. `nSheet`
        ' is forced to 0 so the `Spread.Sheets(nSheet)` lookup below cannot go out of range.
        If Spread Is Nothing Then
            Spread = New FpSpread
            Spread.Sheets.Add(New SheetView)

            nSheet = 0
        End If

        SetSuname(cf)

        Dim Co() As String '표준화 내용

        Dim grSheetView As SheetView = Spread.Sheets(nSheet)
        ' One `GridLine` of type `None` is shared by both directions, so the page shows only the
        ' lines that `BorderSet` draws.
        Dim gs As GridLine = New GridLine(GridLineType.None)
        grSheetView.HorizontalGridLine = gs
        grSheetView.VerticalGridLine = gs

        '표준화 내용을 조회한다.
        Dim strSQL As String = " SELECT * " & _
                               "FROM baselist " & _
                               "WHERE bl_gubun = 'CF' " & _
                               "AND bl_myung = 'E1' " & _
                               "ORDER BY SUBSTRING_INDEX(bl_code, 'E1_', -1) + 0 "
        ' The `ORDER BY` takes the text after the last `E1_` in `bl_code` and adds 0, which in
        ' MySQL forces a numeric sort. For example, `E1_10` then sorts after `E1_9` rather than
        ' after `E1_1`, which keeps row r aligned with `Co(r)`.
        Dim DtSelect As DataTable = modCommon.My_SELECT(modCommon.myCon, strSQL, WSREC.DBDir)

        '_검토  E1
        ReDim Preserve Co(53)

        ' Any non-empty result is read as exactly 54 rows in sort order. Slots 0–6 hold the seven
        ' band titles and slots 7–53 hold the description fragments for the bands.
        If DtSelect.Rows.Count <> 0 Then
            For r = 0 To 53
                Co(r) = DtSelect.Rows(r)("bl_etc1")
            Next
        End If

        ' The band geometry must chain: each band's start row is the previous start plus the
        ' previous height. From row 10 the heights 2, 5, 7, 10, 7, 11 and 5 give starts at 12, 17,
        ' 24, 34, 41 and 52, and the footer at 57.
        With grSheetView
            ' 60 rows by 36 columns is the whole page. The footer spans rows 57–59 and the
            ' selection column ends at 34, so any taller band or wider span needs these counts
            ' raised first.
            .RowCount = 60
            .ColumnCount = 36

            ' The ranges cover every column (0–35) and every row (0–59), so each span's size is a
            ' plain multiple of 23 wide or 18 high.
            .Columns(0, 35).Width = 23
            .Rows(0, 59).Height = 18

            CellSet(.Cells(0, 0), "GDS", 2, 2, New Font("돋움", 20, FontStyle.Bold))

            ' The title spans rows 0–2 across all 36 columns, which leaves row 3 blank above the
            ' header field block.
            .AddSpanCell(0, 0, 3, 36)

            ' Each header field is a 3-column label plus a 4-column value, in three pairs per row
            ' starting at columns 13, 20 and 27. The last value span therefore ends at column 33.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 13, 1, 3)
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 16, 1, 4)

            CellSet(.Cells(4, 20), "이     름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 23, 1, 4)

            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 30, 1, 4)

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 3)
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 16, 1, 4)

            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 23, 1, 4)

            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 30, 1, 4)

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 16, 1, 4)

            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 23, 1, 4)

            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 3)
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 30, 1, 4)

            ' Rows 3 to 6 get the same border flag across columns 13–33, marking the row edges of
            ' the three-row header block.
            For i = 3 To 6
                BorderSet(grSheetView, i, 13, i, 33, Nothing, False, False, False, True)
            Next

            ' Columns 12, 19, 26 and 33 are the column just before the first label and the last
            ' column of each value span. These calls draw the vertical edges of the three field
            ' pairs over rows 4–6.
            BorderSet(grSheetView, 4, 0, 6, 12, Nothing, False, False, True, False)
            BorderSet(grSheetView, 4, 0, 6, 19, Nothing, False, False, True, False)
            BorderSet(grSheetView, 4, 0, 6, 26, Nothing, False, False, True, False)
            BorderSet(grSheetView, 4, 0, 6, 33, Nothing, False, False, True, False)


            ' The column header spans rows 8–9. "항 목" covers columns 1–31, which is the 7-column
            ' title plus the 24-column description, and "선 택" covers columns 32–34 above the
            ' selection cells.
            CellSet(.Cells(8, 1), "항 목", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 1, 2, 31)
            CellSet(.Cells(8, 32), "선 택", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(8, 32, 2, 3)

            ' Every band uses the same three spans: title at column 1 (7 wide), description at
            ' column 8 (24 wide) and selection at column 32 (3 wide). Each span is as tall as the
            ' band.
            If DtSelect.Rows.Count <> 0 Then
                CellSet(.Cells(10, 1), Co(0), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(10, 1, 2, 7)
                ' Bands 1 and 2 join their fragments with `+`, which with string operands
                ' concatenates the same way `&` does.
                CellSetTxt(.Cells(10, 8), Co(7) + vbNewLine + Co(8), 1, 2, Nothing, True)
                .AddSpanCell(10, 8, 2, 24)
                DataCellSet(.Cells(10, 32), "GDS1", 2, 2, Nothing, False)
                .AddSpanCell(10, 32, 2, 3)

                CellSet(.Cells(12, 1), Co(1), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(12, 1, 5, 7)
                ' Band 2 uses `Co(9)`–`Co(12)`, one fragment per line. The fragment indices run on
                ' without gaps from band to band: 7–8, 9–12, 13–19, 20–30, 31–38, 39–49 and 50–53.
                CellSetTxt(.Cells(12, 8), Co(9) + vbNewLine + Co(10) + vbNewLine + Co(11) + vbNewLine + Co(12), 1, 2, Nothing, True)
                .AddSpanCell(12, 8, 5, 24)
                DataCellSet(.Cells(12, 32), "GDS2", 2, 2, Nothing, False)
                .AddSpanCell(12, 32, 5, 3)

                CellSet(.Cells(17, 1), Co(2), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 1, 7, 7)
                ' Band 3's seven fragments are joined with no separator, so they render as one
                ' paragraph inside the 7-row span.
                CellSetTxt(.Cells(17, 8), Co(13) & Co(14) & Co(15) & Co(16) & Co(17) & Co(18) & Co(19), 1, 2, Nothing, True)
                .AddSpanCell(17, 8, 7, 24)
                DataCellSet(.Cells(17, 32), "GDS3", 2, 2, Nothing, False)
                .AddSpanCell(17, 32, 7, 3)

                CellSet(.Cells(24, 1), Co(3), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(24, 1, 10, 7)
                CellSetTxt(.Cells(24, 8), Co(20) & vbNewLine & Co(21) & vbNewLine & Co(22) & vbNewLine & Co(23) & vbNewLine & Co(24) & vbNewLine & Co(25) & vbNewLine & _
                                              Co(26) & vbNewLine & Co(27) & vbNewLine & Co(28) & vbNewLine & Co(29) & vbNewLine & Co(30), 1, 2, Nothing, True)
                .AddSpanCell(24, 8, 10, 24)
                DataCellSet(.Cells(24, 32), "GDS4", 2, 2, Nothing, False)
                .AddSpanCell(24, 32, 10, 3)

                CellSet(.Cells(34, 1), Co(4), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(34, 1, 7, 7)
                CellSetTxt(.Cells(34, 8), Co(31) & Co(32) & Co(33) & Co(34) & Co(35) & Co(36) & Co(37) & Co(38), 1, 2, Nothing, True)
                .AddSpanCell(34, 8, 7, 24)
                DataCellSet(.Cells(34, 32), "GDS5", 2, 2, Nothing, False)
                .AddSpanCell(34, 32, 7, 3)

                CellSet(.Cells(41, 1), Co(5), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 1, 11, 7)
                ' Band 6 mixes both styles: fragments 39–44 run together, 45–46 share a line, and
                ' 47, 48 and 49 each start a new line.
                CellSetTxt(.Cells(41, 8), Co(39) & Co(40) & Co(41) & Co(42) & Co(43) & Co(44) & vbNewLine & Co(45) & Co(46) & _
                                              vbNewLine & Co(47) & vbNewLine & Co(48) & vbNewLine & Co(49), 1, 2, Nothing, True)
                .AddSpanCell(41, 8, 11, 24)
                DataCellSet(.Cells(41, 32), "GDS6", 2, 2, Nothing, False)
                .AddSpanCell(41, 32, 11, 3)

                CellSet(.Cells(52, 1), Co(6), 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(52, 1, 5, 7)
                CellSetTxt(.Cells(52, 8), Co(50) & Co(51) & Co(52) & Co(53), 1, 2, Nothing, True)
                .AddSpanCell(52, 8, 5, 24)
                DataCellSet(.Cells(52, 32), "GDS7", 2, 2, Nothing, False)
                .AddSpanCell(52, 32, 5, 3)

                ' Columns 1–16 of the footer rows form one empty merged block. The footer labels
                ' start at column 17.
                .AddSpanCell(57, 1, 3, 16)
            Else
                ' The fallback text repeats the `DtSelect` branch's row and column spans exactly,
                ' so the borders drawn later line up whichever branch runs.
                CellSet(.Cells(10, 1), "1. 인지장애 없음", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(10, 1, 2, 7)
                CellSetTxt(.Cells(10, 8), "임상적으로 정상. 주관적으로 기억장애를 호소하지 않음." & vbNewLine & "임상 면담에서도 기억장애가 나타나지 않음.", 1, 2, Nothing, True)
                .AddSpanCell(10, 8, 2, 24)
                DataCellSet(.Cells(10, 32), "GDS1", 2, 2, Nothing, False)
                .AddSpanCell(10, 32, 2, 3)

                CellSet(.Cells(12, 1), "2. 매우 경미한 인지장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(12, 1, 5, 7)
                CellSetTxt(.Cells(12, 8), "건망증의 시기. 주관적으로 다음과 같은 기억장애를 주로 호소함." & vbNewLine & "(1) 물건을 둔 곳을 잊음." & vbNewLine & "(2) 전부터 잘 알고 있던 사람 이름 또는 물건 이름이 생각나지 않음." & vbNewLine & "임상면담에서 기억장애의 객관적인 증거는 없음. 직장이나 사회생활에 문제 없음." & vbNewLine & "이러한 자신의 증상에 적절한 관심을 보임.", 1, 2, Nothing, True)
                .AddSpanCell(12, 8, 5, 24)
                DataCellSet(.Cells(12, 32), "GDS2", 2, 2, Nothing, False)
                .AddSpanCell(12, 32, 5, 3)

                CellSet(.Cells(17, 1), "3. 경미한 인지장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(17, 1, 7, 7)
                CellSetTxt(.Cells(17, 8), "분명한 장애를 보이는 가장 초기단계. 숙련된 임상가의 자세한 면담에 의해서만 객관적인 기억장애가 드러남. 새로이 소개받은 사람의 이름을 기억하기 어려울 수 있음." & vbNewLine & "책을 읽어도 예전에 비하여 기억하는 내용이 적을 수 있음. 단어나 이름이 금방 떠오르지 않는 것을 주위에서 알아차리기도 함. 귀중품을 엉뚱한 곳에 두거나 잃어버린 적이 있을 수 있음. 낯선 곳에서 길을 잃은 적이  있을 수 있음. 임상검사에서는 집중력의 감퇴가 보일 수 있음. 직업이나 사회생활에서 수행 능력이 감퇴함. 동료가 환자의 일 수행능력이 떨어짐을 느낌." & vbNewLine & "환자는 이와 같은 사실을 부인할 수 있음. 경하거나 중등도의 불안증이 동반될 수 있음. 현재 상태로는 더 이상 해결할 수 없는 힘든 사회적 요구에 직면하면 불안증이 증가됨.", 1, 2, Nothing, True)
                .AddSpanCell(17, 8, 7, 24)
                DataCellSet(.Cells(17, 32), "GDS3", 2, 2, Nothing, False)
                .AddSpanCell(17, 32, 7, 3)

                CellSet(.Cells(24, 1), "4. 중증도의 인지 장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(24, 1, 10, 7)
                CellSetTxt(.Cells(24, 8), "후기 혼동의 시기. 자세한 임상 면담 결과 분명한 인지장애. 다음 영역에서 분명한 장애가 있음." & vbNewLine & "(1) 자신의 생활의 최근 사건과 최근 시사 문제들을 잘 기억하지 못함." & vbNewLine & "(2) 자신의 중요한 과거사를 잊기도 함." & vbNewLine & "(3) 순차적 빼기(예: 100-7, 93-7...)에서 집중력 장애가 관찰됨." & vbNewLine & "(4) 혼자서 외출하는 것과 금전 관리에 지장이 있음." & vbNewLine & "그러나 대개 다음 영역에서는 장애가 없음" & vbNewLine & "(1) 시간이나 사람에 대한 지남력." & vbNewLine & "(2) 잘 아는 사람과 낯선 사람을 구분하는 것." & vbNewLine & "(3) 익숙한 길 다니기." & vbNewLine & "더 이상 복잡한 일을 효율적이고 정확하게 수행할 수 없음." & vbNewLine & "자신의 문제를 부정하려고 함. 감정이 무디어지고 도전적인 상황을 피하려고 함.", 1, 2, Nothing, True)
                .AddSpanCell(24, 8, 10, 24)
                DataCellSet(.Cells(24, 32), "GDS4", 2, 2, Nothing, False)
                .AddSpanCell(24, 32, 10, 3)

                CellSet(.Cells(34, 1), "5. 초기 중증의 인지 장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(34, 1, 7, 7)

                CellSetTxt(.Cells(34, 8), "초기치매. 다름 사람의 도움 없이는 더 이상 지낼 수 없음. 자신의 현재 일상 생활과 관련된 주요한 사항들을 기억하지 못함. (예를 들면 집 주소나 전화번호, 손자와 같은 가까운 친지의 이름 또는 자신이 졸업한 학교의 이름을 기억하기 어려움). 시간(날짜, 요일, 계절 등)이나 장소에 대한 지남력이 자주 상실됨. 교육을 받은 사람이 40에서 4씩 또는 20에서 2씩 거꾸로 빼나가는 것을 하지 못하기도 함. 이 단계의 환자들은 대개 자신이나 타인에 관한 주요한 정보는 간직하고 있음. 자신의 이름을 알고 있고 대개 배우자와 자녀의 이름도 알고 있음. 화장실 사용이나 식사에 도움일 필요로 하지는 않으나 적절한 옷을 선택하거나 옷을 입는데는 문제가 있을 수 있음. (예를 들면 신을 좌우 바꾸어 신음)", 1, 2, Nothing, True)
                .AddSpanCell(34, 8, 7, 24)
                DataCellSet(.Cells(34, 32), "GDS5", 2, 2, Nothing, False)
                .AddSpanCell(34, 32, 7, 3)

                CellSet(.Cells(41, 1), "6. 중증의 인지 장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(41, 1, 11, 7)
                CellSetTxt(.Cells(41, 8), "중기치매, 환자가 전적으로 의존하고 있는 배우자의 이름을 종종 잊음." & _
                                              "최근의 사건들이나 경험들을 거의 기억하지 못함. 오래된 일은 일부 기억하기도 하나 매우 피상적임. 일반적으로 주변 상황, 년도, 계절을 알지 못함. '1-10' 또는 거꾸로 '10-1'까지 세는데 어려움이 있을 수 있음. 일상생활에 상당한 도움을 필요로 함. (예를 들면 대소변 실수가 있음.) 또한 외출 시 도움이 필요하나 때때로 익숙한 곳에 혼자 가기도 함. 낮과 밤의 리듬이 자주 깨짐. 그러나 거의 항상 자신의 이름은 기억함. 잘 아는 사람과 낯선 사람을 대개 구분할 수 있음. 성격 및 감정의 변화가 나타나고 기복이 심함." & vbNewLine & _
                                              "(1) 망상적인 행동(예를 들면 자신의 배우자가 부정하다고 믿음. 주위에 마치 사람이 있는 것 처럼 얘기하거나 거울에 비친 자신과 얘기함.)" & vbNewLine & _
                                              "(2) 강박적 증상(예를 들면 단순히 바닥을 쓸어내는 행동을 반복함)" & vbNewLine & _
                                              "(3) 불안증, 초조, 과거에 없었던 난폭한 행동이 나타남." & vbNewLine & _
                                              "(4) 무의지증, 즉 목적 있는 행동을 결정할 만큼 충분히 길게 생각할 수 없기 때문에 나타나는 의지의 상실임.", 1, 2, Nothing, True)
                .AddSpanCell(41, 8, 11, 24)
                DataCellSet(.Cells(41, 32), "GDS6", 2, 2, Nothing, False)
                .AddSpanCell(41, 32, 11, 3)

                CellSet(.Cells(52, 1), "7. 후기 중증의 인지 장애", 1, 2, New Font("돋움", 9, FontStyle.Bold))
                .AddSpanCell(52, 1, 5, 7)
                CellSetTxt(.Cells(52, 8), "말기 치매. 모든 언어 구사 능력이 상실됨. 흔히 말은 없고 단순히 알아들을 수 없는 소리만 냄." & vbNewLine & _
                                            "요실금이 있고 화장실 사용과 식사에도 도움이 필요함. 기본적인 정신 운동 능력이 상실됨. (예를 들면 걷기) 뇌는 더이상 신체에 무엇을 하라고 명령하는 것 같지 않음." & vbNewLine & _
                                            "전반적인 피질성 또는 국소적 신경학적 징후나 증상들이 자주 나타남.", 1, 2, Nothing, True)

                .AddSpanCell(52, 8, 5, 24)
                DataCellSet(.Cells(52, 32), "GDS7", 2, 2, Nothing, False)
                .AddSpanCell(52, 32, 5, 3)

                ' This is the same empty footer block as in the `DtSelect` branch, and it is
                ' needed here too so the footer's left side stays merged.
                .AddSpanCell(57, 1, 3, 16)
            End If

            ' The footer holds three label/value pairs of 3 columns each, starting at column 17.
            ' The last value, at 32, ends on column 34, in line with the selection column above
            ' it.
            CellSet(.Cells(57, 17), "평가자 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(57, 17, 3, 3)
            DataCellSet(.Cells(57, 20), "평가자", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(57, 20, 3, 3)

            CellSet(.Cells(57, 23), "서 명 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(57, 23, 3, 3)
            DataCellSet(.Cells(57, 26), "서명", 2, 2, Nothing, False)
            .AddSpanCell(57, 26, 3, 3)

            CellSet(.Cells(57, 29), "총 점 :", 2, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(57, 29, 3, 3)
            DataCellSet(.Cells(57, 32), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(57, 32, 3, 3)


            ' These border rows sit on the last row before each band starts (7, 9, 11, 16, 23, 33,
            ' 40, 51), plus rows 56 and 59. Changing a band's height means moving its border row
            ' here too.
            BorderSet(grSheetView, 8, 1, 59, 1, Nothing, True, False, False, False)
            BorderSet(grSheetView, 7, 1, 7, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 9, 1, 9, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 11, 1, 11, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 16, 1, 16, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 23, 1, 23, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 33, 1, 33, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 40, 1, 40, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 51, 1, 51, 34, Nothing, False, False, False, True)
            BorderSet(grSheetView, 56, 1, 56, 34, Nothing, False, False, False, True)
            ' Row 59 is the sheet's last row, so this closes the bottom of the footer.
            BorderSet(grSheetView, 59, 1, 59, 34, Nothing, False, False, False, True)
            ' Column 1 from row 10 to row 56 is the left edge of the band titles. Row 8 down is
            ' handled by the first call, which covers rows 8 to 59 with a different flag.
            BorderSet(grSheetView, 10, 1, 56, 1, Nothing, False, False, True, False)
            ' Column 31 is the last description column, so this separates the descriptions from
            ' the selection cells over the header and all seven bands.
            BorderSet(grSheetView, 8, 31, 56, 31, Nothing, False, False, True, False)
            ' Column 34 is the right edge of the form and runs down through the footer to row 59.
            BorderSet(grSheetView, 8, 34, 59, 34, Nothing, False, False, True, False)

        End With

        ' The two calls differ only in the last argument, so the `DataLoad` call always receives
        ' the current value of `gongPrint`. It runs only after every cell and span exists.
        If gongPrint = True Then
            DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            DataLoad(Spread, nSheet, cf, gubun, False)
        End If


        ' Layout and `DataLoad` run either way. `fprint` is called only when `Print` is True, so
        ' without that flag the filled sheet is simply left on the control.
        If Print = True Then
            fprint(Spread, grSheetView, False, False, "")
        End If
    End Sub


End Class
