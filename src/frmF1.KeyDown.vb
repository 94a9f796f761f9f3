' Handles keyboard entry on the SprCDR spreadsheet, whose rows 1 to 6 each hold a choice among
' columns 1 to 7 and the chosen step value in column 8. Pressing Enter marks or unmarks the active
' cell with an orange, bold highlight, keeps one marked choice per row, writes that row's value
' and moves down a row. After every Enter, the six column-8 values and a flag saying whether all
' six are filled go to CDRscoreCalculate. On success the sheet's score cell sets the CDR text on
' public_Main.lblScoreAll; on failure the last marking is undone. GetCDRTag looks up tagged cells
' on the same sheet and stores them on CDRcell.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmF1
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Only the Return key is acted on. Every other key falls through the Select Case and keeps the
    ''' grid's default handling.
    ''' </summary>
    Private Sub SprCDR_KeyDown(sender As Object, e As KeyEventArgs) Handles SprCDR.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                ' All reads and writes below go to the first sheet of the control, addressed by
                ' the active row and column at the moment Enter is pressed.
                Dim sheet = SprCDR.Sheets(0)

                ' The cell's back colour is the selection state: White means unmarked and ARGB
                ' (255, 195, 117) means marked. A cell with any other colour is left alone by both
                ' branches, but the score check below still runs.
                If sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.White Then
                    sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.FromArgb(255, 195, 117)
                    sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).Font = New Font("gulim", 9, FontStyle.Bold)
                    ' Only rows 1 to 6 are answer rows. On any other row the cell is still
                    ' highlighted, but no value is written and the active cell does not move.
                    Select Case sheet.ActiveRowIndex
                        Case 1
                            ' Unmarks every other highlighted cell in columns 1 to 7 of this row,
                            ' so a new choice replaces the old one instead of adding to it.
                            For i As Integer = 1 To 7
                                If (sheet.Cells(1, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(1, i).BackColor = Color.White
                                    sheet.Cells(1, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            ' Maps the chosen column to the row's step value in column 8: columns
                            ' 1 to 7 give 0, 0.5, 1, 2, 3, 4 and 5. For example, Enter on row 3,
                            ' column 4 stores 2 in cell (3, 8) and then jumps to (4, 1). A column
                            ' outside 1 to 7 writes nothing, so column 8 keeps its previous value.
                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(1, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(1, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(1, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(1, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(1, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(1, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(1, 8).Value = val
                                Case Else
                            End Select
                            ' Moves input to column 1 of the next row so the rows can be answered
                            ' in order with Enter alone.
                            sheet.SetActiveCell(2, 1)
                        Case 2
                            ' Same unmark, value and advance steps as row 1, applied to row 2.
                            For i As Integer = 1 To 7
                                If (sheet.Cells(2, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(2, i).BackColor = Color.White
                                    sheet.Cells(2, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(2, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(2, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(2, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(2, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(2, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(2, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(2, 8).Value = val
                                Case Else
                            End Select
                            ' Row 3 is handled the same way, then input moves on to row 4.
                            sheet.SetActiveCell(3, 1)
                        Case 3
                            For i As Integer = 1 To 7
                                If (sheet.Cells(3, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(3, i).BackColor = Color.White
                                    sheet.Cells(3, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(3, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(3, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(3, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(3, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(3, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(3, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(3, 8).Value = val
                                Case Else
                            End Select
                            ' Row 4 is handled the same way, then input moves on to row 5.
                            sheet.SetActiveCell(4, 1)
                        Case 4
                            For i As Integer = 1 To 7
                                If (sheet.Cells(4, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(4, i).BackColor = Color.White
                                    sheet.Cells(4, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(4, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(4, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(4, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(4, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(4, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(4, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(4, 8).Value = val
                                Case Else
                            End Select
                            ' Row 5 is handled the same way, then input moves on to row 6.
                            sheet.SetActiveCell(5, 1)
                        Case 5
                            For i As Integer = 1 To 7
                                If (sheet.Cells(5, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(5, i).BackColor = Color.White
                                    sheet.Cells(5, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(5, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(5, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(5, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(5, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(5, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(5, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(5, 8).Value = val
                                Case Else
                            End Select
                            sheet.SetActiveCell(6, 1)
                        ' Row 6 is the last answer row, so after its value is written the active
                        ' cell stays where it is.
                        Case 6
                            For i As Integer = 1 To 7
                                If (sheet.Cells(6, i).BackColor = Color.FromArgb(255, 195, 117) AndAlso
                                        i <> sheet.ActiveColumnIndex) Then
                                    sheet.Cells(6, i).BackColor = Color.White
                                    sheet.Cells(6, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                End If
                            Next

                            Select Case sheet.ActiveColumnIndex
                                Case 1
                                    Dim val As Double = 0
                                    sheet.Cells(6, 8).Value = val
                                Case 2
                                    Dim val As Double = 0.5
                                    sheet.Cells(6, 8).Value = val
                                Case 3
                                    Dim val As Double = 1
                                    sheet.Cells(6, 8).Value = val
                                Case 4
                                    Dim val As Double = 2
                                    sheet.Cells(6, 8).Value = val
                                Case 5
                                    Dim val As Double = 3
                                    sheet.Cells(6, 8).Value = val
                                Case 6
                                    Dim val As Double = 4
                                    sheet.Cells(6, 8).Value = val
                                Case 7
                                    Dim val As Double = 5
                                    sheet.Cells(6, 8).Value = val
                                Case Else
                            End Select
                        Case Else

                    End Select
                ElseIf sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.FromArgb(255, 195, 117) Then
                    ' Pressing Enter on a marked cell toggles it back to unmarked. Column 8 of
                    ' that row keeps its value in this branch, so the completeness check below
                    ' still counts it.
                    sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.White
                    sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).Font = New Font("gulim", 9, FontStyle.Regular)
                End If

                ' True only when every column-8 cell in rows 1 to 6 holds a value. The loop stops
                ' at the first empty cell and leaves it False.
                Dim boCDRnull As Boolean

                For i As Integer = 1 To 6
                    If sheet.Cells(i, 8).Value IsNot Nothing Then
                        boCDRnull = True
                    Else
                        boCDRnull = False
                        Exit For
                    End If
                Next

                ' The six inputs for CDRscoreCalculate stay at 0 unless every row has a value, and
                ' the flag tells the calculation which case it is in.
                Dim F1_1n As Double
                Dim F1_1f As Double
                Dim F1_2n As Double
                Dim F1_2f As Double
                Dim F1_2d As Double
                Dim F1_3n As Double

                If boCDRnull = True Then
                    ' The cell values are converted to Double on assignment, so a value that
                    ' cannot be converted raises an exception here.
                    F1_1n = sheet.Cells(1, 8).Value
                    F1_1f = sheet.Cells(2, 8).Value
                    F1_2n = sheet.Cells(3, 8).Value
                    F1_2f = sheet.Cells(4, 8).Value
                    F1_2d = sheet.Cells(5, 8).Value
                    F1_3n = sheet.Cells(6, 8).Value
                End If

                ' Receives the calculation result; if nothing assigns it, it stays 0 when written
                ' back below.
                Dim db As Double

                ' A False return rejects the current entry. If the active cell is still marked,
                ' its highlight and its row's column-8 value are removed, so the sheet goes back
                ' to its state before this Enter. If the cell was just unmarked instead, nothing
                ' is undone.
                If CDRscoreCalculate(db, F1_1n, F1_1f, F1_2n, F1_2f, F1_2d, F1_3n, boCDRnull) = False Then
                    If sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.FromArgb(255, 195, 117) Then
                        sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).BackColor = Color.White
                        sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex).Font = New Font("gulim", 9, FontStyle.Regular)
                        ' Clearing column 8 also makes the completeness flag False on the next
                        ' Enter until this row is answered again.
                        sheet.Cells(sheet.ActiveRowIndex, 8).Value = Nothing
                        ' Leaves before the score label is touched, so the label keeps showing the
                        ' last accepted result.
                        Exit Sub
                    End If
                Else

                    ' The calculated value is written to row 9, column 8, but the label is driven
                    ' by what is read back on the next line.
                    sheet.Cells(9, 8).Value = db
                    ' Reads row 8 of the column keyed "점수", looked up by key, rather than using
                    ' the value just calculated.
                    db = sheet.Cells(8, sheet.Columns("점수").Index).Value

                    ' Matches the score against the seven possible step values by exact Double
                    ' equality. Any other value, including one off by rounding, matches no case
                    ' and leaves the label text unchanged.
                    Select Case db

                        Case 0
                            public_Main.lblScoreAll.Text = "CDR 0"
                        Case 0.5
                            public_Main.lblScoreAll.Text = "CDR 0.5"
                        Case 1
                            public_Main.lblScoreAll.Text = "CDR 1"
                        Case 2
                            public_Main.lblScoreAll.Text = "CDR 2"
                        Case 3
                            public_Main.lblScoreAll.Text = "CDR 3"
                        Case 4
                            public_Main.lblScoreAll.Text = "CDR 4"
                        Case 5
                            public_Main.lblScoreAll.Text = "CDR 5"
                    End Select
                End If


                ' Only drops the local reference to the sheet; the failure path above leaves
                ' before reaching it.
                sheet = Nothing

        End Select
    End Sub

    ''' <summary>
    ''' Gathers the cells tagged "F1_1" through "F1_42" on the first sheet into the matching CDRcell
    ''' members, one lookup per tag.
    ''' </summary>
    Private Sub GetCDRTag()
        With SprCDR.Sheets(0)
            ' Passing Nothing as the first argument starts each tag search from the beginning of
            ' the sheet instead of after a given cell, so each lookup is independent of the ones
            ' before it.
            CDRcell.F1_1 = .GetCellFromTag(Nothing, "F1_1")
            CDRcell.F1_2 = .GetCellFromTag(Nothing, "F1_2")
            CDRcell.F1_3 = .GetCellFromTag(Nothing, "F1_3")
            CDRcell.F1_4 = .GetCellFromTag(Nothing, "F1_4")
            CDRcell.F1_5 = .GetCellFromTag(Nothing, "F1_5")
            CDRcell.F1_6 = .GetCellFromTag(Nothing, "F1_6")
            CDRcell.F1_7 = .GetCellFromTag(Nothing, "F1_7")
            CDRcell.F1_8 = .GetCellFromTag(Nothing, "F1_8")
            CDRcell.F1_9 = .GetCellFromTag(Nothing, "F1_9")
            CDRcell.F1_10 = .GetCellFromTag(Nothing, "F1_10")
            CDRcell.F1_11 = .GetCellFromTag(Nothing, "F1_11")
            CDRcell.F1_12 = .GetCellFromTag(Nothing, "F1_12")
            CDRcell.F1_13 = .GetCellFromTag(Nothing, "F1_13")
            CDRcell.F1_14 = .GetCellFromTag(Nothing, "F1_14")
            CDRcell.F1_15 = .GetCellFromTag(Nothing, "F1_15")
            CDRcell.F1_16 = .GetCellFromTag(Nothing, "F1_16")
            CDRcell.F1_17 = .GetCellFromTag(Nothing, "F1_17")
            CDRcell.F1_18 = .GetCellFromTag(Nothing, "F1_18")
            CDRcell.F1_19 = .GetCellFromTag(Nothing, "F1_19")
            CDRcell.F1_20 = .GetCellFromTag(Nothing, "F1_20")
            CDRcell.F1_21 = .GetCellFromTag(Nothing, "F1_21")
            CDRcell.F1_22 = .GetCellFromTag(Nothing, "F1_22")
            CDRcell.F1_23 = .GetCellFromTag(Nothing, "F1_23")
            CDRcell.F1_24 = .GetCellFromTag(Nothing, "F1_24")
            CDRcell.F1_25 = .GetCellFromTag(Nothing, "F1_25")
            CDRcell.F1_26 = .GetCellFromTag(Nothing, "F1_26")
            CDRcell.F1_27 = .GetCellFromTag(Nothing, "F1_27")
            CDRcell.F1_28 = .GetCellFromTag(Nothing, "F1_28")
            CDRcell.F1_29 = .GetCellFromTag(Nothing, "F1_29")
            CDRcell.F1_30 = .GetCellFromTag(Nothing, "F1_30")
            CDRcell.F1_31 = .GetCellFromTag(Nothing, "F1_31")
            CDRcell.F1_32 = .GetCellFromTag(Nothing, "F1_32")
            CDRcell.F1_33 = .GetCellFromTag(Nothing, "F1_33")
            CDRcell.F1_34 = .GetCellFromTag(Nothing, "F1_34")
            CDRcell.F1_35 = .GetCellFromTag(Nothing, "F1_35")
            CDRcell.F1_36 = .GetCellFromTag(Nothing, "F1_36")
            CDRcell.F1_37 = .GetCellFromTag(Nothing, "F1_37")
            CDRcell.F1_38 = .GetCellFromTag(Nothing, "F1_38")
            CDRcell.F1_39 = .GetCellFromTag(Nothing, "F1_39")
            CDRcell.F1_40 = .GetCellFromTag(Nothing, "F1_40")
            CDRcell.F1_41 = .GetCellFromTag(Nothing, "F1_41")
            CDRcell.F1_42 = .GetCellFromTag(Nothing, "F1_42")
        End With
    End Sub

End Class
