' Builds the checkbox grids on the first sheet of the form's Spread control, one column per time
' slot, with room for several days. Tg2Set lays out one block of slot columns per day, where each
' slot spans TimeGubun hours. Tg1Set lays out groups of three shift columns labelled D, E and N.
' Both methods follow the same order: size the sheet, set up the first block, set up the later
' blocks with narrow separator columns between them, mark row 1 with save checkboxes, and merge
' the row 0 date header across each block. ChkColumn is the first grid column, and both layouts
' are only defined for values 1 to 3; btnExit_Click clears a shared flag and disposes the form.
Imports DevComponents.Editors
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexVarSetup.Var

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes and fills the slot grid. ChkColumn is the first slot column, TimeGubun is the slot
    ''' length in hours as numeric text, and SearchPeriod is the number of extra days after the
    ''' first one.
    ''' </summary>
    Private Sub Tg2Set(ChkColumn As Integer, TimeGubun As String, Optional SearchPeriod As String = "")

        ' ObjChkel goes on the slot rows, ObjChkS on row 1 of the first block, and ObjChkS2 on row
        ' 1 of the later blocks.
        Dim ObjChkel As CheckBoxCellType = GetCheckCellType()
        Dim ObjChkS As CheckBoxCellType = GetCheckSaveCellType()
        Dim ObjChkS2 As CheckBoxCellType = GetChkSavedCellType2()

        ' The implicit conversion means TimeGubun must be numeric text. ChkTmp is the hour step
        ' added between neighbouring slot labels.
        Dim ChkTmp As Integer = TimeGubun
        ' ChkLastCol is the last column of the first day block, ChkTime is its column width,
        ' ChkStrCol1 is the first column after it, and ChkSpanCntX is the stride of a later block:
        ' its slots plus one separator.
        Dim ChkLastCol As Integer, ChkTime As Integer, ChkStrCol1 As Integer, ChkSpanCntX As Integer
        Dim objspr As SheetView = Me.Spread.Sheets(0)

        ' Each case has 24/TimeGubun slots per day. For any TimeGubun not listed, the column count
        ' is left unchanged and every other variable stays 0.
        Select Case TimeGubun

            Case "1"
                If SearchPeriod <> "" Then
                    ' Example: with ChkColumn 1 and SearchPeriod "2", the count is 1+24+25*2 = 75,
                    ' which is the first day followed by two days that each start with a
                    ' separator.
                    objspr.ColumnCount = ChkColumn + 24 + 25 * CDbl(SearchPeriod)
                Else
                    ' Without a period, the fixed counts match the default extra-day counts used
                    ' at the span step: none here, so 1+24 = 25. A ChkColumn outside 1 to 3 keeps
                    ' the current count.
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 25
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 26
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 27
                    End If
                End If
                ChkLastCol = 24 + (ChkColumn - 1)
                ChkTime = 37
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 25

            Case "2"
                If SearchPeriod <> "" Then
                    objspr.ColumnCount = ChkColumn + 12 + 13 * CDbl(SearchPeriod)
                Else
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 26
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 27
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 28
                    End If
                End If
                ChkLastCol = 12 + (ChkColumn - 1)
                ChkTime = 48
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 13

            Case "3"
                If SearchPeriod <> "" Then
                    objspr.ColumnCount = ChkColumn + 8 + 9 * CDbl(SearchPeriod)
                Else
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 27
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 28
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 29
                    End If
                End If
                ChkLastCol = 8 + (ChkColumn - 1)
                ChkTime = 52
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 9

            Case "4"
                If SearchPeriod <> "" Then
                    objspr.ColumnCount = ChkColumn + 6 + 7 * CDbl(SearchPeriod)
                Else
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 28
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 29
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 30
                    End If
                End If
                ChkLastCol = 6 + (ChkColumn - 1)
                ChkTime = 55
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 7

            Case "6"
                If SearchPeriod <> "" Then
                    ' For ChkColumn 1 the fixed count is 30 = 1+4+5*5, which matches the default
                    ' period of 5 applied before the spans.
                    objspr.ColumnCount = ChkColumn + 4 + 5 * CDbl(SearchPeriod)
                Else
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 30
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 31
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 32
                    End If
                End If
                ChkLastCol = 4 + (ChkColumn - 1)
                ChkTime = 60
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 5

            Case "8"
                If SearchPeriod <> "" Then
                    objspr.ColumnCount = ChkColumn + 3 + 4 * CDbl(SearchPeriod)
                Else
                    If ChkColumn = 1 Then
                        objspr.ColumnCount = 32
                    ElseIf ChkColumn = 2 Then
                        objspr.ColumnCount = 33
                    ElseIf ChkColumn = 3 Then
                        objspr.ColumnCount = 34
                    End If
                End If
                ChkLastCol = 3 + (ChkColumn - 1)
                ChkTime = 60
                ChkStrCol1 = ChkLastCol + 1
                ChkSpanCntX = 4

        End Select

        ' Only the first block's date cell is written here. Row 0 of each block is merged further
        ' down.
        CellX(objspr, 0, ChkColumn).value = Me.dtpWrYmd.Value.ToString("yyyy-MM-dd")

        ' Sets up the first day block: width, hour labels in row 2, slot checkboxes, and the row 1
        ' save checkbox.
        For i = ChkColumn To ChkLastCol
            objspr.Columns(i).Width = ChkTime
            If i = ChkColumn Then
                ' The first column adds the step to its own current value, and each later column
                ' chains from its left neighbour. Example: with the cell holding 0 and TimeGubun
                ' "2", the labels run 02, 04 up to 24.
                CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i).value) + ChkTmp, "00")
            Else
                CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i - 1).value) + ChkTmp, "00")
            End If

            ' Rows 3 to RowCount-3 become checkboxes. The last two rows are left untouched.
            For j = 3 To objspr.RowCount - 3
                CellX(objspr, j, i).CellType = ObjChkel
                CellX(objspr, j, i).VerticalAlignment = CellVerticalAlignment.Center
                CellX(objspr, j, i).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

            CellX(objspr, 1, i).CellType = ObjChkS
            ' The "chkR" tag is set only on the first block's row 1 cells. Later blocks get
            ' ObjChkS2 further down instead.
            CellX(objspr, 1, i).Tag = "chkR"

        Next

        ' One day of hourly slots has no later blocks, so the code goes straight to the header
        ' spans.
        If CDbl(TimeGubun) = 1 And SearchPeriod = "" Then GoTo LastChk

        ' Sets up the later blocks. A column is a separator when i Mod ChkSpanCntX = ChkColumn-1.
        ' Example: with ChkColumn 1 and stride 13, columns 13 and 26 are separators.
        For i = ChkStrCol1 To objspr.ColumnCount - 1

            Select Case ChkColumn
                Case 1
                    ' The column right after a separator restarts the labels from its own value.
                    ' Every other column chains from its left neighbour. The i > ChkLastCol test
                    ' always holds here, because the loop starts past ChkLastCol.
                    If i Mod ChkSpanCntX = 0 Then
                        objspr.Columns(i).Width = 5
                    ElseIf i Mod ChkSpanCntX = 1 Then
                        ' Example: with TimeGubun "2", column 14 becomes 02 if its cell holds 0,
                        ' then column 15 becomes 04.
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            ' Later blocks use width 37 for hourly slots and 42 otherwise,
                            ' whatever ChkTime was for the first block.
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    ElseIf i > ChkLastCol Then
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i - 1).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    End If
                Case 2
                    ' This is the same pattern as ChkColumn 1, with the separator and restart
                    ' remainders shifted up by one.
                    If i Mod ChkSpanCntX = 1 Then
                        objspr.Columns(i).Width = 5
                    ElseIf i Mod ChkSpanCntX = 2 Then
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    ElseIf i > ChkLastCol Then
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i - 1).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    End If
                Case 3
                    ' This is the same pattern again, with remainders shifted by two.
                    If i Mod ChkSpanCntX = 2 Then
                        objspr.Columns(i).Width = 5
                    ElseIf i Mod ChkSpanCntX = 3 Then
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    ElseIf i > ChkLastCol Then
                        CellX(objspr, 2, i).value = Format(Val(CellX(objspr, 2, i - 1).value) + ChkTmp, "00")
                        If CDbl(TimeGubun) = 1 Then
                            objspr.Columns(i).Width = 37
                        Else
                            objspr.Columns(i).Width = 42
                        End If
                    End If
            End Select

            For j = 3 To objspr.RowCount - 3
                ' Separator columns lose their cell type, so they show no checkbox.
                If i Mod ChkSpanCntX = ChkColumn - 1 Then
                    CellX(objspr, j, i).CellType = Nothing
                Else
                    CellX(objspr, j, i).CellType = ObjChkel
                    CellX(objspr, j, i).VerticalAlignment = CellVerticalAlignment.Center
                    CellX(objspr, j, i).HorizontalAlignment = CellHorizontalAlignment.Center
                End If
            Next

            ' Every column after the first block is locked. The first block's columns are left
            ' editable.
            objspr.Columns(i).Locked = True

        Next

' Merges row 0 across the slot columns of each day, so there are SearchPeriod+1 spans, and the
' separators stay unmerged.
LastChk:
        Dim z As Integer = 1
        Select Case TimeGubun
            Case "1"
                If SearchPeriod <> "" Then
                    For z = 1 To (SearchPeriod + 1)
                        ' The start column is ChkColumn plus z-1 strides. Example: with ChkColumn
                        ' 2 and z=2, the start is 4+23 = 27 = 2+25.
                        If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 24), 1, 24)
                        If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 23), 1, 24)
                        If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 22), 1, 24)
                    Next
                End If
                ' With a single day, one span runs from ChkColumn to the last column, which is 24
                ' columns.
                If SearchPeriod = "" Then objspr.AddSpanCell(0, ChkColumn, 1, objspr.ColumnCount - ChkColumn)
            Case "2"
                ' The default is the number of extra days the fixed column counts above hold.
                ' SearchPeriod + 1 converts the string to a number.
                If SearchPeriod = "" Then SearchPeriod = 1
                ' Example: with ChkColumn 2 and z=2, the start is 4+11 = 15, which is the first
                ' slot after separator 14.
                For z = 1 To (SearchPeriod + 1)
                    If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 12), 1, 12)
                    If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 11), 1, 12)
                    If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 10), 1, 12)
                Next
            Case "3"
                If SearchPeriod = "" Then SearchPeriod = 2
                For z = 1 To (SearchPeriod + 1)
                    If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 8), 1, 8)
                    If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 7), 1, 8)
                    If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 6), 1, 8)
                Next
            Case "4"
                If SearchPeriod = "" Then SearchPeriod = 3
                For z = 1 To (SearchPeriod + 1)
                    If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 6), 1, 6)
                    If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 5), 1, 6)
                    If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 4), 1, 6)
                Next
            Case "6"
                If SearchPeriod = "" Then SearchPeriod = 5
                For z = 1 To (SearchPeriod + 1)
                    If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 4), 1, 4)
                    If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 3), 1, 4)
                    If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 2), 1, 4)
                Next
            Case "8"
                If SearchPeriod = "" Then SearchPeriod = 7
                For z = 1 To (SearchPeriod + 1)
                    If ChkColumn = 1 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 3), 1, 3)
                    If ChkColumn = 2 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 2), 1, 3)
                    If ChkColumn = 3 Then objspr.AddSpanCell(0, ChkColumn * z + ((z - 1) * 1), 1, 3)
                Next

        End Select

        ' Starts at the first column of the second block, because ChkLastCol+1 is the first
        ' separator. It covers later separators too. For one day of hourly slots the range is
        ' empty.
        For i = (ChkLastCol + 2) To objspr.ColumnCount - 1

            CellX(objspr, 1, i).CellType = ObjChkS2
            CellX(objspr, 1, i).Value = True

        Next i

        ' Centering is applied to whole columns after the cell setup, including separators and
        ' header columns.
        For i = 0 To objspr.ColumnCount - 1
            objspr.Columns(i).VerticalAlignment = CellVerticalAlignment.Center
            objspr.Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
        Next
        ' Clears only this local reference. The sheet itself stays in the control.
        objspr = Nothing

    End Sub

    ''' <summary>
    ''' Builds the three-shift grid. chkTinput moves the label row and the first checkbox row down
    ''' by one. SearchPeriod gives the number of extra shift groups.
    ''' </summary>
    Private Sub Tg1Set(ChkColumn As Integer, chkTinput As Boolean, Optional SearchPeriod As String = "")

        Dim ObjChkel As CheckBoxCellType = GetCheckCellType()
        Dim ObjChkS As CheckBoxCellType = GetCheckSaveCellType()
        Dim ObjChkS2 As CheckBoxCellType = GetChkSavedCellType2()

        Dim CellLength As Integer
        If chkTinput = True Then
            CellLength = 1
        Else
            CellLength = 0
        End If


        Dim objspr As SheetView = Me.Spread.Sheets(0)

        If SearchPeriod <> "" Then
            ' Works out to ChkColumn+4*(SearchPeriod+1). Example: ChkColumn 1 with "2" gives 13,
            ' which is three D/E/N groups, each followed by a separator.
            objspr.ColumnCount = ChkColumn + 4 + 4 * CDbl(SearchPeriod)
        Else
            ' The fixed counts give 31 columns after ChkColumn: eight groups with separators
            ' between them and none after the last. Any other ChkColumn keeps the current count.
            Select Case ChkColumn
                Case 3
                    objspr.ColumnCount = 34
                Case 2
                    objspr.ColumnCount = 33
                Case 1
                    objspr.ColumnCount = 32
            End Select
        End If

        CellX(objspr, 0, ChkColumn).value = Me.dtpWrYmd.Value.ToString("yyyy-MM-dd")
        For i = 0 To objspr.ColumnCount - 1
            objspr.Columns(i).VerticalAlignment = CellVerticalAlignment.Center
            objspr.Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
        Next

        ' Sets up the first group: wide columns, the "chkR" save checkbox in row 1, and slot
        ' checkboxes from row 3+CellLength.
        For i = ChkColumn To ChkColumn + 2

            objspr.Columns(i).Width = 60

            CellX(objspr, 1, i).CellType = ObjChkS
            CellX(objspr, 1, i).Tag = "chkR"

            Dim ChkT As Integer = 3 + CellLength
            For z = ChkT To objspr.RowCount - 3
                CellX(objspr, z, i).CellType = ObjChkel
            Next
        Next

        ' This is the separator after the first group. Later separators are found in the loop
        ' below.
        objspr.Columns(ChkColumn + 3).Width = 5


        ' All three cases reduce to Mod 4, so separators sit at ChkColumn+3+4k. Example: ChkColumn
        ' 2 gives 5, 9, 13.
        For i = ChkColumn + 4 To objspr.ColumnCount - 1

            Select Case ChkColumn

                Case 3
                    If i Mod (ChkColumn + 1) = 2 Then
                        ' Clears the separator's label cell so no shift letter shows there.
                        CellX(objspr, 2 + CellLength, i).value = ""
                        objspr.Columns(i).Width = 5
                    Else
                        objspr.Columns(i).Width = 42
                    End If
                Case 2
                    If i Mod (ChkColumn + 2) = 1 Then
                        CellX(objspr, 2 + CellLength, i).value = ""
                        objspr.Columns(i).Width = 5
                    Else
                        objspr.Columns(i).Width = 42
                    End If
                Case 1
                    If i Mod (ChkColumn + 3) = 0 Then
                        CellX(objspr, 2 + CellLength, i).value = ""
                        objspr.Columns(i).Width = 5
                    Else
                        objspr.Columns(i).Width = 42
                    End If
            End Select


            Dim ChkT As Integer = 3 + CellLength
            For z = ChkT To objspr.RowCount - 3
                Select Case ChkColumn
                    Case 3
                        If i Mod (ChkColumn + 1) = 2 Then
                            ' Separator cells lose their cell type, so they show no checkbox.
                            CellX(objspr, z, i).CellType = Nothing
                        Else
                            CellX(objspr, z, i).CellType = ObjChkel
                        End If
                    Case 2
                        If i Mod (ChkColumn + 2) = 1 Then
                            CellX(objspr, z, i).CellType = Nothing
                        Else
                            CellX(objspr, z, i).CellType = ObjChkel
                        End If
                    Case 1
                        If i Mod (ChkColumn + 3) = 0 Then
                            CellX(objspr, z, i).CellType = Nothing
                        Else
                            CellX(objspr, z, i).CellType = ObjChkel
                        End If
                End Select
            Next

            ' Every column after the first group is locked. The first group stays editable.
            objspr.Columns(i).Locked = True

        Next

        ' Step 4 lands on each group's first column and skips the separators. In both column
        ' counts, the last group's N column is at most the last column.
        For i = ChkColumn To objspr.ColumnCount - 1 Step 4

            CellX(objspr, 2 + CellLength, i).value = "D"
            CellX(objspr, 2 + CellLength, i + 1).value = "E"
            CellX(objspr, 2 + CellLength, i + 2).value = "N"

        Next

        ' Every column after the first group, separators included, gets a checked ObjChkS2 box in
        ' row 1.
        For i = ChkColumn + 4 To objspr.ColumnCount - 1

            CellX(objspr, 1, i).CellType = ObjChkS2
            CellX(objspr, 1, i).Value = True

        Next i


        ' Merges row 0 across each group's three columns: for ChkColumn 1, spans start at 1, 5, 9
        ' and so on. Only the local copy of ChkColumn is advanced.
        Do While ChkColumn < objspr.ColumnCount
            objspr.AddSpanCell(0, ChkColumn, 1, 3)
            ChkColumn = ChkColumn + 4
        Loop
        objspr = Nothing


    End Sub

    ''' <summary>
    ''' Clears AddFormFlowing before disposing, so the flag is reset before the form is released.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

        Public_Main.AddFormFlowing = False

        Me.Dispose()

    End Sub


End Class
