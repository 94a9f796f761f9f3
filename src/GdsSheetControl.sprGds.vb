Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class GdsSheetControl
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' The tags are resolved before the labels are filled. E1ChangeLoad and the click handler find
    ''' every cell through the GDSCell fields that GetGDSTag sets, so swapping the two calls would
    ''' leave those fields unset when the labels are written.
    ''' </summary>
    Private Sub frmE1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SpreadSetCursor(Me, True)
        Call GetGDSTag()
        Call E1ChangeLoad()
    End Sub

    ''' <summary>
    ''' Fills the fourteen label cells E1_1 to E1_14 on the first sheet from the bl_etc1 column of
    ''' the 'E1' rows in baselist. Where a label spans several lines, it joins several rows into one
    ''' multi-line cell.
    ''' </summary>
    Private Sub E1ChangeLoad()
        Dim SqlQry As String
        Dim Records As DataTable
        ' The text after the last 'E1_' in bl_code is turned into a number by + 0, so rows sort
        ' numerically: 'E1_10' gives 10 and follows 'E1_9' instead of 'E1_1'. The array slots, and
        ' so the cell each row lands in, depend on this order.
        SqlQry = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'E1' order by substring_index(bl_code, 'E1_', -1) + 0 "
        Records = My_SELECT(myCon, SqlQry, WSREC.DBDir)

        ' With no rows, the cells keep whatever text they already had.
        If Records.Rows.Count = 0 Then Exit Sub

        Dim bl_etc As String() = Nothing
        ' ReDim Preserve on the still-empty array gives indexes 0 to 53, which is 54 slots to
        ' match the loop below.
        ReDim Preserve bl_etc(53)

        ' Rows 0 to 53 are read by index, so once the query returns any rows it has to return at
        ' least 54.
        For i = 0 To 53
            bl_etc(i) = Records.Rows(i).Item("bl_etc1")
        Next

        With sprGds.Sheets(0)
            ' Slots 0 to 6 go one per cell into E1_1 to E1_7.
            .Cells(GDSCell.E1_1.Row.Index, GDSCell.E1_1.Column.Index).Text = bl_etc(0)
            .Cells(GDSCell.E1_2.Row.Index, GDSCell.E1_2.Column.Index).Text = bl_etc(1)
            .Cells(GDSCell.E1_3.Row.Index, GDSCell.E1_3.Column.Index).Text = bl_etc(2)
            .Cells(GDSCell.E1_4.Row.Index, GDSCell.E1_4.Column.Index).Text = bl_etc(3)
            .Cells(GDSCell.E1_5.Row.Index, GDSCell.E1_5.Column.Index).Text = bl_etc(4)
            .Cells(GDSCell.E1_6.Row.Index, GDSCell.E1_6.Column.Index).Text = bl_etc(5)
            .Cells(GDSCell.E1_7.Row.Index, GDSCell.E1_7.Column.Index).Text = bl_etc(6)
            ' From E1_8 on, consecutive slots are joined with vbCrLf so one cell shows several
            ' lines. E1_8 takes slots 7 and 8, E1_9 takes 9 to 12, E1_10 takes 13 to 19, and E1_11
            ' takes 20 to 30, which is 11 lines. Inserting a row into baselist shifts every later
            ' slot into the next line or cell.
            .Cells(GDSCell.E1_8.Row.Index, GDSCell.E1_8.Column.Index).Text = bl_etc(7) & vbCrLf & bl_etc(8)
            .Cells(GDSCell.E1_9.Row.Index, GDSCell.E1_9.Column.Index).Text = bl_etc(9) & vbCrLf & bl_etc(10) & vbCrLf & bl_etc(11) & vbCrLf & bl_etc(12)
            .Cells(GDSCell.E1_10.Row.Index, GDSCell.E1_10.Column.Index).Text = bl_etc(13) & vbCrLf & bl_etc(14) & vbCrLf & bl_etc(15) & vbCrLf & bl_etc(16) & vbCrLf & bl_etc(17) & vbCrLf & bl_etc(18) & vbCrLf & bl_etc(19)
            .Cells(GDSCell.E1_11.Row.Index, GDSCell.E1_11.Column.Index).Text = bl_etc(20) & vbCrLf & bl_etc(21) & vbCrLf & bl_etc(22) & vbCrLf & bl_etc(23) & vbCrLf & bl_etc(24) & vbCrLf & bl_etc(25) & vbCrLf & bl_etc(26) & vbCrLf & bl_etc(27) & vbCrLf & bl_etc(28) & vbCrLf & bl_etc(29) & vbCrLf & bl_etc(30)
            ' E1_12 takes slots 31 to 38, E1_13 takes 39 to 49, and E1_14 takes the last four, 50
            ' to 53, so each of the 54 slots is used exactly once.
            .Cells(GDSCell.E1_12.Row.Index, GDSCell.E1_12.Column.Index).Text = bl_etc(31) & vbCrLf & bl_etc(32) & vbCrLf & bl_etc(33) & vbCrLf & bl_etc(34) & vbCrLf & bl_etc(35) & vbCrLf & bl_etc(36) & vbCrLf & bl_etc(37) & vbCrLf & bl_etc(38)
            .Cells(GDSCell.E1_13.Row.Index, GDSCell.E1_13.Column.Index).Text = bl_etc(39) & vbCrLf & bl_etc(40) & vbCrLf & bl_etc(41) & vbCrLf & bl_etc(42) & vbCrLf & bl_etc(43) & vbCrLf & bl_etc(44) & vbCrLf & bl_etc(45) & vbCrLf & bl_etc(46) & vbCrLf & bl_etc(47) & vbCrLf & bl_etc(48) & vbCrLf & bl_etc(49)
            .Cells(GDSCell.E1_14.Row.Index, GDSCell.E1_14.Column.Index).Text = bl_etc(50) & vbCrLf & bl_etc(51) & vbCrLf & bl_etc(52) & vbCrLf & bl_etc(53)
        End With
    End Sub

    ''' <summary>
    ''' Makes the seven cells GDS1 to GDS7 behave as a single choice. Checking one clears the other
    ''' six, and its number from 1 to 7 becomes the total score and picks the stage text shown on
    ''' the score label of public_Main.
    ''' </summary>
    Friend Sub SprGDS_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprGds.ButtonClicked
        Dim intScore As Integer
        With sprGds.Sheets(0)
            ' Matching is by row alone, so each GDS cell is expected to sit on its own row. A
            ' click on any column of that row enters the branch and then reads the GDS cell's
            ' value.
            Select Case e.Row
                Case GDSCell.GDS1.Row.Index
                    ' Only a click that leaves the cell checked sets a score; a click that
                    ' unchecks it leaves intScore at 0.
                    If .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 1
                        ' After a choice, the focus moves to the save button on public_Main.
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS2.Row.Index
                    If .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 2
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS3.Row.Index
                    If .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 3
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS4.Row.Index
                    If .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 4
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS5.Row.Index
                    If .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 5
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS6.Row.Index
                    If .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = False
                        intScore = 6
                        public_Main.btnSave.Focus()
                    End If

                Case GDSCell.GDS7.Row.Index
                    If .Cells(GDSCell.GDS7.Row.Index, GDSCell.GDS7.Column.Index).Value = True Then
                        .Cells(GDSCell.GDS1.Row.Index, GDSCell.GDS1.Column.Index).Value = False
                        .Cells(GDSCell.GDS2.Row.Index, GDSCell.GDS2.Column.Index).Value = False
                        .Cells(GDSCell.GDS3.Row.Index, GDSCell.GDS3.Column.Index).Value = False
                        .Cells(GDSCell.GDS4.Row.Index, GDSCell.GDS4.Column.Index).Value = False
                        .Cells(GDSCell.GDS5.Row.Index, GDSCell.GDS5.Column.Index).Value = False
                        .Cells(GDSCell.GDS6.Row.Index, GDSCell.GDS6.Column.Index).Value = False
                        intScore = 7
                        public_Main.btnSave.Focus()
                    End If

            End Select

            ' intScore is written here on every click. Unchecking the chosen cell, or a button
            ' click on a row that none of the seven cases match, sets the total to 0. For example,
            ' checking GDS4 clears the other six, writes 4 here and shows the fourth stage text.
            .Cells(GDSCell.TotalScore.Row.Index, GDSCell.TotalScore.Column.Index).Value = intScore

            ' Each score from 1 to 7 puts its stage number and name on the label over two lines
            ' split by vbLf, and 0 empties the label.
            Select Case intScore
                Case 1
                    public_Main.lblScoreAll.Text = "1.인지장애" & vbLf & "없음"
                Case 2
                    public_Main.lblScoreAll.Text = "2.매우 경미한" & vbLf & "인지 장애"
                Case 3
                    public_Main.lblScoreAll.Text = "3.경미한" & vbLf & "인지 장애"
                Case 4
                    public_Main.lblScoreAll.Text = "4.중등도의" & vbLf & "인지 장애"
                Case 5
                    public_Main.lblScoreAll.Text = "5.초기중증의" & vbLf & "인지 장애"
                Case 6
                    public_Main.lblScoreAll.Text = "6.중증의" & vbLf & "인지 장애"
                Case 7
                    public_Main.lblScoreAll.Text = "7.후기중증의" & vbLf & "인지 장애"
                Case 0
                    public_Main.lblScoreAll.Text = ""
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Looks up each named cell on the first sheet by the tag stored on it and keeps the result in
    ''' the shared GDSCell fields. Code elsewhere therefore addresses cells by tag instead of by
    ''' fixed row and column, so a cell can move in the layout without a code change as long as its
    ''' tag stays the same.
    ''' </summary>
    Private Sub GetGDSTag()
        With sprGds.Sheets(0)
            GDSCell.E1_1 = .GetCellFromTag(Nothing, "E1_1")
            GDSCell.E1_2 = .GetCellFromTag(Nothing, "E1_2")
            GDSCell.E1_3 = .GetCellFromTag(Nothing, "E1_3")
            GDSCell.E1_4 = .GetCellFromTag(Nothing, "E1_4")
            GDSCell.E1_5 = .GetCellFromTag(Nothing, "E1_5")
            GDSCell.E1_6 = .GetCellFromTag(Nothing, "E1_6")
            GDSCell.E1_7 = .GetCellFromTag(Nothing, "E1_7")
            GDSCell.E1_8 = .GetCellFromTag(Nothing, "E1_8")
            GDSCell.E1_9 = .GetCellFromTag(Nothing, "E1_9")
            GDSCell.E1_10 = .GetCellFromTag(Nothing, "E1_10")
            GDSCell.E1_11 = .GetCellFromTag(Nothing, "E1_11")
            GDSCell.E1_12 = .GetCellFromTag(Nothing, "E1_12")
            GDSCell.E1_13 = .GetCellFromTag(Nothing, "E1_13")
            GDSCell.E1_14 = .GetCellFromTag(Nothing, "E1_14")

            ' GDS1 to GDS7 are the cells tagged "1" to "7", and the click handler gives each one
            ' the score of the same number.
            GDSCell.GDS1 = .GetCellFromTag(Nothing, "1")
            GDSCell.GDS2 = .GetCellFromTag(Nothing, "2")
            GDSCell.GDS3 = .GetCellFromTag(Nothing, "3")
            GDSCell.GDS4 = .GetCellFromTag(Nothing, "4")
            GDSCell.GDS5 = .GetCellFromTag(Nothing, "5")
            GDSCell.GDS6 = .GetCellFromTag(Nothing, "6")
            GDSCell.GDS7 = .GetCellFromTag(Nothing, "7")
            ' Of the cells resolved from here on, only TotalScore is used in this file, where the
            ' click handler writes the chosen score into it.
            GDSCell.Valuer = .GetCellFromTag(Nothing, "평가자")
            GDSCell.TotalScore = .GetCellFromTag(Nothing, "총점")
            GDSCell.KwaYmd1 = .GetCellFromTag(Nothing, "과거력1")
            GDSCell.KwaYmd2 = .GetCellFromTag(Nothing, "과거력2")
            GDSCell.KwaYmd3 = .GetCellFromTag(Nothing, "과거력3")
            GDSCell.Sign = .GetCellFromTag(Nothing, "서명")
            GDSCell.KwaSign1 = .GetCellFromTag(Nothing, "서명과거력1")
            GDSCell.KwaSign2 = .GetCellFromTag(Nothing, "서명과거력2")
            GDSCell.KwaSign3 = .GetCellFromTag(Nothing, "서명과거력3")
        End With
    End Sub

End Class
