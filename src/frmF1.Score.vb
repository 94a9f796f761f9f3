' Computes the CDR score from a memory score and from cells highlighted in the SprCDR grid, and
' returns it through the ByRef CDRScore argument. First it counts the highlighted rows in each of
' columns 1 to 7 of the grid's first sheet. These counts are mapped to scores, from column 1 = 0
' to column 7 = 5, in the order 0, 0.5, 1, 2, 3, 4, 5. Next, MemoryScore picks a rule set: a rule
' can keep the memory score, or move the result to the column where three or more rows are marked.
' A fallback pass runs only when the result is still 0, and a final pass handles the case where no
' column reaches three.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmF1
    Inherits System.Windows.Forms.UserControl

#Region "계산부분"

    'CDR 점수
    Public Function CDRscoreCalculate(ByRef CDRScore As Double, MemoryScore As Double, OScore01 As Double, OScore02 As Double, OScore03 As Double, OScore04 As Double, OScore05 As Double, allchk As Boolean) As Boolean

        ' When allchk is False nothing is computed, CDRScore keeps whatever the caller passed in,
        ' and the function still returns True.
        If allchk = True Then
            ' Only the first sheet is read, rows 2 to 6 and columns 1 to 7, so each count O1 to O7
            ' is a whole number from 0 to 5 even though it is stored as a Double.
            Dim sp As SheetView = SprCDR.Sheets(0)
            Dim O1 As Double
            Dim O2 As Double
            Dim O3 As Double
            Dim O4 As Double
            Dim O5 As Double
            Dim O6 As Double
            Dim O7 As Double
            ' Each loop counts how many of the five rows in one column are filled with the
            ' highlight colour, so a column's count is its number of marked rows. Column 1 gives
            ' O1, and so on up to column 7 for O7.
            For i As Integer = 2 To 6
                ' The three-argument FromArgb is an opaque RGB colour, and a cell counts only if
                ' its BackColor equals it exactly.
                If sp.Cells(i, 1).BackColor = Color.FromArgb(255, 195, 117) Then
                    O1 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 2).BackColor = Color.FromArgb(255, 195, 117) Then
                    O2 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 3).BackColor = Color.FromArgb(255, 195, 117) Then
                    O3 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 4).BackColor = Color.FromArgb(255, 195, 117) Then
                    O4 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 5).BackColor = Color.FromArgb(255, 195, 117) Then
                    O5 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 6).BackColor = Color.FromArgb(255, 195, 117) Then
                    O6 += 1
                End If
            Next
            For i As Integer = 2 To 6
                If sp.Cells(i, 7).BackColor = Color.FromArgb(255, 195, 117) Then
                    O7 += 1
                End If
            Next


            ' Memory 0 uses the OScore arguments instead of the grid counts. If none of the listed
            ' patterns match, CDRScore is left as the caller passed it.
            If MemoryScore = 0 Then
                ' The result is 0 when all five OScores are 0, or when exactly one of them is 0.5
                ' and the rest are 0.
                If OScore01 = 0 And OScore02 = 0 And OScore03 = 0 And OScore04 = 0 And OScore05 = 0 Then
                    CDRScore = 0
                ElseIf OScore01 = 0.5 And OScore02 = 0 And OScore03 = 0 And OScore04 = 0 And OScore05 = 0 Then
                    CDRScore = 0
                ElseIf OScore01 = 0 And OScore02 = 0.5 And OScore03 = 0 And OScore04 = 0 And OScore05 = 0 Then
                    CDRScore = 0
                ElseIf OScore01 = 0 And OScore02 = 0 And OScore03 = 0.5 And OScore04 = 0 And OScore05 = 0 Then
                    CDRScore = 0
                ElseIf OScore01 = 0 And OScore02 = 0 And OScore03 = 0 And OScore04 = 0.5 And OScore05 = 0 Then
                    CDRScore = 0
                ElseIf OScore01 = 0 And OScore02 = 0 And OScore03 = 0 And OScore04 = 0 And OScore05 = 0.5 Then
                    CDRScore = 0
                End If

            ElseIf MemoryScore = 0.5 Then
                ' For memory 0.5, only columns 3 to 7 are summed, not checked one by one. For
                ' example, O3 = 1 and O5 = 2 add up to 3 and give 1, while a total of 2 gives 0.5.
                If O3 + O4 + O5 + O6 + O7 >= 3 Then
                    CDRScore = 1
                Else
                    CDRScore = 0.5
                End If

            ElseIf MemoryScore >= 1 Then
                ' The first-pass rules for memory 1 to 4 share one shape, in which the column
                ' scoring the same as memory is the pivot. If a column on one side has three or
                ' more marks and any column on the other side has exactly two, the result keeps
                ' the memory score; if instead that other-side column has exactly one mark, the
                ' result becomes the mapped score of the three-mark column. Memory 5 has no
                ' first-pass rules.
                If MemoryScore = 1 Then
                    ' VB's And binds tighter than Or, so each clause here compares one column. For
                    ' example, with memory 1, O1 = 3 and O5 = 2, this branch gives 1.
                    If O1 >= 3 And (O4 = 2 Or O5 = 2 Or O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O2 >= 3 And (O4 = 2 Or O5 = 2 Or O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O4 >= 3 And (O1 = 2 Or O2 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O5 >= 3 And (O1 = 2 Or O2 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O6 >= 3 And (O1 = 2 Or O2 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O7 >= 3 And (O1 = 2 Or O2 = 2) Then
                        CDRScore = MemoryScore

                    ElseIf O1 >= 3 And (O4 >= 1 And O4 < 2 Or O5 >= 1 And O5 < 2 Or O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0
                    ElseIf O2 >= 3 And (O4 >= 1 And O4 < 2 Or O5 >= 1 And O5 < 2 Or O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0.5
                    ElseIf O4 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2) Then
                        CDRScore = 2
                    ElseIf O5 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2) Then
                        CDRScore = 3
                    ElseIf O6 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2) Then
                        CDRScore = 4
                    ElseIf O7 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2) Then
                        CDRScore = 5
                    ElseIf O3 >= 3 Then
                        CDRScore = 1
                    End If

                ElseIf MemoryScore = 2 Then
                    ' For memory 2 the pivot is column 4, and the columns compared are 1 to 3
                    ' against 5 to 7.
                    If O1 >= 3 And (O5 = 2 Or O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O2 >= 3 And (O5 = 2 Or O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O3 >= 3 And (O5 = 2 Or O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O5 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O6 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O7 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2) Then
                        CDRScore = MemoryScore

                    ElseIf O1 >= 3 And (O5 >= 1 And O5 < 2 Or O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0
                    ElseIf O2 >= 3 And (O5 >= 1 And O5 < 2 Or O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0.5
                    ElseIf O3 >= 3 And (O5 >= 1 And O5 < 2 Or O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 1
                    ElseIf O5 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2) Then
                        CDRScore = 3
                    ElseIf O6 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2) Then
                        CDRScore = 4
                    ElseIf O7 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2) Then
                        CDRScore = 5
                    ElseIf O4 >= 3 Then
                        CDRScore = 2
                    End If

                ElseIf MemoryScore = 3 Then
                    ' For memory 3 the pivot is column 5, and the columns compared are 1 to 4
                    ' against 6 and 7.
                    If O1 >= 3 And (O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O2 >= 3 And (O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O3 >= 3 And (O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O4 >= 3 And (O6 = 2 Or O7 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O6 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2 Or O4 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O7 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2 Or O4 = 2) Then
                        CDRScore = MemoryScore

                    ElseIf O1 >= 3 And (O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0
                    ElseIf O2 >= 3 And (O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 0.5
                    ElseIf O3 >= 3 And (O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 1
                    ElseIf O4 >= 3 And (O6 >= 1 And O6 < 2 Or O7 >= 1 And O7 < 2) Then
                        CDRScore = 2
                    ElseIf O6 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2 Or O4 >= 1 And O4 < 2) Then
                        CDRScore = 4
                    ElseIf O7 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2 Or O4 >= 1 And O4 < 2) Then
                        CDRScore = 5
                    ElseIf O5 >= 3 Then
                        CDRScore = 3
                    End If

                ElseIf MemoryScore = 4 Then
                    ' For memory 4 the pivot is column 6, and the columns compared are 1 to 5
                    ' against column 7 alone.
                    If O1 >= 3 And O7 = 2 Then
                        CDRScore = MemoryScore
                    ElseIf O2 >= 3 And O7 = 2 Then
                        CDRScore = MemoryScore
                    ElseIf O3 >= 3 And O7 = 2 Then
                        CDRScore = MemoryScore
                    ElseIf O4 >= 3 And O7 = 2 Then
                        CDRScore = MemoryScore
                    ElseIf O5 >= 3 And O7 = 2 Then
                        CDRScore = MemoryScore
                    ElseIf O7 >= 3 And (O1 = 2 Or O2 = 2 Or O3 = 2 Or O4 = 2 Or O5 = 2) Then
                        CDRScore = MemoryScore
                    ElseIf O1 >= 3 And (O7 >= 1 And O7 < 2) Then
                        CDRScore = 0
                    ElseIf O2 >= 3 And (O7 >= 1 And O7 < 2) Then
                        CDRScore = 0.5
                    ElseIf O3 >= 3 And (O7 >= 1 And O7 < 2) Then
                        CDRScore = 1
                    ElseIf O4 >= 3 And (O7 >= 1 And O7 < 2) Then
                        CDRScore = 2
                    ElseIf O5 >= 3 And (O7 >= 1 And O7 < 2) Then
                        CDRScore = 3
                    ElseIf O7 >= 3 And (O1 >= 1 And O1 < 2 Or O2 >= 1 And O2 < 2 Or O3 >= 1 And O3 < 2 Or O4 >= 1 And O4 < 2 Or O5 >= 1 And O5 < 2) Then
                        CDRScore = 5
                    ElseIf O6 >= 3 Then
                        CDRScore = 4
                    End If
                End If

                ' CDRScore can be 0 here because a branch above set it, or because no branch
                ' matched and the caller passed in 0. If no branch matched and the caller passed
                ' another value, that value stays and this block is skipped.
                If CDRScore = 0 Then
                    ' Here the opposite side must be empty (count 0), or every count stays below
                    ' 3. Then the nonempty column nearest the memory column decides the result,
                    ' using the column-to-score mapping above.
                    If MemoryScore = 1 Then
                        If O1 >= 3 And O4 = 0 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0
                        ElseIf O2 >= 3 And O4 = 0 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0.5
                        ElseIf O4 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 2
                        ElseIf O5 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 3
                        ElseIf O6 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 4
                        ElseIf O7 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 5
                        ElseIf O1 >= 1 And O1 < 3 And (O2 >= 1 And O2 < 3) And O4 = 0 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0.5
                        ElseIf O1 = 0 And O2 = 0 And (O4 >= 1 And O4 < 3 Or O5 >= 1 And O5 < 3 Or O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            If O4 <> 0 Then
                                CDRScore = 2
                            ElseIf O5 <> 0 Then
                                CDRScore = 3
                            ElseIf O6 <> 0 Then
                                CDRScore = 4
                            End If
                        End If

                    ElseIf MemoryScore = 2 Then
                        ' For memory 2, the rules at three or more marks need the far side to be
                        ' empty. Columns 1 to 4 need 5 to 7 empty, and columns 5 to 7 need 1 and 2
                        ' empty.
                        If O1 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0
                        ElseIf O2 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0.5
                        ElseIf O3 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 1
                        ElseIf O4 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 2
                        ElseIf O5 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 3
                        ElseIf O6 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 4
                        ElseIf O7 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 5
                        ElseIf (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3) And O5 = 0 And O6 = 0 And O7 = 0 Then
                            If O3 <> 0 Then
                                CDRScore = 1
                            ElseIf O2 <> 0 Then
                                CDRScore = 0.5
                            ElseIf O1 <> 0 Then
                                CDRScore = 0
                            End If
                        ElseIf O1 = 0 And O2 = 0 And O3 = 0 And (O5 >= 1 And O5 < 3 Or O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            If O5 <> 0 Then
                                CDRScore = 3
                            ElseIf O6 <> 0 Then
                                CDRScore = 4
                            End If
                        End If

                    ElseIf MemoryScore = 3 Then
                        ' For memory 3, only the O1 rule checks for an empty far side. From O2
                        ' upward, the first column with three or more marks sets its mapped score
                        ' whatever the other columns hold.
                        If O1 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0
                        ElseIf O2 >= 3 Then
                            CDRScore = 0.5
                        ElseIf O3 >= 3 Then
                            CDRScore = 1
                        ElseIf O4 >= 3 Then
                            CDRScore = 2
                        ElseIf O5 >= 3 Then
                            CDRScore = 3
                        ElseIf O6 >= 3 Then
                            CDRScore = 4
                        ElseIf O7 >= 3 Then
                            CDRScore = 5

                        ElseIf (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3 Or O4 >= 1 And O4 < 3) And O6 = 0 And O7 = 0 Then
                            If O4 <> 0 Then
                                CDRScore = 2
                            ElseIf O3 <> 0 Then
                                CDRScore = 1
                            ElseIf O2 <> 0 Then
                                CDRScore = 0.5
                            End If
                        ElseIf O1 = 0 And O2 = 0 And O3 = 0 And O4 = 0 And (O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            If O6 <> 0 Then
                                CDRScore = 4
                            End If
                        End If

                    ElseIf MemoryScore = 4 Then
                        ' For memory 4, O6 with three or more marks wins without any check on the
                        ' other columns. The other columns follow the empty-far-side pattern used
                        ' for memory 2.
                        If O1 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0
                        ElseIf O2 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0.5
                        ElseIf O3 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 1
                        ElseIf O4 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 2
                        ElseIf O5 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 3
                        ElseIf O6 >= 3 Then
                            CDRScore = 4
                        ElseIf O7 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 5

                        ElseIf (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3 Or O4 >= 1 And O4 < 3 Or O5 >= 1 And O5 < 3) And O7 = 0 Then
                            If O5 <> 0 Then
                                CDRScore = 3
                            ElseIf O4 <> 0 Then
                                CDRScore = 2
                            ElseIf O3 <> 0 Then
                                CDRScore = 1
                            ElseIf O2 <> 0 Then
                                CDRScore = 0.5
                            End If
                        End If

                    ElseIf MemoryScore = 5 Then
                        ' Memory 5 reaches this point only when the caller passed in 0, because
                        ' the first pass has no memory 5 branch. Its three-mark rules mirror
                        ' memory 4's, except that O7 wins with no conditions.
                        If O1 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0
                        ElseIf O2 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 0.5
                        ElseIf O3 >= 3 And O5 = 0 And O6 = 0 And O7 = 0 Then
                            CDRScore = 1
                        ElseIf O4 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 2
                        ElseIf O5 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 3
                        ElseIf O6 >= 3 And O1 = 0 And O2 = 0 Then
                            CDRScore = 4
                        ElseIf O7 >= 3 Then
                            CDRScore = 5
                        ElseIf (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3 Or O4 >= 1 And O4 < 3 Or O5 >= 1 And O5 < 3 Or O6 >= 1 And O6 < 3) Then
                            If O6 <> 0 Then
                                CDRScore = 4
                            ElseIf O5 <> 0 Then
                                CDRScore = 3
                            ElseIf O4 <> 0 Then
                                CDRScore = 2
                            ElseIf O3 <> 0 Then
                                CDRScore = 1
                            ElseIf O2 <> 0 Then
                                CDRScore = 0.5
                            End If
                        End If
                    End If

                    ' In the memory 1 and above path, a 0 is never kept: every 0 left after the
                    ' fallback becomes 0.5. For example, memory 1 with O1 = 4 and nothing else
                    ' ends at 0.5.
                    If CDRScore = 0 And MemoryScore >= 1 Then
                        CDRScore = 0.5
                    End If
                End If

                ' This pass runs after the others, still only in the memory 1 and above path, when
                ' every column has fewer than three marks. It can overwrite any earlier result
                ' with the memory score, and memory 5 has no rule here.
                If O1 < 3 And O2 < 3 And O3 < 3 And O4 < 3 And O5 < 3 And O6 < 3 And O7 < 3 Then

                    If MemoryScore = 1 Then
                        If (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3) And (O4 >= 1 And O3 < 3 Or O5 >= 1 And O5 < 3 Or O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            CDRScore = MemoryScore
                        End If
                    ElseIf MemoryScore = 2 Then
                        ' For example, with memory 2, O2 = 2 and O6 = 1 put marks on both sides of
                        ' pivot column 4, so the result becomes 2.
                        If (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3) And (O5 >= 1 And O5 < 3 Or O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            CDRScore = MemoryScore
                        End If
                    ElseIf MemoryScore = 3 Then
                        If (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3 Or O4 >= 1 And O4 < 3) And (O6 >= 1 And O6 < 3 Or O7 >= 1 And O7 < 3) Then
                            CDRScore = MemoryScore
                        End If
                    ElseIf MemoryScore = 4 Then

                        ' For memory 4, column 7 alone forms the high side, so it needs one or two
                        ' marks together with such a mark in any of columns 1 to 5.
                        If (O1 >= 1 And O1 < 3 Or O2 >= 1 And O2 < 3 Or O3 >= 1 And O3 < 3 Or O4 >= 1 And O4 < 3 Or O5 >= 1 And O5 < 3) And (O7 >= 1 And O7 < 3) Then
                            CDRScore = MemoryScore
                        End If
                    End If
                End If
            End If
        End If

        ' The return value is always True and does not show whether a score was set. Callers must
        ' read CDRScore and treat it as unchanged when no rule matched.
        Return True
    End Function

#End Region

#Region "스프레드 함수"


#End Region

End Class
