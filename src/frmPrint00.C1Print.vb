Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Runtime.InteropServices
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports System.Data.SqlClient
Imports calviNo.My
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Lays out the two-page pain-assessment sheet on sheet nSheet of Spread, then fills it through
    ''' DataLoad and, when Print is True, prints it. Scale titles, score captions and explanations
    ''' are read from baselist rows with bl_gubun 'CF', and built-in defaults are used when those
    ''' rows are absent. gubun only goes through to DataLoad. cf goes to SetSuname and DataLoad.
    ''' </summary>
    Sub C1PrintLoad(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal nSheet As Integer, ByVal gubun As String, ByVal cf As CommonformRecord, Optional ByVal Print As Boolean = False, Optional ByVal gongPrint As Boolean = False)

        ' C1Base and C1Score are assigned on both branches of the first lookup, so these empty
        ' starting values never reach the sheet.
        Dim C1Base As String = ""
        Dim C1Score As String = ""

        ' Tool decides how the intensity captions under the ruler are laid out. With no C1 or C1_1
        ' rows it becomes "VAS", so a database without these codes gets the three anchor words,
        ' not the ranged bands.
        Dim Tool As String = ""
        Dim Tsql As String
        Dim dt As DataTable

        ' VAStitle is assigned on both branches of the C1_2 lookup. VASexp, FPSexp and FLACCexp
        ' are likewise always assigned, either from GetC1ExpValue or as "", before the layout
        ' reads them.
        Dim VAStitle As String
        ' VASStep affects only the numbers printed under the faces on page 1. The 0-10 ruler
        ' numbers are fixed text and do not depend on it.
        Dim VASStep As String = ""
        Dim VASexp As String
        Dim FPSexp As String
        Dim FLACCexp As String

        Dim row As DataRow

        'C1Base 
        Tsql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND (bl_code = 'C1' or bl_code = 'C1_1') "
        ' The query has no ORDER BY, so the database decides whether the C1 or the C1_1 row comes
        ' back as Rows(0). C1Base, C1Score and Tool all read that same row.
        dt = My_SELECT(myCon, Tsql, WSREC.DBDir)

        ' Zero rows means neither code is configured, and the whole C1 setup falls back at once:
        ' the VAS caption, the VAS score prefix, two-step face numbers and the anchor-word layout.
        If dt.Rows.Count = 0 Then

            C1Base = "1) VAS(Visual Analogue Scale)"
            C1Score = "VAS 점수 :"
            VASStep = "2"
            Tool = "VAS"

        Else

            ' Caption and tool name both come from the first returned row, whichever code it
            ' carries.
            C1Base = "1) " & dt.Rows(0)("bl_etc1")
            ' For example, a bl_myung of NRS gives the caption "NRS 점수 :". The same NRS then goes
            ' into Tool, which is not "VAS", so the banded layout is chosen further down.
            C1Score = dt.Rows(0)("bl_myung") & " 점수 :"
            ' Every returned row is checked, so if several C1_1 rows exist, the last one read sets
            ' VASStep. With no C1_1 row, VASStep stays "", and the faces are numbered in steps of
            ' two.
            For Each row In dt.Rows
                If row("bl_code") = "C1_1" Then
                    VASStep = row("bl_etc1")
                End If
            Next
            ' Tool and C1Score read the same bl_myung of the same row. The score caption prefix
            ' therefore always names the tool that selects the caption layout.
            Tool = dt.Rows(0)("bl_myung")

        End If

        ' The sheet title has its own code, C1_2, and is looked up separately from the C1 rows. A
        ' missing C1_2 row affects only the title.
        Tsql = "SELECT bl_myung FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'C1_2' "
        dt = My_SELECT(myCon, Tsql, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then

            ' If several C1_2 rows exist, the first one returned becomes the title.
            VAStitle = dt.Rows(0)("bl_myung")

        Else

            ' This built-in title is used only when no C1_2 row exists at all.
            VAStitle = "통증정도평가도구"

        End If

        Tsql = Nothing
        dt = Nothing
        ' All three explanation codes come back in one table of bl_myung and bl_etc1.
        ' GetC1ExpValue is given that whole table plus a scale name, and an empty result decides
        ' each header's layout.
        Tsql = " SELECT bl_myung, bl_etc1 FROM baselist WHERE bl_gubun = 'CF' AND (bl_code = 'C1VASexp' or bl_code = 'C1FPSexp' or bl_code = 'C1FLACCexp') "
        dt = My_SELECT(myCon, Tsql, WSREC.DBDir)

        ' When none of the three codes exist, all three scale headers use their one-row layout.
        If dt.Rows.Count <> 0 Then

            VASexp = GetC1ExpValue(dt, "VAS")
            ' If no explanation is found under VAS, an NRS one is tried. FPS and FLACC have no
            ' such fallback.
            If VASexp = "" Then VASexp = GetC1ExpValue(dt, "NRS")
            FPSexp = GetC1ExpValue(dt, "FPS")
            FLACCexp = GetC1ExpValue(dt, "FLACC")

        Else

            ' An empty explanation switches that scale's header to its one-row layout further
            ' down.
            VASexp = ""
            FPSexp = ""
            FLACCexp = ""

        End If

        '====================================================================================================

        Dim r As Integer

        ' sp is the one sheet that every cell, span and border below is written to, and it is also
        ' the sheet handed to fprint at the end.
        Dim sp As FarPoint.Win.Spread.SheetView

        ' A single GridLine of type None is shared by both directions, so the only printed lines
        ' are those drawn by BorderSet.
        Dim gline As FarPoint.Win.Spread.GridLine

        ' sc is used for one cell only, the two-line Consolability label in the FLACC table.
        Dim sc As FarPoint.Win.Spread.CellType.TextCellType

        ' With no control supplied, a single-sheet control is created, so nSheet is forced to 0.
        ' Spread is ByVal, so the new control reaches only DataLoad and fprint below, not the
        ' caller.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            nSheet = 0
        End If

        '이름 3자 이상되면 표시 똑바로 안될 경우 찾아서 변경
        SetSuname(cf)

        ' Taken after the possible creation above, so sp always belongs to the control that is
        ' later loaded and printed.
        sp = Spread.Sheets(nSheet)
        '그리드 라인 없는걸로 먼저 설정
        gline = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        sp.HorizontalGridLine = gline
        sp.VerticalGridLine = gline

        With sp

            ' Rows 0-111 and columns 0-37. The Page2 marker sits on row 111, the last row. Content
            ' uses columns 1-36, with column 0 and column 37 left as margins.
            .RowCount = 112
            ' Every content span below lies within columns 1-36. The full-width rules and the
            ' frame sides also run from column 1 to column 36.
            .ColumnCount = 38

            '지금 Y,X 셀 10, 12, 기별로 다양
            .Columns(0, 37).Width = 20
            ' Only rows 0-94 get height 20. Rows 95-111, including the Page2 marker row, keep the
            ' sheet's default height.
            .Rows(0, 94).Height = 20

            '1) 타이틀
            CellSet(.Cells(0, 0), VAStitle, 2, 2, New Font("돋움", 20, FontStyle.Bold))
            ' Three rows by all 38 columns, so the title is centred across the full sheet width.
            .AddSpanCell(0, 0, 3, 38)

            '2) 상단 환자정보
            CellSet(.Cells(4, 14), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 14, 1, 3)
            ' The second argument of DataCellSet is a key, used when data is loaded after layout.
            ' The visible label is the CellSet text just before it.
            DataCellSet(.Cells(4, 17), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 17, 1, 4)

            CellSet(.Cells(4, 21), "이     름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 21, 1, 3)
            DataCellSet(.Cells(4, 24), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 24, 1, 4)

            CellSet(.Cells(4, 28), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(4, 28, 1, 3)
            DataCellSet(.Cells(4, 31), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 31, 1, 4)

            CellSet(.Cells(5, 14), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 14, 1, 3)
            DataCellSet(.Cells(5, 17), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 17, 1, 4)

            CellSet(.Cells(5, 21), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 21, 1, 3)
            DataCellSet(.Cells(5, 24), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 24, 1, 4)

            CellSet(.Cells(5, 28), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(5, 28, 1, 3)
            DataCellSet(.Cells(5, 31), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 31, 1, 4)

            CellSet(.Cells(6, 14), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 14, 1, 3)
            DataCellSet(.Cells(6, 17), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 17, 1, 4)

            CellSet(.Cells(6, 21), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 21, 1, 3)
            DataCellSet(.Cells(6, 24), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 24, 1, 4)

            CellSet(.Cells(6, 28), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            .AddSpanCell(6, 28, 1, 3)
            DataCellSet(.Cells(6, 31), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 31, 1, 4)

            ' Rows 3 to 6 give four rules for three info rows. Each rule sits on its row's bottom
            ' edge, so row 3's rule tops the block and rows 4, 5 and 6 close each info row.
            For r = 3 To 6
                Call BorderSet(sp, r, 14, r, 34, Nothing, False, False, False, True)
            Next
            ' The column arguments 13, 20, 27 and 34 fall on the edges of the three 7-column info
            ' blocks. Moving or widening a block means changing these as well.
            Call BorderSet(sp, 4, 1, 6, 13, Nothing, False, False, True, False)
            Call BorderSet(sp, 4, 1, 6, 20, Nothing, False, False, True, False)
            Call BorderSet(sp, 4, 1, 6, 27, Nothing, False, False, True, False)
            Call BorderSet(sp, 4, 1, 6, 34, Nothing, False, False, True, False)

            '==================================================================================================
            'Row 8 ~

            '1. 통증 유무
            CellSet(.Cells(8, 1), "1.통증 유무", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The section title spans columns 1-36, the whole content width, so nothing else can
            ' be placed on row 8.
            .AddSpanCell(8, 1, 1, 36)

            ' Presence choices on row 9: mark 통증유 at column 3 with 유 over 4-8, mark 통증무 at 9 with
            ' 무 over 11-15, and mark 측정불가 at 16 with its bracketed caption over 17-19.
            DataCellSet(.Cells(9, 3), "통증유", 3, 2, Nothing, False)
            CellSet(.Cells(9, 4), "유", 1, 2, Nothing)
            .AddSpanCell(9, 4, 1, 5)
            DataCellSet(.Cells(9, 9), "통증무", 2, 2, Nothing, False)
            CellSet(.Cells(9, 11), "무", 1, 2, Nothing)
            .AddSpanCell(9, 11, 1, 5)

            DataCellSet(.Cells(9, 16), "측정불가", 2, 2, Nothing, False)
            CellSet(.Cells(9, 17), "측정불가 (", 1, 2, Nothing)
            .AddSpanCell(9, 17, 1, 3)
            ' The free text spans 21-34 and the closing bracket sits at column 35. Column 20 and
            ' column 36 stay empty on this row.
            DataCellSet(.Cells(9, 21), "측정불가텍스트", 1, 2, Nothing, False)
            .AddSpanCell(9, 21, 1, 14)
            CellSet(.Cells(9, 35), ")", 1, 2, Nothing)

            '2. 통증 강도
            CellSet(.Cells(11, 1), "2.통증 강도", 1, 2, New Font("돋움", 9, FontStyle.Bold))
            ' The title spans columns 1-30 of row 11. Row 11 carries nothing else.
            .AddSpanCell(11, 1, 1, 30)

            ' Without an explanation, caption and blank explanation share row 13 (columns 2-10 and
            ' 12-29). With one, the caption moves up to row 12, and the explanation takes row 13
            ' over columns 2-29. Either way, row 13 must stay clear of column 31, where the score
            ' caption starts.
            If VASexp = "" Then

                CellSet(.Cells(13, 2), C1Base, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(13, 2, 1, 9)
                CellSet(.Cells(13, 12), VASexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(13, 12, 1, 18)

            Else

                CellSet(.Cells(12, 2), C1Base, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                ' With an explanation, the caption on row 12 spans columns 2-31. Row 12 holds
                ' nothing else, so the wider span cannot meet the score caption, which sits on row
                ' 13.
                .AddSpanCell(12, 2, 1, 30)
                CellSet(.Cells(13, 2), VASexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(13, 2, 1, 28)

            End If

            ' The score caption spans columns 31-34 and its value spans 35-36 on the same row as
            ' the explanation.
            CellSet(.Cells(13, 31), C1Score, 3, 2, New Font("돋움", 8, FontStyle.Bold))
            .AddSpanCell(13, 31, 1, 4)
            DataCellSet(.Cells(13, 35), "VASscore", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(13, 35, 1, 2)
            ' This word is printed for either tool. In the banded layout it covers columns 2-5,
            ' just before the first band at column 6.
            CellSet(.Cells(15, 2), "통증없음", 2, 2, Nothing)
            .AddSpanCell(15, 2, 2, 4)

            ' Tool is compared with "VAS" as an exact, case-sensitive string, since binary
            ' comparison is the VB default. A bl_myung of "vas" or "VAS " therefore gets the
            ' banded layout. The VAS branch puts three anchor words at columns 2, 17 and 32, which
            ' are both ends and the middle of the 0-10 ruler. The other branch prints ranged bands
            ' over columns 6-13, 15-22 and 24-34.
            If Tool = "VAS" Then

                CellSet(.Cells(15, 17), "중간통증", 2, 2, Nothing)
                ' Each anchor word is centred over its number. 통증없음 over columns 2-5 centres on
                ' 3.5, the middle of 0 at 3-4. 중간통증 over 17-20 centres on 18.5, the middle of 5 at
                ' 18-19. 심한통증 over 32-35 centres on 33.5, the middle of 10 at 33-34.
                .AddSpanCell(15, 17, 2, 4)
                CellSet(.Cells(15, 32), "심한통증", 2, 2, Nothing)
                .AddSpanCell(15, 32, 2, 4)

            Else

                CellSet(.Cells(15, 6), "경미한통증(1~3)", 2, 2, Nothing)
                ' Each band covers exactly the numbers in its range. Columns 6-13 run from 1 (at
                ' 6) to the end of 3 (at 12-13). Columns 15-22 cover 4, 5 and 6 (at 15, 18 and
                ' 21-22). Columns 24-34 cover 7 through 10.
                .AddSpanCell(15, 6, 2, 8)

                CellSet(.Cells(15, 15), "중간통증(4~6)", 2, 2, Nothing)
                .AddSpanCell(15, 15, 2, 8)

                CellSet(.Cells(15, 24), "심한통증(7~10)", 2, 2, Nothing)
                .AddSpanCell(15, 24, 2, 11)

            End If

            ' Number n sits at column 3 + 3n, spanning two columns. For example, 7 is at column 24
            ' and 10 at column 33. Marks on row 20 and the border groups below use the same
            ' columns.
            CellSet(.Cells(19, 3), "0", 2, 2, Nothing)
            .AddSpanCell(19, 3, 1, 2)
            CellSet(.Cells(19, 6), "1", 2, 2, Nothing)
            .AddSpanCell(19, 6, 1, 2)
            CellSet(.Cells(19, 9), "2", 2, 2, Nothing)
            .AddSpanCell(19, 9, 1, 2)
            CellSet(.Cells(19, 12), "3", 2, 2, Nothing)
            .AddSpanCell(19, 12, 1, 2)
            CellSet(.Cells(19, 15), "4", 2, 2, Nothing)
            .AddSpanCell(19, 15, 1, 2)
            CellSet(.Cells(19, 18), "5", 2, 2, Nothing)
            .AddSpanCell(19, 18, 1, 2)
            CellSet(.Cells(19, 21), "6", 2, 2, Nothing)
            .AddSpanCell(19, 21, 1, 2)
            CellSet(.Cells(19, 24), "7", 2, 2, Nothing)
            .AddSpanCell(19, 24, 1, 2)
            CellSet(.Cells(19, 27), "8", 2, 2, Nothing)
            .AddSpanCell(19, 27, 1, 2)
            CellSet(.Cells(19, 30), "9", 2, 2, Nothing)
            .AddSpanCell(19, 30, 1, 2)
            ' 10 is the only two-digit number. Its span 33-34 ends one column before the ruler
            ' rule ends at column 35.
            CellSet(.Cells(19, 33), "10", 2, 2, Nothing)
            .AddSpanCell(19, 33, 1, 2)

            ' Keys VAS0 to VAS10 match the number printed above them. Each mark spans rows 20-21
            ' and two columns at 3 + 3n.
            DataCellSet(.Cells(20, 3), "VAS0", 2, 2, Nothing, False)
            .AddSpanCell(20, 3, 2, 2)
            DataCellSet(.Cells(20, 6), "VAS1", 2, 2, Nothing, False)
            .AddSpanCell(20, 6, 2, 2)
            DataCellSet(.Cells(20, 9), "VAS2", 2, 2, Nothing, False)
            .AddSpanCell(20, 9, 2, 2)
            DataCellSet(.Cells(20, 12), "VAS3", 2, 2, Nothing, False)
            .AddSpanCell(20, 12, 2, 2)
            DataCellSet(.Cells(20, 15), "VAS4", 2, 2, Nothing, False)
            .AddSpanCell(20, 15, 2, 2)
            DataCellSet(.Cells(20, 18), "VAS5", 2, 2, Nothing, False)
            .AddSpanCell(20, 18, 2, 2)
            DataCellSet(.Cells(20, 21), "VAS6", 2, 2, Nothing, False)
            .AddSpanCell(20, 21, 2, 2)
            DataCellSet(.Cells(20, 24), "VAS7", 2, 2, Nothing, False)
            .AddSpanCell(20, 24, 2, 2)
            DataCellSet(.Cells(20, 27), "VAS8", 2, 2, Nothing, False)
            .AddSpanCell(20, 27, 2, 2)
            DataCellSet(.Cells(20, 30), "VAS9", 2, 2, Nothing, False)
            .AddSpanCell(20, 30, 2, 2)
            DataCellSet(.Cells(20, 33), "VAS10", 2, 2, Nothing, False)
            .AddSpanCell(20, 33, 2, 2)

            ' One horizontal rule over columns 2-35 forms the ruler line. The calls that follow
            ' put tick marks at each number column, 3 to 33 in steps of 3.
            Call BorderSet(sp, 17, 2, 17, 35, Nothing, False, False, False, True)
            Call BorderSet(sp, 17, 1, 18, 3, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 6, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 9, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 12, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 15, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 18, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 21, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 24, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 27, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 30, Nothing, False, False, True, False)
            Call BorderSet(sp, 17, 1, 18, 33, Nothing, False, False, True, False)

            ' Each block of five calls boxes one number and its mark at columns 3 + 3n and 4 + 3n.
            ' Adding, removing or moving a scale point means changing all five calls.
            Call BorderSet(sp, 18, 3, 18, 4, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 3, 19, 4, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 3, 21, 4, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 2, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 4, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 6, 18, 7, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 6, 19, 7, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 6, 21, 7, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 5, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 7, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 9, 18, 10, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 9, 19, 10, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 9, 21, 10, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 8, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 10, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 12, 18, 13, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 12, 19, 13, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 12, 21, 13, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 11, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 13, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 15, 18, 16, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 15, 19, 16, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 15, 21, 16, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 14, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 16, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 18, 18, 19, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 18, 19, 19, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 18, 21, 19, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 17, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 19, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 21, 18, 22, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 21, 19, 22, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 21, 21, 22, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 20, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 22, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 24, 18, 25, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 24, 19, 25, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 24, 21, 25, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 23, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 25, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 27, 18, 28, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 27, 19, 28, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 27, 21, 28, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 26, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 28, Nothing, False, False, True, False)

            Call BorderSet(sp, 18, 30, 18, 31, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 30, 19, 31, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 30, 21, 31, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 29, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 31, Nothing, False, False, True, False)

            ' For n = 10 the same pattern gives columns 33-34, with sides at columns 32 and 34.
            ' Column 34 is the rightmost column any scale box reaches.
            Call BorderSet(sp, 18, 33, 18, 34, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 33, 19, 34, Nothing, False, False, False, True)
            Call BorderSet(sp, 21, 33, 21, 34, Nothing, False, False, False, True)
            Call BorderSet(sp, 19, 1, 21, 32, Nothing, False, False, True, False)
            Call BorderSet(sp, 19, 1, 21, 34, Nothing, False, False, True, False)

            ' This follows the same header rule as the VAS intensity section. Without an
            ' explanation, the title and the blank text share row 24. With one, the title goes to
            ' row 23, and the explanation takes row 24 over columns 2-23, ending before the step
            ' caption at column 25.
            If FPSexp = "" Then

                ' In the one-row form, the title spans columns 2-8 and the blank explanation spans
                ' 10-23. Both end before the step caption at column 25, and column 9 stays empty.
                CellSet(.Cells(24, 2), "2) FPS(Faces Pain Scale)", 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(24, 2, 1, 7)
                CellSet(.Cells(24, 10), FPSexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(24, 10, 1, 14)

            Else

                CellSet(.Cells(23, 2), "2) FPS(Faces Pain Scale)", 1, 2, New Font("돋움", 8, FontStyle.Bold))
                ' The title row 23 spans columns 2-31, the same width as the VAS caption on row
                ' 12.
                .AddSpanCell(23, 2, 1, 30)
                CellSet(.Cells(24, 2), FPSexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(24, 2, 1, 22)

            End If

            ' Row 24 right side: step caption 25-28, step value 29-30, score caption 31-34, score
            ' value 35-36.
            CellSet(.Cells(24, 25), "FPS 단계 :", 3, 2, New Font("돋움", 8, FontStyle.Bold))
            .AddSpanCell(24, 25, 1, 4)
            DataCellSet(.Cells(24, 29), "FPSstep", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(24, 29, 1, 2)
            CellSet(.Cells(24, 31), "FPS 점수 :", 3, 2, New Font("돋움", 8, FontStyle.Bold))
            .AddSpanCell(24, 31, 1, 4)
            DataCellSet(.Cells(24, 35), "FPSscore", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(24, 35, 1, 2)

            'FPS
            'Row 25~32
            ImgCellset(.Cells(25, 1), "FPS0", 2, 2)
            .AddSpanCell(25, 1, 5, 6)
            ImgCellset(.Cells(25, 7), "FPS1", 2, 2)
            .AddSpanCell(25, 7, 5, 6)
            ImgCellset(.Cells(25, 13), "FPS2", 2, 2)
            .AddSpanCell(25, 13, 5, 6)
            ImgCellset(.Cells(25, 19), "FPS3", 2, 2)
            .AddSpanCell(25, 19, 5, 6)
            ImgCellset(.Cells(25, 25), "FPS4", 2, 2)
            .AddSpanCell(25, 25, 5, 6)
            ImgCellset(.Cells(25, 31), "FPS5", 2, 2)
            .AddSpanCell(25, 31, 5, 6)


            ' VASStep comes from the bl_etc1 of a C1_1 row. It is "2" when baselist has neither C1
            ' nor C1_1, and "" when C1 exists without C1_1. Only the exact string "1" numbers the
            ' faces 0 to 5. Any other value numbers them at twice the face index (0, 2, 4, 6, 8,
            ' 10), so the fourth face (index 3) prints 3 in one branch and 6 in the other.
            If VASStep = "1" Then

                ' Each face column holds its caption on row 30, its number on row 31 and a two-row
                ' keyed mark on rows 32-33, all six columns wide.
                CellSet(.Cells(30, 1), "통증이 없음", 2, 2, Nothing)
                .AddSpanCell(30, 1, 1, 6)
                CellSet(.Cells(31, 1), "0", 2, 2, Nothing)
                .AddSpanCell(31, 1, 1, 6)
                ' The mark keys FPS00 to FPS55 are the same in both branches; only the number on
                ' row 31 changes. Whatever is loaded into key FPS33 therefore sits under 3 here
                ' and under 6 in the other branch.
                DataCellSet(.Cells(32, 1), "FPS00", 2, 2, Nothing, False)
                .AddSpanCell(32, 1, 2, 6)

                CellSet(.Cells(30, 7), "조금 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 7, 1, 6)
                CellSet(.Cells(31, 7), "1", 2, 2, Nothing)
                .AddSpanCell(31, 7, 1, 6)
                DataCellSet(.Cells(32, 7), "FPS11", 2, 2, Nothing, False)
                .AddSpanCell(32, 7, 2, 6)

                CellSet(.Cells(30, 13), "아프다", 2, 2, Nothing)
                .AddSpanCell(30, 13, 1, 6)
                CellSet(.Cells(31, 13), "2", 2, 2, Nothing)
                .AddSpanCell(31, 13, 1, 6)
                DataCellSet(.Cells(32, 13), "FPS22", 2, 2, Nothing, False)
                .AddSpanCell(32, 13, 2, 6)

                CellSet(.Cells(30, 19), "많이 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 19, 1, 6)
                CellSet(.Cells(31, 19), "3", 2, 2, Nothing)
                .AddSpanCell(31, 19, 1, 6)
                DataCellSet(.Cells(32, 19), "FPS33", 2, 2, Nothing, False)
                .AddSpanCell(32, 19, 2, 6)

                CellSet(.Cells(30, 25), "매우 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 25, 1, 6)
                CellSet(.Cells(31, 25), "4", 2, 2, Nothing)
                .AddSpanCell(31, 25, 1, 6)
                DataCellSet(.Cells(32, 25), "FPS44", 2, 2, Nothing, False)
                .AddSpanCell(32, 25, 2, 6)

                ' The longest face caption gets a smaller regular font so that it fits its
                ' 6-column span.
                CellSet(.Cells(30, 31), "가장 심한정도로 아프다", 2, 2, New Font("돋움", 8, FontStyle.Regular))
                .AddSpanCell(30, 31, 1, 6)
                CellSet(.Cells(31, 31), "5", 2, 2, Nothing)
                .AddSpanCell(31, 31, 1, 6)
                DataCellSet(.Cells(32, 31), "FPS55", 2, 2, Nothing, False)
                .AddSpanCell(32, 31, 2, 6)

            Else

                ' Apart from the numbers on row 31, this branch repeats the one above cell for
                ' cell. Any change to a caption, span or key must be made in both branches.
                CellSet(.Cells(30, 1), "통증이 없음", 2, 2, Nothing)
                .AddSpanCell(30, 1, 1, 6)
                CellSet(.Cells(31, 1), "0", 2, 2, Nothing)
                .AddSpanCell(31, 1, 1, 6)
                DataCellSet(.Cells(32, 1), "FPS00", 2, 2, Nothing, False)
                .AddSpanCell(32, 1, 2, 6)

                CellSet(.Cells(30, 7), "조금 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 7, 1, 6)
                CellSet(.Cells(31, 7), "2", 2, 2, Nothing)
                .AddSpanCell(31, 7, 1, 6)
                DataCellSet(.Cells(32, 7), "FPS11", 2, 2, Nothing, False)
                .AddSpanCell(32, 7, 2, 6)

                CellSet(.Cells(30, 13), "아프다", 2, 2, Nothing)
                .AddSpanCell(30, 13, 1, 6)
                CellSet(.Cells(31, 13), "4", 2, 2, Nothing)
                .AddSpanCell(31, 13, 1, 6)
                DataCellSet(.Cells(32, 13), "FPS22", 2, 2, Nothing, False)
                .AddSpanCell(32, 13, 2, 6)

                CellSet(.Cells(30, 19), "많이 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 19, 1, 6)
                CellSet(.Cells(31, 19), "6", 2, 2, Nothing)
                .AddSpanCell(31, 19, 1, 6)
                DataCellSet(.Cells(32, 19), "FPS33", 2, 2, Nothing, False)
                .AddSpanCell(32, 19, 2, 6)

                CellSet(.Cells(30, 25), "매우 아프다", 2, 2, Nothing)
                .AddSpanCell(30, 25, 1, 6)
                CellSet(.Cells(31, 25), "8", 2, 2, Nothing)
                .AddSpanCell(31, 25, 1, 6)
                DataCellSet(.Cells(32, 25), "FPS44", 2, 2, Nothing, False)
                .AddSpanCell(32, 25, 2, 6)

                CellSet(.Cells(30, 31), "가장 심한정도로 아프다", 2, 2, New Font("돋움", 8, FontStyle.Regular))
                .AddSpanCell(30, 31, 1, 6)
                CellSet(.Cells(31, 31), "10", 2, 2, Nothing)
                .AddSpanCell(31, 31, 1, 6)
                DataCellSet(.Cells(32, 31), "FPS55", 2, 2, Nothing, False)
                .AddSpanCell(32, 31, 2, 6)

            End If

            ' Vertical dividers at columns 6, 12, 18, 24 and 30 separate the 6-column face slots.
            ' They must move if the face width changes.
            Call BorderSet(sp, 24, 1, 24, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 29, 1, 29, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 30, 1, 30, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 31, 1, 31, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 33, 1, 33, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 25, 1, 33, 6, Nothing, False, False, True, False)
            Call BorderSet(sp, 25, 1, 33, 12, Nothing, False, False, True, False)
            Call BorderSet(sp, 25, 1, 33, 18, Nothing, False, False, True, False)
            Call BorderSet(sp, 25, 1, 33, 24, Nothing, False, False, True, False)
            Call BorderSet(sp, 25, 1, 33, 30, Nothing, False, False, True, False)

            '3. FLACC
            If FLACCexp = "" Then

                ' In the one-row form, the title spans columns 2-12 and the blank explanation
                ' spans 13-29. With an explanation, the title moves to row 35 over columns 2-31,
                ' and the text takes row 36 over columns 2-29. Both forms end before the score
                ' caption at column 31.
                CellSet(.Cells(36, 2), "3) FLACC(Face Legs Activity Cry Consolability)", 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(36, 2, 1, 11)
                CellSet(.Cells(36, 13), FLACCexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(36, 13, 1, 17)

            Else

                CellSet(.Cells(35, 2), "3) FLACC(Face Legs Activity Cry Consolability)", 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(35, 2, 1, 30)
                CellSet(.Cells(36, 2), FLACCexp, 1, 2, New Font("돋움", 8, FontStyle.Bold))
                .AddSpanCell(36, 2, 1, 28)

            End If

            ' All three score values sit in columns 35-36, on rows 13, 24 and 36. Each follows a
            ' 4-column caption at columns 31-34.
            CellSet(.Cells(36, 31), "FLACC 점수 :", 3, 2, New Font("돋움", 8, FontStyle.Bold))
            .AddSpanCell(36, 31, 1, 4)
            DataCellSet(.Cells(36, 35), "FLACCscore", 1, 2, New Font("돋움", 9, FontStyle.Bold), False)
            .AddSpanCell(36, 35, 1, 2)

            ' Table columns: item 1-6, description 7-30, score 31-33, selection 34-36. Every row
            ' below uses these spans.
            CellSet(.Cells(37, 1), "항 목", 2, 2, Nothing)
            ' Each table header cell spans two rows, 37-38. The rule on row 38 then separates the
            ' header from the first item.
            .AddSpanCell(37, 1, 2, 6)
            CellSet(.Cells(37, 7), "내 용", 2, 2, Nothing)
            .AddSpanCell(37, 7, 2, 24)
            CellSet(.Cells(37, 31), "점 수", 2, 2, Nothing)
            .AddSpanCell(37, 31, 2, 3)
            CellSet(.Cells(37, 34), "선 택", 2, 2, Nothing)
            .AddSpanCell(37, 34, 2, 3)

            '얼굴(Face)
            CellSet(.Cells(39, 1), "얼굴(Face)", 2, 2, Nothing)
            ' Item k, counted from 0, starts at row 39 + 3k and spans three rows, one for each
            ' score 0 to 2. Face is k = 0, at rows 39-41.
            .AddSpanCell(39, 1, 3, 6)
            CellSet(.Cells(39, 7), "특별한 표정이 없거나 웃음", 1, 2, Nothing)
            .AddSpanCell(39, 7, 1, 24)
            CellSet(.Cells(40, 7), "가끔 얼굴을 찡그림, 눈살을 찌푸림, 움츠림, 무관심함", 1, 2, Nothing)
            .AddSpanCell(40, 7, 1, 24)
            CellSet(.Cells(41, 7), "자주 또는 지속적인 턱의 떨림, 이를 악물고 있음", 1, 2, Nothing)
            .AddSpanCell(41, 7, 1, 24)

            ' Scores 0, 1 and 2 sit in columns 31-33, on the same rows as the descriptions they
            ' grade.
            CellSet(.Cells(39, 31), "0", 2, 2, Nothing)
            .AddSpanCell(39, 31, 1, 3)
            CellSet(.Cells(40, 31), "1", 2, 2, Nothing)
            .AddSpanCell(40, 31, 1, 3)
            CellSet(.Cells(41, 31), "2", 2, 2, Nothing)
            .AddSpanCell(41, 31, 1, 3)

            ' Selection keys are FLACC plus an item letter plus the score. Consolability uses "cc"
            ' so that its keys stay distinct from Cry's "c".
            DataCellSet(.Cells(39, 34), "FLACCf0", 2, 2, Nothing, False)
            .AddSpanCell(39, 34, 1, 3)
            DataCellSet(.Cells(40, 34), "FLACCf1", 2, 2, Nothing, False)
            .AddSpanCell(40, 34, 1, 3)
            DataCellSet(.Cells(41, 34), "FLACCf2", 2, 2, Nothing, False)
            .AddSpanCell(41, 34, 1, 3)

            '다리(Legs)
            CellSet(.Cells(42, 1), "다리(Legs)", 2, 2, Nothing)
            ' Legs is item 1, so it starts at row 39 + 3 = 42.
            .AddSpanCell(42, 1, 3, 6)
            CellSet(.Cells(42, 7), "정상 자세 또는 이완됨", 1, 2, Nothing)
            .AddSpanCell(42, 7, 1, 24)
            CellSet(.Cells(43, 7), "불안함, 거북함, 긴장됨", 1, 2, Nothing)
            .AddSpanCell(43, 7, 1, 24)
            CellSet(.Cells(44, 7), "발로 차거나 다리를 끌어올림", 1, 2, Nothing)
            .AddSpanCell(44, 7, 1, 24)

            CellSet(.Cells(42, 31), "0", 2, 2, Nothing)
            .AddSpanCell(42, 31, 1, 3)
            CellSet(.Cells(43, 31), "1", 2, 2, Nothing)
            .AddSpanCell(43, 31, 1, 3)
            CellSet(.Cells(44, 31), "2", 2, 2, Nothing)
            .AddSpanCell(44, 31, 1, 3)

            DataCellSet(.Cells(42, 34), "FLACCl0", 2, 2, Nothing, False)
            .AddSpanCell(42, 34, 1, 3)
            DataCellSet(.Cells(43, 34), "FLACCl1", 2, 2, Nothing, False)
            .AddSpanCell(43, 34, 1, 3)
            DataCellSet(.Cells(44, 34), "FLACCl2", 2, 2, Nothing, False)
            .AddSpanCell(44, 34, 1, 3)

            '활동(Activity)
            CellSet(.Cells(45, 1), "활동(Activity)", 2, 2, Nothing)
            ' Activity is item 2, so it starts at row 39 + 6 = 45.
            .AddSpanCell(45, 1, 3, 6)
            CellSet(.Cells(45, 7), "조용히 누워있거나 정상자세, 쉽게 움직임", 1, 2, Nothing)
            .AddSpanCell(45, 7, 1, 24)
            CellSet(.Cells(46, 7), "꿈틀댐, 몸을 앞뒤로 뒤척거림, 긴장됨", 1, 2, Nothing)
            .AddSpanCell(46, 7, 1, 24)
            CellSet(.Cells(47, 7), "몸을 구부리고 뻣뻣함, 또는 경련", 1, 2, Nothing)
            .AddSpanCell(47, 7, 1, 24)

            CellSet(.Cells(45, 31), "0", 2, 2, Nothing)
            .AddSpanCell(45, 31, 1, 3)
            CellSet(.Cells(46, 31), "1", 2, 2, Nothing)
            .AddSpanCell(46, 31, 1, 3)
            CellSet(.Cells(47, 31), "2", 2, 2, Nothing)
            .AddSpanCell(47, 31, 1, 3)

            DataCellSet(.Cells(45, 34), "FLACCa0", 2, 2, Nothing, False)
            .AddSpanCell(45, 34, 1, 3)
            DataCellSet(.Cells(46, 34), "FLACCa1", 2, 2, Nothing, False)
            .AddSpanCell(46, 34, 1, 3)
            DataCellSet(.Cells(47, 34), "FLACCa2", 2, 2, Nothing, False)
            .AddSpanCell(47, 34, 1, 3)

            '울음(Cry)
            CellSet(.Cells(48, 1), "울음(Cry)", 2, 2, Nothing)
            ' Cry is item 3, so it starts at row 39 + 9 = 48.
            .AddSpanCell(48, 1, 3, 6)
            CellSet(.Cells(48, 7), "울지 않음", 1, 2, Nothing)
            .AddSpanCell(48, 7, 1, 24)
            CellSet(.Cells(49, 7), "끙끙댐, 흐느낌 또는 훌쩍댐", 1, 2, Nothing)
            .AddSpanCell(49, 7, 1, 24)
            CellSet(.Cells(50, 7), "지속적인 울음, 소리침, 흐느낌, 잦은 불편감 호소", 1, 2, Nothing)
            .AddSpanCell(50, 7, 1, 24)

            CellSet(.Cells(48, 31), "0", 2, 2, Nothing)
            .AddSpanCell(48, 31, 1, 3)
            CellSet(.Cells(49, 31), "1", 2, 2, Nothing)
            .AddSpanCell(49, 31, 1, 3)
            CellSet(.Cells(50, 31), "2", 2, 2, Nothing)
            .AddSpanCell(50, 31, 1, 3)

            DataCellSet(.Cells(48, 34), "FLACCc0", 2, 2, Nothing, False)
            .AddSpanCell(48, 34, 1, 3)
            DataCellSet(.Cells(49, 34), "FLACCc1", 2, 2, Nothing, False)
            .AddSpanCell(49, 34, 1, 3)
            DataCellSet(.Cells(50, 34), "FLACCc2", 2, 2, Nothing, False)
            .AddSpanCell(50, 34, 1, 3)

            '마음의 안정(Consolability)
            CellSet(.Cells(51, 1), "마음의 안정도" & vbCrLf & "(Consolability)", 2, 2, Nothing)
            .AddSpanCell(51, 1, 3, 6)

            sc = New FarPoint.Win.Spread.CellType.TextCellType
            sc.Multiline = True
            sc.WordWrap = True
            ' Without a multiline, word-wrapping text cell type, the line break in this label
            ' would not show within the cell.
            .Cells(51, 1).CellType = sc

            ' Consolability is item 4, so it starts at row 39 + 12 = 51, and its descriptions fill
            ' rows 51-53. Row 53 is the last table row inside the page 1 frame.
            CellSet(.Cells(51, 7), "이완됨", 1, 2, Nothing)
            .AddSpanCell(51, 7, 1, 24)
            ' The longest description gets a 7-point font so that it fits the 24-column span on
            ' one row.
            CellSet(.Cells(52, 7), "가끔 안아주거나 접촉을 하여 안심시키는것이 필요함. 관심을 다른 곳으로 돌리기 위해 대화가 필요함", 1, 2, New Font("돋움", 7, FontStyle.Regular))
            .AddSpanCell(52, 7, 1, 24)
            CellSet(.Cells(53, 7), "안정되기 어려움", 1, 2, Nothing)
            .AddSpanCell(53, 7, 1, 24)

            CellSet(.Cells(51, 31), "0", 2, 2, Nothing)
            .AddSpanCell(51, 31, 1, 3)
            CellSet(.Cells(52, 31), "1", 2, 2, Nothing)
            .AddSpanCell(52, 31, 1, 3)
            CellSet(.Cells(53, 31), "2", 2, 2, Nothing)
            .AddSpanCell(53, 31, 1, 3)

            DataCellSet(.Cells(51, 34), "FLACCcc0", 2, 2, Nothing, False)
            .AddSpanCell(51, 34, 1, 3)
            DataCellSet(.Cells(52, 34), "FLACCcc1", 2, 2, Nothing, False)
            .AddSpanCell(52, 34, 1, 3)
            DataCellSet(.Cells(53, 34), "FLACCcc2", 2, 2, Nothing, False)
            .AddSpanCell(53, 34, 1, 3)

            ' Page markers are written only when printing, on row 55 for page 1 and row 111 for
            ' page 2.
            If Print = True Then
                ' The Page1 marker spans columns 18-20 of row 55. It lies between the page 1
                ' frame, which ends at row 53, and the page 2 rule on row 56.
                CellSet(.Cells(55, 18), "- Page1 -", 2, 2, Nothing)
                .AddSpanCell(55, 18, 1, 3)
            End If

            ' Full-width rules close off the header block, the presence section, the FLACC title
            ' and each 3-row FLACC item at rows 41, 44, 47, 50 and 53.
            Call BorderSet(sp, 7, 1, 7, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 10, 1, 10, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 36, 1, 36, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 38, 1, 38, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 41, 1, 41, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 44, 1, 44, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 47, 1, 47, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 50, 1, 50, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 53, 1, 53, 36, Nothing, False, False, False, True)

            ' Rules between score rows within one item start at column 6 rather than 1, so they
            ' don't cut through the item name merged over three rows.
            Call BorderSet(sp, 39, 6, 39, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 40, 6, 40, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 42, 6, 42, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 43, 6, 43, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 45, 6, 45, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 46, 6, 46, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 48, 6, 48, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 49, 6, 49, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 51, 6, 51, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 52, 6, 52, 36, Nothing, False, False, False, True)

            ' These calls draw the frame around rows 8-53 and the table's column dividers at 6, 30
            ' and 33. The dividers must match the column spans listed for the table header.
            Call BorderSet(sp, 8, 1, 53, 1, Nothing, True, False, False, False)
            Call BorderSet(sp, 37, 1, 53, 6, Nothing, False, False, True, False)
            Call BorderSet(sp, 37, 1, 53, 30, Nothing, False, False, True, False)
            Call BorderSet(sp, 37, 1, 53, 33, Nothing, False, False, True, False)
            Call BorderSet(sp, 8, 1, 53, 36, Nothing, False, False, True, False)

            ' Page 2 content starts here. Its section titles use the 굴림 font, while page 1
            ' headings use 돋움.
            CellSet(.Cells(57, 1), "3. 통증 위치", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(57, 1, 1, 35)

            ' From here on, each choice is a keyed mark cell at column c with its caption at c +
            ' 1. An "other" choice is followed by a keyed free-text cell between literal brackets.
            DataCellSet(.Cells(59, 2), "위치1", 2, 2, Nothing, False)
            CellSet(.Cells(59, 3), "허리", 1, 2, Nothing)
            .AddSpanCell(59, 3, 1, 3)

            DataCellSet(.Cells(59, 6), "위치2", 2, 2, Nothing, False)
            CellSet(.Cells(59, 7), "무릎", 1, 2, Nothing)
            .AddSpanCell(59, 7, 1, 3)

            DataCellSet(.Cells(59, 10), "위치3", 2, 2, Nothing, False)
            CellSet(.Cells(59, 11), "복부", 1, 2, Nothing)
            .AddSpanCell(59, 11, 1, 3)

            DataCellSet(.Cells(59, 14), "위치4", 2, 2, Nothing, False)
            CellSet(.Cells(59, 15), "전신", 1, 2, Nothing)
            .AddSpanCell(59, 15, 1, 3)

            DataCellSet(.Cells(59, 18), "위치5", 2, 2, Nothing, False)
            CellSet(.Cells(59, 19), "기타 (", 1, 2, Nothing)
            .AddSpanCell(59, 19, 1, 2)
            DataCellSet(.Cells(59, 21), "위치텍스트", 1, 2, Nothing, False)
            .AddSpanCell(59, 21, 1, 15)
            CellSet(.Cells(59, 36), ")", 1, 2, Nothing)

            CellSet(.Cells(61, 1), "4. 통증 양상", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(61, 1, 1, 35)
            ' The 양상 marks form a grid of six per row. Key n goes to row 63 + 2 × ((n - 1) \ 6)
            ' and column 2 + 6 × ((n - 1) Mod 6). For example, 양상9 lands on row 65, column 14.
            DataCellSet(.Cells(63, 2), "양상1", 2, 2, Nothing, False)
            CellSet(.Cells(63, 3), "욱신욱신하다", 1, 2, Nothing)
            .AddSpanCell(63, 3, 1, 4)

            DataCellSet(.Cells(63, 8), "양상2", 2, 2, Nothing, False)
            CellSet(.Cells(63, 9), "쑤시다", 1, 2, Nothing)
            .AddSpanCell(63, 9, 1, 4)

            DataCellSet(.Cells(63, 14), "양상3", 2, 2, Nothing, False)
            CellSet(.Cells(63, 15), "결리다", 1, 2, Nothing)
            .AddSpanCell(63, 15, 1, 4)

            DataCellSet(.Cells(63, 20), "양상4", 2, 2, Nothing, False)
            CellSet(.Cells(63, 21), "쓰리다", 1, 2, Nothing)
            .AddSpanCell(63, 21, 1, 4)

            DataCellSet(.Cells(63, 26), "양상5", 2, 2, Nothing, False)
            CellSet(.Cells(63, 27), "저리다", 1, 2, Nothing)
            .AddSpanCell(63, 27, 1, 4)

            DataCellSet(.Cells(63, 32), "양상6", 2, 2, Nothing, False)
            CellSet(.Cells(63, 33), "타는듯하다", 1, 2, Nothing)
            .AddSpanCell(63, 33, 1, 4)

            DataCellSet(.Cells(65, 2), "양상7", 2, 2, Nothing, False)
            CellSet(.Cells(65, 3), "찌르는듯하다", 1, 2, Nothing)
            .AddSpanCell(65, 3, 1, 4)

            DataCellSet(.Cells(65, 8), "양상8", 2, 2, Nothing, False)
            CellSet(.Cells(65, 9), "뻐근하다", 1, 2, Nothing)
            .AddSpanCell(65, 9, 1, 4)

            DataCellSet(.Cells(65, 14), "양상9", 2, 2, Nothing, False)
            CellSet(.Cells(65, 15), "베인듯하다", 1, 2, Nothing)
            .AddSpanCell(65, 15, 1, 4)

            DataCellSet(.Cells(65, 20), "양상10", 2, 2, Nothing, False)
            CellSet(.Cells(65, 21), "묵직하다", 1, 2, Nothing)
            .AddSpanCell(65, 21, 1, 4)

            DataCellSet(.Cells(65, 26), "양상11", 2, 2, Nothing, False)
            CellSet(.Cells(65, 27), "따끔하다", 1, 2, Nothing)
            .AddSpanCell(65, 27, 1, 4)

            DataCellSet(.Cells(65, 32), "양상12", 2, 2, Nothing, False)
            CellSet(.Cells(65, 33), "화끈거리다", 1, 2, Nothing)
            .AddSpanCell(65, 33, 1, 4)

            ' The third row of the grid holds only two choices: 양상13 at column 2 and the "other"
            ' mark 양상14 at column 8.
            DataCellSet(.Cells(67, 2), "양상13", 2, 2, Nothing, False)
            CellSet(.Cells(67, 3), "표현못함", 1, 2, Nothing)
            .AddSpanCell(67, 3, 1, 4)

            DataCellSet(.Cells(67, 8), "양상14", 2, 2, Nothing, False)
            CellSet(.Cells(67, 9), "기타 (", 1, 2, Nothing)
            .AddSpanCell(67, 9, 1, 2)
            ' The free text spans columns 11-24, and the closing bracket sits at column 25.
            DataCellSet(.Cells(67, 11), "양상텍스트", 1, 2, Nothing, False)
            .AddSpanCell(67, 11, 1, 14)
            CellSet(.Cells(67, 25), ")", 1, 2, Nothing)

            CellSet(.Cells(69, 1), "5. 통증 빈도", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(69, 1, 1, 35)

            ' 빈도 uses the same stride of 6 as 양상, with marks at columns 2, 8, 14 and 20. The
            ' "other" text spans 23-29, and its bracket sits at column 30.
            DataCellSet(.Cells(71, 2), "빈도1", 2, 2, Nothing, False)
            CellSet(.Cells(71, 3), "간헐적", 1, 2, Nothing)
            .AddSpanCell(71, 3, 1, 4)

            DataCellSet(.Cells(71, 8), "빈도2", 2, 2, Nothing, False)
            CellSet(.Cells(71, 9), "지속적", 1, 2, Nothing)
            .AddSpanCell(71, 9, 1, 4)

            DataCellSet(.Cells(71, 14), "빈도3", 2, 2, Nothing, False)
            CellSet(.Cells(71, 15), "발작적", 1, 2, Nothing)
            .AddSpanCell(71, 15, 1, 4)

            DataCellSet(.Cells(71, 20), "빈도4", 2, 2, Nothing, False)
            CellSet(.Cells(71, 21), "기타 (", 1, 2, Nothing)
            .AddSpanCell(71, 21, 1, 2)
            DataCellSet(.Cells(71, 23), "빈도텍스트", 1, 2, Nothing, False)
            .AddSpanCell(71, 23, 1, 7)
            CellSet(.Cells(71, 30), ")", 1, 2, Nothing)

            CellSet(.Cells(73, 1), "6. 통증 기간", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(73, 1, 1, 35)

            ' 기간 marks are irregular, at columns 2, 7, 12, 16, 20 and 25, because caption widths
            ' vary. The 30분~1시간 caption gets four columns, and the others get three.
            DataCellSet(.Cells(75, 2), "기간1", 2, 2, Nothing, False)
            CellSet(.Cells(75, 3), "30분이내", 1, 2, Nothing)
            .AddSpanCell(75, 3, 1, 3)

            DataCellSet(.Cells(75, 7), "기간2", 2, 2, Nothing, False)
            CellSet(.Cells(75, 8), "30분~1시간", 1, 2, Nothing)
            .AddSpanCell(75, 8, 1, 4)

            DataCellSet(.Cells(75, 12), "기간3", 2, 2, Nothing, False)
            CellSet(.Cells(75, 13), "1~2시간", 1, 2, Nothing)
            .AddSpanCell(75, 13, 1, 3)

            DataCellSet(.Cells(75, 16), "기간4", 2, 2, Nothing, False)
            CellSet(.Cells(75, 17), "3~4시간", 1, 2, Nothing)
            .AddSpanCell(75, 17, 1, 3)

            DataCellSet(.Cells(75, 20), "기간5", 2, 2, Nothing, False)
            CellSet(.Cells(75, 21), "5~10시간", 1, 2, Nothing)
            .AddSpanCell(75, 21, 1, 3)

            DataCellSet(.Cells(75, 25), "기간6", 2, 2, Nothing, False)
            CellSet(.Cells(75, 26), "기타 (", 1, 2, Nothing)
            .AddSpanCell(75, 26, 1, 2)
            ' The free-text key here is 통증텍스트, which does not follow the 기간 prefix of the marks
            ' beside it. It spans columns 29-32, and the bracket sits at column 34, leaving
            ' columns 28 and 33 empty.
            DataCellSet(.Cells(75, 29), "통증텍스트", 1, 2, Nothing, False)
            .AddSpanCell(75, 29, 1, 4)
            CellSet(.Cells(75, 34), ")", 1, 2, Nothing)

            CellSet(.Cells(77, 1), "7. 간호 중재", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(77, 1, 1, 35)

            ' Each intervention group puts a 4-column label at column 2 and marks at a stride of 6
            ' from column 7. An "other" mark goes on the next row, with its text over columns
            ' 10-19 and a bracket at column 20.
            CellSet(.Cells(79, 2), "1)피부자극법 :", 1, 2, Nothing)
            .AddSpanCell(79, 2, 1, 4)

            DataCellSet(.Cells(79, 7), "중재1_1", 2, 2, Nothing, False)
            CellSet(.Cells(79, 8), "표피마사지", 1, 2, Nothing)
            .AddSpanCell(79, 8, 1, 4)

            DataCellSet(.Cells(79, 13), "중재1_2", 2, 2, Nothing, False)
            CellSet(.Cells(79, 14), "지압/진동", 1, 2, Nothing)
            .AddSpanCell(79, 14, 1, 4)

            DataCellSet(.Cells(79, 19), "중재1_3", 2, 2, Nothing, False)
            CellSet(.Cells(79, 20), "냉/온도법", 1, 2, Nothing)
            .AddSpanCell(79, 20, 1, 4)

            DataCellSet(.Cells(79, 25), "중재1_4", 2, 2, Nothing, False)
            CellSet(.Cells(79, 26), "파스도포", 1, 2, Nothing)
            .AddSpanCell(79, 26, 1, 4)

            DataCellSet(.Cells(80, 7), "중재1_5", 2, 2, Nothing, False)
            CellSet(.Cells(80, 8), "기타 (", 1, 2, Nothing)
            .AddSpanCell(80, 8, 1, 2)
            DataCellSet(.Cells(80, 10), "중재1_텍스트", 1, 2, Nothing, False)
            .AddSpanCell(80, 10, 1, 10)
            CellSet(.Cells(80, 20), ")", 1, 2, Nothing)

            CellSet(.Cells(82, 2), "2)약물중재 :", 1, 2, Nothing)
            .AddSpanCell(82, 2, 1, 4)

            ' Drug interventions have five marks on row 82, at columns 7, 13, 19, 25 and 31, one
            ' more than the skin group's row 79.
            DataCellSet(.Cells(82, 7), "중재2_1", 2, 2, Nothing, False)
            CellSet(.Cells(82, 8), "마약성", 1, 2, Nothing)
            .AddSpanCell(82, 8, 1, 4)

            DataCellSet(.Cells(82, 13), "중재2_2", 2, 2, Nothing, False)
            CellSet(.Cells(82, 14), "비마약성", 1, 2, Nothing)
            .AddSpanCell(82, 14, 1, 4)

            DataCellSet(.Cells(82, 19), "중재2_3", 2, 2, Nothing, False)
            CellSet(.Cells(82, 20), "보조진통제", 1, 2, Nothing)
            .AddSpanCell(82, 20, 1, 4)

            DataCellSet(.Cells(82, 25), "중재2_4", 2, 2, Nothing, False)
            CellSet(.Cells(82, 26), "항우울제", 1, 2, Nothing)
            .AddSpanCell(82, 26, 1, 4)

            DataCellSet(.Cells(82, 31), "중재2_5", 2, 2, Nothing, False)
            CellSet(.Cells(82, 32), "항경련제", 1, 2, Nothing)
            .AddSpanCell(82, 32, 1, 4)

            DataCellSet(.Cells(83, 7), "중재2_6", 2, 2, Nothing, False)
            CellSet(.Cells(83, 8), "기타 (", 1, 2, Nothing)
            .AddSpanCell(83, 8, 1, 2)
            DataCellSet(.Cells(83, 10), "중재2_텍스트", 1, 2, Nothing, False)
            .AddSpanCell(83, 10, 1, 10)
            CellSet(.Cells(83, 20), ")", 1, 2, Nothing)

            CellSet(.Cells(84, 4), "- 약품 : (", 1, 2, Nothing)
            .AddSpanCell(84, 4, 1, 2)
            CellSet(.Cells(84, 6), "(", 2, 2, Nothing)
            ' The drug-name text spans columns 7-34, between the bracket at column 6 and the one
            ' at column 35.
            DataCellSet(.Cells(84, 7), "중재2_약품", 1, 2, Nothing, False)
            .AddSpanCell(84, 7, 1, 28)
            CellSet(.Cells(84, 35), ")", 2, 2, Nothing)

            CellSet(.Cells(86, 2), "3)기타 :", 1, 2, Nothing)
            .AddSpanCell(86, 2, 1, 4)
            CellSet(.Cells(86, 6), "(", 2, 2, Nothing)

            ' This text uses the same columns, 7-34, as the drug-name line. The brackets at
            ' columns 6 and 35 therefore line up on rows 84 and 86.
            DataCellSet(.Cells(86, 7), "중재기타텍스트", 1, 2, Nothing, False)
            .AddSpanCell(86, 7, 1, 28)

            CellSet(.Cells(86, 35), ")", 2, 2, Nothing)


            CellSet(.Cells(88, 1), "8. 환자 반응", 1, 2, New Font("굴림", 9, FontStyle.Bold))
            .AddSpanCell(88, 1, 1, 35)

            ' Patient response repeats the 빈도 layout: marks at columns 2, 8, 14 and 20, free text
            ' over 23-29 and a bracket at column 30.
            DataCellSet(.Cells(90, 2), "환자반응1", 2, 2, Nothing, False)
            CellSet(.Cells(90, 3), "완화", 1, 2, Nothing)
            .AddSpanCell(90, 3, 1, 4)

            DataCellSet(.Cells(90, 8), "환자반응2", 2, 2, Nothing, False)
            CellSet(.Cells(90, 9), "지속", 1, 2, Nothing)
            .AddSpanCell(90, 9, 1, 4)

            DataCellSet(.Cells(90, 14), "환자반응3", 2, 2, Nothing, False)
            CellSet(.Cells(90, 15), "악화", 1, 2, Nothing)
            .AddSpanCell(90, 15, 1, 4)

            DataCellSet(.Cells(90, 20), "환자반응4", 2, 2, Nothing, False)
            CellSet(.Cells(90, 21), "기타 (", 1, 2, Nothing)
            .AddSpanCell(90, 21, 1, 2)
            DataCellSet(.Cells(90, 23), "환자반응텍스트", 1, 2, Nothing, False)
            .AddSpanCell(90, 23, 1, 7)
            CellSet(.Cells(90, 30), ")", 1, 2, Nothing)

            ' Rules under each section title and between sections of page 2. The frame below spans
            ' rows 57-91.
            Call BorderSet(sp, 56, 1, 56, 36, Nothing, False, False, False, True)

            ' Each rule closes one section: row 60 closes 위치 (rows 57-59), row 68 closes 양상
            ' (61-67), row 72 closes 빈도, row 76 closes 기간, row 87 closes 간호 중재 (77-86) and row 91
            ' closes 환자 반응 (88-90).
            Call BorderSet(sp, 60, 1, 60, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 68, 1, 68, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 72, 1, 72, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 76, 1, 76, 36, Nothing, False, False, False, True)

            Call BorderSet(sp, 87, 1, 87, 36, Nothing, False, False, False, True)
            Call BorderSet(sp, 91, 1, 91, 36, Nothing, False, False, False, True)

            Call BorderSet(sp, 57, 1, 91, 1, Nothing, True, False, False, False)
            Call BorderSet(sp, 57, 1, 91, 36, Nothing, False, False, True, False)

            ' The author block on row 93 lies below the page 2 frame, which ends at row 91, so it
            ' gets no border.
            CellSet(.Cells(93, 26), "작 성 자 :", 1, 2, Nothing)
            .AddSpanCell(93, 26, 1, 3)
            ' The evaluator and signature keys share row 93. The signature cell spans two rows.
            DataCellSet(.Cells(93, 29), "평가자", 2, 2, Nothing, False)
            .AddSpanCell(93, 29, 1, 4)
            DataCellSet(.Cells(93, 33), "서명", 2, 2, Nothing, False)
            ' The signature cell covers rows 93-94 and columns 33-35. Row 94 is the last row that
            ' was given height 20.
            .AddSpanCell(93, 33, 2, 3)

            If Print = True Then
                CellSet(.Cells(111, 18), "- Page2 -", 2, 2, Nothing)
                .AddSpanCell(111, 18, 1, 3)
            End If

        End With

        ' DataLoad runs only after the whole layout is built, so every keyed cell exists when data
        ' is loaded. gongPrint is passed on as DataLoad's last argument.
        If gongPrint Then
            Call DataLoad(Spread, nSheet, cf, gubun, True)
        Else
            Call DataLoad(Spread, nSheet, cf, gubun, False)
        End If

        ' Printing comes after DataLoad, so the printout carries the loaded data.
        If Print Then
            ' fprint receives both the control and sp. When Print is False, the sheet is only laid
            ' out and loaded, and nothing is printed.
            fprint(Spread, sp, True, False, "")
        End If

    End Sub

End Class
