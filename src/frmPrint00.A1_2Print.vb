' Builds a printable fall-risk assessment form on a FarPoint Spread sheet, fills it with record
' data, and can print it. A1_2PrintLoad fixes a 55-row by 36-column grid and writes the title,
' patient-information labels and table headers. It then takes eight category titles and forty
' option captions from the baselist table, or uses built-in Korean literals when that query
' returns no rows. Both paths produce the same cell geometry and the same data keys. Borders are
' drawn after the captions, DataLoad then runs on the finished layout, and fprint runs last, only
' when requested.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs in a fixed order: layout, captions, borders, DataLoad, then an optional print. Spread
    ''' and nSheet name the target sheet, and nSheet must be a valid index whenever Spread is
    ''' supplied. gubun and cf go to DataLoad, and cf also goes to SetSuname before any layout work.
    ''' Print and gongPrint both default to False, so a plain call builds and fills the sheet
    ''' without sending it to the printer.
    ''' </summary>
    Public Sub A1_2PrintLoad(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal nSheet As Integer, ByVal gubun As String, ByVal cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        ' With no control supplied, a new FpSpread with one empty SheetView is built. Because
        ' Spread is passed ByVal, the new control exists only inside this call and the DataLoad
        ' and fprint calls below.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView)
            ' The new control has exactly one sheet, so the index is forced to 0 to match it,
            ' whatever value the caller passed.
            nSheet = 0

        End If

        '양식지 수간호사명을 양식지에 대입
        SetSuname(cf)

        'Sheet 기본환경 Setting
        Dim FpSheet As FarPoint.Win.Spread.SheetView = Spread.Sheets(nSheet)
        ' One GridLine of type None is shared by both directions. This hides the default grid, so
        ' the only lines on the form are the borders drawn by BorderSet further down.
        Dim glLine As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)

        FpSheet.HorizontalGridLine = glLine
        FpSheet.VerticalGridLine = glLine

        With FpSheet
            ' Every position below assumes this grid of rows 0–54 and columns 0–35. The spans
            ' reach no further right than column 33, so columns 34 and 35 only add blank width.
            .RowCount = 55 : .ColumnCount = 36
            '행너비, 열높이
            .Columns(0, 35).Width = 23
            ' Columns(0, 35) and Rows(0, 54) cover the whole grid, so every column is 23 wide and
            ' every row is 18 high. Taller cells come only from spanning rows, for example the
            ' two-row options in category C.
            .Rows(0, 54).Height = 18

            ' The title is anchored at (0, 0) and merged over rows 0–2 and columns 0–33, which is
            ' the same width as the body table below.
            CellSet(.Cells(0, 0), "낙상 위험도 평가도구(보바스)", 2, 2, New Font("돋움", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 34)
            ' The info block in rows 4–6 repeats a pattern of a 3-column label then a 4-column
            ' value. Labels sit at columns 13, 20 and 27 and values at 16, 23 and 30, so the block
            ' fills columns 13–33 exactly, e.g. 27+3 = 30 and 30+4 = 34.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(4, 13, 1, 3)
            ' DataCellSet receives a key string ("등록번호" here) in place of a caption. These value
            ' cells are created empty of patient data, and DataLoad runs only after all of them
            ' exist.
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(4, 16, 1, 4)
            CellSet(.Cells(4, 20), "이     름 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(4, 23, 1, 4)
            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(4, 30, 1, 4)
            '5행
            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(5, 13, 1, 3)
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(5, 16, 1, 4)
            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(5, 23, 1, 4)
            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(5, 30, 1, 4)
            '6행
            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(6, 16, 1, 4)
            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(6, 23, 1, 4)
            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(6, 27, 1, 3)
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(6, 30, 1, 4)
            '8행 header부분
            CellSet(.Cells(8, 0), "분 류", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(8, 0, 1, 5)
            CellSet(.Cells(8, 5), "낙 상 위 험 요 인 사 정", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(8, 5, 1, 23)
            CellSet(.Cells(8, 28), "점 수", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(8, 28, 1, 3)
            CellSet(.Cells(8, 31), "선 택", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(8, 31, 1, 3)

            Dim SQL As String
            ' substring_index(bl_code, 'A1_2_', -1) keeps the text after the prefix, and "+ 0"
            ' turns it into a number, so the order is numeric. For codes A1_2_1, A1_2_2 and
            ' A1_2_10, a text sort gives 1, 10, 2, while this sort gives 1, 2, 10. The caption
            ' indexes below depend on this order.
            SQL = " select * from baselist where bl_gubun = 'CF' and bl_myung = 'A1_2' order by substring_index(bl_code, 'A1_2_', -1) + 0 "
            ' The DataTable returned here decides which branch fills the body. Its row count is
            ' the only test made on it.
            Dim rsn As DataTable = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
            Dim strCaption() As String

            ' The array gets indexes 0 to 48, and index 0 is never filled or read. Index k holds
            ' the caption of the k-th row in query order.
            ReDim Preserve strCaption(48)
            ' Any non-empty result needs at least 48 rows, or rsn.Rows(i - 1) goes out of range
            ' partway through the loop. Rows past the 48th are ignored. CStr also raises an error
            ' when bl_etc1 is DBNull, so each of the first 48 rows needs a value there.
            If rsn.Rows.Count <> 0 Then
                For i As Integer = 1 To 48
                    strCaption(i) = CStr(rsn.Rows(i - 1).Item("bl_etc1"))
                Next
            End If


            ' This branch and the Else branch use the same cell positions, spans, scores and keys
            ' and differ only in where the caption text comes from. A layout change has to be made
            ' in both branches, or the saved-caption and fallback forms will no longer match.
            If rsn.Rows.Count <> 0 Then
                'A1_2_1
                CellSet(.Cells(9, 0), strCaption(1), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(9, 0, 4, 5)
                ' For indexes 9–48 the caption index equals the sheet row it lands in. Here
                ' strCaption(9) goes to row 9, and the last one, strCaption(48), goes to row 48.
                ' Where two indexes share one merged cell, the lower index names the anchor row.
                CellSet(.Cells(9, 5), strCaption(9), 1, 2, Nothing) : .AddSpanCell(9, 5, 1, 23)
                CellSet(.Cells(10, 5), strCaption(10), 1, 2, Nothing) : .AddSpanCell(10, 5, 1, 23)
                CellSet(.Cells(11, 5), strCaption(11), 1, 2, Nothing) : .AddSpanCell(11, 5, 1, 23)
                CellSet(.Cells(12, 5), strCaption(12), 1, 2, Nothing) : .AddSpanCell(12, 5, 1, 23)

                '점수
                CellSet(.Cells(9, 28), "0", 2, 2, Nothing) : .AddSpanCell(9, 28, 1, 3)
                CellSet(.Cells(10, 28), "1", 2, 2, Nothing) : .AddSpanCell(10, 28, 1, 3)
                CellSet(.Cells(11, 28), "2", 2, 2, Nothing) : .AddSpanCell(11, 28, 1, 3)
                CellSet(.Cells(12, 28), "3", 2, 2, Nothing) : .AddSpanCell(12, 28, 1, 3)
                '선택
                DataCellSet(.Cells(9, 31), "A1", 2, 2, Nothing, False) : .AddSpanCell(9, 31, 1, 3)
                DataCellSet(.Cells(10, 31), "A2", 2, 2, Nothing, False) : .AddSpanCell(10, 31, 1, 3)
                DataCellSet(.Cells(11, 31), "A3", 2, 2, Nothing, False) : .AddSpanCell(11, 31, 1, 3)
                DataCellSet(.Cells(12, 31), "A4", 2, 2, Nothing, False) : .AddSpanCell(12, 31, 1, 3)
                'A1_2_2
                CellSet(.Cells(13, 0), strCaption(2), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(13, 0, 4, 5)
                CellSet(.Cells(13, 5), strCaption(13), 1, 2, Nothing) : .AddSpanCell(13, 5, 1, 23)
                CellSet(.Cells(14, 5), strCaption(14), 1, 2, Nothing) : .AddSpanCell(14, 5, 1, 23)
                CellSet(.Cells(15, 5), strCaption(15), 1, 2, Nothing) : .AddSpanCell(15, 5, 1, 23)
                CellSet(.Cells(16, 5), strCaption(16), 1, 2, Nothing) : .AddSpanCell(16, 5, 1, 23)
                '점수
                CellSet(.Cells(13, 28), "0", 2, 2, Nothing) : .AddSpanCell(13, 28, 1, 3)
                CellSet(.Cells(14, 28), "1", 2, 2, Nothing) : .AddSpanCell(14, 28, 1, 3)
                CellSet(.Cells(15, 28), "2", 2, 2, Nothing) : .AddSpanCell(15, 28, 1, 3)
                CellSet(.Cells(16, 28), "3", 2, 2, Nothing) : .AddSpanCell(16, 28, 1, 3)
                '선택
                DataCellSet(.Cells(13, 31), "B1", 2, 2, Nothing, False) : .AddSpanCell(13, 31, 1, 3)
                DataCellSet(.Cells(14, 31), "B2", 2, 2, Nothing, False) : .AddSpanCell(14, 31, 1, 3)
                DataCellSet(.Cells(15, 31), "B3", 2, 2, Nothing, False) : .AddSpanCell(15, 31, 1, 3)
                DataCellSet(.Cells(16, 31), "B4", 2, 2, Nothing, False) : .AddSpanCell(16, 31, 1, 3)
                'A1_2_3
                CellSet(.Cells(17, 0), strCaption(3), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(17, 0, 6, 5)
                CellSet(.Cells(17, 5), strCaption(17), 1, 2, Nothing) : .AddSpanCell(17, 5, 1, 23)
                ' The two stored captions are joined with no separator. Any line break between
                ' them must already be in the stored text, while the fallback branch inserts
                ' vbCrLf itself. Row 18 spans rows 18–19, so row 19 gets no caption of its own.
                CellSet(.Cells(18, 5), (strCaption(18) & strCaption(19)), 1, 2, Nothing) : .AddSpanCell(18, 5, 2, 23)
                CellSet(.Cells(20, 5), (strCaption(20) & strCaption(21)), 1, 2, Nothing) : .AddSpanCell(20, 5, 2, 23)
                CellSet(.Cells(22, 5), strCaption(22), 1, 2, Nothing) : .AddSpanCell(22, 5, 1, 23)
                '점수
                CellSet(.Cells(17, 28), "0", 2, 2, Nothing) : .AddSpanCell(17, 28, 1, 3)
                ' Scores here are 0, 1, 5 and 8, not 0–3. The two middle score cells use the same
                ' 2-row spans as their option text, so each score lines up with its option.
                CellSet(.Cells(18, 28), "1", 2, 2, Nothing) : .AddSpanCell(18, 28, 2, 3)
                CellSet(.Cells(20, 28), "5", 2, 2, Nothing) : .AddSpanCell(20, 28, 2, 3)
                CellSet(.Cells(22, 28), "8", 2, 2, Nothing) : .AddSpanCell(22, 28, 1, 3)
                '선택
                DataCellSet(.Cells(17, 31), "C1", 2, 2, Nothing, False) : .AddSpanCell(17, 31, 1, 3)
                DataCellSet(.Cells(18, 31), "C2", 2, 2, Nothing, False) : .AddSpanCell(18, 31, 2, 3)
                DataCellSet(.Cells(20, 31), "C3", 2, 2, Nothing, False) : .AddSpanCell(20, 31, 2, 3)
                DataCellSet(.Cells(22, 31), "C4", 2, 2, Nothing, False) : .AddSpanCell(22, 31, 1, 3)
                'A1_2_4
                CellSet(.Cells(23, 0), strCaption(4), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(23, 0, 5, 5)
                CellSet(.Cells(23, 5), strCaption(23), 1, 2, Nothing) : .AddSpanCell(23, 5, 1, 23)
                CellSet(.Cells(24, 5), strCaption(24), 1, 2, Nothing) : .AddSpanCell(24, 5, 1, 23)
                CellSet(.Cells(25, 5), strCaption(25), 1, 2, Nothing) : .AddSpanCell(25, 5, 1, 23)
                CellSet(.Cells(26, 5), strCaption(26), 1, 2, Nothing) : .AddSpanCell(26, 5, 1, 23)
                CellSet(.Cells(27, 5), strCaption(27), 1, 2, Nothing) : .AddSpanCell(27, 5, 1, 23)
                '점수
                CellSet(.Cells(23, 28), "0", 2, 2, Nothing) : .AddSpanCell(23, 28, 1, 3)
                CellSet(.Cells(24, 28), "2", 2, 2, Nothing) : .AddSpanCell(24, 28, 1, 3)
                CellSet(.Cells(25, 28), "4", 2, 2, Nothing) : .AddSpanCell(25, 28, 1, 3)
                CellSet(.Cells(26, 28), "6", 2, 2, Nothing) : .AddSpanCell(26, 28, 1, 3)
                CellSet(.Cells(27, 28), "8", 2, 2, Nothing) : .AddSpanCell(27, 28, 1, 3)
                '선택
                DataCellSet(.Cells(23, 31), "D1", 2, 2, Nothing, False) : .AddSpanCell(23, 31, 1, 3)
                DataCellSet(.Cells(24, 31), "D2", 2, 2, Nothing, False) : .AddSpanCell(24, 31, 1, 3)
                DataCellSet(.Cells(25, 31), "D3", 2, 2, Nothing, False) : .AddSpanCell(25, 31, 1, 3)
                DataCellSet(.Cells(26, 31), "D4", 2, 2, Nothing, False) : .AddSpanCell(26, 31, 1, 3)
                DataCellSet(.Cells(27, 31), "D5", 2, 2, Nothing, False) : .AddSpanCell(27, 31, 1, 3)
                'A1_2_5
                CellSet(.Cells(28, 0), strCaption(5), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(28, 0, 4, 5)
                CellSet(.Cells(28, 5), strCaption(28), 1, 2, Nothing) : .AddSpanCell(28, 5, 1, 23)
                CellSet(.Cells(29, 5), strCaption(29), 1, 2, Nothing) : .AddSpanCell(29, 5, 1, 23)
                CellSet(.Cells(30, 5), strCaption(30), 1, 2, Nothing) : .AddSpanCell(30, 5, 1, 23)
                CellSet(.Cells(31, 5), strCaption(31), 1, 2, Nothing) : .AddSpanCell(31, 5, 1, 23)
                '점수
                CellSet(.Cells(28, 28), "0", 2, 2, Nothing) : .AddSpanCell(28, 28, 1, 3)
                CellSet(.Cells(29, 28), "1", 2, 2, Nothing) : .AddSpanCell(29, 28, 1, 3)
                CellSet(.Cells(30, 28), "2", 2, 2, Nothing) : .AddSpanCell(30, 28, 1, 3)
                CellSet(.Cells(31, 28), "3", 2, 2, Nothing) : .AddSpanCell(31, 28, 1, 3)
                '선택
                DataCellSet(.Cells(28, 31), "E1", 2, 2, Nothing, False) : .AddSpanCell(28, 31, 1, 3)
                DataCellSet(.Cells(29, 31), "E2", 2, 2, Nothing, False) : .AddSpanCell(29, 31, 1, 3)
                DataCellSet(.Cells(30, 31), "E3", 2, 2, Nothing, False) : .AddSpanCell(30, 31, 1, 3)
                DataCellSet(.Cells(31, 31), "E4", 2, 2, Nothing, False) : .AddSpanCell(31, 31, 1, 3)
                'A1_2_6
                CellSet(.Cells(32, 0), strCaption(6), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(32, 0, 5, 5)
                ' Row 32 is a description, not an option. It spans 29 columns (5–33), across the
                ' score and selection columns, which is why this group's score and key cells start
                ' at row 33.
                CellSet(.Cells(32, 5), strCaption(32), 1, 2, Nothing) : .AddSpanCell(32, 5, 1, 29)
                CellSet(.Cells(33, 5), strCaption(33), 1, 2, Nothing) : .AddSpanCell(33, 5, 1, 23)
                CellSet(.Cells(34, 5), strCaption(34), 1, 2, Nothing) : .AddSpanCell(34, 5, 1, 23)
                CellSet(.Cells(35, 5), strCaption(35), 1, 2, Nothing) : .AddSpanCell(35, 5, 1, 23)
                CellSet(.Cells(36, 5), strCaption(36), 1, 2, Nothing) : .AddSpanCell(36, 5, 1, 23)
                '점수
                CellSet(.Cells(33, 28), "0", 2, 2, Nothing) : .AddSpanCell(33, 28, 1, 3)
                CellSet(.Cells(34, 28), "1", 2, 2, Nothing) : .AddSpanCell(34, 28, 1, 3)
                CellSet(.Cells(35, 28), "2", 2, 2, Nothing) : .AddSpanCell(35, 28, 1, 3)
                CellSet(.Cells(36, 28), "3", 2, 2, Nothing) : .AddSpanCell(36, 28, 1, 3)
                '선택
                DataCellSet(.Cells(33, 31), "F1", 2, 2, Nothing, False) : .AddSpanCell(33, 31, 1, 3)
                DataCellSet(.Cells(34, 31), "F2", 2, 2, Nothing, False) : .AddSpanCell(34, 31, 1, 3)
                DataCellSet(.Cells(35, 31), "F3", 2, 2, Nothing, False) : .AddSpanCell(35, 31, 1, 3)
                DataCellSet(.Cells(36, 31), "F4", 2, 2, Nothing, False) : .AddSpanCell(36, 31, 1, 3)
                'A1_2_7
                CellSet(.Cells(37, 0), strCaption(7), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(37, 0, 6, 5)
                ' The G description joins indexes 37 and 38 into one cell covering rows 37–38 and
                ' columns 5–33. The options then begin at row 39.
                CellSet(.Cells(37, 5), (strCaption(37) & strCaption(38)), 1, 2, Nothing) : .AddSpanCell(37, 5, 2, 29)
                CellSet(.Cells(39, 5), strCaption(39), 1, 2, Nothing) : .AddSpanCell(39, 5, 1, 23)
                CellSet(.Cells(40, 5), strCaption(40), 1, 2, Nothing) : .AddSpanCell(40, 5, 1, 23)
                CellSet(.Cells(41, 5), strCaption(41), 1, 2, Nothing) : .AddSpanCell(41, 5, 1, 23)
                CellSet(.Cells(42, 5), strCaption(42), 1, 2, Nothing) : .AddSpanCell(42, 5, 1, 23)
                '점수
                CellSet(.Cells(39, 28), "0", 2, 2, Nothing) : .AddSpanCell(39, 28, 1, 3)
                CellSet(.Cells(40, 28), "1", 2, 2, Nothing) : .AddSpanCell(40, 28, 1, 3)
                CellSet(.Cells(41, 28), "2", 2, 2, Nothing) : .AddSpanCell(41, 28, 1, 3)
                CellSet(.Cells(42, 28), "3", 2, 2, Nothing) : .AddSpanCell(42, 28, 1, 3)
                '선택
                DataCellSet(.Cells(39, 31), "G1", 2, 2, Nothing, False) : .AddSpanCell(39, 31, 1, 3)
                DataCellSet(.Cells(40, 31), "G2", 2, 2, Nothing, False) : .AddSpanCell(40, 31, 1, 3)
                DataCellSet(.Cells(41, 31), "G3", 2, 2, Nothing, False) : .AddSpanCell(41, 31, 1, 3)
                DataCellSet(.Cells(42, 31), "G4", 2, 2, Nothing, False) : .AddSpanCell(42, 31, 1, 3)
                'A1_2_8
                CellSet(.Cells(43, 0), strCaption(8), 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(43, 0, 6, 5)
                ' Category H follows the G pattern: a two-row description at rows 43–44 across 29
                ' columns, then four scored options at rows 45–48.
                CellSet(.Cells(43, 5), (strCaption(43) & strCaption(44)), 1, 2, Nothing) : .AddSpanCell(43, 5, 2, 29)
                CellSet(.Cells(45, 5), strCaption(45), 1, 2, Nothing) : .AddSpanCell(45, 5, 1, 23)
                CellSet(.Cells(46, 5), strCaption(46), 1, 2, Nothing) : .AddSpanCell(46, 5, 1, 23)
                CellSet(.Cells(47, 5), strCaption(47), 1, 2, Nothing) : .AddSpanCell(47, 5, 1, 23)
                CellSet(.Cells(48, 5), strCaption(48), 1, 2, Nothing) : .AddSpanCell(48, 5, 1, 23)
                '점수
                CellSet(.Cells(45, 28), "0", 2, 2, Nothing) : .AddSpanCell(45, 28, 1, 3)
                CellSet(.Cells(46, 28), "1", 2, 2, Nothing) : .AddSpanCell(46, 28, 1, 3)
                CellSet(.Cells(47, 28), "2", 2, 2, Nothing) : .AddSpanCell(47, 28, 1, 3)
                CellSet(.Cells(48, 28), "3", 2, 2, Nothing) : .AddSpanCell(48, 28, 1, 3)
                '선택
                DataCellSet(.Cells(45, 31), "H1", 2, 2, Nothing, False) : .AddSpanCell(45, 31, 1, 3)
                DataCellSet(.Cells(46, 31), "H2", 2, 2, Nothing, False) : .AddSpanCell(46, 31, 1, 3)
                DataCellSet(.Cells(47, 31), "H3", 2, 2, Nothing, False) : .AddSpanCell(47, 31, 1, 3)
                DataCellSet(.Cells(48, 31), "H4", 2, 2, Nothing, False) : .AddSpanCell(48, 31, 1, 3)


                ' The note is anchored at (49, 0) and merged down to row 54 and across columns
                ' 0–27. This leaves columns 28–33 free for the totals block. The highest reachable
                ' total is 3+3+8+8+3+3+3+3 = 34. So, by the thresholds printed here, a form
                ' scoring 15 to 19 falls in the first band and 20 or more in the second.
                CellSet(.Cells(49, 0), "고위험군 : 15점 이상 / 개인간병고려 20점 이상", 2, 2, Nothing)
                .AddSpanCell(49, 0, 6, 28)

                ' Three labels are stacked in column 28, each two rows high (49–50, 51–52, 53–54).
                ' Their values sit beside them at column 31 with the same spans.
                CellSet(.Cells(49, 28), "합 계", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(49, 28, 2, 3)
                CellSet(.Cells(51, 28), "작 성 자", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(51, 28, 2, 3)
                CellSet(.Cells(53, 28), "서 명", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(53, 28, 2, 3)
                ' Only a key is placed here. The total is neither calculated nor written in this
                ' method.
                DataCellSet(.Cells(49, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(49, 31, 2, 3)
                DataCellSet(.Cells(51, 31), "평가자", 2, 2, Nothing, False) : .AddSpanCell(51, 31, 2, 3)
                DataCellSet(.Cells(53, 31), "서명", 2, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(53, 31, 2, 3)


                ' A single TextCellType instance is shared by every cell listed below. Multiline
                ' and WordWrap let text wrap, and embedded line breaks show, inside the merged
                ' multi-row areas.
                Dim typeS As New FarPoint.Win.Spread.CellType.TextCellType
                typeS.Multiline = True : typeS.WordWrap = True
                .Cells(18, 5).CellType = typeS
                .Cells(20, 5).CellType = typeS
                .Cells(37, 5).CellType = typeS
                .Cells(43, 5).CellType = typeS

                ' Only (49, 0) anchors the merged note. Rows 50 and 51 of column 0 lie inside that
                ' same span.
                .Cells(49, 0).CellType = typeS
                .Cells(50, 0).CellType = typeS
                .Cells(51, 0).CellType = typeS

            Else
                'A1_2_1
                CellSet(.Cells(9, 0), "나 이", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(9, 0, 4, 5)
                CellSet(.Cells(9, 5), "60세 미만", 1, 2, Nothing) : .AddSpanCell(9, 5, 1, 23)
                CellSet(.Cells(10, 5), "60 ~ 69세", 1, 2, Nothing) : .AddSpanCell(10, 5, 1, 23)
                CellSet(.Cells(11, 5), "70 ~ 79세", 1, 2, Nothing) : .AddSpanCell(11, 5, 1, 23)
                CellSet(.Cells(12, 5), "80세 이상", 1, 2, Nothing) : .AddSpanCell(12, 5, 1, 23)
                '점수
                CellSet(.Cells(9, 28), "0", 2, 2, Nothing) : .AddSpanCell(9, 28, 1, 3)
                CellSet(.Cells(10, 28), "1", 2, 2, Nothing) : .AddSpanCell(10, 28, 1, 3)
                CellSet(.Cells(11, 28), "2", 2, 2, Nothing) : .AddSpanCell(11, 28, 1, 3)
                CellSet(.Cells(12, 28), "3", 2, 2, Nothing) : .AddSpanCell(12, 28, 1, 3)
                '선택
                DataCellSet(.Cells(9, 31), "A1", 2, 2, Nothing, False) : .AddSpanCell(9, 31, 1, 3)
                DataCellSet(.Cells(10, 31), "A2", 2, 2, Nothing, False) : .AddSpanCell(10, 31, 1, 3)
                DataCellSet(.Cells(11, 31), "A3", 2, 2, Nothing, False) : .AddSpanCell(11, 31, 1, 3)
                DataCellSet(.Cells(12, 31), "A4", 2, 2, Nothing, False) : .AddSpanCell(12, 31, 1, 3)
                'A1_2_2
                CellSet(.Cells(13, 0), "낙상 과거력", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(13, 0, 4, 5)
                CellSet(.Cells(13, 5), "없음", 1, 2, Nothing) : .AddSpanCell(13, 5, 1, 23)
                CellSet(.Cells(14, 5), "지난 1년 이내 낙상", 1, 2, Nothing) : .AddSpanCell(14, 5, 1, 23)
                CellSet(.Cells(15, 5), "지난 1 ~ 5개월 이내 낙상", 1, 2, Nothing) : .AddSpanCell(15, 5, 1, 23)
                CellSet(.Cells(16, 5), "지난 4주 이내 낙상", 1, 2, Nothing) : .AddSpanCell(16, 5, 1, 23)
                '점수
                CellSet(.Cells(13, 28), "0", 2, 2, Nothing) : .AddSpanCell(13, 28, 1, 3)
                CellSet(.Cells(14, 28), "1", 2, 2, Nothing) : .AddSpanCell(14, 28, 1, 3)
                CellSet(.Cells(15, 28), "2", 2, 2, Nothing) : .AddSpanCell(15, 28, 1, 3)
                CellSet(.Cells(16, 28), "3", 2, 2, Nothing) : .AddSpanCell(16, 28, 1, 3)
                '선택
                DataCellSet(.Cells(13, 31), "B1", 2, 2, Nothing, False) : .AddSpanCell(13, 31, 1, 3)
                DataCellSet(.Cells(14, 31), "B2", 2, 2, Nothing, False) : .AddSpanCell(14, 31, 1, 3)
                DataCellSet(.Cells(15, 31), "B3", 2, 2, Nothing, False) : .AddSpanCell(15, 31, 1, 3)
                DataCellSet(.Cells(16, 31), "B4", 2, 2, Nothing, False) : .AddSpanCell(16, 31, 1, 3)
                'A1_2_3
                CellSet(.Cells(17, 0), "활 동 수 준", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(17, 0, 6, 5)
                CellSet(.Cells(17, 5), "와상상태", 1, 2, Nothing) : .AddSpanCell(17, 5, 1, 23)
                ' The two parts are joined with an explicit vbCrLf. It shows as a second line
                ' because this cell later gets the multiline, word-wrapping cell type and spans
                ' two rows.
                CellSet(.Cells(18, 5), "1명 이상의 많은 도움으로 휠체어 이동 가능" & vbCrLf & "(지속적인 sitting 유지 어려움)", 1, 2, Nothing) : .AddSpanCell(18, 5, 2, 23)
                CellSet(.Cells(20, 5), "1명의 약간의 도움으로 휠체어 이동이 가능" & vbCrLf & "(static standing이 가능)", 1, 2, Nothing) : .AddSpanCell(20, 5, 2, 23)
                CellSet(.Cells(22, 5), "보조기나 한 사람의 도움으로 보행 가능", 1, 2, Nothing) : .AddSpanCell(22, 5, 1, 23)
                '점수
                CellSet(.Cells(17, 28), "0", 2, 2, Nothing) : .AddSpanCell(17, 28, 1, 3)
                CellSet(.Cells(18, 28), "1", 2, 2, Nothing) : .AddSpanCell(18, 28, 2, 3)
                CellSet(.Cells(20, 28), "5", 2, 2, Nothing) : .AddSpanCell(20, 28, 2, 3)
                CellSet(.Cells(22, 28), "8", 2, 2, Nothing) : .AddSpanCell(22, 28, 1, 3)
                '선택
                DataCellSet(.Cells(17, 31), "C1", 2, 2, Nothing, False) : .AddSpanCell(17, 31, 1, 3)
                DataCellSet(.Cells(18, 31), "C2", 2, 2, Nothing, False) : .AddSpanCell(18, 31, 2, 3)
                DataCellSet(.Cells(20, 31), "C3", 2, 2, Nothing, False) : .AddSpanCell(20, 31, 2, 3)
                DataCellSet(.Cells(22, 31), "C4", 2, 2, Nothing, False) : .AddSpanCell(22, 31, 1, 3)
                'A1_2_4
                CellSet(.Cells(23, 0), "지남력 장애", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(23, 0, 5, 5)
                CellSet(.Cells(23, 5), "지남력 있음 * 3 (사람, 장소, 시간)", 1, 2, Nothing) : .AddSpanCell(23, 5, 1, 23)
                CellSet(.Cells(24, 5), "평가하기 어려움(uncheckable)", 1, 2, Nothing) : .AddSpanCell(24, 5, 1, 23)
                CellSet(.Cells(25, 5), "지남력 있음 * 3 (사람, 장소)", 1, 2, Nothing) : .AddSpanCell(25, 5, 1, 23)
                CellSet(.Cells(26, 5), "지남력 있음 * 1 (사람)", 1, 2, Nothing) : .AddSpanCell(26, 5, 1, 23)
                CellSet(.Cells(27, 5), "지남력 없음", 1, 2, Nothing) : .AddSpanCell(27, 5, 1, 23)
                '점수
                CellSet(.Cells(23, 28), "0", 2, 2, Nothing) : .AddSpanCell(23, 28, 1, 3)
                CellSet(.Cells(24, 28), "2", 2, 2, Nothing) : .AddSpanCell(24, 28, 1, 3)
                CellSet(.Cells(25, 28), "4", 2, 2, Nothing) : .AddSpanCell(25, 28, 1, 3)
                CellSet(.Cells(26, 28), "6", 2, 2, Nothing) : .AddSpanCell(26, 28, 1, 3)
                CellSet(.Cells(27, 28), "8", 2, 2, Nothing) : .AddSpanCell(27, 28, 1, 3)
                '선택
                DataCellSet(.Cells(23, 31), "D1", 2, 2, Nothing, False) : .AddSpanCell(23, 31, 1, 3)
                DataCellSet(.Cells(24, 31), "D2", 2, 2, Nothing, False) : .AddSpanCell(24, 31, 1, 3)
                DataCellSet(.Cells(25, 31), "D3", 2, 2, Nothing, False) : .AddSpanCell(25, 31, 1, 3)
                DataCellSet(.Cells(26, 31), "D4", 2, 2, Nothing, False) : .AddSpanCell(26, 31, 1, 3)
                DataCellSet(.Cells(27, 31), "D5", 2, 2, Nothing, False) : .AddSpanCell(27, 31, 1, 3)
                'A1_2_5
                CellSet(.Cells(28, 0), "의 사 소 통", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(28, 0, 4, 5)
                CellSet(.Cells(28, 5), "정상", 1, 2, Nothing) : .AddSpanCell(28, 5, 1, 23)
                CellSet(.Cells(29, 5), "청력장애", 1, 2, Nothing) : .AddSpanCell(29, 5, 1, 23)
                CellSet(.Cells(30, 5), "언어장애", 1, 2, Nothing) : .AddSpanCell(30, 5, 1, 23)
                CellSet(.Cells(31, 5), "청력과 언어장애", 1, 2, Nothing) : .AddSpanCell(31, 5, 1, 23)
                '점수
                CellSet(.Cells(28, 28), "0", 2, 2, Nothing) : .AddSpanCell(28, 28, 1, 3)
                CellSet(.Cells(29, 28), "1", 2, 2, Nothing) : .AddSpanCell(29, 28, 1, 3)
                CellSet(.Cells(30, 28), "2", 2, 2, Nothing) : .AddSpanCell(30, 28, 1, 3)
                CellSet(.Cells(31, 28), "3", 2, 2, Nothing) : .AddSpanCell(31, 28, 1, 3)
                '선택
                DataCellSet(.Cells(28, 31), "E1", 2, 2, Nothing, False) : .AddSpanCell(28, 31, 1, 3)
                DataCellSet(.Cells(29, 31), "E2", 2, 2, Nothing, False) : .AddSpanCell(29, 31, 1, 3)
                DataCellSet(.Cells(30, 31), "E3", 2, 2, Nothing, False) : .AddSpanCell(30, 31, 1, 3)
                DataCellSet(.Cells(31, 31), "E4", 2, 2, Nothing, False) : .AddSpanCell(31, 31, 1, 3)
                'A1_2_6
                CellSet(.Cells(32, 0), "위 험 요 인", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(32, 0, 5, 5)
                CellSet(.Cells(32, 5), "수면장애, 배뇨장애, 설사, 시력장애, 어지러움, 우울, 흥분, 불안", 1, 2, Nothing) : .AddSpanCell(32, 5, 1, 29)
                CellSet(.Cells(33, 5), "없음", 1, 2, Nothing) : .AddSpanCell(33, 5, 1, 23)
                CellSet(.Cells(34, 5), "1 ~ 2개", 1, 2, Nothing) : .AddSpanCell(34, 5, 1, 23)
                CellSet(.Cells(35, 5), "3개", 1, 2, Nothing) : .AddSpanCell(35, 5, 1, 23)
                CellSet(.Cells(36, 5), "4개 이상", 1, 2, Nothing) : .AddSpanCell(36, 5, 1, 23)
                '점수
                CellSet(.Cells(33, 28), "0", 2, 2, Nothing) : .AddSpanCell(33, 28, 1, 3)
                CellSet(.Cells(34, 28), "1", 2, 2, Nothing) : .AddSpanCell(34, 28, 1, 3)
                CellSet(.Cells(35, 28), "2", 2, 2, Nothing) : .AddSpanCell(35, 28, 1, 3)
                CellSet(.Cells(36, 28), "3", 2, 2, Nothing) : .AddSpanCell(36, 28, 1, 3)
                '선택
                DataCellSet(.Cells(33, 31), "F1", 2, 2, Nothing, False) : .AddSpanCell(33, 31, 1, 3)
                DataCellSet(.Cells(34, 31), "F2", 2, 2, Nothing, False) : .AddSpanCell(34, 31, 1, 3)
                DataCellSet(.Cells(35, 31), "F3", 2, 2, Nothing, False) : .AddSpanCell(35, 31, 1, 3)
                DataCellSet(.Cells(36, 31), "F4", 2, 2, Nothing, False) : .AddSpanCell(36, 31, 1, 3)
                'A1_2_7
                CellSet(.Cells(37, 0), "관 련 질 환", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(37, 0, 6, 5)
                ' The G description is one literal split by vbCrLf into two lines, filling the two
                ' merged rows 37–38.
                CellSet(.Cells(37, 5), "뇌졸증, 고혈압이나 저혈압, 치매, 파킨슨질환, 골다공증, 신장장애, 근골격계질환" & vbCrLf & "(관절염 포함), 발작장애", 1, 2, Nothing) : .AddSpanCell(37, 5, 2, 29)
                CellSet(.Cells(39, 5), "없음", 1, 2, Nothing) : .AddSpanCell(39, 5, 1, 23)
                CellSet(.Cells(40, 5), "1 ~ 2개", 1, 2, Nothing) : .AddSpanCell(40, 5, 1, 23)
                CellSet(.Cells(41, 5), "3개", 1, 2, Nothing) : .AddSpanCell(41, 5, 1, 23)
                CellSet(.Cells(42, 5), "4개 이상", 1, 2, Nothing) : .AddSpanCell(42, 5, 1, 23)
                '점수
                CellSet(.Cells(39, 28), "0", 2, 2, Nothing) : .AddSpanCell(39, 28, 1, 3)
                CellSet(.Cells(40, 28), "1", 2, 2, Nothing) : .AddSpanCell(40, 28, 1, 3)
                CellSet(.Cells(41, 28), "2", 2, 2, Nothing) : .AddSpanCell(41, 28, 1, 3)
                CellSet(.Cells(42, 28), "3", 2, 2, Nothing) : .AddSpanCell(42, 28, 1, 3)
                '선택
                DataCellSet(.Cells(39, 31), "G1", 2, 2, Nothing, False) : .AddSpanCell(39, 31, 1, 3)
                DataCellSet(.Cells(40, 31), "G2", 2, 2, Nothing, False) : .AddSpanCell(40, 31, 1, 3)
                DataCellSet(.Cells(41, 31), "G3", 2, 2, Nothing, False) : .AddSpanCell(41, 31, 1, 3)
                DataCellSet(.Cells(42, 31), "G4", 2, 2, Nothing, False) : .AddSpanCell(42, 31, 1, 3)
                'A1_2_8
                CellSet(.Cells(43, 0), "약 물", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(43, 0, 6, 5)
                ' The two drug lists go on separate lines of one cell. The option rows below
                ' combine a count range for list A with one for list B.
                CellSet(.Cells(43, 5), "A : 고혈압제, 이뇨제, 강심제" & vbCrLf & "B : 최면진정제, 항우울제, 항불안제, 항정신치료제, 항파킨슨제제, 항전간제", 1, 2, Nothing) : .AddSpanCell(43, 5, 2, 29)
                CellSet(.Cells(45, 5), "A : 0개               B : 0 ~ 2개", 1, 2, Nothing) : .AddSpanCell(45, 5, 1, 23)
                CellSet(.Cells(46, 5), "A : 1 ~ 3 개          B : 0 ~ 2개", 1, 2, Nothing) : .AddSpanCell(46, 5, 1, 23)
                CellSet(.Cells(47, 5), "A : 0개               B : 3 ~ 6개", 1, 2, Nothing) : .AddSpanCell(47, 5, 1, 23)
                CellSet(.Cells(48, 5), "A : 1 ~ 3 개          B : 3 ~ 6개", 1, 2, Nothing) : .AddSpanCell(48, 5, 1, 23)
                '점수
                CellSet(.Cells(45, 28), "0", 2, 2, Nothing) : .AddSpanCell(45, 28, 1, 3)
                CellSet(.Cells(46, 28), "1", 2, 2, Nothing) : .AddSpanCell(46, 28, 1, 3)
                CellSet(.Cells(47, 28), "2", 2, 2, Nothing) : .AddSpanCell(47, 28, 1, 3)
                CellSet(.Cells(48, 28), "3", 2, 2, Nothing) : .AddSpanCell(48, 28, 1, 3)
                '선택
                DataCellSet(.Cells(45, 31), "H1", 2, 2, Nothing, False) : .AddSpanCell(45, 31, 1, 3)
                DataCellSet(.Cells(46, 31), "H2", 2, 2, Nothing, False) : .AddSpanCell(46, 31, 1, 3)
                DataCellSet(.Cells(47, 31), "H3", 2, 2, Nothing, False) : .AddSpanCell(47, 31, 1, 3)
                DataCellSet(.Cells(48, 31), "H4", 2, 2, Nothing, False) : .AddSpanCell(48, 31, 1, 3)


                ' From here down the footer matches the database branch exactly. It is repeated
                ' here because the two branches share no code.
                CellSet(.Cells(49, 0), "고위험군 : 15점 이상 / 개인간병고려 20점 이상", 2, 2, Nothing)
                .AddSpanCell(49, 0, 6, 28)

                CellSet(.Cells(49, 28), "합 계", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(49, 28, 2, 3)
                CellSet(.Cells(51, 28), "작 성 자", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(51, 28, 2, 3)
                CellSet(.Cells(53, 28), "서 명", 2, 2, New Font("돋움", 9, FontStyle.Bold)) : .AddSpanCell(53, 28, 2, 3)
                DataCellSet(.Cells(49, 31), "총점", 2, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(49, 31, 2, 3)
                DataCellSet(.Cells(51, 31), "평가자", 2, 2, Nothing, False) : .AddSpanCell(51, 31, 2, 3)
                DataCellSet(.Cells(53, 31), "서명", 2, 2, New Font("돋움", 9, FontStyle.Bold), False) : .AddSpanCell(53, 31, 2, 3)


                ' The wrapping type is built again for this branch, with the same settings and the
                ' same cells as before.
                Dim typeS As New FarPoint.Win.Spread.CellType.TextCellType
                typeS.Multiline = True : typeS.WordWrap = True
                .Cells(18, 5).CellType = typeS
                .Cells(20, 5).CellType = typeS
                .Cells(37, 5).CellType = typeS
                .Cells(43, 5).CellType = typeS

                .Cells(49, 0).CellType = typeS
                .Cells(50, 0).CellType = typeS
                .Cells(51, 0).CellType = typeS
            End If


            '셀테두리
            Dim nRow As Integer
            ' Each of rows 3 to 6 gets one BorderSet call over columns 13–33, always with only the
            ' last flag set, the same flag used for every row line in the body. Row 3 itself is
            ' empty.
            For nRow = 3 To 6
                Call modComSpread.BorderSet(FpSheet, nRow, 13, nRow, 33, Nothing, False, False, False, True)            'BODY부분에 상자에 테두리
            Next

            '테두리(열)
            Call modComSpread.BorderSet(FpSheet, 4, 12, 6, 12, Nothing, False, False, True, False)
            ' Together with the call just above for column 12, these pass only the third flag on
            ' columns 12, 19, 26 and 33. Those are the columns just before each label (13, 20, 27)
            ' and the last value column, so they divide the three label/value pairs in rows 4–6.
            Call modComSpread.BorderSet(FpSheet, 4, 19, 6, 19, Nothing, False, False, True, False)
            Call modComSpread.BorderSet(FpSheet, 4, 26, 6, 26, Nothing, False, False, True, False)
            Call modComSpread.BorderSet(FpSheet, 4, 33, 6, 33, Nothing, False, False, True, False)

            'BODY 가로줄 테두리선
            Call modComSpread.BorderSet(FpSheet, 7, 0, 7, 33, Nothing, False, False, False, True)            '본문 상단
            ' Row 8 is the header row, and this line runs across all body columns 0–33, like the
            ' row-7 line just above it.
            Call modComSpread.BorderSet(FpSheet, 8, 0, 8, 33, Nothing, False, False, False, True)            'BODY 최상단
            ' Lines between options inside a category start at column 4, not column 0. They run
            ' through the option text, score and selection columns.
            Call modComSpread.BorderSet(FpSheet, 9, 4, 9, 33, Nothing, False, False, False, True)            ' 1-1
            Call modComSpread.BorderSet(FpSheet, 10, 4, 10, 33, Nothing, False, False, False, True)            ' 1-1
            Call modComSpread.BorderSet(FpSheet, 11, 4, 11, 33, Nothing, False, False, False, True)            ' 1-1
            ' Each category's last row gets a line starting at column 0 instead of 4, so the only
            ' lines crossing the category column fall at category boundaries. Those rows are 12,
            ' 16, 22, 27, 31, 36, 42 and 48.
            Call modComSpread.BorderSet(FpSheet, 12, 0, 12, 33, Nothing, False, False, False, True)           ' 1-1

            Call modComSpread.BorderSet(FpSheet, 13, 4, 13, 33, Nothing, False, False, False, True)            ' 1-2
            Call modComSpread.BorderSet(FpSheet, 14, 4, 14, 33, Nothing, False, False, False, True)            ' 1-2
            Call modComSpread.BorderSet(FpSheet, 15, 4, 15, 33, Nothing, False, False, False, True)            ' 1-2
            Call modComSpread.BorderSet(FpSheet, 16, 0, 16, 33, Nothing, False, False, False, True)            ' 1-2

            Call modComSpread.BorderSet(FpSheet, 17, 4, 17, 33, Nothing, False, False, False, True)            ' 1-3
            ' No lines are drawn at rows 18 and 20, because those options take two rows each.
            ' Lines at rows 19 and 21 fall at the ends of those two-row spans.
            Call modComSpread.BorderSet(FpSheet, 19, 4, 19, 33, Nothing, False, False, False, True)            ' 1-3
            Call modComSpread.BorderSet(FpSheet, 21, 4, 21, 33, Nothing, False, False, False, True)            ' 1-3
            Call modComSpread.BorderSet(FpSheet, 22, 0, 22, 33, Nothing, False, False, False, True)            ' 1-3

            Call modComSpread.BorderSet(FpSheet, 23, 4, 23, 33, Nothing, False, False, False, True)            ' 1-4
            Call modComSpread.BorderSet(FpSheet, 24, 4, 24, 33, Nothing, False, False, False, True)            ' 1-4
            Call modComSpread.BorderSet(FpSheet, 25, 4, 25, 33, Nothing, False, False, False, True)            ' 1-4
            Call modComSpread.BorderSet(FpSheet, 26, 4, 26, 33, Nothing, False, False, False, True)            ' 1-4
            Call modComSpread.BorderSet(FpSheet, 27, 0, 27, 33, Nothing, False, False, False, True)            ' 1-4

            Call modComSpread.BorderSet(FpSheet, 28, 4, 28, 33, Nothing, False, False, False, True)            ' 1-5
            Call modComSpread.BorderSet(FpSheet, 29, 4, 29, 33, Nothing, False, False, False, True)            ' 1-5
            Call modComSpread.BorderSet(FpSheet, 30, 4, 30, 33, Nothing, False, False, False, True)            ' 1-5
            Call modComSpread.BorderSet(FpSheet, 31, 0, 31, 33, Nothing, False, False, False, True)            ' 1-5

            Call modComSpread.BorderSet(FpSheet, 32, 4, 32, 33, Nothing, False, False, False, True)            ' 1-6
            Call modComSpread.BorderSet(FpSheet, 33, 4, 33, 33, Nothing, False, False, False, True)            ' 1-6
            Call modComSpread.BorderSet(FpSheet, 34, 4, 34, 33, Nothing, False, False, False, True)            ' 1-6
            Call modComSpread.BorderSet(FpSheet, 35, 4, 35, 33, Nothing, False, False, False, True)            ' 1-6
            Call modComSpread.BorderSet(FpSheet, 36, 0, 36, 33, Nothing, False, False, False, True)            ' 1-6

            ' Group G's first line is at row 38, the end of the two-row description, so no line is
            ' drawn at row 37.
            Call modComSpread.BorderSet(FpSheet, 38, 4, 38, 33, Nothing, False, False, False, True)            ' 1-7
            Call modComSpread.BorderSet(FpSheet, 39, 4, 39, 33, Nothing, False, False, False, True)            ' 1-7
            Call modComSpread.BorderSet(FpSheet, 40, 4, 40, 33, Nothing, False, False, False, True)            ' 1-7
            Call modComSpread.BorderSet(FpSheet, 41, 4, 41, 33, Nothing, False, False, False, True)            ' 1-7
            Call modComSpread.BorderSet(FpSheet, 42, 0, 42, 33, Nothing, False, False, False, True)            ' 1-7

            ' Same pattern for H: the first line is at row 44, after the two-row description, then
            ' one line per option row up to the group end at row 48.
            Call modComSpread.BorderSet(FpSheet, 44, 4, 44, 33, Nothing, False, False, False, True)            ' 1-8
            Call modComSpread.BorderSet(FpSheet, 45, 4, 45, 33, Nothing, False, False, False, True)            ' 1-8
            Call modComSpread.BorderSet(FpSheet, 46, 4, 46, 33, Nothing, False, False, False, True)            ' 1-8
            Call modComSpread.BorderSet(FpSheet, 47, 4, 47, 33, Nothing, False, False, False, True)            ' 1-8
            Call modComSpread.BorderSet(FpSheet, 48, 0, 48, 33, Nothing, False, False, False, True)            ' 1-8

            ' Rows 50 and 52 get lines across columns 28–33 only, separating the three two-row
            ' label/value pairs of the totals block. The note area to the left has none.
            Call modComSpread.BorderSet(FpSheet, 50, 28, 50, 33, Nothing, False, False, False, True)
            Call modComSpread.BorderSet(FpSheet, 52, 28, 52, 33, Nothing, False, False, False, True)
            ' This line spans the full body width at row 54, the last row of the grid, below both
            ' the note and the totals block.
            Call modComSpread.BorderSet(FpSheet, 54, 0, 54, 33, Nothing, False, False, False, True)             ' BODY(끝)아래선 가로로

            '테두리(열)
            Call modComSpread.BorderSet(FpSheet, 8, 0, 54, 0, Nothing, True, False, False, False)            'BODY 제일 좌측
            ' The column-4 call covers rows 8–48 only. From row 49 on, columns 0–27 are one merged
            ' note, so it ends with the option rows.
            Call modComSpread.BorderSet(FpSheet, 8, 0, 48, 4, Nothing, False, False, True, False)
            ' All these column calls start at column 0 and run to row 54. They change only the
            ' last column of the range (27, 29, 31), and each sets only the third flag.
            Call modComSpread.BorderSet(FpSheet, 8, 0, 54, 27, Nothing, False, False, True, False)
            Call modComSpread.BorderSet(FpSheet, 8, 0, 54, 29, Nothing, False, False, True, False)
            Call modComSpread.BorderSet(FpSheet, 8, 0, 54, 31, Nothing, False, False, True, False)

            'Data 출력
            If gongPrint = True Then
                ' DataLoad runs after the whole layout, so every key cell placed above already
                ' exists. The two calls differ only in the last argument, which carries gongPrint.
                DataLoad(Spread, nSheet, cf, gubun, True)
            Else
                DataLoad(Spread, nSheet, cf, gubun, False)
            End If
            '인쇄
            If Print = True Then                                                                               ' 출력옵션
                ' Printing comes after DataLoad, so the printed sheet has whatever DataLoad wrote
                ' to it. When Print is False the method stops with the sheet built and filled.
                fprint(Spread, FpSheet, False, False, "")                                                              '양식지 출력
            End If
        End With
    End Sub
End Class
