Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frmF1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs once when the control loads, in a fixed order: set the spread cursor, call GetCDRTag,
    ''' then load the stored texts into the grid. Swapping the last two calls would run the cell
    ''' lookups in F1ChangeLoad first.
    ''' </summary>
    Private Sub frmF1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Passes this control and True to the shared helper in modComSpread before anything else
        ' on the grid is touched.
        modComSpread.SpreadSetCursor(Me, True)

        ' Takes no arguments and has to run before F1ChangeLoad.
        GetCDRTag()

        ' CDRcell must already hold its cells here, because F1ChangeLoad reads every row and
        ' column position from it.
        F1ChangeLoad()

    End Sub

    ''' <summary>
    ''' Reads the baselist rows with bl_gubun 'CF' and bl_myung 'F1' in numeric code order. It
    ''' copies each row's bl_etc1 text into the grid cell that CDRcell names for that position. For
    ''' example, the fifth row of the sorted result lands in CDRcell.F1_5, whatever code that row
    ''' carries.
    ''' </summary>
    Private Sub F1ChangeLoad()
        Dim strSQL As String
        Dim dt As DataTable

        ' The codes end in a number after 'F1_'. SUBSTRING_INDEX keeps that tail and +0 makes
        ' MySQL compare it as a number, so 'F1_10' sorts as 10, after 'F1_9' rather than between
        ' 'F1_1' and 'F1_2'. The row order decides which cell each text lands in.
        strSQL = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung = 'F1' ORDER BY SUBSTRING_INDEX(bl_code, 'F1_', -1) + 0 "
        ' Runs the query on the shared connection modCommon.myCon with WSREC.DBDir. The Rows.Count
        ' check below reads dt straight away, so if this call handed back Nothing, that check
        ' would throw instead of reaching the empty case.
        dt = modCommon.My_SELECT(modCommon.myCon, strSQL, WSREC.DBDir)

        ' Declared without bounds, so it has no storage until the ReDim below and stays Nothing on
        ' the empty path.
        Dim F1Values() As String

        ' With no rows, the grid keeps whatever texts it already has.
        If dt.Rows.Count = 0 Then
        Else
            ' The loop reads rows 0 to 42, so whenever the query returns any rows it must return
            ' at least 43.
            ReDim Preserve F1Values(42)
            ' Row i fills slot i. With 1 to 42 rows, dt.Rows(i) throws partway through this loop.
            ' Because the grid writes come only after the loop, no cell has been changed when that
            ' happens.
            For i As Integer = 0 To 42
                ' Item returns Object, and the assignment converts it to String implicitly. A
                ' DBNull in bl_etc1 cannot be converted and raises an InvalidCastException.
                F1Values(i) = dt.Rows(i).Item("bl_etc1")
            Next

            ' Only the first sheet is written. Each CDRcell member supplies the row and column
            ' index of its target, so the grid layout can move without changing these lines, as
            ' long as CDRcell follows it.
            With Me.SprCDR.Sheets(0)
                ' Row i of the sorted result goes to cell F1_(i+1), so position alone picks the
                ' cell. A missing or extra code in the table shifts every following text by one
                ' cell.
                .Cells(CDRcell.F1_1.Row.Index, CDRcell.F1_1.Column.Index).Text = F1Values(0)
                ' Slot 1, the second sorted row, goes to F1_2. Every line below keeps this offset
                ' of one between the slot number and the cell name.
                .Cells(CDRcell.F1_2.Row.Index, CDRcell.F1_2.Column.Index).Text = F1Values(1)
                .Cells(CDRcell.F1_3.Row.Index, CDRcell.F1_3.Column.Index).Text = F1Values(2)
                .Cells(CDRcell.F1_4.Row.Index, CDRcell.F1_4.Column.Index).Text = F1Values(3)
                .Cells(CDRcell.F1_5.Row.Index, CDRcell.F1_5.Column.Index).Text = F1Values(4)
                .Cells(CDRcell.F1_6.Row.Index, CDRcell.F1_6.Column.Index).Text = F1Values(5)
                .Cells(CDRcell.F1_7.Row.Index, CDRcell.F1_7.Column.Index).Text = F1Values(6)
                .Cells(CDRcell.F1_8.Row.Index, CDRcell.F1_8.Column.Index).Text = F1Values(7)
                .Cells(CDRcell.F1_9.Row.Index, CDRcell.F1_9.Column.Index).Text = F1Values(8)
                ' With the numeric sort, slot 9 holds code 'F1_10' when no code is missing. A
                ' plain text sort would have put 'F1_10' in slot 1 and shown it in F1_2.
                .Cells(CDRcell.F1_10.Row.Index, CDRcell.F1_10.Column.Index).Text = F1Values(9)
                .Cells(CDRcell.F1_11.Row.Index, CDRcell.F1_11.Column.Index).Text = F1Values(10)
                .Cells(CDRcell.F1_12.Row.Index, CDRcell.F1_12.Column.Index).Text = F1Values(11)
                .Cells(CDRcell.F1_13.Row.Index, CDRcell.F1_13.Column.Index).Text = F1Values(12)
                .Cells(CDRcell.F1_14.Row.Index, CDRcell.F1_14.Column.Index).Text = F1Values(13)
                .Cells(CDRcell.F1_15.Row.Index, CDRcell.F1_15.Column.Index).Text = F1Values(14)
                .Cells(CDRcell.F1_16.Row.Index, CDRcell.F1_16.Column.Index).Text = F1Values(15)
                .Cells(CDRcell.F1_17.Row.Index, CDRcell.F1_17.Column.Index).Text = F1Values(16)
                .Cells(CDRcell.F1_18.Row.Index, CDRcell.F1_18.Column.Index).Text = F1Values(17)
                .Cells(CDRcell.F1_19.Row.Index, CDRcell.F1_19.Column.Index).Text = F1Values(18)
                .Cells(CDRcell.F1_20.Row.Index, CDRcell.F1_20.Column.Index).Text = F1Values(19)
                .Cells(CDRcell.F1_21.Row.Index, CDRcell.F1_21.Column.Index).Text = F1Values(20)
                .Cells(CDRcell.F1_22.Row.Index, CDRcell.F1_22.Column.Index).Text = F1Values(21)
                .Cells(CDRcell.F1_23.Row.Index, CDRcell.F1_23.Column.Index).Text = F1Values(22)
                .Cells(CDRcell.F1_24.Row.Index, CDRcell.F1_24.Column.Index).Text = F1Values(23)
                .Cells(CDRcell.F1_25.Row.Index, CDRcell.F1_25.Column.Index).Text = F1Values(24)
                .Cells(CDRcell.F1_26.Row.Index, CDRcell.F1_26.Column.Index).Text = F1Values(25)
                .Cells(CDRcell.F1_27.Row.Index, CDRcell.F1_27.Column.Index).Text = F1Values(26)
                .Cells(CDRcell.F1_28.Row.Index, CDRcell.F1_28.Column.Index).Text = F1Values(27)
                .Cells(CDRcell.F1_29.Row.Index, CDRcell.F1_29.Column.Index).Text = F1Values(28)
                .Cells(CDRcell.F1_30.Row.Index, CDRcell.F1_30.Column.Index).Text = F1Values(29)
                .Cells(CDRcell.F1_31.Row.Index, CDRcell.F1_31.Column.Index).Text = F1Values(30)
                .Cells(CDRcell.F1_32.Row.Index, CDRcell.F1_32.Column.Index).Text = F1Values(31)
                .Cells(CDRcell.F1_33.Row.Index, CDRcell.F1_33.Column.Index).Text = F1Values(32)
                .Cells(CDRcell.F1_34.Row.Index, CDRcell.F1_34.Column.Index).Text = F1Values(33)
                .Cells(CDRcell.F1_35.Row.Index, CDRcell.F1_35.Column.Index).Text = F1Values(34)
                .Cells(CDRcell.F1_36.Row.Index, CDRcell.F1_36.Column.Index).Text = F1Values(35)
                .Cells(CDRcell.F1_37.Row.Index, CDRcell.F1_37.Column.Index).Text = F1Values(36)
                .Cells(CDRcell.F1_38.Row.Index, CDRcell.F1_38.Column.Index).Text = F1Values(37)
                .Cells(CDRcell.F1_39.Row.Index, CDRcell.F1_39.Column.Index).Text = F1Values(38)
                .Cells(CDRcell.F1_40.Row.Index, CDRcell.F1_40.Column.Index).Text = F1Values(39)
                .Cells(CDRcell.F1_41.Row.Index, CDRcell.F1_41.Column.Index).Text = F1Values(40)
                ' The last write uses slot 41, so cells F1_1 to F1_42, 42 in all, receive text on
                ' each load that finds rows.
                .Cells(CDRcell.F1_42.Row.Index, CDRcell.F1_42.Column.Index).Text = F1Values(41)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Toggles one level per domain row, stores that row's score in column 8, and updates the
    ''' overall rating shown on the main window.
    ''' </summary>
    Friend Sub SprCDR_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprCDR.CellClick
        ' Starts False on every click, since it is a local, and is set by the completeness check
        ' further down. CDRscoreCalculate receives it as its last argument.
        Dim bl As Boolean
        ' Starts at 0 and is passed first to CDRscoreCalculate. The value it holds after that call
        ' is what gets written to row 9, column 8 on success.
        Dim DblMayInsuGoSum As Double
        ' DblMayInsuGoSum1 to DblMayInsuGoSum6 hold the column 8 scores of rows 1 to 6 in that
        ' order. They stay 0 unless all six rows are scored.
        Dim DblMayInsuGoSum1 As Double
        Dim DblMayInsuGoSum2 As Double
        Dim DblMayInsuGoSum3 As Double
        Dim DblMayInsuGoSum4 As Double
        Dim DblMayInsuGoSum5 As Double
        Dim DblMayInsuGoSum6 As Double
        ' Only carries the mapped score of the clicked level into column 8 of the clicked row.
        Dim DblClickScore As Double
        ' Holds the number of highlighted level cells, counted from 0 on each click at the end of
        ' the handler.
        Dim Tcount As Integer

        ' Uses sheet 0 of SprCDR, the same sheet that F1ChangeLoad fills.
        With SprCDR.Sheets(0)
            ' Only rows 1 to 6 by columns 1 to 7 toggle a selection. Clicks anywhere else skip
            ' straight to the recomputation below.
            If e.Row >= 1 And e.Row <= 6 And e.Column >= 1 And e.Column <= 7 Then
                ' White means unselected and the highlight colour means selected. A cell of any
                ' other colour is neither, so clicking it changes nothing.
                If .Cells(e.Row, e.Column).BackColor = Color.White Then
                    ' This exact colour is what marks a selection. Every later test compares
                    ' BackColor with Color.FromArgb(255, 195, 117), so changing it here means
                    ' changing each of those comparisons too.
                    .Cells(e.Row, e.Column).BackColor = Color.FromArgb(255, 195, 117)
                    ' Bold goes with the highlight and regular with white. No check reads the
                    ' font, so it only affects how the cell looks.
                    .Cells(e.Row, e.Column).Font = New Font("gulim", 9, FontStyle.Bold)

                    ' Each Case from 1 to 6 does the same two steps for its own row: clear the
                    ' other highlights in that row, then write the mapped score into its column 8.
                    Select Case e.Row
                        Case 1
                            ' Clear any other highlight in the same row, so each domain keeps at
                            ' most one chosen level.
                            For i As Integer = 1 To 7
                                ' Skipping the clicked column keeps the highlight just applied
                                ' above.
                                If i <> e.Column Then
                                    ' Only highlighted cells are reset, so a cell of any other
                                    ' colour in the row keeps its look.
                                    If .Cells(1, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(1, i).BackColor = Color.White
                                        .Cells(1, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            ' The column maps to the domain score written to column 8: 1→0, 2→0.5,
                            ' 3→1, 4→2, 5→3, 6→4, 7→5.
                            Select Case e.Column
                                ' Example: clicking row 1, column 4 writes 2 into cell (1, 8). Any
                                ' earlier choice in row 1 has just been cleared, so that row holds
                                ' one score.
                                Case 1
                                    DblClickScore = 0
                                    .Cells(1, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(1, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(1, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(1, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(1, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(1, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(1, 8).Value = DblClickScore
                            End Select
                        ' Row 2 repeats the row 1 steps and mapping, writing its score into (2,
                        ' 8).
                        Case 2
                            For i As Integer = 1 To 7
                                If i <> e.Column Then
                                    If .Cells(2, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(2, i).BackColor = Color.White
                                        .Cells(2, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            ' Column 1 here writes 0. That still counts as answered in the check
                            ' below, because only Nothing counts as empty.
                            Select Case e.Column
                                Case 1
                                    DblClickScore = 0
                                    .Cells(2, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(2, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(2, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(2, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(2, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(2, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(2, 8).Value = DblClickScore
                            End Select
                        ' Row 3 repeats the same steps, writing into (3, 8).
                        Case 3
                            For i As Integer = 1 To 7
                                If i <> e.Column Then
                                    If .Cells(3, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(3, i).BackColor = Color.White
                                        .Cells(3, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            Select Case e.Column
                                Case 1
                                    DblClickScore = 0
                                    .Cells(3, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(3, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(3, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(3, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(3, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(3, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(3, 8).Value = DblClickScore
                            End Select
                        ' Row 4 repeats the same steps, writing into (4, 8).
                        Case 4
                            For i As Integer = 1 To 7
                                If i <> e.Column Then
                                    If .Cells(4, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(4, i).BackColor = Color.White
                                        .Cells(4, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            Select Case e.Column
                                Case 1
                                    DblClickScore = 0
                                    .Cells(4, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(4, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(4, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(4, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(4, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(4, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(4, 8).Value = DblClickScore
                            End Select
                        ' Row 5 repeats the same steps, writing into (5, 8).
                        Case 5
                            For i As Integer = 1 To 7
                                If i <> e.Column Then
                                    If .Cells(5, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(5, i).BackColor = Color.White
                                        .Cells(5, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            Select Case e.Column
                                Case 1
                                    DblClickScore = 0
                                    .Cells(5, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(5, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(5, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(5, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(5, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(5, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(5, 8).Value = DblClickScore
                            End Select
                        ' Row 6, the last domain row, repeats the same steps and writes into (6,
                        ' 8). Its score is required like the others.
                        Case 6
                            For i As Integer = 1 To 7
                                If i <> e.Column Then
                                    If .Cells(6, i).BackColor = Color.FromArgb(255, 195, 117) Then
                                        .Cells(6, i).BackColor = Color.White
                                        .Cells(6, i).Font = New Font("gulim", 9, FontStyle.Regular)
                                    End If
                                End If
                            Next

                            Select Case e.Column
                                Case 1
                                    DblClickScore = 0
                                    .Cells(6, 8).Value = DblClickScore
                                Case 2
                                    DblClickScore = 0.5
                                    .Cells(6, 8).Value = DblClickScore
                                Case 3
                                    DblClickScore = 1
                                    .Cells(6, 8).Value = DblClickScore
                                Case 4
                                    DblClickScore = 2
                                    .Cells(6, 8).Value = DblClickScore
                                Case 5
                                    DblClickScore = 3
                                    .Cells(6, 8).Value = DblClickScore
                                Case 6
                                    DblClickScore = 4
                                    .Cells(6, 8).Value = DblClickScore
                                Case 7
                                    DblClickScore = 5
                                    .Cells(6, 8).Value = DblClickScore
                            End Select
                    End Select


                ' Clicking a selected cell deselects it and empties its score, so that row counts
                ' as unanswered in the check below.
                ElseIf .Cells(e.Row, e.Column).BackColor = Color.FromArgb(255, 195, 117) Then
                    ' Resets the cell to the unselected look. The other cells in the row were
                    ' already white, so the row now has no chosen level.
                    .Cells(e.Row, e.Column).BackColor = Color.White
                    .Cells(e.Row, e.Column).Font = New Font("gulim", 9, FontStyle.Regular)
                    ' With column 8 empty, the check below ends with bl False, so
                    ' CDRscoreCalculate receives six zeros.
                    .Cells(e.Row, 8).Value = Nothing
                    ' Lets pending window messages, such as the repaint of this cell, run before
                    ' the recomputation continues.
                    Windows.Forms.Application.DoEvents()
                End If
            End If

            ' bl ends True only when every row from 1 to 6 has a score in column 8. The loop stops
            ' at the first empty row, leaving bl False.
            Dim rowcell As Integer
            ' Example: with rows 1 to 4 scored and row 5 empty, bl is set True four times, then
            ' False at row 5, and the loop exits. So bl is False even if row 6 holds a score.
            For rowcell = 1 To 6
                ' Only column 8 is tested. A row counts as answered by its stored value alone, not
                ' by which cell is highlighted.
                If Not .Cells(rowcell, 8).Value Is Nothing Then
                    bl = True
                Else
                    bl = False
                    Exit For
                End If
            Next

            ' When bl is False, the six scores stay 0 and are still passed to CDRscoreCalculate
            ' along with bl.
            If bl = True Then
                ' Each Value is an Object converted to Double on assignment, read in row order 1
                ' to 6.
                DblMayInsuGoSum1 = .Cells(1, 8).Value
                DblMayInsuGoSum2 = .Cells(2, 8).Value
                DblMayInsuGoSum3 = .Cells(3, 8).Value
                DblMayInsuGoSum4 = .Cells(4, 8).Value
                DblMayInsuGoSum5 = .Cells(5, 8).Value
                DblMayInsuGoSum6 = .Cells(6, 8).Value
            End If

            ' A False result undoes only a selection made by this click, and only while that cell
            ' is still highlighted. A deselect is not reversed.
            If CDRscoreCalculate(DblMayInsuGoSum, DblMayInsuGoSum1, DblMayInsuGoSum2, DblMayInsuGoSum3, DblMayInsuGoSum4, DblMayInsuGoSum5, DblMayInsuGoSum6, bl) = False Then
                ' After a deselect, the clicked cell is already white, so this test fails. The
                ' handler then goes on to the highlight count without undoing anything.
                If .Cells(e.Row, e.Column).BackColor = Color.FromArgb(255, 195, 117) Then
                    .Cells(e.Row, e.Column).BackColor = Color.White
                    .Cells(e.Row, e.Column).Font = New Font("gulim", 9, FontStyle.Regular)
                    ' Clearing column 8 along with the colour keeps the score and the highlight in
                    ' step for the next completeness check.
                    .Cells(e.Row, 8).Value = Nothing
                    ' Leaving here skips the highlight count below, so row 9 and the label keep
                    ' the values from the last successful click.
                    Exit Sub
                End If
            Else
                ' Stores the total in row 9, column 8, where it stays until a later success
                ' replaces it or the count below clears it.
                .Cells(9, 8).Value = DblMayInsuGoSum
                ' The value that picks the label is read from row 9 of the column keyed "점수", not
                ' from the variable just written. That column and column 8 must be the same cell
                ' for the label to match the stored total.
                DblMayInsuGoSum = .Cells(9, .Columns("점수").Index).Value
                ' Select Case compares the Double exactly. A total other than 0, 0.5 or 1 to 5
                ' leaves the label showing its previous text.
                Select Case DblMayInsuGoSum
                    ' Example: a total of 0.5 matches this second case exactly and shows 'CDR
                    ' 0.5'. A total of 1.5 matches no case.
                    Case 0
                        ' The label belongs to public_Main, so each successful recalculation
                        ' writes straight into that form rather than into this control.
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

            ' Count the highlighted level cells across all six rows. With none left, the stored
            ' total and the label are both cleared, even if the branch above has just set them.
            For k As Integer = 1 To 6
                ' Scans the same 6 by 7 block that accepts clicks. Row 9 and column 8 lie outside
                ' it and are never counted.
                For j As Integer = 1 To 7
                    ' Uses the same exact colour test as the selection code, so a cell of any
                    ' other colour is not counted.
                    If .Cells(k, j).BackColor = Color.FromArgb(255, 195, 117) Then
                        Tcount = Tcount + 1
                    End If
                Next
            Next
            ' Tcount is 0 only when no level in any row is highlighted, for example after the last
            ' selection has been removed.
            If Tcount = 0 Then
                ' Emptying row 9, column 8 drops the stored total that an earlier click or the
                ' branch above put there.
                .Cells(9, 8).Value = Nothing
                ' Blanking the label removes the previous CDR text from public_Main.
                public_Main.lblScoreAll.text = ""
            End If
        End With
    End Sub
End Class
