' Handles clicks on the check cells of SprYokchang's first sheet, which lists six groups of
' options row by row, and makes each group a pick-one set. When a cell is checked, the handler
' clears the other rows of its group. It then moves the active cell to the first row of the next
' group, or after the last group gives focus to public_Main's save button. Finally it sums the
' position (1 to 4, or 1 to 3 for the Machal group) of every checked row, writes the sum to the
' TotalScore cell and shows a risk band with the score in public_Main.lblScoreAll. Option Strict
' Off lets the Object cell values be compared with True late-bound.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Partial Public Class RiskAssessmentForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The clicked cell's Value is read as its state after the click: True means it has just been
    ''' checked. The whole score is recomputed on every click, whatever row was hit.
    ''' </summary>
    Friend Sub SprYokchang_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles SprYokchang.ButtonClicked

        ' i starts at 0 and collects the total score; the scoring loop below uses its own counter
        ' i1.
        Dim i As Integer
        With SprYokchang.Sheets(0)

            ' Dispatch is by row only: e.Row is matched, e.Column is not, and each branch reads
            ' the cell in that row's own column. A click on a row that is not listed skips
            ' straight to the rescoring. If two names shared a row index, only the first Case
            ' would run.
            Select Case e.Row

                Case YkCell.Kidong1.Row.Index

                    ' Only a check (Value True) clears the siblings. Unchecking leaves the group
                    ' empty and the active cell where it is, and the score below drops by that
                    ' row's weight. Example: with Kidong3 checked, checking Kidong1 sets Kidong2
                    ' to Kidong4 False, so the Kidong part of the score becomes 1 instead of 3.
                    If .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        ' Moving the active cell to the first Youngyang row steps the user to the
                        ' next group. Groups are therefore answered top to bottom: Kidong,
                        ' Youngyang, Machal, Gamgak, Seubki, Hwaldong.
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If

                ' The other Kidong rows repeat the pattern: set the other three False, then go to
                ' Youngyang1.
                Case YkCell.Kidong2.Row.Index
                    If .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If

                Case YkCell.Kidong3.Row.Index
                    If .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If

                Case YkCell.Kidong4.Row.Index
                    If .Cells(YkCell.Kidong4.Row.Index, YkCell.Kidong4.Column.Index).Value = True Then
                        .Cells(YkCell.Kidong1.Row.Index, YkCell.Kidong1.Column.Index).Value = False
                        .Cells(YkCell.Kidong2.Row.Index, YkCell.Kidong2.Column.Index).Value = False
                        .Cells(YkCell.Kidong3.Row.Index, YkCell.Kidong3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index)
                    End If

                ' Youngyang rows clear each other the same way and hand the active cell to
                ' Machal1.
                Case YkCell.Youngyang1.Row.Index
                    If .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        ' The first Machal row is the next stop, so a change to the group order
                        ' must be mirrored in all four branches of this group.
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If

                Case YkCell.Youngyang2.Row.Index
                    If .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If

                Case YkCell.Youngyang3.Row.Index
                    If .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If

                Case YkCell.Youngyang4.Row.Index
                    If .Cells(YkCell.Youngyang4.Row.Index, YkCell.Youngyang4.Column.Index).Value = True Then
                        .Cells(YkCell.Youngyang1.Row.Index, YkCell.Youngyang1.Column.Index).Value = False
                        .Cells(YkCell.Youngyang2.Row.Index, YkCell.Youngyang2.Column.Index).Value = False
                        .Cells(YkCell.Youngyang3.Row.Index, YkCell.Youngyang3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index)
                    End If

                ' Machal has only three rows, so each branch clears two siblings and its weight in
                ' the sum tops out at 3 instead of 4.
                Case YkCell.Machal1.Row.Index
                    If .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = True Then
                        .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = False
                        .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = False
                        ' All three Machal branches pass the active cell on to Gamgak1.
                        .SetActiveCell(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index)
                    End If


                Case YkCell.Machal2.Row.Index
                    If .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = True Then
                        .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = False
                        .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index)
                    End If


                Case YkCell.Machal3.Row.Index
                    If .Cells(YkCell.Machal3.Row.Index, YkCell.Machal3.Column.Index).Value = True Then
                        .Cells(YkCell.Machal1.Row.Index, YkCell.Machal1.Column.Index).Value = False
                        .Cells(YkCell.Machal2.Row.Index, YkCell.Machal2.Column.Index).Value = False
                        .SetActiveCell(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index)
                    End If


                ' Gamgak rows follow the four-row pattern and pass the active cell to Seubki1.
                Case YkCell.Gamgak1.Row.Index
                    If .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If

                Case YkCell.Gamgak2.Row.Index
                    If .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If


                Case YkCell.Gamgak3.Row.Index
                    If .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)
                    End If


                Case YkCell.Gamgak4.Row.Index
                    If .Cells(YkCell.Gamgak4.Row.Index, YkCell.Gamgak4.Column.Index).Value = True Then
                        .Cells(YkCell.Gamgak1.Row.Index, YkCell.Gamgak1.Column.Index).Value = False
                        .Cells(YkCell.Gamgak2.Row.Index, YkCell.Gamgak2.Column.Index).Value = False
                        .Cells(YkCell.Gamgak3.Row.Index, YkCell.Gamgak3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index)

                    End If


                ' Seubki rows clear each other and pass the active cell to Hwaldong1, the start of
                ' the last group.
                Case YkCell.Seubki1.Row.Index
                    If .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)

                    End If


                Case YkCell.Seubki2.Row.Index
                    If .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If


                Case YkCell.Seubki3.Row.Index
                    If .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If


                Case YkCell.Seubki4.Row.Index
                    If .Cells(YkCell.Seubki4.Row.Index, YkCell.Seubki4.Column.Index).Value = True Then
                        .Cells(YkCell.Seubki1.Row.Index, YkCell.Seubki1.Column.Index).Value = False
                        .Cells(YkCell.Seubki2.Row.Index, YkCell.Seubki2.Column.Index).Value = False
                        .Cells(YkCell.Seubki3.Row.Index, YkCell.Seubki3.Column.Index).Value = False
                        .SetActiveCell(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index)
                    End If


                ' Hwaldong is the last group, so a check here moves focus out of the sheet instead
                ' of to another cell.
                Case YkCell.Hwaldong1.Row.Index
                    If .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        ' Focus goes to btnSave on public_Main; each of the four Hwaldong branches
                        ' does the same.
                        public_Main.btnSave.Focus()
                    End If


                Case YkCell.Hwaldong2.Row.Index
                    If .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        public_Main.btnSave.Focus()
                    End If


                Case YkCell.Hwaldong3.Row.Index
                    If .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = False
                        public_Main.btnSave.Focus()
                    End If


                Case YkCell.Hwaldong4.Row.Index
                    If .Cells(YkCell.Hwaldong4.Row.Index, YkCell.Hwaldong4.Column.Index).Value = True Then
                        .Cells(YkCell.Hwaldong1.Row.Index, YkCell.Hwaldong1.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong2.Row.Index, YkCell.Hwaldong2.Column.Index).Value = False
                        .Cells(YkCell.Hwaldong3.Row.Index, YkCell.Hwaldong3.Column.Index).Value = False
                        public_Main.btnSave.Focus()

                    End If

            End Select

            ' Every option row from Kidong1 to Hwaldong4 is scanned, so this relies on Kidong1
            ' having the lowest and Hwaldong4 the highest row index of all option rows. Rows in
            ' that range that are not option rows match no Case and add nothing.
            For i1 As Integer = YkCell.Kidong1.Row.Index To YkCell.Hwaldong4.Row.Index
                ' Every row is read in Kidong1's column, so the sum counts only check cells in
                ' that column. A cell whose Value is not True adds nothing.
                If .Cells(i1, YkCell.Kidong1.Column.Index).Value = True Then
                    ' Each checked row adds its position inside its group: first row 1, second 2,
                    ' and so on. With one row checked per group, the total runs from 6 (all first
                    ' rows) to 23 (4+4+3+4+4+4).
                    Select Case i1
                        Case YkCell.Kidong1.Row.Index
                            i = i + 1
                        Case YkCell.Kidong2.Row.Index
                            i = i + 2
                        Case YkCell.Kidong3.Row.Index
                            i = i + 3
                        Case YkCell.Kidong4.Row.Index
                            i = i + 4

                        Case YkCell.Youngyang1.Row.Index
                            i = i + 1
                        Case YkCell.Youngyang2.Row.Index
                            i = i + 2
                        Case YkCell.Youngyang3.Row.Index
                            i = i + 3
                        Case YkCell.Youngyang4.Row.Index
                            i = i + 4

                        Case YkCell.Machal1.Row.Index
                            i = i + 1
                        Case YkCell.Machal2.Row.Index
                            i = i + 2
                        Case YkCell.Machal3.Row.Index
                            i = i + 3

                        Case YkCell.Gamgak1.Row.Index
                            i = i + 1
                        Case YkCell.Gamgak2.Row.Index
                            i = i + 2
                        Case YkCell.Gamgak3.Row.Index
                            i = i + 3
                        Case YkCell.Gamgak4.Row.Index
                            i = i + 4

                        Case YkCell.Seubki1.Row.Index
                            i = i + 1
                        Case YkCell.Seubki2.Row.Index
                            i = i + 2
                        Case YkCell.Seubki3.Row.Index
                            i = i + 3
                        Case YkCell.Seubki4.Row.Index
                            i = i + 4

                        Case YkCell.Hwaldong1.Row.Index
                            i = i + 1
                        Case YkCell.Hwaldong2.Row.Index
                            i = i + 2
                        Case YkCell.Hwaldong3.Row.Index
                            i = i + 3
                        Case YkCell.Hwaldong4.Row.Index
                            i = i + 4
                    End Select
                End If
            Next

            ' The total is written back to the sheet even when it is 0, so TotalScore matches the
            ' checks currently shown.
            .Cells(YkCell.TotalScore.Row.Index, YkCell.TotalScore.Column.Index).Value = i
            ' A total of 0 means no row is checked anywhere, so the label is blanked instead of
            ' showing a band.
            If i = 0 Then
                public_Main.lblScoreAll.Text = ""
            Else
                ' Higher totals mean lower risk. Example: Kidong2, Youngyang3, Machal1, Gamgak4,
                ' Seubki2 and Hwaldong3 give 2+3+1+4+2+3 = 15, which falls in 15 To 18 and shows
                ' the low-risk text followed by (15). A total above 23 matches no Case and leaves
                ' the label's earlier text in place.
                Select Case i
                    Case 19 To 23
                        ' The band from 19 to 23 is shown as no risk; each band's Korean text is
                        ' followed by the score in brackets.
                        public_Main.lblScoreAll.Text = "위험없음" & "(" & i & ")"
                    Case 15 To 18
                        ' Totals from 15 to 18 show the low-risk group text.
                        public_Main.lblScoreAll.Text = "저위험군" & "(" & i & ")"
                    Case 13 To 14
                        ' vbLf breaks the moderate-risk text onto two lines in the label, before
                        ' the words for risk group.
                        public_Main.lblScoreAll.Text = "중정도(중등도)" & vbLf & "위험군" & "(" & i & ")"
                    Case 10 To 12
                        ' Totals from 10 to 12 show the high-risk group text.
                        public_Main.lblScoreAll.Text = "고위험군" & "(" & i & ")"
                    ' Is <= 9 catches every positive total below 10 as the highest-risk band,
                    ' including partly answered sheets. Example: checking only Kidong1 and
                    ' Youngyang1 gives 2, which lands here.
                    Case Is <= 9
                        public_Main.lblScoreAll.Text = "최고위험군" & "(" & i & ")"
                End Select
            End If

        End With
    End Sub

End Class
