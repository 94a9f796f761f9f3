' Builds a printable score sheet for the adult pneumonia severity (CURB-65) assessment on a
' FarPoint spread sheet, then has DataLoad fill it and can send it to fprint. G1AdultPrintLoad
' lays out a fixed grid of 59 rows by 36 columns. It places static labels with CellSet and
' CellSetTxt and value cells with DataCellSet, merges areas with AddSpanCell and draws every line
' itself with modComSpread.BorderSet. The five criterion texts come from the baselist table when
' it holds enough G1 rows; otherwise built-in texts are used. DataLoad and fprint run only after
' the whole layout is built, so they always see the finished sheet.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Spread may be Nothing, and nSheet names the sheet to draw on. gubun is passed to DataLoad
    ''' with "A" appended. gongPrint is forwarded to DataLoad as its last flag, and Print sends the
    ''' result to fprint. Spread is passed ByVal, so a spread created here is never returned to the
    ''' caller.
    ''' </summary>
    Public Sub G1AdultPrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)
        ' Without a spread, a new one with a single sheet is built and any nSheet the caller
        ' passed is replaced by 0. That spread only lives for the DataLoad and fprint calls made
        ' inside this method.
        If Spread Is Nothing Then
            Spread = New FarPoint.Win.Spread.FpSpread()
            Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView())
            nSheet = 0
        End If

        ' Called before any layout work, with the same record that is later handed to DataLoad.
        SetSuname(cf)

        Dim sheet As FarPoint.Win.Spread.SheetView = Spread.Sheets(nSheet)
        ' A single GridLine of type None is shared by both directions, so the sheet shows no
        ' default grid. The only visible lines are the ones BorderSet draws further down.
        Dim gl As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        sheet.HorizontalGridLine = gl
        sheet.VerticalGridLine = gl

        Dim Query As String = vbNullString
        Dim dt As DataTable = Nothing

        ' SUBSTRING_INDEX(bl_code, 'G1_', -1) keeps the text after the last 'G1_', and adding 0
        ' makes the sort numeric. For example, G1_10 sorts after G1_9 rather than between G1_1 and
        ' G1_2, so row positions follow the code numbers.
        Query = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'G1' ORDER BY SUBSTRING_INDEX(bl_code, 'G1_', -1) + 0 "
        dt = modCommon.My_SELECT(modCommon.myCon, Query, modCommon.WSREC.DBDir)

        ' Stays Nothing unless the lookup returns more than 28 rows. The same condition guards
        ' every later read of this array.
        Dim bl_etc1 As String() = Nothing

        ' The five criterion texts are taken from sorted rows 24 to 28. With fewer than 29 rows,
        ' the built-in texts further down are used.
        If dt.Rows.Count > 28 Then
            ' The array is still Nothing here, so ReDim Preserve just allocates indices 0 to 4 and
            ' has nothing to keep.
            ReDim Preserve bl_etc1(4)

            For ii = 0 To 4
                bl_etc1(ii) = dt.Rows(ii + 24)("bl_etc1")
            Next
        End If

        With sheet
            ' Every column is given width 23 and every row height 18, so all spans below are
            ' measured on this uniform grid. Any layout change must stay inside rows 0–58 and
            ' columns 0–35.
            .RowCount = 59
            .ColumnCount = 36

            .Columns(0, 35).Width = 23
            .Rows(0, 58).Height = 18

            ' The title is merged over rows 0–2 and all 36 columns.
            CellSet(.Cells(0, 0), "중증도(성인) 판정도구", 2, 2, New Font("맑은 고딕", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 36)

            ' Each of rows 4–6 holds three label/value pairs. A label takes 3 columns and its
            ' value 4: columns 13–15 with 16–19, then 20–22 with 23–26, then 27–29 with 30–33.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 13, 1, 3)
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 16, 1, 4)

            CellSet(.Cells(4, 20), "이     름 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 23, 1, 4)

            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(4, 30, 1, 4)

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 3)
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 16, 1, 4)

            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 23, 1, 4)

            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(5, 30, 1, 4)

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 16, 1, 4)

            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 23, 1, 4)

            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 3)
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(6, 30, 1, 4)

            ' Rows 3 to 6 get the same border call across columns 13–33, the full width of the
            ' patient information block.
            For ii = 3 To 6
                modComSpread.BorderSet(sheet, ii, 13, ii, 33, Nothing, False, False, False, True)
            Next

            ' The end columns 12, 19, 26 and 33 are the column just before the first label and the
            ' last column of each value span. These lines therefore fall at the group edges worked
            ' out above, and they must move if those spans change.
            modComSpread.BorderSet(sheet, 4, 0, 6, 12, Nothing, False, False, True, False)
            modComSpread.BorderSet(sheet, 4, 0, 6, 19, Nothing, False, False, True, False)
            modComSpread.BorderSet(sheet, 4, 0, 6, 26, Nothing, False, False, True, False)
            modComSpread.BorderSet(sheet, 4, 0, 6, 33, Nothing, False, False, True, False)

            ' Section A puts its label in row 8, columns 1–10, and merges its value cell over rows
            ' 9–11 in the same columns.
            CellSet(.Cells(8, 1), "A. 폐렴구분", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 1, 1, 10)
            DataCellSet(.Cells(9, 1), "폐렴구분", 1, 2, Nothing, False)
            .AddSpanCell(9, 1, 3, 10)

            CellSet(.Cells(8, 11), "B. 산소포화도 검사", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 11, 1, 10)
            ' The oxygen saturation prompt covers columns 12–19 and its value columns 20–21, both
            ' inside section B's columns 11–21.
            CellSet(.Cells(10, 12), "산소포화도 수치(0 ~ 100) : ", 1, 2, Nothing)
            .AddSpanCell(10, 12, 1, 8)
            DataCellSet(.Cells(10, 20), "산소포화도", 1, 2, Nothing, False)
            .AddSpanCell(10, 20, 1, 2)

            CellSet(.Cells(8, 22), "[작성자정보]", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 22, 1, 13)
            CellSet(.Cells(10, 23), "작성자 :", 1, 2, Nothing)
            .AddSpanCell(10, 23, 1, 3)
            ' The writer value covers columns 26–28. The signature value at 31 is merged 2 rows by
            ' 5 columns (rows 10–11, columns 31–35), the tallest cell in this band.
            DataCellSet(.Cells(10, 26), "평가자", 1, 2, Nothing, False)
            .AddSpanCell(10, 26, 1, 3)
            CellSet(.Cells(10, 29), "사 인 :", 1, 2, Nothing)
            .AddSpanCell(10, 29, 1, 2)
            DataCellSet(.Cells(10, 31), "서명", 1, 2, Nothing, False)
            .AddSpanCell(10, 31, 2, 5)

            CellSet(.Cells(12, 1), "C. 중증도 판정도구", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(12, 1, 1, 35)
            ' Table headers sit in row 13: the condition over columns 1–25, patient state over
            ' 26–31 and score over 32–35. The data rows below use the same column starts.
            CellSet(.Cells(13, 1), "조 건", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 1, 1, 25)
            CellSet(.Cells(13, 26), "입원시환자상태", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 26, 1, 6)
            CellSet(.Cells(13, 32), "점수", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 32, 1, 4)

            ' Horizontal lines across columns 1–35 at rows 8, 9 and 12 mark the section headers
            ' and the start of section C.
            modComSpread.BorderSet(sheet, 8, 1, 8, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 9, 1, 9, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 12, 1, 12, 35, Nothing, False, True, False, False)

            ' Vertical lines at columns 11 and 22 over rows 8–11 split sections A, B and the
            ' writer information into three panels.
            modComSpread.BorderSet(sheet, 8, 11, 11, 11, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 8, 22, 11, 22, Nothing, True, False, False, False)

            ' Lines at column 1 and column 35 from row 8 to row 41 frame the whole body below the
            ' patient block.
            modComSpread.BorderSet(sheet, 8, 1, 41, 1, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 8, 35, 41, 35, Nothing, False, False, True, False)

            ' This must match the earlier row-count check exactly. bl_etc1 is only allocated when
            ' that check passed, so indexing it under any other condition would fail on Nothing.
            If dt.Rows.Count > 28 Then
                CellSetTxt(.Cells(14, 1), bl_etc1(0), 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 1, 2, 25)
                CellSetTxt(.Cells(16, 1), bl_etc1(1), 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 1, 2, 25)
                CellSetTxt(.Cells(18, 1), bl_etc1(2), 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(18, 1, 2, 25)
                CellSetTxt(.Cells(20, 1), bl_etc1(3), 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                ' Criterion four gets three rows (20–22) rather than two, because its built-in
                ' text runs over two lines. Criterion five therefore starts at row 23.
                .AddSpanCell(20, 1, 3, 25)
                CellSetTxt(.Cells(23, 1), bl_etc1(4), 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(23, 1, 2, 25)
            Else
                ' These are the built-in texts, used only when the lookup returns fewer than 29 rows.
                CellSetTxt(.Cells(14, 1), "C(Confusion)", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 1, 2, 25)
                CellSetTxt(.Cells(16, 1), "U(BUN, Blood Urea Nitrogen): ＞19mg/dL", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 1, 2, 25)
                CellSetTxt(.Cells(18, 1), "R(Respiratory rate): ≥30회/min", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(18, 1, 2, 25)
                CellSetTxt(.Cells(20, 1), "B(Blood pressure)" & vbNewLine &
                                            "Systolic pressure ＜90mmHg or Diastolic pressure ≤60mmHg", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 1, 3, 25)
                CellSetTxt(.Cells(23, 1), "65: ≥65 years", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(23, 1, 2, 25)
            End If

            ' The state cells use the same row starts and heights as the criterion texts: 14, 16,
            ' 18, 20 (three rows) and 23. The score cells at column 32 repeat that pattern. Moving
            ' one criterion row means moving its state cell, score cell and the matching border
            ' call together.
            DataCellSet(.Cells(14, 26), "환자상태1", 2, 2, Nothing, False)
            .AddSpanCell(14, 26, 2, 6)
            DataCellSet(.Cells(16, 26), "환자상태2", 2, 2, Nothing, False)
            .AddSpanCell(16, 26, 2, 6)
            DataCellSet(.Cells(18, 26), "환자상태3", 2, 2, Nothing, False)
            .AddSpanCell(18, 26, 2, 6)
            DataCellSet(.Cells(20, 26), "환자상태4", 2, 2, Nothing, False)
            .AddSpanCell(20, 26, 3, 6)
            DataCellSet(.Cells(23, 26), "환자상태5", 2, 2, Nothing, False)
            .AddSpanCell(23, 26, 2, 6)

            DataCellSet(.Cells(14, 32), "점수1", 2, 2, Nothing, False)
            .AddSpanCell(14, 32, 2, 3)
            DataCellSet(.Cells(16, 32), "점수2", 2, 2, Nothing, False)
            .AddSpanCell(16, 32, 2, 3)
            DataCellSet(.Cells(18, 32), "점수3", 2, 2, Nothing, False)
            .AddSpanCell(18, 32, 2, 3)
            DataCellSet(.Cells(20, 32), "점수4", 2, 2, Nothing, False)
            .AddSpanCell(20, 32, 3, 3)
            DataCellSet(.Cells(23, 32), "점수5", 2, 2, Nothing, False)
            .AddSpanCell(23, 32, 2, 3)

            ' The total label is merged over columns 1–30, across the state column, and its value
            ' sits at 32 like the per-criterion scores.
            CellSet(.Cells(25, 1), "총 점", 2, 2, Nothing)
            .AddSpanCell(25, 1, 2, 30)

            DataCellSet(.Cells(25, 32), "총점", 2, 2, Nothing, False)
            .AddSpanCell(25, 32, 2, 3)

            ' One line at the top row of each band, at rows 14, 16, 18, 20, 23 and 25. These
            ' numbers are the band start rows used by the spans above.
            modComSpread.BorderSet(sheet, 14, 1, 14, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 16, 1, 16, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 18, 1, 18, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 20, 1, 20, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 23, 1, 23, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 25, 1, 25, 35, Nothing, False, True, False, False)

            ' From row 27 down, the left part (columns 1–17) holds the writing instructions and
            ' the scoring key. The risk table occupies columns 18–34 beside it.
            CellSet(.Cells(27, 1), "[중증도 판정도구 작성방법]", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(27, 1, 1, 34)

            CellSetTxt(.Cells(29, 2), "□ 중증도 판정도구는 환자의 입원여부 및 중환자실 치료 등 치료방향 설정시 담당의사의 임상적 치료결정에 도움을 주는" & vbNewLine &
                                        "  객관적 판단도구입니다.", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
            .AddSpanCell(29, 2, 2, 33)

            CellSetTxt(.Cells(31, 2), "□ 입원 당시 환자상태를 기준으로 담당의사가 병원도착 24시간 이내에 작성합니다.", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
            .AddSpanCell(31, 2, 1, 33)

            ' Each key line alternates a regular label cell with a bold points cell. Column
            ' offsets differ per line to fit the label length. In row 33, for example, the label
            ' covers 1–6, "0점" sits at 7, the second label covers 8–14 and " 1점" covers 15–16.
            CellSetTxt(.Cells(33, 1), "① Alert(지남력 있음) :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(33, 1, 1, 6)
            CellSetTxt(.Cells(33, 7), "0점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(33, 7, 1, 1)
            CellSetTxt(.Cells(33, 8), " / Confusion(지남력 없음) :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(33, 8, 1, 7)
            CellSetTxt(.Cells(33, 15), " 1점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(33, 15, 1, 2)

            CellSetTxt(.Cells(34, 1), "② BUN결과 19 이하 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 1, 1, 6)
            CellSetTxt(.Cells(34, 7), "0점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(33, 7, 1, 1)
            CellSetTxt(.Cells(34, 8), " / BUN결과 19 초과 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 8, 1, 6)
            CellSetTxt(.Cells(34, 14), " 1점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(34, 14, 1, 2)

            CellSetTxt(.Cells(35, 1), "③ 분당 호흡수 30회 미만 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(35, 1, 1, 7)
            CellSetTxt(.Cells(35, 8), "0점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(35, 8, 1, 1)
            CellSetTxt(.Cells(35, 9), " / 분당 호흡수 30회 이상 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(35, 9, 1, 7)
            CellSetTxt(.Cells(35, 16), " 1점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(35, 16, 1, 2)

            ' Item four takes two rows, 36 for the 0-point case and 37 for the 1-point case. Item
            ' five therefore falls to row 38 and the summing note to row 39.
            CellSetTxt(.Cells(36, 1), "④ 수술기 혈압 90 이상 또는 이완기 혈압 60 초과 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(36, 1, 1, 14)
            CellSetTxt(.Cells(36, 15), "0점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(36, 15, 1, 1)
            CellSetTxt(.Cells(37, 1), "  / 수술기 혈압 90 미만 또는 이완기 혈압 60 이하 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(37, 1, 1, 14)
            CellSetTxt(.Cells(37, 15), "1점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(37, 15, 1, 1)

            CellSetTxt(.Cells(38, 1), "⑤ 65세 미만 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(38, 1, 1, 4)
            CellSetTxt(.Cells(38, 5), "0점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(38, 5, 1, 1)
            CellSetTxt(.Cells(38, 6), " / 65세 이상 :", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(38, 6, 1, 4)
            CellSetTxt(.Cells(38, 10), " 1점", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(38, 10, 1, 2)

            ' Five items scoring 0 or 1 each give the stated 0–5 range for the total.
            CellSetTxt(.Cells(39, 1), "① ~ ⑤의 해당점수를 합산하여 총점 기재 (총점은 0 ~ 5점)", 1, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(39, 1, 1, 16)

            CellSet(.Cells(41, 1), " ", 1, 2, Nothing)
            .AddSpanCell(41, 1, 1, 10)

            ' The risk table columns are: category 18–21, CURB-65 22–24, recommendation 25–27,
            ' CRB-65 28–30 and recommendation 31–34. Rows run as follows: header 32–33, low 34–35,
            ' moderate 36–38 and high 39–40.
            CellSetTxt(.Cells(32, 18), "폐렴사망위험도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(32, 18, 2, 4)
            CellSetTxt(.Cells(32, 22), "CURB-65", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(32, 22, 2, 3)
            CellSetTxt(.Cells(32, 25), "권고사항", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(32, 25, 2, 3)
            CellSetTxt(.Cells(32, 28), "CRB-65", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(32, 28, 2, 3)
            CellSetTxt(.Cells(32, 31), "권고사항", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold), False)
            .AddSpanCell(32, 31, 2, 4)

            CellSetTxt(.Cells(34, 18), "낮음", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 18, 2, 4)
            CellSetTxt(.Cells(34, 22), "0또는1", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 22, 2, 3)
            CellSetTxt(.Cells(34, 25), "집에서 치료", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 25, 2, 3)
            CellSetTxt(.Cells(34, 28), "0", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 28, 2, 3)
            CellSetTxt(.Cells(34, 31), "집에서치료가능", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(34, 31, 2, 4)

            ' The moderate band is three rows tall, so its wrapped recommendation text at column
            ' 31 has room to fit.
            CellSetTxt(.Cells(36, 18), "중등도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(36, 18, 3, 4)
            CellSetTxt(.Cells(36, 22), "2", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(36, 22, 3, 3)
            CellSetTxt(.Cells(36, 25), "입원치료", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(36, 25, 3, 3)
            CellSetTxt(.Cells(36, 28), "1또는2", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(36, 28, 3, 3)
            CellSetTxt(.Cells(36, 31), "입원 가능한 병원으로 의뢰 및 평가 필요", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
            .AddSpanCell(36, 31, 3, 4)

            CellSetTxt(.Cells(39, 18), "높음", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(39, 18, 2, 4)
            CellSetTxt(.Cells(39, 22), "3~5", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(39, 22, 2, 3)
            CellSetTxt(.Cells(39, 25), "중증폐렴으로 치료", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
            .AddSpanCell(39, 25, 2, 3)
            CellSetTxt(.Cells(39, 28), "3또는4", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), False)
            .AddSpanCell(39, 28, 2, 3)
            CellSetTxt(.Cells(39, 31), "빠른 입원치료 필요", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
            .AddSpanCell(39, 31, 2, 4)

            ' Horizontal lines at the band start rows 32, 34, 36 and 39, plus row 41, which closes
            ' the bottom of the high band ending at row 40.
            modComSpread.BorderSet(sheet, 32, 18, 32, 34, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 34, 18, 34, 34, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 36, 18, 36, 34, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 39, 18, 39, 34, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 41, 18, 41, 34, Nothing, False, True, False, False)

            ' Vertical lines at each column group's first column (18, 22, 25, 28, 31), plus 35 to
            ' close the right side of the last group at 31–34.
            modComSpread.BorderSet(sheet, 32, 18, 40, 18, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 32, 22, 40, 22, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 32, 25, 40, 25, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 32, 28, 40, 28, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 32, 31, 40, 31, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 32, 35, 40, 35, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 27, 1, 27, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 28, 1, 28, 35, Nothing, False, True, False, False)
            ' The state column line stops at row 23 because the total label spans columns 1–30
            ' across column 26. The score column line runs on to row 27 so it also separates the
            ' total value at column 32.
            modComSpread.BorderSet(sheet, 13, 26, 23, 26, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 13, 32, 27, 32, Nothing, True, False, False, False)
            modComSpread.BorderSet(sheet, 13, 1, 13, 35, Nothing, False, True, False, False)
            modComSpread.BorderSet(sheet, 14, 1, 14, 35, Nothing, False, True, False, False)
            ' Closes the framed body along row 41, the last row inside the column 1 and column 35
            ' frame lines.
            modComSpread.BorderSet(sheet, 41, 1, 41, 35, Nothing, False, False, False, True)

        End With

        ' Both branches pass gubun with "A" appended, so gubun "X" gives "XA". They differ only in
        ' the final flag, which equals gongPrint. DataLoad runs after the layout, so it works on
        ' the finished sheet.
        If gongPrint Then
            DataLoad(Spread, nSheet, cf, gubun & "A", True)
        Else
            DataLoad(Spread, nSheet, cf, gubun & "A", False)
        End If

        ' Printing happens only after DataLoad, so what is printed includes the loaded values. It
        ' is skipped entirely unless Print is True.
        If Print = True Then
            fprint(Spread, sheet, False, True, "")
        End If
    End Sub

End Class
