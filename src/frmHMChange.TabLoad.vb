Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports ConvenientLib

Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Each time the selected tab changes, this loads the stored wording for that tab from baselist
    ''' (bl_gubun 'CF') into the tab's layout. Texts always come from bl_etc1 and land by their
    ''' position in the query result, not by their code. The row count and sort order of each group
    ''' must therefore match the cell map of its layout.
    ''' </summary>
    Private Sub TCHM_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles FormTabControl.SelectedTabChanged
        ' One string carries each query in turn. Every case assigns it before each use, so a value
        ' left from an earlier branch or an earlier visit is never run again.
        Dim SQL As String

        ' The case labels must match the tab names set on the tab control. A tab whose name is not
        ' listed here loads nothing.
        Select Case FormTabControl.SelectedTab.Name

            '[A. FRM_A_ANNUAL_ASSESS 낙상위험요인평가]
            Case "tcn1"
                ' Reads the row that selects between the two A1 layouts. Its bl_etc1 value decides
                ' which checkbox is set below, and that checkbox then decides which list and
                ' spread are loaded.
                SQL = " SELECT * from baselist " &
                      "WHERE bl_gubun = 'CF' and bl_myung = 'A1Choice'"
                ' There is no ORDER BY here. If several A1Choice rows exist, the one used is
                ' whichever MySQL returns first.
                Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' With no A1Choice row, neither box is touched here. The checkboxes keep the state
                ' they had before this visit, and that state picks the branch below. If neither is
                ' checked, this case loads nothing more.
                If dt.Rows.Count <> 0 Then
                    '과거력으로 스위칭
                    If dt.Rows(0)("bl_etc1") = "1번" Then
                        ' Only the exact text "1번" selects the first layout. Any other stored
                        ' text, such as "1", selects the second, so it loads the A1_2 layout
                        ' rather than nothing.
                        chkA1_1.Checked = True
                    Else
                        ' Boxes are only set here, never cleared, and neither box is set False
                        ' anywhere in this case. If both were already checked, the A1_1 branch
                        ' below runs because it is tested first.
                        chkA1_2.Checked = True
                    End If
                End If
                ' The choice table is not needed once the checkboxes are set. SQL is assigned
                ' again before the next query, so clearing it does not change what runs.
                SQL = Nothing
                dt = Nothing

                '과거력 유형 1번(복합 점수매김)
                If chkA1_1.Checked = True Then
                    ' The layout tags are set before the query. They are set even when the list
                    ' turns out to be empty and the handler returns.
                    Call GetNSdanger01chgTag()

                    Dim ls() As String
                    ' ReDim Preserve on an array that has no elements yet simply creates it with
                    ' upper bound 21, giving slots 0 to 21. ls(n) holds the text for cell A1_1_n,
                    ' so slot 0 is never filled or read.
                    ReDim Preserve ls(21)
                    ' substring_index with a count of -1 returns the text after the last 'A1_1_'
                    ' in the code, and adding 0 makes MySQL compare it as a number. For codes
                    ' A1_1_2 and A1_1_10 the keys are 2 and 10, so A1_1_2 comes first. A plain
                    ' text sort would put A1_1_10 first. The sort order is what maps each row to a
                    ' cell.
                    SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'A1_1' order by substring_index(bl_code, 'A1_1_', -1) + 0 "
                    ' Rec is the sorted A1_1 list. Its row count decides below whether to return,
                    ' to insert the extra row, or to fill the spread directly.
                    Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    ' Return leaves the whole handler, not just this case. Nothing runs after the
                    ' Select, so the only effect is that the spread keeps its previous text. Fewer
                    ' than the 20 item rows return as well, since the loop below reads 21.
                    If Rec.Rows.Count < 20 Then Return
                    '만일 변경된 내용이 아직 추가되지 않았다면 추가/대체하면서 출력
                    If Rec.Rows.Count = 20 Then
                        ' The new code ends in suffix 21, the highest in this group. Under the
                        ' numeric order of the query it comes back as the last row and lands in
                        ' cell A1_1_21.
                        SQL = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) 
                                   VALUES (
                                   'CF', 'A1_1_21', 'A1_1', 'MFS <= 24 [정상] / 25 <= MFS <= 50 [낙상 저위험 환자] / MFS >= 51 [낙상 고위험 환자]') "
                        ' The insert runs only when exactly 20 rows exist, which is how the code
                        ' tells that the extra row is missing. Once it is stored, later visits
                        ' read 21 rows and skip the insert. With 21 or more rows nothing is
                        ' inserted, even if the A1_1_21 code itself is absent.
                        pelnodexModCommon.modCommon.My_EXECUTE(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)

                        ' The re-read is needed because Rec still holds the 20 rows fetched before
                        ' the insert. If the insert does not take effect, this read returns 20
                        ' rows again and the loop below cannot reach Rows(20).
                        SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'A1_1' order by substring_index(bl_code, 'A1_1_', -1) + 0 "
                        ' This second read replaces the pre-insert table. From here on Rec is
                        ' expected to hold 21 rows in suffix order, with A1_1_21 last.
                        Rec = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    End If

                    ' Each cell address below is read from the matching NSdanger01 member as
                    ' Row.Index and Column.Index, so the placement of a text is decided there.
                    ' This block only decides which text goes to which named cell.
                    With sprNS01.Sheets(0)
                        ' Row ix - 1 fills cell A1_1_ix, so indexes 1 to 21 match the cell
                        ' suffixes and placement follows sort position. At least 21 rows are
                        ' needed, and rows past the 21st are ignored.
                        For ix As Integer = 1 To 21
                            ' The text comes from bl_etc1 of the row at sort position ix - 1. For
                            ' ix = 1 that is Rows(0), the lowest suffix, and for ix = 21 it is
                            ' Rows(20), the 21st row.
                            ls(ix) = Rec.Rows(ix - 1)("bl_etc1")
                        Next
                        ' Cell A1_1_1 receives the lowest-suffix row. If the stored codes run from
                        ' A1_1_1 to A1_1_21 with no gaps, each code lands in the cell of the same
                        ' number. A missing code shifts every later text into the cell numbered
                        ' one lower.
                        .Cells(NSdanger01.A1_1_1.Row.Index, NSdanger01.A1_1_1.Column.Index).Text = ls(1)
                        .Cells(NSdanger01.A1_1_2.Row.Index, NSdanger01.A1_1_2.Column.Index).Text = ls(2)
                        .Cells(NSdanger01.A1_1_3.Row.Index, NSdanger01.A1_1_3.Column.Index).Text = ls(3)
                        .Cells(NSdanger01.A1_1_4.Row.Index, NSdanger01.A1_1_4.Column.Index).Text = ls(4)
                        .Cells(NSdanger01.A1_1_5.Row.Index, NSdanger01.A1_1_5.Column.Index).Text = ls(5)
                        .Cells(NSdanger01.A1_1_6.Row.Index, NSdanger01.A1_1_6.Column.Index).Text = ls(6)
                        .Cells(NSdanger01.A1_1_7.Row.Index, NSdanger01.A1_1_7.Column.Index).Text = ls(7)
                        .Cells(NSdanger01.A1_1_8.Row.Index, NSdanger01.A1_1_8.Column.Index).Text = ls(8)
                        .Cells(NSdanger01.A1_1_9.Row.Index, NSdanger01.A1_1_9.Column.Index).Text = ls(9)
                        ' ls(10) is the tenth row in numeric order. Under a text sort of bl_code,
                        ' the code ending in 10 would come second, right after the one ending in
                        ' 1. The query therefore sorts by the numeric suffix.
                        .Cells(NSdanger01.A1_1_10.Row.Index, NSdanger01.A1_1_10.Column.Index).Text = ls(10)
                        .Cells(NSdanger01.A1_1_11.Row.Index, NSdanger01.A1_1_11.Column.Index).Text = ls(11)
                        .Cells(NSdanger01.A1_1_12.Row.Index, NSdanger01.A1_1_12.Column.Index).Text = ls(12)
                        .Cells(NSdanger01.A1_1_13.Row.Index, NSdanger01.A1_1_13.Column.Index).Text = ls(13)
                        .Cells(NSdanger01.A1_1_14.Row.Index, NSdanger01.A1_1_14.Column.Index).Text = ls(14)
                        .Cells(NSdanger01.A1_1_15.Row.Index, NSdanger01.A1_1_15.Column.Index).Text = ls(15)
                        .Cells(NSdanger01.A1_1_16.Row.Index, NSdanger01.A1_1_16.Column.Index).Text = ls(16)
                        .Cells(NSdanger01.A1_1_17.Row.Index, NSdanger01.A1_1_17.Column.Index).Text = ls(17)
                        .Cells(NSdanger01.A1_1_18.Row.Index, NSdanger01.A1_1_18.Column.Index).Text = ls(18)
                        .Cells(NSdanger01.A1_1_19.Row.Index, NSdanger01.A1_1_19.Column.Index).Text = ls(19)
                        .Cells(NSdanger01.A1_1_20.Row.Index, NSdanger01.A1_1_20.Column.Index).Text = ls(20)
                        .Cells(NSdanger01.A1_1_21.Row.Index, NSdanger01.A1_1_21.Column.Index).Text = ls(21)
                    End With
                    ' Rec and SQL are not read again in this case, so releasing them here does not
                    ' change the output.
                    SQL = Nothing
                    Rec = Nothing
                    '과거력 유형 2번(문진유형)
                ElseIf chkA1_2.Checked = True Then
                    ' The A1_2 layout follows the same steps as A1_1: it sets the tags first, then
                    ' does a numerically sorted read, inserts a row when the list is one row
                    ' short, and fills the cells by position.
                    Call GetNSdanger02chgTag()
                    Dim ls() As String
                    ' Upper bound 49 gives slots 0 to 49, so ls(n) can hold the text for cell
                    ' A1_2_n. Slot 0 stays unused.
                    ReDim Preserve ls(49)
                    ' This uses the same numeric suffix sort as A1_1, with 'A1_2_' as the
                    ' delimiter. A1_2_9 therefore precedes A1_2_10, and row position matches cell
                    ' number when the codes have no gaps.
                    SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'A1_2' order by substring_index(bl_code, 'A1_2_', -1) + 0 "
                    Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    ' Only an empty A1_2 list returns here. The A1_1 branch also returns on a
                    ' short list, but this one does not.
                    If Rec.Rows.Count = 0 Then Return

                    '만일 변경된 내용이 아직 추가되지 않았다면 추가/대체하면서 출력
                    If Rec.Rows.Count = 48 Then
                        ' The insert is built only when exactly 48 rows exist. The new code
                        ' A1_2_49 carries the highest suffix in the group, so after the numeric
                        ' sort it is the 49th row. Its text fills cell A1_2_49, the last cell of
                        ' this layout.
                        SQL = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) 
                                   VALUES (
                                   'CF', 'A1_2_49', 'A1_2', '(고위험군 : 15점 이상 / 개인간병고려 20점 이상)') "
                        ' With 49 or more rows already stored, this whole block is skipped, so
                        ' this path does not add the wording a second time.
                        pelnodexModCommon.modCommon.My_EXECUTE(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)

                        ' Rec still holds the 48 rows read before the insert. The list is read
                        ' again with the same ordering to pick up the new last row.
                        SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'A1_2' order by substring_index(bl_code, 'A1_2_', -1) + 0 "
                        ' If the insert did not take effect, this read returns 48 rows again, and
                        ' the loop below cannot reach Rows(48).
                        Rec = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    End If

                    ' Cell positions come from the NSdanger02 members in the same way as
                    ' NSdanger01 above. The mapping is ls(n) to cell A1_2_n for n from 1 to 49.
                    With sprNS02.Sheets(0)
                        ' The same rule applies for 49 cells: row ix - 1 fills A1_2_ix, and at
                        ' least 49 rows are needed.
                        For ix As Integer = 1 To 49
                            ' ix = 1 reads Rows(0), and ix = 49 reads Rows(48). Rows(48) is the
                            ' row added by the insert when the list had 48 rows.
                            ls(ix) = Rec.Rows(ix - 1)("bl_etc1")
                        Next
                        ' The lowest-suffix row fills A1_2_1. From here down, each cell takes the
                        ' slot of its own number.
                        .Cells(NSdanger02.A1_2_1.Row.Index, NSdanger02.A1_2_1.Column.Index).Text = ls(1)
                        .Cells(NSdanger02.A1_2_2.Row.Index, NSdanger02.A1_2_2.Column.Index).Text = ls(2)
                        .Cells(NSdanger02.A1_2_3.Row.Index, NSdanger02.A1_2_3.Column.Index).Text = ls(3)
                        .Cells(NSdanger02.A1_2_4.Row.Index, NSdanger02.A1_2_4.Column.Index).Text = ls(4)
                        .Cells(NSdanger02.A1_2_5.Row.Index, NSdanger02.A1_2_5.Column.Index).Text = ls(5)
                        .Cells(NSdanger02.A1_2_6.Row.Index, NSdanger02.A1_2_6.Column.Index).Text = ls(6)
                        .Cells(NSdanger02.A1_2_7.Row.Index, NSdanger02.A1_2_7.Column.Index).Text = ls(7)
                        .Cells(NSdanger02.A1_2_8.Row.Index, NSdanger02.A1_2_8.Column.Index).Text = ls(8)
                        .Cells(NSdanger02.A1_2_9.Row.Index, NSdanger02.A1_2_9.Column.Index).Text = ls(9)
                        .Cells(NSdanger02.A1_2_10.Row.Index, NSdanger02.A1_2_10.Column.Index).Text = ls(10)
                        .Cells(NSdanger02.A1_2_11.Row.Index, NSdanger02.A1_2_11.Column.Index).Text = ls(11)
                        .Cells(NSdanger02.A1_2_12.Row.Index, NSdanger02.A1_2_12.Column.Index).Text = ls(12)
                        .Cells(NSdanger02.A1_2_13.Row.Index, NSdanger02.A1_2_13.Column.Index).Text = ls(13)
                        .Cells(NSdanger02.A1_2_14.Row.Index, NSdanger02.A1_2_14.Column.Index).Text = ls(14)
                        .Cells(NSdanger02.A1_2_15.Row.Index, NSdanger02.A1_2_15.Column.Index).Text = ls(15)
                        .Cells(NSdanger02.A1_2_16.Row.Index, NSdanger02.A1_2_16.Column.Index).Text = ls(16)
                        .Cells(NSdanger02.A1_2_17.Row.Index, NSdanger02.A1_2_17.Column.Index).Text = ls(17)
                        .Cells(NSdanger02.A1_2_18.Row.Index, NSdanger02.A1_2_18.Column.Index).Text = ls(18)
                        .Cells(NSdanger02.A1_2_19.Row.Index, NSdanger02.A1_2_19.Column.Index).Text = ls(19)
                        .Cells(NSdanger02.A1_2_20.Row.Index, NSdanger02.A1_2_20.Column.Index).Text = ls(20)
                        .Cells(NSdanger02.A1_2_21.Row.Index, NSdanger02.A1_2_21.Column.Index).Text = ls(21)
                        .Cells(NSdanger02.A1_2_22.Row.Index, NSdanger02.A1_2_22.Column.Index).Text = ls(22)
                        .Cells(NSdanger02.A1_2_23.Row.Index, NSdanger02.A1_2_23.Column.Index).Text = ls(23)
                        .Cells(NSdanger02.A1_2_24.Row.Index, NSdanger02.A1_2_24.Column.Index).Text = ls(24)
                        .Cells(NSdanger02.A1_2_25.Row.Index, NSdanger02.A1_2_25.Column.Index).Text = ls(25)
                        .Cells(NSdanger02.A1_2_26.Row.Index, NSdanger02.A1_2_26.Column.Index).Text = ls(26)
                        .Cells(NSdanger02.A1_2_27.Row.Index, NSdanger02.A1_2_27.Column.Index).Text = ls(27)
                        .Cells(NSdanger02.A1_2_28.Row.Index, NSdanger02.A1_2_28.Column.Index).Text = ls(28)
                        .Cells(NSdanger02.A1_2_29.Row.Index, NSdanger02.A1_2_29.Column.Index).Text = ls(29)
                        .Cells(NSdanger02.A1_2_30.Row.Index, NSdanger02.A1_2_30.Column.Index).Text = ls(30)
                        .Cells(NSdanger02.A1_2_31.Row.Index, NSdanger02.A1_2_31.Column.Index).Text = ls(31)
                        .Cells(NSdanger02.A1_2_32.Row.Index, NSdanger02.A1_2_32.Column.Index).Text = ls(32)
                        .Cells(NSdanger02.A1_2_33.Row.Index, NSdanger02.A1_2_33.Column.Index).Text = ls(33)
                        .Cells(NSdanger02.A1_2_34.Row.Index, NSdanger02.A1_2_34.Column.Index).Text = ls(34)
                        .Cells(NSdanger02.A1_2_35.Row.Index, NSdanger02.A1_2_35.Column.Index).Text = ls(35)
                        .Cells(NSdanger02.A1_2_36.Row.Index, NSdanger02.A1_2_36.Column.Index).Text = ls(36)
                        .Cells(NSdanger02.A1_2_37.Row.Index, NSdanger02.A1_2_37.Column.Index).Text = ls(37)
                        .Cells(NSdanger02.A1_2_38.Row.Index, NSdanger02.A1_2_38.Column.Index).Text = ls(38)
                        .Cells(NSdanger02.A1_2_39.Row.Index, NSdanger02.A1_2_39.Column.Index).Text = ls(39)
                        .Cells(NSdanger02.A1_2_40.Row.Index, NSdanger02.A1_2_40.Column.Index).Text = ls(40)
                        .Cells(NSdanger02.A1_2_41.Row.Index, NSdanger02.A1_2_41.Column.Index).Text = ls(41)
                        .Cells(NSdanger02.A1_2_42.Row.Index, NSdanger02.A1_2_42.Column.Index).Text = ls(42)
                        .Cells(NSdanger02.A1_2_43.Row.Index, NSdanger02.A1_2_43.Column.Index).Text = ls(43)
                        .Cells(NSdanger02.A1_2_44.Row.Index, NSdanger02.A1_2_44.Column.Index).Text = ls(44)
                        .Cells(NSdanger02.A1_2_45.Row.Index, NSdanger02.A1_2_45.Column.Index).Text = ls(45)
                        .Cells(NSdanger02.A1_2_46.Row.Index, NSdanger02.A1_2_46.Column.Index).Text = ls(46)
                        .Cells(NSdanger02.A1_2_47.Row.Index, NSdanger02.A1_2_47.Column.Index).Text = ls(47)
                        .Cells(NSdanger02.A1_2_48.Row.Index, NSdanger02.A1_2_48.Column.Index).Text = ls(48)
                        .Cells(NSdanger02.A1_2_49.Row.Index, NSdanger02.A1_2_49.Column.Index).Text = ls(49)
                    End With
                    ' The A1_2 table and query are released here. Nothing later in this case reads
                    ' them.
                    SQL = Nothing
                    Rec = Nothing
                End If

            ' The A2 tab calls no tag routine and has no spread. Its texts go to ten labels
            ' instead.
            Case "tcn2"
                ' The rows are sorted by bl_code as text, not by a numeric suffix. If the codes
                ' end in numbers of different lengths, one ending in 10 sorts before one ending in
                ' 2, and the labels follow that order.
                SQL = " SELECT * from baselist " &
                      "WHERE bl_gubun = 'CF' AND bl_myung = 'A2' " &
                      "ORDER BY bl_code "
                ' rs holds the A2 rows in the text order of bl_code.
                Dim rs As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' This is a fixed ten-slot array with indexes 0 to 9, one per label. Each slot
                ' starts as Nothing.
                Dim ls(9) As String
                ' An empty list leaves all ten labels as they were. Any non-empty list rewrites
                ' all ten below.
                If rs.Rows.Count = 0 Then Return
                Dim i As Integer
                ' i starts at 0 because an Integer local begins at 0. ls has ten slots (0 to 9),
                ' so an eleventh row raises an index error. With fewer than ten rows, the
                ' remaining slots stay Nothing.
                For Each r As DataRow In rs.Rows
                    ' Row order alone decides the slot. The first row goes to ls(0) and so to
                    ' lblA2(0), the second to lblA2(1), and so on.
                    ls(i) = r("bl_etc1")
                    ' i counts the rows copied. The next loop reuses it, starting again from 0.
                    i += 1
                Next
                ' All ten labels are written on every visit, including those beyond the last
                ' stored row, which receive Nothing.
                For i = 0 To 9
                    ' For a list of 7 rows, lblA2(0) to lblA2(6) get stored texts, and lblA2(7) to
                    ' lblA2(9) get Nothing.
                    lblA2(i).Text = ls(i)
                Next

            ' The B tab has two layouts, each loaded into its own spread, plus two title choices.
            ' Which layout loads depends on ChkB1Option1 and ChkB1Option2 after the choice row is
            ' applied.
            Case "tcn3"
                ' Reads the choice row for the B layouts. bl_etc1 picks the layout, and bl_etc2
                ' optionally picks the title. With no ORDER BY, the first returned row is used if
                ' several exist.
                SQL = " SELECT * from baselist " &
                      "WHERE bl_gubun = 'CF' and bl_myung = 'B1Choice'"
                Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' With no B1Choice row, the layout and title boxes keep their current state. That
                ' state decides which of the two blocks below runs.
                If dt.Rows.Count <> 0 Then
                    '과거력으로 스위칭
                    If dt.Rows(0)("bl_etc1") = "1번" Then
                        ' As in the A tab, only the exact text "1번" picks option 1. Any other
                        ' bl_etc1 value picks option 2.
                        ChkB1Option1.Checked = True
                    Else
                        ' Neither option box is cleared in this case. The two layout blocks below
                        ' are separate If statements rather than an If/ElseIf, so both run when
                        ' both boxes are checked, B1_1 first.
                        ChkB1Option2.Checked = True
                    End If
                    ' Concatenating "" turns a null bl_etc2 into an empty string, so Trim and the
                    ' comparisons run on a String. The title is optional: an empty value leaves
                    ' both title boxes as they were.
                    If Trim(dt.Rows(0)("bl_etc2") & "") <> "" Then      '스프레드 제목
                        ' Only these two exact titles are recognised; any other text checks
                        ' neither box.
                        If dt.Rows(0)("bl_etc2") = "욕창위험도 평가도구" Then chkTitleB01.Checked = True
                        ' The two tests are separate If lines. The stored value can equal only one
                        ' of the two texts, so at most one title box is set per visit.
                        If dt.Rows(0)("bl_etc2") = "욕창위험도 평가기록지" Then chkTitleB02.Checked = True
                    End If
                End If
                ' The choice row is no longer needed. Each block below builds its own query.
                SQL = Nothing
                dt = Nothing

                '과거력 유형 1번(복합 점수매김)
                If ChkB1Option1.Checked = True Then
                    ' The tags for the first B layout are set before its query, so they are set
                    ' even when the B1_1 list is empty.
                    Call GetYokchang01chgTag()

                    Dim ls() As String
                    ' Upper bound 53 gives slots 0 to 53. ls(1) to ls(6) hold the titles and ls(7)
                    ' to ls(53) the items, and slot 0 is unused.
                    ReDim Preserve ls(53)
                    ' The delimiter here is '_' alone, so the key is the text after the last
                    ' underscore. A code ending in _12 gives 12. A code whose last part starts
                    ' with a letter, such as one ending in _T3, converts to 0 in MySQL and sorts
                    ' ahead of all numbered rows. Ties on that key fall back to the text order of
                    ' bl_code. This is how the six title rows can come first, as the fill below
                    ' expects.
                    SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'B1_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                    ' Rec is the B1_1 list in that order.
                    Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    ' An empty B1_1 list does not return, so the B2_1 block below still runs. That
                    ' block returns on its own empty list.
                    If Rec.Rows.Count <> 0 Then

                        ' Cells of SprYokchang are addressed through the Yokchang01 members.
                        With SprYokchang.Sheets(0)
                            ' 53 rows are needed: six title texts followed by 47 item texts.
                            For ix As Integer = 1 To 53
                                ' ix = 1 to 6 read Rows(0) to Rows(5), the title texts. ix = 7 to
                                ' 53 read Rows(6) to Rows(52), the item texts.
                                ls(ix) = Rec.Rows(ix - 1)("bl_etc1")
                            Next
                            ' The six title cells are written only when the first row has text.
                            ' When it is empty, the title cells keep whatever they held before.
                            ' ls(2) to ls(6) are not checked separately.
                            If ls(1) <> "" Then
                                ' T1 to T6 take the first six sorted rows in order: T1 gets
                                ' Rows(0) and T6 gets Rows(5).
                                .Cells(Yokchang01.B1_1_T1.Row.Index, Yokchang01.B1_1_T1.Column.Index).Text = ls(1)
                                .Cells(Yokchang01.B1_1_T2.Row.Index, Yokchang01.B1_1_T2.Column.Index).Text = ls(2)
                                .Cells(Yokchang01.B1_1_T3.Row.Index, Yokchang01.B1_1_T3.Column.Index).Text = ls(3)
                                .Cells(Yokchang01.B1_1_T4.Row.Index, Yokchang01.B1_1_T4.Column.Index).Text = ls(4)
                                .Cells(Yokchang01.B1_1_T5.Row.Index, Yokchang01.B1_1_T5.Column.Index).Text = ls(5)
                                .Cells(Yokchang01.B1_1_T6.Row.Index, Yokchang01.B1_1_T6.Column.Index).Text = ls(6)
                            End If

                            ' From here on the row position is offset by six: cell B1_1_n takes
                            ' ls(n + 6). So B1_1_1 gets ls(7) and B1_1_47 gets ls(53). Inserting
                            ' or removing a stored row before position 53 moves every later text
                            ' into the neighbouring cell.
                            .Cells(Yokchang01.B1_1_1.Row.Index, Yokchang01.B1_1_1.Column.Index).Text = ls(7)
                            .Cells(Yokchang01.B1_1_2.Row.Index, Yokchang01.B1_1_2.Column.Index).Text = ls(8)
                            .Cells(Yokchang01.B1_1_3.Row.Index, Yokchang01.B1_1_3.Column.Index).Text = ls(9)
                            .Cells(Yokchang01.B1_1_4.Row.Index, Yokchang01.B1_1_4.Column.Index).Text = ls(10)
                            .Cells(Yokchang01.B1_1_5.Row.Index, Yokchang01.B1_1_5.Column.Index).Text = ls(11)
                            .Cells(Yokchang01.B1_1_6.Row.Index, Yokchang01.B1_1_6.Column.Index).Text = ls(12)
                            .Cells(Yokchang01.B1_1_7.Row.Index, Yokchang01.B1_1_7.Column.Index).Text = ls(13)
                            .Cells(Yokchang01.B1_1_8.Row.Index, Yokchang01.B1_1_8.Column.Index).Text = ls(14)
                            .Cells(Yokchang01.B1_1_9.Row.Index, Yokchang01.B1_1_9.Column.Index).Text = ls(15)
                            .Cells(Yokchang01.B1_1_10.Row.Index, Yokchang01.B1_1_10.Column.Index).Text = ls(16)
                            .Cells(Yokchang01.B1_1_11.Row.Index, Yokchang01.B1_1_11.Column.Index).Text = ls(17)
                            .Cells(Yokchang01.B1_1_12.Row.Index, Yokchang01.B1_1_12.Column.Index).Text = ls(18)
                            .Cells(Yokchang01.B1_1_13.Row.Index, Yokchang01.B1_1_13.Column.Index).Text = ls(19)
                            .Cells(Yokchang01.B1_1_14.Row.Index, Yokchang01.B1_1_14.Column.Index).Text = ls(20)
                            .Cells(Yokchang01.B1_1_15.Row.Index, Yokchang01.B1_1_15.Column.Index).Text = ls(21)
                            .Cells(Yokchang01.B1_1_16.Row.Index, Yokchang01.B1_1_16.Column.Index).Text = ls(22)
                            .Cells(Yokchang01.B1_1_17.Row.Index, Yokchang01.B1_1_17.Column.Index).Text = ls(23)
                            .Cells(Yokchang01.B1_1_18.Row.Index, Yokchang01.B1_1_18.Column.Index).Text = ls(24)
                            .Cells(Yokchang01.B1_1_19.Row.Index, Yokchang01.B1_1_19.Column.Index).Text = ls(25)
                            .Cells(Yokchang01.B1_1_20.Row.Index, Yokchang01.B1_1_20.Column.Index).Text = ls(26)
                            .Cells(Yokchang01.B1_1_21.Row.Index, Yokchang01.B1_1_21.Column.Index).Text = ls(27)
                            .Cells(Yokchang01.B1_1_22.Row.Index, Yokchang01.B1_1_22.Column.Index).Text = ls(28)
                            .Cells(Yokchang01.B1_1_23.Row.Index, Yokchang01.B1_1_23.Column.Index).Text = ls(29)
                            .Cells(Yokchang01.B1_1_24.Row.Index, Yokchang01.B1_1_24.Column.Index).Text = ls(30)
                            ' B1_1_25 gets ls(31), which is Rows(30). That is the 31st row in sort
                            ' order: the six titles, then the 25th item.
                            .Cells(Yokchang01.B1_1_25.Row.Index, Yokchang01.B1_1_25.Column.Index).Text = ls(31)
                            .Cells(Yokchang01.B1_1_26.Row.Index, Yokchang01.B1_1_26.Column.Index).Text = ls(32)
                            .Cells(Yokchang01.B1_1_27.Row.Index, Yokchang01.B1_1_27.Column.Index).Text = ls(33)
                            .Cells(Yokchang01.B1_1_28.Row.Index, Yokchang01.B1_1_28.Column.Index).Text = ls(34)
                            .Cells(Yokchang01.B1_1_29.Row.Index, Yokchang01.B1_1_29.Column.Index).Text = ls(35)
                            .Cells(Yokchang01.B1_1_30.Row.Index, Yokchang01.B1_1_30.Column.Index).Text = ls(36)
                            .Cells(Yokchang01.B1_1_31.Row.Index, Yokchang01.B1_1_31.Column.Index).Text = ls(37)
                            .Cells(Yokchang01.B1_1_32.Row.Index, Yokchang01.B1_1_32.Column.Index).Text = ls(38)
                            .Cells(Yokchang01.B1_1_33.Row.Index, Yokchang01.B1_1_33.Column.Index).Text = ls(39)
                            .Cells(Yokchang01.B1_1_34.Row.Index, Yokchang01.B1_1_34.Column.Index).Text = ls(40)
                            .Cells(Yokchang01.B1_1_35.Row.Index, Yokchang01.B1_1_35.Column.Index).Text = ls(41)
                            .Cells(Yokchang01.B1_1_36.Row.Index, Yokchang01.B1_1_36.Column.Index).Text = ls(42)
                            .Cells(Yokchang01.B1_1_37.Row.Index, Yokchang01.B1_1_37.Column.Index).Text = ls(43)
                            .Cells(Yokchang01.B1_1_38.Row.Index, Yokchang01.B1_1_38.Column.Index).Text = ls(44)
                            .Cells(Yokchang01.B1_1_39.Row.Index, Yokchang01.B1_1_39.Column.Index).Text = ls(45)
                            .Cells(Yokchang01.B1_1_40.Row.Index, Yokchang01.B1_1_40.Column.Index).Text = ls(46)
                            .Cells(Yokchang01.B1_1_41.Row.Index, Yokchang01.B1_1_41.Column.Index).Text = ls(47)
                            .Cells(Yokchang01.B1_1_42.Row.Index, Yokchang01.B1_1_42.Column.Index).Text = ls(48)
                            .Cells(Yokchang01.B1_1_43.Row.Index, Yokchang01.B1_1_43.Column.Index).Text = ls(49)
                            .Cells(Yokchang01.B1_1_44.Row.Index, Yokchang01.B1_1_44.Column.Index).Text = ls(50)
                            .Cells(Yokchang01.B1_1_45.Row.Index, Yokchang01.B1_1_45.Column.Index).Text = ls(51)
                            .Cells(Yokchang01.B1_1_46.Row.Index, Yokchang01.B1_1_46.Column.Index).Text = ls(52)
                            ' B1_1_47 is the last item cell. Any B1_1 row after the 53rd is
                            ' therefore never shown.
                            .Cells(Yokchang01.B1_1_47.Row.Index, Yokchang01.B1_1_47.Column.Index).Text = ls(53)
                        End With
                    End If
                End If

                '과거력 유형 2번(문진유형)
                If ChkB1Option2.Checked = True Then
                    ' The tags for the second B layout are set before its query. An empty B2_1
                    ' list therefore still leaves them set when the handler returns.
                    Call GetYokchang02chgTag()

                    Dim ls() As String
                    ' Upper bound 73 gives slots 0 to 73. The six titles go in ls(1) to ls(6) and
                    ' the 67 items in ls(7) to ls(73), with slot 0 unused.
                    ReDim Preserve ls(73)
                    ' This uses the same ordering as B1_1. Rows are sorted by the number after the
                    ' last underscore, with non-numeric endings counted as 0 and placed first, and
                    ' the text of bl_code breaks ties.
                    SQL = " SELECT * FROM baselist " &
                                      "WHERE bl_gubun = 'CF' and bl_myung = 'B2_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                    Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                    ' An empty B2_1 list returns here. Nothing follows this block in the case, so
                    ' this only skips the fill. If the B1_1 block ran, it has already written its
                    ' spread.
                    If Rec.Rows.Count = 0 Then Return

                    ' Cells of SprYokchang2 are addressed through the Yokchang02 members.
                    With SprYokchang2.Sheets(0)
                        ' 73 rows are needed: six title texts followed by 67 item texts.
                        For ix As Integer = 1 To 73
                            ' ix = 73 reads Rows(72), the last row this layout uses.
                            ls(ix) = Rec.Rows(ix - 1)("bl_etc1")
                        Next
                        ' This is the same title guard as the B1_1 layout: an empty first row
                        ' leaves T1 to T6 as they were.
                        If ls(1) <> "" Then
                            ' T1 to T6 of this layout take Rows(0) to Rows(5).
                            .Cells(Yokchang02.B2_1_T1.Row.Index, Yokchang02.B2_1_T1.Column.Index).Text = ls(1)
                            .Cells(Yokchang02.B2_1_T2.Row.Index, Yokchang02.B2_1_T2.Column.Index).Text = ls(2)
                            .Cells(Yokchang02.B2_1_T3.Row.Index, Yokchang02.B2_1_T3.Column.Index).Text = ls(3)
                            .Cells(Yokchang02.B2_1_T4.Row.Index, Yokchang02.B2_1_T4.Column.Index).Text = ls(4)
                            .Cells(Yokchang02.B2_1_T5.Row.Index, Yokchang02.B2_1_T5.Column.Index).Text = ls(5)
                            .Cells(Yokchang02.B2_1_T6.Row.Index, Yokchang02.B2_1_T6.Column.Index).Text = ls(6)
                        End If

                        ' The offset of six applies as in B1_1: cell B2_1_n takes ls(n + 6). So
                        ' B2_1_1 gets ls(7) and B2_1_67 gets ls(73), which is why 73 rows are
                        ' read.
                        .Cells(Yokchang02.B2_1_1.Row.Index, Yokchang02.B2_1_1.Column.Index).Text = ls(7)
                        ' Each following cell steps both the cell number and the slot by one,
                        ' which keeps the gap of six.
                        .Cells(Yokchang02.B2_1_2.Row.Index, Yokchang02.B2_1_2.Column.Index).Text = ls(8)
                        .Cells(Yokchang02.B2_1_3.Row.Index, Yokchang02.B2_1_3.Column.Index).Text = ls(9)
                        .Cells(Yokchang02.B2_1_4.Row.Index, Yokchang02.B2_1_4.Column.Index).Text = ls(10)
                        .Cells(Yokchang02.B2_1_5.Row.Index, Yokchang02.B2_1_5.Column.Index).Text = ls(11)
                        .Cells(Yokchang02.B2_1_6.Row.Index, Yokchang02.B2_1_6.Column.Index).Text = ls(12)
                        .Cells(Yokchang02.B2_1_7.Row.Index, Yokchang02.B2_1_7.Column.Index).Text = ls(13)
                        .Cells(Yokchang02.B2_1_8.Row.Index, Yokchang02.B2_1_8.Column.Index).Text = ls(14)
                        .Cells(Yokchang02.B2_1_9.Row.Index, Yokchang02.B2_1_9.Column.Index).Text = ls(15)

                        .Cells(Yokchang02.B2_1_10.Row.Index, Yokchang02.B2_1_10.Column.Index).Text = ls(16)
                        .Cells(Yokchang02.B2_1_11.Row.Index, Yokchang02.B2_1_11.Column.Index).Text = ls(17)
                        .Cells(Yokchang02.B2_1_12.Row.Index, Yokchang02.B2_1_12.Column.Index).Text = ls(18)
                        .Cells(Yokchang02.B2_1_13.Row.Index, Yokchang02.B2_1_13.Column.Index).Text = ls(19)
                        .Cells(Yokchang02.B2_1_14.Row.Index, Yokchang02.B2_1_14.Column.Index).Text = ls(20)
                        .Cells(Yokchang02.B2_1_15.Row.Index, Yokchang02.B2_1_15.Column.Index).Text = ls(21)
                        .Cells(Yokchang02.B2_1_16.Row.Index, Yokchang02.B2_1_16.Column.Index).Text = ls(22)
                        .Cells(Yokchang02.B2_1_17.Row.Index, Yokchang02.B2_1_17.Column.Index).Text = ls(23)
                        .Cells(Yokchang02.B2_1_18.Row.Index, Yokchang02.B2_1_18.Column.Index).Text = ls(24)
                        .Cells(Yokchang02.B2_1_19.Row.Index, Yokchang02.B2_1_19.Column.Index).Text = ls(25)

                        .Cells(Yokchang02.B2_1_20.Row.Index, Yokchang02.B2_1_20.Column.Index).Text = ls(26)
                        .Cells(Yokchang02.B2_1_21.Row.Index, Yokchang02.B2_1_21.Column.Index).Text = ls(27)
                        .Cells(Yokchang02.B2_1_22.Row.Index, Yokchang02.B2_1_22.Column.Index).Text = ls(28)
                        .Cells(Yokchang02.B2_1_23.Row.Index, Yokchang02.B2_1_23.Column.Index).Text = ls(29)
                        .Cells(Yokchang02.B2_1_24.Row.Index, Yokchang02.B2_1_24.Column.Index).Text = ls(30)
                        ' B2_1_25 gets ls(31), which is Rows(30): the six titles, then the 25th
                        ' item. This matches the position of B1_1_25 in the first layout.
                        .Cells(Yokchang02.B2_1_25.Row.Index, Yokchang02.B2_1_25.Column.Index).Text = ls(31)
                        .Cells(Yokchang02.B2_1_26.Row.Index, Yokchang02.B2_1_26.Column.Index).Text = ls(32)
                        .Cells(Yokchang02.B2_1_27.Row.Index, Yokchang02.B2_1_27.Column.Index).Text = ls(33)
                        .Cells(Yokchang02.B2_1_28.Row.Index, Yokchang02.B2_1_28.Column.Index).Text = ls(34)
                        .Cells(Yokchang02.B2_1_29.Row.Index, Yokchang02.B2_1_29.Column.Index).Text = ls(35)

                        .Cells(Yokchang02.B2_1_30.Row.Index, Yokchang02.B2_1_30.Column.Index).Text = ls(36)
                        .Cells(Yokchang02.B2_1_31.Row.Index, Yokchang02.B2_1_31.Column.Index).Text = ls(37)
                        .Cells(Yokchang02.B2_1_32.Row.Index, Yokchang02.B2_1_32.Column.Index).Text = ls(38)
                        .Cells(Yokchang02.B2_1_33.Row.Index, Yokchang02.B2_1_33.Column.Index).Text = ls(39)
                        .Cells(Yokchang02.B2_1_34.Row.Index, Yokchang02.B2_1_34.Column.Index).Text = ls(40)
                        .Cells(Yokchang02.B2_1_35.Row.Index, Yokchang02.B2_1_35.Column.Index).Text = ls(41)
                        .Cells(Yokchang02.B2_1_36.Row.Index, Yokchang02.B2_1_36.Column.Index).Text = ls(42)
                        .Cells(Yokchang02.B2_1_37.Row.Index, Yokchang02.B2_1_37.Column.Index).Text = ls(43)
                        .Cells(Yokchang02.B2_1_38.Row.Index, Yokchang02.B2_1_38.Column.Index).Text = ls(44)
                        .Cells(Yokchang02.B2_1_39.Row.Index, Yokchang02.B2_1_39.Column.Index).Text = ls(45)

                        .Cells(Yokchang02.B2_1_40.Row.Index, Yokchang02.B2_1_40.Column.Index).Text = ls(46)
                        .Cells(Yokchang02.B2_1_41.Row.Index, Yokchang02.B2_1_41.Column.Index).Text = ls(47)
                        .Cells(Yokchang02.B2_1_42.Row.Index, Yokchang02.B2_1_42.Column.Index).Text = ls(48)
                        .Cells(Yokchang02.B2_1_43.Row.Index, Yokchang02.B2_1_43.Column.Index).Text = ls(49)
                        .Cells(Yokchang02.B2_1_44.Row.Index, Yokchang02.B2_1_44.Column.Index).Text = ls(50)
                        .Cells(Yokchang02.B2_1_45.Row.Index, Yokchang02.B2_1_45.Column.Index).Text = ls(51)
                        .Cells(Yokchang02.B2_1_46.Row.Index, Yokchang02.B2_1_46.Column.Index).Text = ls(52)
                        .Cells(Yokchang02.B2_1_47.Row.Index, Yokchang02.B2_1_47.Column.Index).Text = ls(53)
                        .Cells(Yokchang02.B2_1_48.Row.Index, Yokchang02.B2_1_48.Column.Index).Text = ls(54)
                        .Cells(Yokchang02.B2_1_49.Row.Index, Yokchang02.B2_1_49.Column.Index).Text = ls(55)

                        .Cells(Yokchang02.B2_1_50.Row.Index, Yokchang02.B2_1_50.Column.Index).Text = ls(56)
                        .Cells(Yokchang02.B2_1_51.Row.Index, Yokchang02.B2_1_51.Column.Index).Text = ls(57)
                        .Cells(Yokchang02.B2_1_52.Row.Index, Yokchang02.B2_1_52.Column.Index).Text = ls(58)
                        .Cells(Yokchang02.B2_1_53.Row.Index, Yokchang02.B2_1_53.Column.Index).Text = ls(59)
                        .Cells(Yokchang02.B2_1_54.Row.Index, Yokchang02.B2_1_54.Column.Index).Text = ls(60)
                        .Cells(Yokchang02.B2_1_55.Row.Index, Yokchang02.B2_1_55.Column.Index).Text = ls(61)
                        .Cells(Yokchang02.B2_1_56.Row.Index, Yokchang02.B2_1_56.Column.Index).Text = ls(62)
                        .Cells(Yokchang02.B2_1_57.Row.Index, Yokchang02.B2_1_57.Column.Index).Text = ls(63)
                        .Cells(Yokchang02.B2_1_58.Row.Index, Yokchang02.B2_1_58.Column.Index).Text = ls(64)
                        .Cells(Yokchang02.B2_1_59.Row.Index, Yokchang02.B2_1_59.Column.Index).Text = ls(65)

                        .Cells(Yokchang02.B2_1_60.Row.Index, Yokchang02.B2_1_60.Column.Index).Text = ls(66)
                        .Cells(Yokchang02.B2_1_61.Row.Index, Yokchang02.B2_1_61.Column.Index).Text = ls(67)
                        .Cells(Yokchang02.B2_1_62.Row.Index, Yokchang02.B2_1_62.Column.Index).Text = ls(68)
                        .Cells(Yokchang02.B2_1_63.Row.Index, Yokchang02.B2_1_63.Column.Index).Text = ls(69)
                        .Cells(Yokchang02.B2_1_64.Row.Index, Yokchang02.B2_1_64.Column.Index).Text = ls(70)
                        .Cells(Yokchang02.B2_1_65.Row.Index, Yokchang02.B2_1_65.Column.Index).Text = ls(71)
                        .Cells(Yokchang02.B2_1_66.Row.Index, Yokchang02.B2_1_66.Column.Index).Text = ls(72)
                        ' B2_1_67 is the last cell. Stored rows after the 73rd are never read.
                        .Cells(Yokchang02.B2_1_67.Row.Index, Yokchang02.B2_1_67.Column.Index).Text = ls(73)
                    End With
                End If

                '[D. (VAS)통증평가]
            Case "tcn4"
                ' LIKE 'C1%' matches every code that begins with C1. That covers the tool choice
                ' C1, the choices C1_1 and C1_2, the three explanation rows, and any other code
                ' with that prefix. bl_myung is not filtered in the query; each test below checks
                ' it itself.
                SQL = "  select * from baselist " &
                      "where bl_gubun = 'CF' AND bl_code like 'C1%' "
                ' Rec holds every row whose code starts with C1, in no set order. The loop below
                ' picks each control's value out of it by code and name.
                Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)

                ' [통증평가 선택 체크박스]
                If Rec.Rows.Count <> 0 Then
                    ' Rows arrive in no set order, and checkboxes are only ever set to True. Text
                    ' boxes take the last matching row. So if both a VAS row and an NRS row exist,
                    ' both boxes end up checked.
                    For Each r As DataRow In Rec.Rows
                        '통증도구 선택 [VAS, NRS]
                        If r("bl_code") = "C1" And r("bl_myung") = "VAS" Then
                            ' Both bl_code and bl_myung must match, because the C1 row's bl_myung
                            ' names the tool. A C1 row with any other bl_myung checks neither tool
                            ' box.
                            chkVAS.Checked = True
                        ElseIf r("bl_code") = "C1" And r("bl_myung") = "NRS" Then
                            chkNRS.Checked = True
                        End If

                        '아동행동통증평가, 스프레드 제목
                        If r("bl_code") = "C1_1" And r("bl_etc1") = "1" Then
                            ' For code C1_1, the choice is held in bl_etc1 as "1" or "2". Any
                            ' other value leaves both boxes alone.
                            ChkFPS1.Checked = True
                        ElseIf r("bl_code") = "C1_1" And r("bl_etc1") = "2" Then
                            ChkFPS2.Checked = True
                        End If

                        '통증평가 스프레드 제목 1, 2, 3
                        If r("bl_code") = "C1_2" And r("bl_etc1") = "1" Then
                            ' C1_2 holds the title choice in bl_etc1. A value of "1", "2" or "3"
                            ' checks the matching box, and any other value checks none.
                            chkTitleC01.Checked = True
                        ElseIf r("bl_code") = "C1_2" And r("bl_etc1") = "2" Then
                            chkTitleC02.Checked = True
                        ElseIf r("bl_code") = "C1_2" And r("bl_etc1") = "3" Then
                            ' Only option 3 also sets a text box. Options 1 and 2 leave
                            ' txtPainTitle as it was.
                            chkTitleC03.Checked = True
                            ' For title option 3 the free title is kept in bl_myung, because
                            ' bl_etc1 holds the option number.
                            txtPainTitle.Text = r("bl_myung")
                        End If

                        '통증도구 설명 [VAS, NRS]
                        If r("bl_code") = "C1VASexp" And (r("bl_myung") = "VAS" Or r("bl_myung") = "NRS") Then
                            ' One explanation box serves both VAS and NRS: a C1VASexp row with
                            ' either name fills txtVasExp. A C1VASexp row with any other name is
                            ' ignored.
                            txtVasExp.Text = r("bl_etc1")
                            '소아행동통증평가, FPS-R
                        ElseIf r("bl_code") = "C1FPSexp" And r("bl_myung") = "FPS" Then
                            ' The FPS explanation needs bl_myung to be exactly "FPS". The same
                            ' code with another name is ignored.
                            txtFpsExp.Text = r("bl_etc1")
                            '아동행동통증평가, FLACC
                        ElseIf r("bl_code") = "C1FLACCexp" And r("bl_myung") = "FLACC" Then
                            ' FLACC follows the same pattern: code C1FLACCexp and the name "FLACC"
                            ' must both match.
                            txtFlaccExp.Text = r("bl_etc1")
                        End If
                    Next
                Else
                    ' With no C1 rows at all, title option 1 becomes the default and both tool
                    ' boxes are cleared. The other pain controls keep their current state.
                    chkTitleC01.Checked = True
                    ' A tab with no stored C1 rows always shows no tool selected, even if one was
                    ' checked before this visit.
                    chkVAS.Checked = False
                    chkNRS.Checked = False
                End If

                '[E. 인지기능 선별검사(MMSE-K) 선별검사]
            Case "tcn5"
                Dim rs() As String
                ' rs has slots 0 to 43. Slots 0 to 42 are for cells D1_0 to D1_42, and slot 43 is
                ' for the variant label read from the 44th row.
                ReDim Preserve rs(43)
                Dim fl1() As String
                ' fl1 has slots 0 to 42. Slots 0 to 41 are for cells D2_0 to D2_41, and slot 42 is
                ' for the variant label of the D2 list. The red and blue branches both fill it.
                ReDim Preserve fl1(42)
                ' This first read takes both the D1 and D2 rows without order, only to find which
                ' MMSE boxes to check. The cell texts come from separate ordered reads below.
                SQL = " SELECT * FROM baselist " &
                       "WHERE bl_gubun = 'CF' and (bl_myung = 'D1' or bl_myung = 'D2') "
                Dim Rec As DataTable = pelnodexModCommon.modCommon.My_SELECT(myCon, SQL, pelnodexModCommon.modCommon.WSREC.DBDir)
                ' With no D1 or D2 rows, the four boxes keep their prior state, and that state
                ' picks the branch below.
                If Rec.Rows.Count <> 0 Then
                    For i As Integer = 0 To Rec.Rows.Count - 1
                        ' Every D1 and D2 row is scanned in no set order, and any row whose
                        ' bl_etc1 equals one of the four labels checks its box. Boxes are only
                        ' ever set to True here, never cleared, so more than one can end up
                        ' checked.
                        Select Case Rec.Rows(i)("bl_etc1")
                            ' The match is on the whole text of bl_etc1 only, whether the row is
                            ' D1 or D2.
                            Case "MMSE-K"
                                chk1.Checked = True
                            Case "K-MMSE"
                                chk2.Checked = True
                            Case "MMSE-RED"
                                CheckOption3.Checked = True
                            Case "MMSE-BLUE"
                                CheckOption4.Checked = True
                        End Select
                    Next
                End If
                ' The unordered table is dropped here. Each branch below reassigns Rec with an
                ' ordered list.
                SQL = Nothing
                Rec = Nothing

                ' Branch order sets the priority when the scan checks several boxes. chk1 or chk2
                ' wins over CheckOption3, which wins over CheckOption4, and only one MMSE layout
                ' is loaded per visit. If none is checked, no MMSE layout is filled.
                If chk1.Checked = True Or chk2.Checked = True Then
                    ' This branch passes 0 to the tag routine. The red and blue branches pass 1
                    ' and 2 to the same routine.
                    Call GetMMSEChgTag(0)

                    ' This is a numeric suffix sort with 'D1_' as the delimiter. D1_0 sorts first
                    ' with key 0, and D1_9 comes before D1_10. Position i therefore holds code
                    ' D1_i when the codes run from 0 with no gaps.
                    SQL = " SELECT * FROM baselist " &
                                   "WHERE bl_gubun = 'CF' and bl_myung = 'D1' order by substring_index(bl_code, 'D1_', -1) + 0 "
                    ' Rec now holds the D1 list in numeric suffix order. The unordered scan above
                    ' decides only which boxes are checked, never the cell text.
                    Rec = My_SELECT(myCon, SQL, WSREC.DBDir)
                    ' Fewer than 44 rows returns, leaving the spread as it was. The check is on
                    ' the count only, not on which codes are present.
                    If Rec.Rows.Count < 44 Then Return

                    ' Indexes 0 to 42 fill cells D1_0 to D1_42 one to one, and index 43 is the
                    ' label tested below. At least 44 rows are therefore needed.
                    For i As Integer = 0 To 43
                        ' i = 0 reads Rows(0) into rs(0), and i = 43 reads Rows(43), the label
                        ' row.
                        rs(i) = Rec.Rows(i)("bl_etc1")
                    Next

                    ' The 44th row in suffix order (index 43) is not cell text but the variant
                    ' label. "MMSE-K" checks chk1, and any other value checks chk2. Neither box is
                    ' cleared here, so a box checked by the scan above stays checked.
                    If rs(43) = "MMSE-K" Then chk1.Checked = True Else chk2.Checked = True
                    ' Cells of MmseChangeSpread are addressed through the MMSEKCellChg members.
                    ' Unlike the A and B layouts, both the cell names and the slots start at 0.
                    With MmseChangeSpread.Sheets(0)
                        ' Cell D1_0 takes rs(0), the lowest-suffix row. Each following cell takes
                        ' the slot of its own number, up to D1_42.
                        .Cells(MMSEKCellChg.D1_0.Row.Index, MMSEKCellChg.D1_0.Column.Index).Text = rs(0)
                        .Cells(MMSEKCellChg.D1_1.Row.Index, MMSEKCellChg.D1_1.Column.Index).Text = rs(1)
                        .Cells(MMSEKCellChg.D1_2.Row.Index, MMSEKCellChg.D1_2.Column.Index).Text = rs(2)
                        .Cells(MMSEKCellChg.D1_3.Row.Index, MMSEKCellChg.D1_3.Column.Index).Text = rs(3)
                        .Cells(MMSEKCellChg.D1_4.Row.Index, MMSEKCellChg.D1_4.Column.Index).Text = rs(4)
                        .Cells(MMSEKCellChg.D1_5.Row.Index, MMSEKCellChg.D1_5.Column.Index).Text = rs(5)
                        .Cells(MMSEKCellChg.D1_6.Row.Index, MMSEKCellChg.D1_6.Column.Index).Text = rs(6)
                        .Cells(MMSEKCellChg.D1_7.Row.Index, MMSEKCellChg.D1_7.Column.Index).Text = rs(7)
                        .Cells(MMSEKCellChg.D1_8.Row.Index, MMSEKCellChg.D1_8.Column.Index).Text = rs(8)
                        .Cells(MMSEKCellChg.D1_9.Row.Index, MMSEKCellChg.D1_9.Column.Index).Text = rs(9)

                        .Cells(MMSEKCellChg.D1_10.Row.Index, MMSEKCellChg.D1_10.Column.Index).Text = rs(10)
                        .Cells(MMSEKCellChg.D1_11.Row.Index, MMSEKCellChg.D1_11.Column.Index).Text = rs(11)
                        .Cells(MMSEKCellChg.D1_12.Row.Index, MMSEKCellChg.D1_12.Column.Index).Text = rs(12)
                        .Cells(MMSEKCellChg.D1_13.Row.Index, MMSEKCellChg.D1_13.Column.Index).Text = rs(13)
                        .Cells(MMSEKCellChg.D1_14.Row.Index, MMSEKCellChg.D1_14.Column.Index).Text = rs(14)
                        .Cells(MMSEKCellChg.D1_15.Row.Index, MMSEKCellChg.D1_15.Column.Index).Text = rs(15)
                        .Cells(MMSEKCellChg.D1_16.Row.Index, MMSEKCellChg.D1_16.Column.Index).Text = rs(16)
                        .Cells(MMSEKCellChg.D1_17.Row.Index, MMSEKCellChg.D1_17.Column.Index).Text = rs(17)
                        .Cells(MMSEKCellChg.D1_18.Row.Index, MMSEKCellChg.D1_18.Column.Index).Text = rs(18)
                        .Cells(MMSEKCellChg.D1_19.Row.Index, MMSEKCellChg.D1_19.Column.Index).Text = rs(19)

                        .Cells(MMSEKCellChg.D1_20.Row.Index, MMSEKCellChg.D1_20.Column.Index).Text = rs(20)
                        .Cells(MMSEKCellChg.D1_21.Row.Index, MMSEKCellChg.D1_21.Column.Index).Text = rs(21)
                        .Cells(MMSEKCellChg.D1_22.Row.Index, MMSEKCellChg.D1_22.Column.Index).Text = rs(22)
                        .Cells(MMSEKCellChg.D1_23.Row.Index, MMSEKCellChg.D1_23.Column.Index).Text = rs(23)
                        .Cells(MMSEKCellChg.D1_24.Row.Index, MMSEKCellChg.D1_24.Column.Index).Text = rs(24)
                        .Cells(MMSEKCellChg.D1_25.Row.Index, MMSEKCellChg.D1_25.Column.Index).Text = rs(25)
                        .Cells(MMSEKCellChg.D1_26.Row.Index, MMSEKCellChg.D1_26.Column.Index).Text = rs(26)
                        .Cells(MMSEKCellChg.D1_27.Row.Index, MMSEKCellChg.D1_27.Column.Index).Text = rs(27)
                        .Cells(MMSEKCellChg.D1_28.Row.Index, MMSEKCellChg.D1_28.Column.Index).Text = rs(28)
                        .Cells(MMSEKCellChg.D1_29.Row.Index, MMSEKCellChg.D1_29.Column.Index).Text = rs(29)

                        .Cells(MMSEKCellChg.D1_30.Row.Index, MMSEKCellChg.D1_30.Column.Index).Text = rs(30)
                        .Cells(MMSEKCellChg.D1_31.Row.Index, MMSEKCellChg.D1_31.Column.Index).Text = rs(31)
                        .Cells(MMSEKCellChg.D1_32.Row.Index, MMSEKCellChg.D1_32.Column.Index).Text = rs(32)
                        .Cells(MMSEKCellChg.D1_33.Row.Index, MMSEKCellChg.D1_33.Column.Index).Text = rs(33)
                        .Cells(MMSEKCellChg.D1_34.Row.Index, MMSEKCellChg.D1_34.Column.Index).Text = rs(34)
                        .Cells(MMSEKCellChg.D1_35.Row.Index, MMSEKCellChg.D1_35.Column.Index).Text = rs(35)
                        .Cells(MMSEKCellChg.D1_36.Row.Index, MMSEKCellChg.D1_36.Column.Index).Text = rs(36)
                        .Cells(MMSEKCellChg.D1_37.Row.Index, MMSEKCellChg.D1_37.Column.Index).Text = rs(37)
                        .Cells(MMSEKCellChg.D1_38.Row.Index, MMSEKCellChg.D1_38.Column.Index).Text = rs(38)
                        .Cells(MMSEKCellChg.D1_39.Row.Index, MMSEKCellChg.D1_39.Column.Index).Text = rs(39)

                        .Cells(MMSEKCellChg.D1_40.Row.Index, MMSEKCellChg.D1_40.Column.Index).Text = rs(40)
                        .Cells(MMSEKCellChg.D1_41.Row.Index, MMSEKCellChg.D1_41.Column.Index).Text = rs(41)
                        ' D1_42 takes rs(42), the 43rd row. rs(43) went to the label test, not to
                        ' a cell.
                        .Cells(MMSEKCellChg.D1_42.Row.Index, MMSEKCellChg.D1_42.Column.Index).Text = rs(42)
                    End With

                ElseIf CheckOption3.Checked = True Then
                    ' This branch runs only when neither chk1 nor chk2 is checked.
                    Call GetMMSEChgTag(1)

                    ' The D2 rows are sorted by the number after 'D2_'. The red and blue branches
                    ' run this same query.
                    SQL = " SELECT * FROM baselist " &
                                   "WHERE bl_gubun = 'CF' and bl_myung = 'D2' order by substring_index(bl_code, 'D2_', -1) + 0 "
                    Rec = My_SELECT(myCon, SQL, WSREC.DBDir)
                    ' Fewer than 43 rows returns with the red spread unchanged.
                    If Rec.Rows.Count < 43 Then Return

                    For i As Integer = 0 To 42
                        ' fl1(0) to fl1(41) become cell texts, and fl1(42), the 43rd row, is the
                        ' label.
                        fl1(i) = Rec.Rows(i)("bl_etc1")
                    Next

                    ' Index 42 of the D2 list is the variant label, and only indexes 0 to 41 go to
                    ' cells, so 43 rows are needed. When the label differs, the box stays checked,
                    ' because this branch is entered only with it already checked.
                    If fl1(42) = "MMSE-RED" Then CheckOption3.Checked = True
                    ' The red and blue layouts read the same D2 rows and use the same MMSE2CellChg
                    ' cell map. They differ only in the target spread.
                    With sprMMSEred.Sheets(0)
                        ' Cell D2_0 takes fl1(0), and each following cell takes the slot of its
                        ' own number.
                        .Cells(MMSE2CellChg.D2_0.Row.Index, MMSE2CellChg.D2_0.Column.Index).Text = fl1(0)
                        .Cells(MMSE2CellChg.D2_1.Row.Index, MMSE2CellChg.D2_1.Column.Index).Text = fl1(1)
                        .Cells(MMSE2CellChg.D2_2.Row.Index, MMSE2CellChg.D2_2.Column.Index).Text = fl1(2)
                        .Cells(MMSE2CellChg.D2_3.Row.Index, MMSE2CellChg.D2_3.Column.Index).Text = fl1(3)
                        .Cells(MMSE2CellChg.D2_4.Row.Index, MMSE2CellChg.D2_4.Column.Index).Text = fl1(4)
                        .Cells(MMSE2CellChg.D2_5.Row.Index, MMSE2CellChg.D2_5.Column.Index).Text = fl1(5)
                        .Cells(MMSE2CellChg.D2_6.Row.Index, MMSE2CellChg.D2_6.Column.Index).Text = fl1(6)
                        .Cells(MMSE2CellChg.D2_7.Row.Index, MMSE2CellChg.D2_7.Column.Index).Text = fl1(7)
                        .Cells(MMSE2CellChg.D2_8.Row.Index, MMSE2CellChg.D2_8.Column.Index).Text = fl1(8)
                        .Cells(MMSE2CellChg.D2_9.Row.Index, MMSE2CellChg.D2_9.Column.Index).Text = fl1(9)

                        .Cells(MMSE2CellChg.D2_10.Row.Index, MMSE2CellChg.D2_10.Column.Index).Text = fl1(10)
                        .Cells(MMSE2CellChg.D2_11.Row.Index, MMSE2CellChg.D2_11.Column.Index).Text = fl1(11)
                        .Cells(MMSE2CellChg.D2_12.Row.Index, MMSE2CellChg.D2_12.Column.Index).Text = fl1(12)
                        .Cells(MMSE2CellChg.D2_13.Row.Index, MMSE2CellChg.D2_13.Column.Index).Text = fl1(13)
                        .Cells(MMSE2CellChg.D2_14.Row.Index, MMSE2CellChg.D2_14.Column.Index).Text = fl1(14)
                        .Cells(MMSE2CellChg.D2_15.Row.Index, MMSE2CellChg.D2_15.Column.Index).Text = fl1(15)
                        .Cells(MMSE2CellChg.D2_16.Row.Index, MMSE2CellChg.D2_16.Column.Index).Text = fl1(16)
                        .Cells(MMSE2CellChg.D2_17.Row.Index, MMSE2CellChg.D2_17.Column.Index).Text = fl1(17)
                        .Cells(MMSE2CellChg.D2_18.Row.Index, MMSE2CellChg.D2_18.Column.Index).Text = fl1(18)
                        .Cells(MMSE2CellChg.D2_19.Row.Index, MMSE2CellChg.D2_19.Column.Index).Text = fl1(19)

                        .Cells(MMSE2CellChg.D2_20.Row.Index, MMSE2CellChg.D2_20.Column.Index).Text = fl1(20)
                        .Cells(MMSE2CellChg.D2_21.Row.Index, MMSE2CellChg.D2_21.Column.Index).Text = fl1(21)
                        .Cells(MMSE2CellChg.D2_22.Row.Index, MMSE2CellChg.D2_22.Column.Index).Text = fl1(22)
                        .Cells(MMSE2CellChg.D2_23.Row.Index, MMSE2CellChg.D2_23.Column.Index).Text = fl1(23)
                        .Cells(MMSE2CellChg.D2_24.Row.Index, MMSE2CellChg.D2_24.Column.Index).Text = fl1(24)
                        .Cells(MMSE2CellChg.D2_25.Row.Index, MMSE2CellChg.D2_25.Column.Index).Text = fl1(25)
                        .Cells(MMSE2CellChg.D2_26.Row.Index, MMSE2CellChg.D2_26.Column.Index).Text = fl1(26)
                        .Cells(MMSE2CellChg.D2_27.Row.Index, MMSE2CellChg.D2_27.Column.Index).Text = fl1(27)
                        .Cells(MMSE2CellChg.D2_28.Row.Index, MMSE2CellChg.D2_28.Column.Index).Text = fl1(28)
                        .Cells(MMSE2CellChg.D2_29.Row.Index, MMSE2CellChg.D2_29.Column.Index).Text = fl1(29)

                        .Cells(MMSE2CellChg.D2_30.Row.Index, MMSE2CellChg.D2_30.Column.Index).Text = fl1(30)
                        .Cells(MMSE2CellChg.D2_31.Row.Index, MMSE2CellChg.D2_31.Column.Index).Text = fl1(31)
                        .Cells(MMSE2CellChg.D2_32.Row.Index, MMSE2CellChg.D2_32.Column.Index).Text = fl1(32)
                        .Cells(MMSE2CellChg.D2_33.Row.Index, MMSE2CellChg.D2_33.Column.Index).Text = fl1(33)
                        .Cells(MMSE2CellChg.D2_34.Row.Index, MMSE2CellChg.D2_34.Column.Index).Text = fl1(34)
                        .Cells(MMSE2CellChg.D2_35.Row.Index, MMSE2CellChg.D2_35.Column.Index).Text = fl1(35)
                        .Cells(MMSE2CellChg.D2_36.Row.Index, MMSE2CellChg.D2_36.Column.Index).Text = fl1(36)
                        .Cells(MMSE2CellChg.D2_37.Row.Index, MMSE2CellChg.D2_37.Column.Index).Text = fl1(37)
                        .Cells(MMSE2CellChg.D2_38.Row.Index, MMSE2CellChg.D2_38.Column.Index).Text = fl1(38)
                        .Cells(MMSE2CellChg.D2_39.Row.Index, MMSE2CellChg.D2_39.Column.Index).Text = fl1(39)

                        .Cells(MMSE2CellChg.D2_40.Row.Index, MMSE2CellChg.D2_40.Column.Index).Text = fl1(40)
                        ' D2_41 is the last cell. fl1(42) was used only for the label test.
                        .Cells(MMSE2CellChg.D2_41.Row.Index, MMSE2CellChg.D2_41.Column.Index).Text = fl1(41)
                    End With

                ElseIf CheckOption4.Checked = True Then
                    ' This branch runs only when none of chk1, chk2 and CheckOption3 is checked.
                    Call GetMMSEChgTag(2)

                    SQL = " SELECT * FROM baselist " &
                                   "WHERE bl_gubun = 'CF' and bl_myung = 'D2' order by substring_index(bl_code, 'D2_', -1) + 0 "
                    Rec = My_SELECT(myCon, SQL, WSREC.DBDir)
                    ' The blue branch has the same 43-row minimum as the red branch.
                    If Rec.Rows.Count < 43 Then Return

                    For i As Integer = 0 To 42
                        fl1(i) = Rec.Rows(i)("bl_etc1")
                    Next

                    ' Here fl1(42) is compared with "MMSE-BLUE". The red branch compares the same
                    ' slot of the same rows with "MMSE-RED".
                    If fl1(42) = "MMSE-BLUE" Then CheckOption4.Checked = True
                    ' This uses the same D2 rows and cell map as the red layout, written to the
                    ' blue spread.
                    With sprMMSEblue.Sheets(0)
                        ' Cell D2_0 of the blue spread takes fl1(0), the same text the red branch
                        ' would put in the red spread's D2_0.
                        .Cells(MMSE2CellChg.D2_0.Row.Index, MMSE2CellChg.D2_0.Column.Index).Text = fl1(0)
                        .Cells(MMSE2CellChg.D2_1.Row.Index, MMSE2CellChg.D2_1.Column.Index).Text = fl1(1)
                        .Cells(MMSE2CellChg.D2_2.Row.Index, MMSE2CellChg.D2_2.Column.Index).Text = fl1(2)
                        .Cells(MMSE2CellChg.D2_3.Row.Index, MMSE2CellChg.D2_3.Column.Index).Text = fl1(3)
                        .Cells(MMSE2CellChg.D2_4.Row.Index, MMSE2CellChg.D2_4.Column.Index).Text = fl1(4)
                        .Cells(MMSE2CellChg.D2_5.Row.Index, MMSE2CellChg.D2_5.Column.Index).Text = fl1(5)
                        .Cells(MMSE2CellChg.D2_6.Row.Index, MMSE2CellChg.D2_6.Column.Index).Text = fl1(6)
                        .Cells(MMSE2CellChg.D2_7.Row.Index, MMSE2CellChg.D2_7.Column.Index).Text = fl1(7)
                        .Cells(MMSE2CellChg.D2_8.Row.Index, MMSE2CellChg.D2_8.Column.Index).Text = fl1(8)
                        .Cells(MMSE2CellChg.D2_9.Row.Index, MMSE2CellChg.D2_9.Column.Index).Text = fl1(9)

                        .Cells(MMSE2CellChg.D2_10.Row.Index, MMSE2CellChg.D2_10.Column.Index).Text = fl1(10)
                        .Cells(MMSE2CellChg.D2_11.Row.Index, MMSE2CellChg.D2_11.Column.Index).Text = fl1(11)
                        .Cells(MMSE2CellChg.D2_12.Row.Index, MMSE2CellChg.D2_12.Column.Index).Text = fl1(12)
                        .Cells(MMSE2CellChg.D2_13.Row.Index, MMSE2CellChg.D2_13.Column.Index).Text = fl1(13)
                        .Cells(MMSE2CellChg.D2_14.Row.Index, MMSE2CellChg.D2_14.Column.Index).Text = fl1(14)
                        .Cells(MMSE2CellChg.D2_15.Row.Index, MMSE2CellChg.D2_15.Column.Index).Text = fl1(15)
                        .Cells(MMSE2CellChg.D2_16.Row.Index, MMSE2CellChg.D2_16.Column.Index).Text = fl1(16)
                        .Cells(MMSE2CellChg.D2_17.Row.Index, MMSE2CellChg.D2_17.Column.Index).Text = fl1(17)
                        .Cells(MMSE2CellChg.D2_18.Row.Index, MMSE2CellChg.D2_18.Column.Index).Text = fl1(18)
                        .Cells(MMSE2CellChg.D2_19.Row.Index, MMSE2CellChg.D2_19.Column.Index).Text = fl1(19)

                        .Cells(MMSE2CellChg.D2_20.Row.Index, MMSE2CellChg.D2_20.Column.Index).Text = fl1(20)
                        .Cells(MMSE2CellChg.D2_21.Row.Index, MMSE2CellChg.D2_21.Column.Index).Text = fl1(21)
                        .Cells(MMSE2CellChg.D2_22.Row.Index, MMSE2CellChg.D2_22.Column.Index).Text = fl1(22)
                        .Cells(MMSE2CellChg.D2_23.Row.Index, MMSE2CellChg.D2_23.Column.Index).Text = fl1(23)
                        .Cells(MMSE2CellChg.D2_24.Row.Index, MMSE2CellChg.D2_24.Column.Index).Text = fl1(24)
                        .Cells(MMSE2CellChg.D2_25.Row.Index, MMSE2CellChg.D2_25.Column.Index).Text = fl1(25)
                        .Cells(MMSE2CellChg.D2_26.Row.Index, MMSE2CellChg.D2_26.Column.Index).Text = fl1(26)
                        .Cells(MMSE2CellChg.D2_27.Row.Index, MMSE2CellChg.D2_27.Column.Index).Text = fl1(27)
                        .Cells(MMSE2CellChg.D2_28.Row.Index, MMSE2CellChg.D2_28.Column.Index).Text = fl1(28)
                        .Cells(MMSE2CellChg.D2_29.Row.Index, MMSE2CellChg.D2_29.Column.Index).Text = fl1(29)

                        .Cells(MMSE2CellChg.D2_30.Row.Index, MMSE2CellChg.D2_30.Column.Index).Text = fl1(30)
                        .Cells(MMSE2CellChg.D2_31.Row.Index, MMSE2CellChg.D2_31.Column.Index).Text = fl1(31)
                        .Cells(MMSE2CellChg.D2_32.Row.Index, MMSE2CellChg.D2_32.Column.Index).Text = fl1(32)
                        .Cells(MMSE2CellChg.D2_33.Row.Index, MMSE2CellChg.D2_33.Column.Index).Text = fl1(33)
                        .Cells(MMSE2CellChg.D2_34.Row.Index, MMSE2CellChg.D2_34.Column.Index).Text = fl1(34)
                        .Cells(MMSE2CellChg.D2_35.Row.Index, MMSE2CellChg.D2_35.Column.Index).Text = fl1(35)
                        .Cells(MMSE2CellChg.D2_36.Row.Index, MMSE2CellChg.D2_36.Column.Index).Text = fl1(36)
                        .Cells(MMSE2CellChg.D2_37.Row.Index, MMSE2CellChg.D2_37.Column.Index).Text = fl1(37)
                        .Cells(MMSE2CellChg.D2_38.Row.Index, MMSE2CellChg.D2_38.Column.Index).Text = fl1(38)
                        .Cells(MMSE2CellChg.D2_39.Row.Index, MMSE2CellChg.D2_39.Column.Index).Text = fl1(39)

                        .Cells(MMSE2CellChg.D2_40.Row.Index, MMSE2CellChg.D2_40.Column.Index).Text = fl1(40)
                        .Cells(MMSE2CellChg.D2_41.Row.Index, MMSE2CellChg.D2_41.Column.Index).Text = fl1(41)
                    End With
                End If

                '[F. GDS 척도검사]
            Case "tcn6"
                Dim gds() As String
                ' gds has slots 0 to 53, one for each cell from E1_1 to E1_54.
                ReDim Preserve gds(53)
                ' As in the other tabs, the layout tags are set before the query, even when the E1
                ' list is empty and the handler returns.
                GetGDSChgTag()

                ' This is a numeric suffix sort with 'E1_' as the delimiter, so E1_9 precedes
                ' E1_10.
                SQL = " SELECT * FROM baselist " &
                   "WHERE bl_gubun = 'CF' AND bl_myung = 'E1' " &
                   "ORDER BY substring_index(bl_code, 'E1_', -1) + 0 "
                Dim Rec As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' Only an empty list returns here, leaving the spread as it was.
                If Rec.Rows.Count = 0 Then Return

                For i As Integer = 0 To 53
                    ' i = 0 reads Rows(0), and i = 53 reads Rows(53).
                    gds(i) = Rec.Rows(i)("bl_etc1")
                Next
                With GdsChangeSpread.Sheets(0)
                    ' Cell names are one-based and array indexes are zero-based: E1_n takes gds(n
                    ' - 1). So E1_1 gets gds(0) and E1_54 gets gds(53), and the loop above needs
                    ' at least 54 rows.
                    .Cells(GDScellChg.E1_1.Row.Index, GDScellChg.E1_1.Column.Index).Text = gds(0)
                    ' If the codes run from E1_1 to E1_54 without gaps, each code's text lands in
                    ' the cell of the same name.
                    .Cells(GDScellChg.E1_2.Row.Index, GDScellChg.E1_2.Column.Index).Text = gds(1)
                    .Cells(GDScellChg.E1_3.Row.Index, GDScellChg.E1_3.Column.Index).Text = gds(2)
                    .Cells(GDScellChg.E1_4.Row.Index, GDScellChg.E1_4.Column.Index).Text = gds(3)
                    .Cells(GDScellChg.E1_5.Row.Index, GDScellChg.E1_5.Column.Index).Text = gds(4)
                    .Cells(GDScellChg.E1_6.Row.Index, GDScellChg.E1_6.Column.Index).Text = gds(5)
                    .Cells(GDScellChg.E1_7.Row.Index, GDScellChg.E1_7.Column.Index).Text = gds(6)
                    .Cells(GDScellChg.E1_8.Row.Index, GDScellChg.E1_8.Column.Index).Text = gds(7)
                    .Cells(GDScellChg.E1_9.Row.Index, GDScellChg.E1_9.Column.Index).Text = gds(8)
                    .Cells(GDScellChg.E1_10.Row.Index, GDScellChg.E1_10.Column.Index).Text = gds(9)

                    .Cells(GDScellChg.E1_11.Row.Index, GDScellChg.E1_11.Column.Index).Text = gds(10)
                    .Cells(GDScellChg.E1_12.Row.Index, GDScellChg.E1_12.Column.Index).Text = gds(11)
                    .Cells(GDScellChg.E1_13.Row.Index, GDScellChg.E1_13.Column.Index).Text = gds(12)
                    .Cells(GDScellChg.E1_14.Row.Index, GDScellChg.E1_14.Column.Index).Text = gds(13)
                    .Cells(GDScellChg.E1_15.Row.Index, GDScellChg.E1_15.Column.Index).Text = gds(14)
                    .Cells(GDScellChg.E1_16.Row.Index, GDScellChg.E1_16.Column.Index).Text = gds(15)
                    .Cells(GDScellChg.E1_17.Row.Index, GDScellChg.E1_17.Column.Index).Text = gds(16)
                    .Cells(GDScellChg.E1_18.Row.Index, GDScellChg.E1_18.Column.Index).Text = gds(17)
                    .Cells(GDScellChg.E1_19.Row.Index, GDScellChg.E1_19.Column.Index).Text = gds(18)
                    ' E1_20 gets gds(19), the 20th row in suffix order.
                    .Cells(GDScellChg.E1_20.Row.Index, GDScellChg.E1_20.Column.Index).Text = gds(19)

                    .Cells(GDScellChg.E1_21.Row.Index, GDScellChg.E1_21.Column.Index).Text = gds(20)
                    .Cells(GDScellChg.E1_22.Row.Index, GDScellChg.E1_22.Column.Index).Text = gds(21)
                    .Cells(GDScellChg.E1_23.Row.Index, GDScellChg.E1_23.Column.Index).Text = gds(22)
                    .Cells(GDScellChg.E1_24.Row.Index, GDScellChg.E1_24.Column.Index).Text = gds(23)
                    .Cells(GDScellChg.E1_25.Row.Index, GDScellChg.E1_25.Column.Index).Text = gds(24)
                    .Cells(GDScellChg.E1_26.Row.Index, GDScellChg.E1_26.Column.Index).Text = gds(25)
                    .Cells(GDScellChg.E1_27.Row.Index, GDScellChg.E1_27.Column.Index).Text = gds(26)
                    .Cells(GDScellChg.E1_28.Row.Index, GDScellChg.E1_28.Column.Index).Text = gds(27)
                    .Cells(GDScellChg.E1_29.Row.Index, GDScellChg.E1_29.Column.Index).Text = gds(28)
                    .Cells(GDScellChg.E1_30.Row.Index, GDScellChg.E1_30.Column.Index).Text = gds(29)

                    .Cells(GDScellChg.E1_31.Row.Index, GDScellChg.E1_31.Column.Index).Text = gds(30)
                    .Cells(GDScellChg.E1_32.Row.Index, GDScellChg.E1_32.Column.Index).Text = gds(31)
                    .Cells(GDScellChg.E1_33.Row.Index, GDScellChg.E1_33.Column.Index).Text = gds(32)
                    .Cells(GDScellChg.E1_34.Row.Index, GDScellChg.E1_34.Column.Index).Text = gds(33)
                    .Cells(GDScellChg.E1_35.Row.Index, GDScellChg.E1_35.Column.Index).Text = gds(34)
                    .Cells(GDScellChg.E1_36.Row.Index, GDScellChg.E1_36.Column.Index).Text = gds(35)
                    .Cells(GDScellChg.E1_37.Row.Index, GDScellChg.E1_37.Column.Index).Text = gds(36)
                    .Cells(GDScellChg.E1_38.Row.Index, GDScellChg.E1_38.Column.Index).Text = gds(37)
                    .Cells(GDScellChg.E1_39.Row.Index, GDScellChg.E1_39.Column.Index).Text = gds(38)
                    .Cells(GDScellChg.E1_40.Row.Index, GDScellChg.E1_40.Column.Index).Text = gds(39)

                    .Cells(GDScellChg.E1_41.Row.Index, GDScellChg.E1_41.Column.Index).Text = gds(40)
                    .Cells(GDScellChg.E1_42.Row.Index, GDScellChg.E1_42.Column.Index).Text = gds(41)
                    .Cells(GDScellChg.E1_43.Row.Index, GDScellChg.E1_43.Column.Index).Text = gds(42)
                    .Cells(GDScellChg.E1_44.Row.Index, GDScellChg.E1_44.Column.Index).Text = gds(43)
                    .Cells(GDScellChg.E1_45.Row.Index, GDScellChg.E1_45.Column.Index).Text = gds(44)
                    .Cells(GDScellChg.E1_46.Row.Index, GDScellChg.E1_46.Column.Index).Text = gds(45)
                    .Cells(GDScellChg.E1_47.Row.Index, GDScellChg.E1_47.Column.Index).Text = gds(46)
                    .Cells(GDScellChg.E1_48.Row.Index, GDScellChg.E1_48.Column.Index).Text = gds(47)
                    .Cells(GDScellChg.E1_49.Row.Index, GDScellChg.E1_49.Column.Index).Text = gds(48)
                    .Cells(GDScellChg.E1_50.Row.Index, GDScellChg.E1_50.Column.Index).Text = gds(49)

                    .Cells(GDScellChg.E1_51.Row.Index, GDScellChg.E1_51.Column.Index).Text = gds(50)
                    .Cells(GDScellChg.E1_52.Row.Index, GDScellChg.E1_52.Column.Index).Text = gds(51)
                    .Cells(GDScellChg.E1_53.Row.Index, GDScellChg.E1_53.Column.Index).Text = gds(52)
                    ' E1_54 is the last cell. Any E1 row after the 54th is never read.
                    .Cells(GDScellChg.E1_54.Row.Index, GDScellChg.E1_54.Column.Index).Text = gds(53)
                End With

                '[CDR 치매척도검사]
            Case "tcn7"
                Dim cdr() As String
                ' cdr has slots 0 to 42 and is filled from the first 43 F1 rows.
                ReDim Preserve cdr(42)
                ' The tags are set before the query, so they are set even when the F1 list is
                ' empty and the handler returns.
                GetCDRChgTag()
                ' This is a numeric suffix sort with 'F1_' as the delimiter.
                SQL = " SELECT * FROM baselist " &
                   "WHERE bl_gubun = 'CF' AND bl_myung = 'F1' " &
                   "ORDER BY substring_index(bl_code, 'F1_', -1) + 0 "
                Dim Rec As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' An empty list returns with the spread unchanged.
                If Rec.Rows.Count = 0 Then Return

                For i As Integer = 0 To 42
                    ' The loop reads Rows(0) to Rows(42), which is 43 rows.
                    cdr(i) = Rec.Rows(i)("bl_etc1")
                Next

                With CdrChangeSpread.Sheets(0)
                    ' As in the GDS tab, F1_n takes cdr(n - 1). The loop above reads indexes 0 to
                    ' 42, so at least 43 stored rows must exist.
                    .Cells(CDRcellChg.F1_1.Row.Index, CDRcellChg.F1_1.Column.Index).Text = cdr(0)
                    ' F1_2 gets cdr(1), the second sorted row.
                    .Cells(CDRcellChg.F1_2.Row.Index, CDRcellChg.F1_2.Column.Index).Text = cdr(1)
                    .Cells(CDRcellChg.F1_3.Row.Index, CDRcellChg.F1_3.Column.Index).Text = cdr(2)
                    .Cells(CDRcellChg.F1_4.Row.Index, CDRcellChg.F1_4.Column.Index).Text = cdr(3)
                    .Cells(CDRcellChg.F1_5.Row.Index, CDRcellChg.F1_5.Column.Index).Text = cdr(4)
                    .Cells(CDRcellChg.F1_6.Row.Index, CDRcellChg.F1_6.Column.Index).Text = cdr(5)
                    .Cells(CDRcellChg.F1_7.Row.Index, CDRcellChg.F1_7.Column.Index).Text = cdr(6)
                    .Cells(CDRcellChg.F1_8.Row.Index, CDRcellChg.F1_8.Column.Index).Text = cdr(7)
                    .Cells(CDRcellChg.F1_9.Row.Index, CDRcellChg.F1_9.Column.Index).Text = cdr(8)
                    .Cells(CDRcellChg.F1_10.Row.Index, CDRcellChg.F1_10.Column.Index).Text = cdr(9)

                    .Cells(CDRcellChg.F1_11.Row.Index, CDRcellChg.F1_11.Column.Index).Text = cdr(10)
                    .Cells(CDRcellChg.F1_12.Row.Index, CDRcellChg.F1_12.Column.Index).Text = cdr(11)
                    .Cells(CDRcellChg.F1_13.Row.Index, CDRcellChg.F1_13.Column.Index).Text = cdr(12)
                    .Cells(CDRcellChg.F1_14.Row.Index, CDRcellChg.F1_14.Column.Index).Text = cdr(13)
                    .Cells(CDRcellChg.F1_15.Row.Index, CDRcellChg.F1_15.Column.Index).Text = cdr(14)
                    .Cells(CDRcellChg.F1_16.Row.Index, CDRcellChg.F1_16.Column.Index).Text = cdr(15)
                    .Cells(CDRcellChg.F1_17.Row.Index, CDRcellChg.F1_17.Column.Index).Text = cdr(16)
                    .Cells(CDRcellChg.F1_18.Row.Index, CDRcellChg.F1_18.Column.Index).Text = cdr(17)
                    .Cells(CDRcellChg.F1_19.Row.Index, CDRcellChg.F1_19.Column.Index).Text = cdr(18)
                    .Cells(CDRcellChg.F1_20.Row.Index, CDRcellChg.F1_20.Column.Index).Text = cdr(19)

                    .Cells(CDRcellChg.F1_21.Row.Index, CDRcellChg.F1_21.Column.Index).Text = cdr(20)
                    .Cells(CDRcellChg.F1_22.Row.Index, CDRcellChg.F1_22.Column.Index).Text = cdr(21)
                    .Cells(CDRcellChg.F1_23.Row.Index, CDRcellChg.F1_23.Column.Index).Text = cdr(22)
                    .Cells(CDRcellChg.F1_24.Row.Index, CDRcellChg.F1_24.Column.Index).Text = cdr(23)
                    .Cells(CDRcellChg.F1_25.Row.Index, CDRcellChg.F1_25.Column.Index).Text = cdr(24)
                    .Cells(CDRcellChg.F1_26.Row.Index, CDRcellChg.F1_26.Column.Index).Text = cdr(25)
                    .Cells(CDRcellChg.F1_27.Row.Index, CDRcellChg.F1_27.Column.Index).Text = cdr(26)
                    .Cells(CDRcellChg.F1_28.Row.Index, CDRcellChg.F1_28.Column.Index).Text = cdr(27)
                    .Cells(CDRcellChg.F1_29.Row.Index, CDRcellChg.F1_29.Column.Index).Text = cdr(28)
                    .Cells(CDRcellChg.F1_30.Row.Index, CDRcellChg.F1_30.Column.Index).Text = cdr(29)

                    .Cells(CDRcellChg.F1_31.Row.Index, CDRcellChg.F1_31.Column.Index).Text = cdr(30)
                    .Cells(CDRcellChg.F1_32.Row.Index, CDRcellChg.F1_32.Column.Index).Text = cdr(31)
                    .Cells(CDRcellChg.F1_33.Row.Index, CDRcellChg.F1_33.Column.Index).Text = cdr(32)
                    .Cells(CDRcellChg.F1_34.Row.Index, CDRcellChg.F1_34.Column.Index).Text = cdr(33)
                    .Cells(CDRcellChg.F1_35.Row.Index, CDRcellChg.F1_35.Column.Index).Text = cdr(34)
                    .Cells(CDRcellChg.F1_36.Row.Index, CDRcellChg.F1_36.Column.Index).Text = cdr(35)
                    .Cells(CDRcellChg.F1_37.Row.Index, CDRcellChg.F1_37.Column.Index).Text = cdr(36)
                    .Cells(CDRcellChg.F1_38.Row.Index, CDRcellChg.F1_38.Column.Index).Text = cdr(37)
                    .Cells(CDRcellChg.F1_39.Row.Index, CDRcellChg.F1_39.Column.Index).Text = cdr(38)
                    .Cells(CDRcellChg.F1_40.Row.Index, CDRcellChg.F1_40.Column.Index).Text = cdr(39)
                    .Cells(CDRcellChg.F1_41.Row.Index, CDRcellChg.F1_41.Column.Index).Text = cdr(40)
                    ' F1_42 takes cdr(41), and it is the last cell written. cdr(42), the 43rd row,
                    ' is read by the loop above but written to no cell.
                    .Cells(CDRcellChg.F1_42.Row.Index, CDRcellChg.F1_42.Column.Index).Text = cdr(41)
                End With

                '[치매환자 인지기능 선별검사]
            Case "tcn8"
                Dim strList() As String
                ' strList has slots 0 to 28, one per G1 cell, and the cells are split across two
                ' spreads below.
                ReDim Preserve strList(28)

                ' The tags are set before the query. This tab has no Return, so they are set
                ' whatever the list holds.
                GetJJDChgTag()
                ' This is a numeric suffix sort with 'G1_' as the delimiter.
                SQL = " SELECT * FROM baselist " &
                       "WHERE bl_gubun = 'CF' and bl_myung = 'G1' order by substring_index(bl_code, 'G1_', -1) + 0 "
                Dim Rec As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

                ' Unlike the other tabs there is no early Return here; with fewer than the 29 rows
                ' the loop reads (Rows(0) to Rows(28)), nothing is written.
                If Rec.Rows.Count > 28 Then
                    ' Resizing to the same upper bound with Preserve keeps the 29 slots as they
                    ' are.
                    ReDim Preserve strList(28)
                    ' i serves both as the row position and as the argument to JJDcellChg.G1, so
                    ' the text of row i goes to the cell that G1(i) names.
                    For i As Integer = 0 To 28
                        strList(i) = Rec.Rows(i)("bl_etc1")
                        ' Rows 0 to 23 go to JjdSpread1 and rows 24 to 28 go to JjdSpread2.
                        ' JJDcellChg.G1(i) gives the cell position in whichever spread the index
                        ' falls in. For example, i = 24 is the first text written to JjdSpread2.
                        If i < 24 Then
                            ' CellX is given the sheet and the row and column from G1(i), and the
                            ' Text of its result is set. i = 0 to 23 give 24 texts for the first
                            ' spread.
                            CellX(JjdSpread1.Sheets(0), JJDcellChg.G1(i).Row.Index, JJDcellChg.G1(i).Column.Index).Text = strList(i)
                        Else
                            ' i = 24 to 28 give five texts for the second spread. G1(24) to G1(28)
                            ' are used as positions on JjdSpread2.
                            CellX(JjdSpread2.Sheets(0), JJDcellChg.G1(i).Row.Index, JJDcellChg.G1(i).Column.Index).Text = strList(i)
                        End If
                    Next
                End If

        End Select
    End Sub

End Class
