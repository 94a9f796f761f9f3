' Builds a printable pediatric pneumonia severity assessment form on a FarPoint Spread sheet,
' fills it through DataLoad and can print it. G1ChildPrintLoad takes a sheet, or makes its own
' when none is given, and sets a fixed 40 by 36 grid of label cells, data cells, spans and
' borders. It takes the criteria text from up to 24 baselist rows, or uses built-in default text
' when fewer rows exist. It then hands the sheet to DataLoad and, when Print is set, to fprint.
' fprint prints directly; imsifprint sets up a preview print with the same scaling rules.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Lays out and optionally prints the form. Every position below is a fixed row and column
    ''' index, so the rows, spans and borders depend on each other. Moving one block means changing
    ''' its CellSet or DataCellSet call, its AddSpanCell call and the BorderSet ranges that frame
    ''' it.
    ''' </summary>
    Public Sub G1ChildPrintLoad(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer, gubun As String, cf As pelnodexCalculateStructure.clsCalculateStructure.CommonformRecord, Optional Print As Boolean = False, Optional gongPrint As Boolean = False)

        ' With no control passed, a new FpSpread with a single sheet is built and nSheet is forced
        ' to 0 so that Sheets(nSheet) exists. The parameter is passed by value, so the caller
        ' never receives this control; it is only loaded and printed here.
        If IsNothing(Spread) Then
            Spread = New FarPoint.Win.Spread.FpSpread : Spread.Sheets.Add(New FarPoint.Win.Spread.SheetView) : nSheet = 0
        End If

        SetSuname(cf)

        Dim sSql As String, dt As DataTable

        Dim Col() As String

        Dim Sheet As FarPoint.Win.Spread.SheetView = Spread.Sheets(nSheet)

        ' One GridLine of type None is shared by both directions, so the default cell grid is
        ' hidden and only the edges drawn by BorderSet show on the form.
        Dim gridLine As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Sheet.HorizontalGridLine = gridLine
        Sheet.VerticalGridLine = gridLine

        ' SUBSTRING_INDEX keeps the text after the last 'G1_', and adding 0 turns it into a
        ' number. The sort is therefore numeric: G1_10 follows G1_9 instead of falling between
        ' G1_1 and G1_2. That order decides which Col slot each row fills.
        sSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'G1' ORDER BY SUBSTRING_INDEX(bl_code, 'G1_', -1) + 0 "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' With fewer than the 24 rows read below, Col stays unallocated and the fixed default
        ' text further down is used.
        If dt.Rows.Count >= 24 Then
            ' ReDim Preserve on the unallocated array simply allocates 24 elements, indexes 0 to
            ' 23.
            ReDim Preserve Col(23)

            ' This reads exactly rows 0 to 23. Each bl_etc1 must also be non-null, because CStr
            ' does not accept DBNull.
            For i = 0 To 23
                Col(i) = CStr(dt.Rows(i).Item("bl_etc1"))
            Next i
        End If

        ' The grid has 36 columns of width 23 and 40 rows of height 18. The title spans rows 0–2
        ' over all 36 columns, and every later block sits inside columns 1 to 35.
        With Sheet
            .RowCount = 40
            .ColumnCount = 36

            .Columns(0, 35).Width = 23
            .Rows(0, 39).Height = 18

            CellSet(.Cells(0, 0), "중증도(소아) 판정도구", 2, 2, New Font("맑은 고딕", 20, FontStyle.Bold))
            .AddSpanCell(0, 0, 3, 36)

            ' The header has three label/value pairs on each of rows 4–6. Each pair has a 3-column
            ' label, then a 4-column value at columns 13/16, 20/23 and 27/30. The value cells
            ' carry the key strings that DataCellSet receives.
            CellSet(.Cells(4, 13), "등록번호 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 13, 1, 3)
            DataCellSet(.Cells(4, 16), "등록번호", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 16, 1, 4)
            CellSet(.Cells(4, 20), "이     름 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 20, 1, 3)
            DataCellSet(.Cells(4, 23), "이름", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 23, 1, 4)
            CellSet(.Cells(4, 27), "성별/나이 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 27, 1, 3)
            DataCellSet(.Cells(4, 30), "성별나이", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(4, 30, 1, 4)

            CellSet(.Cells(5, 13), "진 료 과 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 13, 1, 3)
            DataCellSet(.Cells(5, 16), "진료과", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 16, 1, 4)
            CellSet(.Cells(5, 20), "입원일자 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 20, 1, 3)
            DataCellSet(.Cells(5, 23), "입원일자", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 23, 1, 4)
            CellSet(.Cells(5, 27), "작성일자 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 27, 1, 3)
            DataCellSet(.Cells(5, 30), "작성일자", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(5, 30, 1, 4)

            CellSet(.Cells(6, 13), "입원병실 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 13, 1, 3)
            DataCellSet(.Cells(6, 16), "병실", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 16, 1, 4)
            CellSet(.Cells(6, 20), "입원시간 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 20, 1, 3)
            DataCellSet(.Cells(6, 23), "입원시간", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 23, 1, 4)
            CellSet(.Cells(6, 27), "작성시간 : ", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 27, 1, 3)
            DataCellSet(.Cells(6, 30), "작성시간", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(6, 30, 1, 4)

            ' Each call passes the sheet, a start row and column, an end row and column, Nothing,
            ' and four edge flags. The loop sets only the fourth flag across columns 13–33 on rows
            ' 3 to 6.
            For i = 3 To 6
                BorderSet(Sheet, i, 13, i, 33, Nothing, False, False, False, True)
            Next i
            ' These calls set the third flag at columns 12, 19, 26 and 33. Those are the column
            ' before the first pair and the last value column of each of the three pairs.
            BorderSet(Sheet, 4, 0, 6, 12, Nothing, False, False, True, False)
            BorderSet(Sheet, 4, 0, 6, 19, Nothing, False, False, True, False)
            BorderSet(Sheet, 4, 0, 6, 26, Nothing, False, False, True, False)
            BorderSet(Sheet, 4, 0, 6, 33, Nothing, False, False, True, False)


            ' Section A's value cell spans rows 9–11 over columns 1–10. Section B uses columns
            ' 11–21, and the author block uses columns 22–34. Its signature cell spans two rows
            ' and five columns, up to column 35.
            CellSet(.Cells(8, 1), "A. 폐렴구분", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 1, 1, 10)
            DataCellSet(.Cells(9, 1), "폐렴구분")
            .AddSpanCell(9, 1, 3, 10)
            CellSet(.Cells(8, 11), "B. 산소포화도 검사", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 11, 1, 10)
            CellSet(.Cells(10, 12), "산소포화도 수치(0 ~ 100) : ")
            .AddSpanCell(10, 12, 1, 8)
            DataCellSet(.Cells(10, 20), "산소포화도")
            .AddSpanCell(10, 20, 1, 2)

            CellSet(.Cells(8, 22), "[작성자정보]", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(8, 22, 1, 13)
            CellSet(.Cells(10, 23), "작성자 :")
            .AddSpanCell(10, 23, 1, 3)
            DataCellSet(.Cells(10, 26), "평가자")
            .AddSpanCell(10, 26, 1, 3)
            CellSet(.Cells(10, 29), "사 인 :")
            .AddSpanCell(10, 29, 1, 2)
            DataCellSet(.Cells(10, 31), "서명")
            .AddSpanCell(10, 31, 2, 5)

            CellSet(.Cells(12, 1), "C. 중증도 판정도구", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(12, 1, 1, 35)
            '--------------------------------------
            CellSet(.Cells(13, 1), "평가지표", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 1, 1, 13)
            CellSet(.Cells(13, 14), "경 도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 14, 1, 6)
            CellSet(.Cells(13, 20), "중등도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 20, 1, 6)
            CellSet(.Cells(13, 26), "중증", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 26, 1, 6)
            CellSet(.Cells(13, 32), "중증도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(13, 32, 1, 4)

            BorderSet(Sheet, 8, 1, 8, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 9, 1, 9, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 12, 1, 12, 35, Nothing, False, True, False, False)

            ' The first flag at columns 11 and 22, rows 8–11, separates sections A, B and the
            ' author block. The calls below mark the outer edges at columns 1 and 35 for rows
            ' 8–36.
            BorderSet(Sheet, 8, 11, 11, 11, Nothing, True, False, False, False)
            BorderSet(Sheet, 8, 22, 11, 22, Nothing, True, False, False, False)

            BorderSet(Sheet, 8, 1, 36, 1, Nothing, True, False, False, False)
            BorderSet(Sheet, 8, 35, 36, 35, Nothing, False, False, True, False)
            '--------------------------------------
            If dt.Rows.Count >= 24 Then
                CellSetTxt(.Cells(14, 1), Col(0), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 1, 2, 13)
                CellSetTxt(.Cells(16, 1), Col(1), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 1, 4, 13)
                CellSetTxt(.Cells(20, 1), Col(2), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 1, 2, 13)
                CellSetTxt(.Cells(22, 1), Col(3), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 1, 2, 13)
                CellSetTxt(.Cells(24, 1), Col(4), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 1, 3, 13)
                CellSetTxt(.Cells(27, 1), Col(5), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 1, 2, 13)

                CellSetTxt(.Cells(14, 14), Col(6), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 14, 2, 6)
                CellSetTxt(.Cells(16, 14), Col(7), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 14, 4, 6)
                CellSetTxt(.Cells(20, 14), Col(8), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 14, 2, 6)
                CellSetTxt(.Cells(22, 14), Col(9), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 14, 2, 6)
                CellSetTxt(.Cells(24, 14), Col(10), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 14, 3, 6)
                CellSetTxt(.Cells(27, 14), Col(11), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 14, 2, 6)

                CellSetTxt(.Cells(14, 20), Col(12), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 20, 2, 6)
                CellSetTxt(.Cells(16, 20), Col(13), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 20, 4, 6)
                CellSetTxt(.Cells(20, 20), Col(14), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 20, 2, 6)
                CellSetTxt(.Cells(22, 20), Col(15), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 20, 2, 6)
                CellSetTxt(.Cells(24, 20), Col(16), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 20, 3, 6)
                CellSetTxt(.Cells(27, 20), Col(17), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 20, 2, 6)

                CellSetTxt(.Cells(14, 26), Col(18), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 26, 2, 6)
                CellSetTxt(.Cells(16, 26), Col(19), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 26, 4, 6)
                CellSetTxt(.Cells(20, 26), Col(20), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 26, 2, 6)
                CellSetTxt(.Cells(22, 26), Col(21), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 26, 2, 6)
                CellSetTxt(.Cells(24, 26), Col(22), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 26, 3, 6)
                CellSetTxt(.Cells(27, 26), Col(23), 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 26, 2, 6)
            Else
                ' The default text lists six indicators. Their row spans match the database
                ' branch, so the severity cells and borders below fit either branch.
                CellSetTxt(.Cells(14, 1), "정신상태" & ControlChars.CrLf & "(의식수준, 수유량, 활동, 탈수 등)", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 1, 2, 13)
                CellSetTxt(.Cells(16, 1), "호흡수" & ControlChars.CrLf & "2 ~ 12개월" & ControlChars.CrLf & "1 ~ 5세" & ControlChars.CrLf & "＞5세", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 1, 4, 13)
                CellSetTxt(.Cells(20, 1), "호흡곤란" & ControlChars.CrLf & "(그렁거림, 비익호흡, 흉곽함몰 등)", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 1, 2, 13)
                CellSetTxt(.Cells(22, 1), "청색증 또는" & ControlChars.CrLf & "SpO2 at room air", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 1, 2, 13)
                CellSetTxt(.Cells(24, 1), "흉막삼출" & ControlChars.CrLf & "(pleural effusion)", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 1, 3, 13)
                CellSetTxt(.Cells(27, 1), "엽 폐렴" & ControlChars.CrLf & "(lobar pneumonia)", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 1, 2, 13)

                CellSetTxt(.Cells(14, 14), "좋음", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 14, 2, 6)
                ' The leading CrLf leaves the first line blank. Each threshold then sits beside
                ' its age band in the four-line respiratory-rate label at column 1: 2–12 months,
                ' 1–5 years, over 5 years.
                CellSetTxt(.Cells(16, 14), ControlChars.CrLf & "＜ 50" & ControlChars.CrLf & "＜ 40" & ControlChars.CrLf & "＜ 20", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 14, 4, 6)
                CellSetTxt(.Cells(20, 14), "없음", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 14, 2, 6)
                CellSetTxt(.Cells(22, 14), "없음 또는 ≥95%", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 14, 2, 6)
                CellSetTxt(.Cells(24, 14), "＜ 10mm on lateral" & ControlChars.CrLf & "decubitus" & ControlChars.CrLf & "혹은 흉곽의 1/4미만", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 14, 3, 6)
                CellSetTxt(.Cells(27, 14), "없음", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 14, 2, 6)

                ' The moderate column is left empty for indicators that have no explicit moderate
                ' criterion. The footer rule counts anything that is neither all-mild nor
                ' any-severe as moderate.
                CellSetTxt(.Cells(14, 20), "", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 20, 2, 6)
                CellSetTxt(.Cells(16, 20), "", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 20, 4, 6)
                CellSetTxt(.Cells(20, 20), "경도", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 20, 2, 6)
                CellSetTxt(.Cells(22, 20), "", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 20, 2, 6)
                CellSetTxt(.Cells(24, 20), "흉곽의 1/4 ~ 1/2", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 20, 3, 6)
                CellSetTxt(.Cells(27, 20), "1엽", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 20, 2, 6)

                CellSetTxt(.Cells(14, 26), "나쁨", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(14, 26, 2, 6)
                CellSetTxt(.Cells(16, 26), ControlChars.CrLf & "＞ 60" & ControlChars.CrLf & "＞ 50" & ControlChars.CrLf & "＞ 30", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(16, 26, 4, 6)
                CellSetTxt(.Cells(20, 26), "중등도 ~ 심함", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(20, 26, 2, 6)
                CellSetTxt(.Cells(22, 26), "있음 또는 ＜90%", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(22, 26, 2, 6)
                CellSetTxt(.Cells(24, 26), "흉곽의 1/2 이상", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(24, 26, 3, 6)
                CellSetTxt(.Cells(27, 26), "2엽 이상", 2, 2, New Font("맑은 고딕", 9, FontStyle.Regular), True)
                .AddSpanCell(27, 26, 2, 6)
            End If

            ' The six severity cells, keyed 중증도1 to 중증도6, start on the same rows and use the same
            ' row spans as the six indicator blocks. Their order must follow the indicator rows.
            DataCellSet(.Cells(14, 32), "중증도1", 2, 2, Nothing, False)
            .AddSpanCell(14, 32, 2, 3)
            DataCellSet(.Cells(16, 32), "중증도2", 2, 2, Nothing, False)
            .AddSpanCell(16, 32, 4, 3)
            DataCellSet(.Cells(20, 32), "중증도3", 2, 2, Nothing, False)
            .AddSpanCell(20, 32, 2, 3)
            DataCellSet(.Cells(22, 32), "중증도4", 2, 2, Nothing, False)
            .AddSpanCell(22, 32, 2, 3)
            DataCellSet(.Cells(24, 32), "중증도5", 2, 2, Nothing, False)
            .AddSpanCell(24, 32, 3, 3)
            DataCellSet(.Cells(27, 32), "중증도6", 2, 2, Nothing, False)
            .AddSpanCell(27, 32, 2, 3)

            ' The total label spans rows 29–31 and columns 1–31. The total value sits below the
            ' severity column at column 32.
            CellSet(.Cells(29, 1), "총 점", 2, 2)
            .AddSpanCell(29, 1, 3, 31)
            DataCellSet(.Cells(29, 32), "총점", 2, 2, Nothing, False)
            .AddSpanCell(29, 32, 3, 3)

            CellSet(.Cells(32, 1), "[중증도 판정 평가]", 1, 2, New Font("맑은 고딕", 9, FontStyle.Bold))
            .AddSpanCell(32, 1, 1, 34)

            ' These rows print the scoring rule. All mild results give 1 point, at least one
            ' severe result gives 3 points, and every other case gives 2 points.
            CellSet(.Cells(34, 1), "(경도) 경도에 속하는 지표결과를 모두 만족하는 경우 --------------- 1점", 1, 2)
            .AddSpanCell(34, 1, 1, 20)
            CellSet(.Cells(35, 1), "(중증) 중증에 속하는 지표결과 중 1가지 이상 만족하는 경우 ---------- 3점", 1, 2)
            .AddSpanCell(35, 1, 1, 20)
            CellSet(.Cells(36, 1), "위의 두 경우를 제외한 나머지는 중등도로 판정 -------------------- 2점", 1, 2)
            .AddSpanCell(36, 1, 1, 34)

            ' Rows 37 and 38 hold a single space across columns 1–34, which leaves blank spanned
            ' lines at the bottom of the form.
            CellSet(.Cells(37, 1), " ", 1, 2)
            .AddSpanCell(37, 1, 1, 34)

            CellSet(.Cells(38, 1), " ", 1, 2)
            .AddSpanCell(38, 1, 1, 34)

            ' Column 32's line runs to row 31, three rows further than the others, so it also
            ' frames the total value rows 29–31.
            BorderSet(Sheet, 13, 14, 29, 14, Nothing, True, False, False, False)
            BorderSet(Sheet, 13, 20, 29, 20, Nothing, True, False, False, False)
            BorderSet(Sheet, 13, 26, 29, 26, Nothing, True, False, False, False)
            BorderSet(Sheet, 13, 32, 31, 32, Nothing, True, False, False, False)

            ' Rows 16, 20, 22, 24 and 27 are the first rows of indicator blocks two to six. These
            ' calls separate the blocks.
            BorderSet(Sheet, 16, 1, 16, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 20, 1, 20, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 22, 1, 22, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 24, 1, 24, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 27, 1, 27, 35, Nothing, False, True, False, False)

            BorderSet(Sheet, 29, 1, 29, 35, Nothing, False, True, False, False)

            BorderSet(Sheet, 13, 1, 13, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 14, 1, 14, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 32, 1, 32, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 33, 1, 33, 35, Nothing, False, True, False, False)
            BorderSet(Sheet, 37, 1, 37, 35, Nothing, False, True, False, False)

        End With

        ' DataLoad gets the form code with "C" appended to gubun. gongPrint adds a fifth argument
        ' of True; otherwise that argument is left out.
        If gongPrint Then
            DataLoad(Spread, nSheet, cf, gubun & "C", True)
        Else
            DataLoad(Spread, nSheet, cf, gubun & "C")
        End If

        ' Printing passes pageadd False, landscape True and an empty Gubun, so fprint adds no page
        ' break and uses the 30 top margin.
        If Print = True Then
            fprint(Spread, Sheet, False, True, "")
        End If
    End Sub

    ''' <summary>
    ''' Prints with a preview, using the same header hiding, color and smart-print scaling as
    ''' fprint. It sets no top margin, orientation or page break.
    ''' </summary>
    Private Sub imsifprint(Spread As FarPoint.Win.Spread.FpSpread, Sv As FarPoint.Win.Spread.SheetView, Optional pageadd As Boolean = False, Optional pageLands As Boolean = False, Optional Gubun As String = "")
        With Sv.PrintInfo
            .ShowColumnHeader = FarPoint.Win.Spread.PrintHeader.Hide
            .ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Hide

            .Centering = 1

            .ShowColor = True
            .ShowBorder = False
            Dim smartRules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()

            smartRules.Add(New FarPoint.Win.Spread.BestFitColumnRule(FarPoint.Win.Spread.ResetOption.None))
            ' The ScaleRule arguments 1, 0.3 and 0.01 are the start scale, the smallest scale
            ' allowed and the step between tries.
            smartRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.None, 1, 0.3, 0.01))

            .SmartPrintRules = smartRules

            .SmartPrintPagesWide = 1

            .Preview = True
            .UseSmartPrint = True


        End With


        Spread.SafePrint(Spread, 0)
    End Sub

    ''' <summary>
    ''' Prints the sheet without a preview. The optional arguments choose an extra page break,
    ''' landscape orientation and the top margin.
    ''' </summary>
    Private Sub fprint(Spread As FarPoint.Win.Spread.FpSpread, Sv As FarPoint.Win.Spread.SheetView, Optional pageadd As Boolean = False, Optional pageLands As Boolean = False, Optional Gubun As String = "")
        ' The page break is set at row 56 of Sheets(0) of the control. That is not necessarily the
        ' sheet passed in as Sv.
        If pageadd = True Then
            Spread.Sheets(0).SetRowPageBreak(56, True)
        End If
        With Sv.PrintInfo
            ' Only Gubun "A1" gets a top margin of 60. Every other value, including the empty
            ' default, gets 30.
            If Gubun = "A1" Then
                .Margin.Top = 60
            Else
                .Margin.Top = 30
            End If

            .ShowColumnHeader = FarPoint.Win.Spread.PrintHeader.Hide
            .ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Hide

            .Centering = 1

            If pageLands = True Then .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape

            .ShowColor = True
            .ShowBorder = False
            Dim smartRules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()

            ' BestFitColumnRule runs before ScaleRule, and SmartPrintPagesWide is set to 1.
            ' Together the layout is fitted to one page width, scaling down as far as the
            ' ScaleRule bounds allow.
            smartRules.Add(New FarPoint.Win.Spread.BestFitColumnRule(FarPoint.Win.Spread.ResetOption.None))
            smartRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.None, 1, 0.3, 0.01))

            .SmartPrintRules = smartRules

            .SmartPrintPagesWide = 1

            ' With Preview False, the job goes straight to the printer. This is the main
            ' difference from imsifprint.
            .Preview = False
            .UseSmartPrint = True

        End With

        Spread.SafePrint(Spread, 0)
    End Sub
End Class
