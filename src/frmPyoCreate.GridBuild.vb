' Lays out the first sheet of the form's FarPoint Spread grid and handles the save button.
' AddSpanCellRow and AddSpanCellCol merge blank cells into the cell above or to the left, so they
' must run after the sheet holds its text. Tg1Set, Tg2Set and Tg3Set each build one grid style.
' Each writes today's date into row 0 at the chosen column, sets column widths and fills cells
' with a checkbox type from GetCheckCellType. Each also marks the columns past its first group as
' locked. In every style the last two rows get no checkboxes (loops stop at RowCount - 3), and
' 5-pixel columns act as spacers between repeating groups.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Partial Public Class frmPyoCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Merges vertical runs of blank cells in column Gubun (0, 1 or 2) into the non-blank cell just
    ''' above them. cntSpan counts the rows in the open run, including its top cell, and
    ''' intStartSpanRow holds that top row, with 0 meaning no run is open. A run is merged only when
    ''' a later row has text. Example: Gubun 0 with column 0 holding "X", "", "", "Y" in rows 3 to 6
    ''' gives cntSpan 3 at row 6 and AddSpanCell(3, 0, 3, 1), which merges rows 3 to 5.
    ''' </summary>
    Private Sub AddSpanCellRow(ByVal Gubun As Integer, ByVal iiChk As Integer)


        ' Starts at 1 because the non-blank cell above a blank run belongs to the span.
        Dim cntSpan As Integer = 1
        Dim intStartSpanRow As Integer
        Dim iRow As Integer

        With SpreadSheet.Sheets(0)

            ' The scan stops at RowCount - 2, so the last row is never examined.
            For iRow = iiChk To .RowCount - 2
                '------------------- 열 병합시 첫번째 열(A) ------------------------------
                If Gubun = 0 Then
                    ' A blank cell extends the run; the run's top is recorded once, as the row
                    ' just above the first blank.
                    If CellX(SpreadSheet.Sheets(0), iRow, Gubun).Value = "" Then
                        If intStartSpanRow = 0 Then
                            intStartSpanRow = iRow - 1
                        End If
                        cntSpan += 1
                    Else
                        ' Text closes the run; with cntSpan still 1 there was no blank below the
                        ' last text, so nothing is merged.
                        If (cntSpan > 1) Then
                            SpreadSheet.Sheets(0).AddSpanCell(intStartSpanRow, Gubun, cntSpan, 1)
                            cntSpan = 1
                            intStartSpanRow = 0
                        End If
                    End If
                    '------------------- 열 병합시 두번째 열(B) ------------------------------
                ElseIf Gubun = 1 Then
                    ' Column B only merges where column A is blank too, so a B span never crosses
                    ' the start of a new A group.
                    If CellX(SpreadSheet.Sheets(0), iRow, 0).Value = "" Then
                        If CellX(SpreadSheet.Sheets(0), iRow, Gubun).Value = "" Then
                            If intStartSpanRow = 0 Then
                                intStartSpanRow = iRow - 1
                            End If
                            cntSpan += 1
                        Else
                            If (cntSpan > 1) Then
                                SpreadSheet.Sheets(0).AddSpanCell(intStartSpanRow, Gubun, cntSpan, 1)
                                cntSpan = 1
                                intStartSpanRow = 0
                            End If
                        End If
                    Else
                        ' Text in column A closes any open B run, even when the B cell in that row
                        ' is blank.
                        If (cntSpan > 1) Then
                            SpreadSheet.Sheets(0).AddSpanCell(intStartSpanRow, Gubun, cntSpan, 1)
                            cntSpan = 1
                            intStartSpanRow = 0
                        End If
                    End If
                ElseIf Gubun = 2 Then
                    ' The same rule one level down: a column C run ends wherever column B has
                    ' text.
                    If CellX(SpreadSheet.Sheets(0), iRow, 1).Value = "" Then
                        If CellX(SpreadSheet.Sheets(0), iRow, Gubun).Value = "" Then
                            If intStartSpanRow = 0 Then
                                intStartSpanRow = iRow - 1
                            End If
                            cntSpan += 1
                        Else
                            If (cntSpan > 1) Then
                                SpreadSheet.Sheets(0).AddSpanCell(intStartSpanRow, Gubun, cntSpan, 1)
                                cntSpan = 1
                                intStartSpanRow = 0
                            End If
                        End If
                    Else
                        If (cntSpan > 1) Then
                            SpreadSheet.Sheets(0).AddSpanCell(intStartSpanRow, Gubun, cntSpan, 1)
                            cntSpan = 1
                            intStartSpanRow = 0
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Merges blank cells sideways into the cells on their left, row by row from iiChk to RowCount
    ''' - 3, testing columns 1 to Gubun. With Gubun 1, a blank column 1 gives a one-row span over
    ''' columns 0 and 1. With Gubun 2, a blank column 1 spans columns 0 to 2, and a blank column 2
    ''' spans columns 1 and 2. Any other Gubun scans the cells but adds no spans.
    ''' </summary>
    Private Sub AddSpanCellCol(ByVal Gubun As Integer, ByVal iiChk As Integer)
        Dim i, ii As Integer

        With SpreadSheet.Sheets(0)
            '---------------------- 열 병합 (1,2)열
            '--------------------- 열 병합 (2,3,4) 열

            For i = iiChk To .RowCount - 3
                For ii = 1 To Gubun
                    If CellX(SpreadSheet.Sheets(0), i, ii).Value = "" Then
                        If Gubun = 2 Then
                            If ii = 2 Then
                                ' Column 2 is blank: it joins column 1 (start ii - 1 = 1, two
                                ' columns wide).
                                Call .AddSpanCell(i, ii - 1, 1, 2)
                            Else
                                ' Column 1 is blank: the row's column 0 cell takes in columns 0 to
                                ' 2.
                                Call .AddSpanCell(i, ii - 1, 1, 3)
                            End If
                            '------------------4,5열 병합
                        ElseIf Gubun = 1 Then
                            Call .AddSpanCell(i, ii - 1, 1, 2)
                        End If
                    End If
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns a new checkbox cell type whose checked and unchecked images are the same in the
    ''' normal, disabled and pressed states, so a cell's look depends only on its value. Callers
    ''' build one per layout run and give that instance to every cell they set.
    ''' </summary>
    Private Function GetCheckCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim kCheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        With kCheckBoxCellType
            .Picture.True = My.Resources.chkBlackMini01
            .Picture.TrueDisabled = My.Resources.chkBlackMini01
            .Picture.TruePressed = My.Resources.chkBlackMini01


            .Picture.False = My.Resources.chkBlackMini00
            .Picture.FalseDisabled = My.Resources.chkBlackMini00
            .Picture.FalsePressed = My.Resources.chkBlackMini00
        End With

        GetCheckCellType = kCheckBoxCellType
    End Function

    ''' <summary>
    ''' Lays out one wide checkbox column at chkColumn, a 5-pixel spacer, and then 100-pixel locked
    ''' checkbox columns up to the existing ColumnCount. Checkboxes fill rows 1 to RowCount - 3. Row
    ''' 0 holds today's date at chkColumn as yyyy-MM-dd text.
    ''' </summary>
    Private Sub Tg3Set(ByVal chkColumn As Integer)
        Dim iCol As Integer
        Dim iRow As Integer

        Dim kCheckCellType = GetCheckCellType()
        With SpreadSheet.Sheets(0)
            CellX(SpreadSheet.Sheets(0), 0, chkColumn).Value = Date.Now.ToString("yyyy-MM-dd")
            .Columns(chkColumn).Width = 200
            For iCol = 0 To .ColumnCount - 1
                .Columns(iCol).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(iCol).HorizontalAlignment = CellHorizontalAlignment.Center
            Next


            ' Starts at row 1 because row 0 holds the header and date.
            For iRow = 1 To .RowCount - 3
                CellX(SpreadSheet.Sheets(0), iRow, chkColumn).CellType = kCheckCellType
            Next

            ' chkColumn + 1 is the spacer: narrow, and left with no checkbox type.
            .Columns(chkColumn + 1).Width = 5
            ' Every column after the spacer gets checkboxes and is marked Locked, unlike
            ' chkColumn.
            For iCol = chkColumn + 2 To .ColumnCount - 1
                .Columns(iCol).Width = 100
                For iRow = 1 To .RowCount - 3
                    CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                Next
                .Columns(iCol).Locked = True
            Next


        End With
    End Sub

    ''' <summary>
    ''' Builds a time-slot grid. TimeGubun ("1", "2", "3", "4", "6" or "8") is both the number of
    ''' blocks and the hour step, so there are always 24 slot columns. Each block holds 24 /
    ''' TimeGubun slots, and one 5-pixel spacer separates blocks, so ColumnCount = ChkColumn + 24 +
    ''' (TimeGubun - 1). For example, "3" with ChkColumn 1 gives 1 + 24 + 2 = 27. Row 1 gets
    ''' two-digit hour labels, rows 2 to RowCount - 3 get checkboxes, and row 0 gets one span per
    ''' block. ColumnCount is set only for ChkColumn 1, 2 or 3.
    ''' </summary>
    Private Sub Tg2Set(ByVal ChkColumn As Integer, ByVal TimeGubun As String)
        Dim iCol As Integer
        Dim iRow As Integer
        Dim intSec As Integer
        Dim intColEndSet As Integer
        Dim intColWidth As Integer
        Dim intColWidthSecond As Integer
        Dim intChkGubun As Integer

        Dim kCheckCellType = GetCheckCellType()
        ' The step added to each hour label; CInt throws here if TimeGubun is not numeric.
        intChkGubun = CInt(TimeGubun)

        With SpreadSheet.Sheets(0)
            Select Case TimeGubun
                Case "1"
                    If ChkColumn = 1 Then
                        .ColumnCount = 25
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 26
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 27
                    End If
                    intColEndSet = 24 + (ChkColumn - 1)     '시간축 보여진 마지막열 Value값 비교를 위하여 설정
                    intColWidth = 43
                Case "2"
                    If ChkColumn = 1 Then
                        .ColumnCount = 26
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 27
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 28
                    End If
                    intColEndSet = 12 + (ChkColumn - 1)
                    intColWidth = 48
                    ' First column after the first block, which is the spacer that opens the
                    ' second block.
                    intColWidthSecond = intColEndSet + 1
                    ' intSec is the block period, slots plus one spacer: 13 for twelve 2-hour
                    ' slots.
                    intSec = 13
                Case "3"
                    If ChkColumn = 1 Then
                        .ColumnCount = 27
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 28
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 29
                    End If
                    intColEndSet = 8 + (ChkColumn - 1)
                    intColWidth = 52
                    intColWidthSecond = intColEndSet + 1
                    intSec = 9
                Case "4"
                    If ChkColumn = 1 Then
                        .ColumnCount = 28
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 29
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 30
                    End If
                    intColEndSet = 6 + (ChkColumn - 1)
                    intColWidth = 55
                    intColWidthSecond = intColEndSet + 1
                    intSec = 7
                Case "6"
                    If ChkColumn = 1 Then
                        .ColumnCount = 30
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 31
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 32
                    End If
                    intColEndSet = 4 + (ChkColumn - 1)
                    intColWidth = 60
                    intColWidthSecond = intColEndSet + 1
                    intSec = 5
                Case "8"
                    If ChkColumn = 1 Then
                        .ColumnCount = 32
                    ElseIf ChkColumn = 2 Then
                        .ColumnCount = 33
                    ElseIf ChkColumn = 3 Then
                        .ColumnCount = 34
                    End If
                    intColEndSet = 3 + (ChkColumn - 1)
                    intColWidth = 60
                    intColWidthSecond = intColEndSet + 1
                    intSec = 4

            End Select

            CellX(SpreadSheet.Sheets(0), 0, ChkColumn).Value = Date.Now.ToString("yyyy-MM-dd")
            ' First block: columns ChkColumn to intColEndSet, each given the case's width.
            For iCol = ChkColumn To intColEndSet

                SpreadSheet.Sheets(0).Columns(iCol).Width = intColWidth
                If iCol = ChkColumn Then
                    ' The first label adds the step to whatever row 1 already holds at ChkColumn
                    ' (Val of blank text is 0), and each later label adds the step to its left
                    ' neighbour. With a blank row and step 2, the block reads 02, 04, ... 24.
                    CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol).Value) + intChkGubun, "00")
                Else
                    CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol - 1).Value) + intChkGubun, "00")
                End If

                For iRow = 2 To SpreadSheet.Sheets(0).RowCount - 3
                    CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                    CellX(SpreadSheet.Sheets(0), iRow, iCol).VerticalAlignment = CellVerticalAlignment.Center
                    CellX(SpreadSheet.Sheets(0), iRow, iCol).HorizontalAlignment = CellHorizontalAlignment.Center
                Next

            Next

            ' With one block ("1") no columns follow the first block, so this pass is skipped and
            ' nothing is locked.
            If CDbl(TimeGubun) > 1 Then
                For iCol = intColWidthSecond To SpreadSheet.Sheets(0).ColumnCount - 1
                    ' The remainder of iCol Mod intSec gives a column's place: ChkColumn - 1 marks
                    ' the spacer and ChkColumn marks a block's first slot. For "2" with ChkColumn
                    ' 1, column 13 (13 Mod 13 = 0) is the spacer, 14 restarts the labels, and 15
                    ' to 25 count on from their left neighbour.
                    Select Case ChkColumn
                        Case 1
                            If iCol Mod intSec = 0 Then
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 5
                            ElseIf iCol Mod intSec = 1 Then
                                ' Each block's first label builds on its own cell, not on the
                                ' spacer, so every block repeats the same run of hours.
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            ElseIf iCol > intColEndSet Then
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol - 1).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            End If
                        Case 2
                            If iCol Mod intSec = 1 Then
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 5
                            ElseIf iCol Mod intSec = 2 Then
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            ElseIf iCol > intColEndSet Then
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol - 1).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            End If
                        Case 3
                            If iCol Mod intSec = 2 Then
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 5
                            ElseIf iCol Mod intSec = 3 Then
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            ElseIf iCol > intColEndSet Then
                                CellX(SpreadSheet.Sheets(0), 1, iCol).Value = Format(Val(CellX(SpreadSheet.Sheets(0), 1, iCol - 1).Value) + intChkGubun, "00")
                                SpreadSheet.Sheets(0).Columns(iCol).Width = 42
                            End If
                    End Select
                    For iRow = 2 To SpreadSheet.Sheets(0).RowCount - 3
                        ' Same remainder as the spacer test above: spacer cells get no cell type,
                        ' so they stay plain cells.
                        If iCol Mod intSec = ChkColumn - 1 Then
                            CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = Nothing
                        Else
                            CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                            CellX(SpreadSheet.Sheets(0), iRow, iCol).VerticalAlignment = CellVerticalAlignment.Center
                            CellX(SpreadSheet.Sheets(0), iRow, iCol).HorizontalAlignment = CellHorizontalAlignment.Center
                        End If
                    Next
                    ' Every column from the second block on is marked Locked, spacers included.
                    SpreadSheet.Sheets(0).Columns(iCol).Locked = True
                Next
            End If

            Select Case TimeGubun
                Case "1"
                    ' A single header spans from ChkColumn to the last column.
                    .AddSpanCell(0, ChkColumn, 1, .ColumnCount - ChkColumn)
                ' ChkColumn * i + (i - 1) * (slots + 1 - ChkColumn) reduces to ChkColumn + (i - 1)
                ' * (slots + 1), one block plus its spacer per step. ChkColumn 2 gives 12-wide
                ' spans at columns 2 and 15, leaving spacer 14 outside both.
                Case "2"
                    For i As Integer = 1 To 2
                        If ChkColumn = 1 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 12), 1, 12)
                        ElseIf ChkColumn = 2 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 11), 1, 12)
                        ElseIf ChkColumn = 3 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 10), 1, 12)
                        End If

                    Next
                Case "3"
                    For i As Integer = 1 To 3
                        If ChkColumn = 1 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 8), 1, 8)
                        ElseIf ChkColumn = 2 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 7), 1, 8)
                        ElseIf ChkColumn = 3 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 6), 1, 8)
                        End If
                    Next
                Case "4"
                    For i As Integer = 1 To 4
                        If ChkColumn = 1 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 6), 1, 6)
                        ElseIf ChkColumn = 2 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 5), 1, 6)
                        ElseIf ChkColumn = 3 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 4), 1, 6)
                        End If
                    Next
                Case "6"
                    For i As Integer = 1 To 6
                        If ChkColumn = 1 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 4), 1, 4)
                        ElseIf ChkColumn = 2 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 3), 1, 4)
                        ElseIf ChkColumn = 3 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 2), 1, 4)
                        End If
                    Next
                Case "8"
                    For i As Integer = 1 To 8
                        If ChkColumn = 1 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 3), 1, 3)
                        ElseIf ChkColumn = 2 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 2), 1, 3)
                        ElseIf ChkColumn = 3 Then
                            .AddSpanCell(0, (ChkColumn * i) + ((i - 1) * 1), 1, 3)
                        End If
                    Next
            End Select

            ' Centering runs last, so it also covers the columns added by the ColumnCount change
            ' above.
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

        End With
    End Sub

    ''' <summary>
    ''' Lays out groups of four columns from ChkColumn on: three checkbox columns labelled D, E and
    ''' N, then a 5-pixel spacer. The first group is 60 pixels wide and is not locked; later groups
    ''' use 42-pixel columns and are locked. chkTinput True moves the label row from 1 to 2 and the
    ''' first checkbox row from 2 to 3. Row 0 gets today's date at ChkColumn and a three-column span
    ''' over each group.
    ''' </summary>
    Private Sub Tg1Set(ByVal ChkColumn As Integer, ByVal chkTinput As Boolean)
        Dim iCol As Integer
        Dim iRow As Integer
        Dim iNum As Integer

        Dim kCheckCellType = GetCheckCellType()

        ' iNum is the one-row shift applied to every label and checkbox row below.
        If chkTinput = True Then iNum = 1 Else iNum = 0
        With SpreadSheet.Sheets(0)
            CellX(SpreadSheet.Sheets(0), 0, ChkColumn).Value = Date.Now.ToString("yyyy-MM-dd")
            For iCol = 0 To .ColumnCount - 1
                .Columns(iCol).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(iCol).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

            For iCol = ChkColumn To ChkColumn + 2
                .Columns(iCol).Width = 60
                For iRow = 2 + iNum To .RowCount - 3
                    CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                Next

            Next
            ' The first group's spacer; later spacers are found by the remainder test below.
            .Columns(ChkColumn + 3).Width = 5

            For iCol = ChkColumn + 4 To .ColumnCount - 1
                ' All three branches use a period of 4 (ChkColumn + 1, + 2 or + 3), and the spacer
                ' remainder equals (ChkColumn + 3) Mod 4. For ChkColumn 2, spacers fall at 5, 9
                ' and 13, each with remainder 1.
                If ChkColumn = 3 Then
                    If iCol Mod (ChkColumn + 1) = 2 Then
                        ' Blanks any text left in a spacer's label cell.
                        CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol).Value = ""
                        .Columns(iCol).Width = 5
                    Else
                        .Columns(iCol).Width = 42
                    End If
                ElseIf ChkColumn = 2 Then
                    If iCol Mod (ChkColumn + 2) = 1 Then
                        CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol).Value = ""
                        .Columns(iCol).Width = 5
                    Else
                        .Columns(iCol).Width = 42
                    End If
                ElseIf ChkColumn = 1 Then
                    If iCol Mod (ChkColumn + 3) = 0 Then
                        CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol).Value = ""
                        .Columns(iCol).Width = 5
                    Else
                        .Columns(iCol).Width = 42
                    End If
                End If
                ' Repeats the spacer test per cell: spacers get no cell type, and every other cell
                ' gets a checkbox.
                For iRow = 2 + iNum To .RowCount - 3
                    Select Case ChkColumn
                        Case 3
                            If iCol Mod (ChkColumn + 1) = 2 Then
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = Nothing
                            Else
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                            End If
                        Case 2
                            If iCol Mod (ChkColumn + 2) = 1 Then
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = Nothing
                            Else
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                            End If
                        Case 1
                            If iCol Mod (ChkColumn + 3) = 0 Then
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = Nothing
                            Else
                                CellX(SpreadSheet.Sheets(0), iRow, iCol).CellType = kCheckCellType
                            End If
                    End Select

                Next
                .Columns(iCol).Locked = True
            Next

            ' Step 4 lands on the first column of each group, and D, E and N go into that group's
            ' three data columns.
            For iCol = ChkColumn To .ColumnCount - 1 Step 4
                CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol).Value = "D"
                CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol + 1).Value = "E"
                CellX(SpreadSheet.Sheets(0), 1 + iNum, iCol + 2).Value = "N"
            Next

            ' One span per group of four. ChkColumn is ByVal, so stepping it by 4 changes only the
            ' local copy. This loop must stay last, because the loops above need the original value.
            Do While ChkColumn < .ColumnCount
                .AddSpanCell(0, ChkColumn, 1, 3)
                ChkColumn = ChkColumn + 4
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Calls FormSave when the search combo box is empty and FormModify otherwise. The "saved" or
    ''' "change done" message appears only when that call returns True.
    ''' </summary>
    Private Sub btnSSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSSave.Click
        If cmbPsSearch.Text = "" Then
            If FormSave() = True Then
                Msg("서식이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
            End If
        Else
            If FormModify() = True Then
                Msg("서식 수정이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
            End If
        End If
    End Sub
End Class
