' Fills the titles of a spreadsheet sheet from rows of the baselist table when the control loads.
' The load handler prepares the sheet and then calls B2ChangeLoad. B2ChangeLoad reads the CF/B2_1
' rows and adds missing rows in two cases chosen by the row count. It then rereads the rows and
' writes the first 73 titles into fixed cells named by YkCell members. Which title lands in which
' cell depends only on the SQL sort order, so it shifts with the set of codes stored.
Imports calviNo.modCommonForm
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Partial Public Class RiskScoreControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' B2ChangeLoad looks sheet cells up by tag when it seeds missing rows, so it runs after
    ''' GetYokchangTag.
    ''' </summary>
    Private Sub frmB2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me, True)

        Call GetYokchangTag()

        Call B2ChangeLoad()

    End Sub

    Private Sub B2ChangeLoad()
        Dim sRecSql As String
        Dim RecTb As DataTable

        Dim i As Integer
        Dim BvTitle() As String

        Dim j As Integer = 1

        ' ReDim gives indexes 0 to 73; index 0 is never filled, so BvTitle(n) holds the n-th row
        ' of the sorted result.
        ReDim Preserve BvTitle(73)

        ' The sort key is the text after the last underscore read as a number. MySQL turns
        ' non-numeric text such as T3 into 0, so B2_1_T1 to B2_1_T6 come first, tied and then
        ' ordered by bl_code. B2_1_1, B2_1_2 and so on follow in numeric order, so B2_1_10 comes
        ' after B2_1_9 rather than after B2_1_1.
        sRecSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B2_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
        RecTb = My_SELECT(myCon, sRecSql, WSREC.DBDir)

        ' An empty result leaves every cell on the sheet unchanged.
        If RecTb.Rows.Count <> 0 Then

            ' A count of 67 is taken to mean the six T rows are absent. Adding them brings the
            ' count to 73, so the 72-row branch below is skipped on the same run.
            If RecTb.Rows.Count = 67 Then

                ' i only picks a spare slot in BvTitle; j supplies the code suffix, running 1 to
                ' 6.
                For i = 68 To 73

                    sRecSql = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_etc1) "
                    ' The table holds no titles yet, so each row takes the sheet's own title text.
                    BvTitle(i) = SprYokchang2.Sheets(0).GetCellFromTag(Nothing, "B2_1_T" & j).Text
                    sRecSql = sRecSql & " VALUES('CF', 'B2_1_T" & j & "', 'B2_1', '" & BvTitle(i) & "' ) "

                    j = j + 1

                    ' Each row is written by its own statement. REPLACE overwrites a row that
                    ' clashes on a unique key instead of failing.
                    My_EXECUTE(myCon, sRecSql, WSREC.DBDir)

                Next

                ' Reread so the new T rows take their sorted places, slots 1 to 6, before the
                ' mapping below.
                sRecSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B2_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                RecTb = My_SELECT(myCon, sRecSql, WSREC.DBDir)
            End If


            ' A count of 72 is taken to mean only the B2_1_67 row is absent. With numeric codes 1
            ' to 67 it sorts last and lands in slot 73.
            If RecTb.Rows.Count = 72 Then

                sRecSql = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) 
                       VALUES (
                       'CF', 'B2_1_67', 'B2_1', 'Braden Scale (15~18점 : 저위험군, 13~14점 : 중정도 위험군, 10~12점 : 고위험군, 9점이하 : 최고위험군)') "
                My_EXECUTE(myCon, sRecSql, WSREC.DBDir)


                sRecSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B2_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                RecTb = My_SELECT(myCon, sRecSql, WSREC.DBDir)


            End If

            With SprYokchang2.Sheets(0)

                ' Reads rows 0 to 72, so at least 73 rows must exist by this point; a shorter
                ' result raises an index error, and rows past the 73rd are ignored.
                For i = 1 To 73

                    BvTitle(i) = CStr(RecTb.Rows(i - 1)("bl_etc1"))
                Next

                ' Slots 1 to 6 hold the T rows and fill the six title cells one each.
                .Cells(YkCell.B2_1_T1.Row.Index, YkCell.B2_1_T1.Column.Index).Text = BvTitle(1)
                .Cells(YkCell.B2_1_T2.Row.Index, YkCell.B2_1_T2.Column.Index).Text = BvTitle(2)
                .Cells(YkCell.B2_1_T3.Row.Index, YkCell.B2_1_T3.Column.Index).Text = BvTitle(3)
                .Cells(YkCell.B2_1_T4.Row.Index, YkCell.B2_1_T4.Column.Index).Text = BvTitle(4)
                .Cells(YkCell.B2_1_T5.Row.Index, YkCell.B2_1_T5.Column.Index).Text = BvTitle(5)
                .Cells(YkCell.B2_1_T6.Row.Index, YkCell.B2_1_T6.Column.Index).Text = BvTitle(6)

                ' From here consecutive rows may be joined into one cell: slots 7 and 8 fill
                ' B2_1_1, and slots 33 to 35 fill B2_1_24. In this way 67 numbered rows fill 47
                ' cells, so adding or removing a row shifts the text of every later cell.
                .Cells(YkCell.B2_1_1.Row.Index, YkCell.B2_1_1.Column.Index).Text = BvTitle(7) & BvTitle(8)
                .Cells(YkCell.B2_1_2.Row.Index, YkCell.B2_1_2.Column.Index).Text = BvTitle(9)
                .Cells(YkCell.B2_1_3.Row.Index, YkCell.B2_1_3.Column.Index).Text = BvTitle(10)
                .Cells(YkCell.B2_1_4.Row.Index, YkCell.B2_1_4.Column.Index).Text = BvTitle(11)
                .Cells(YkCell.B2_1_5.Row.Index, YkCell.B2_1_5.Column.Index).Text = BvTitle(12)
                .Cells(YkCell.B2_1_6.Row.Index, YkCell.B2_1_6.Column.Index).Text = BvTitle(13)
                .Cells(YkCell.B2_1_7.Row.Index, YkCell.B2_1_7.Column.Index).Text = BvTitle(14)
                .Cells(YkCell.B2_1_8.Row.Index, YkCell.B2_1_8.Column.Index).Text = BvTitle(15)
                .Cells(YkCell.B2_1_9.Row.Index, YkCell.B2_1_9.Column.Index).Text = BvTitle(16)
                .Cells(YkCell.B2_1_10.Row.Index, YkCell.B2_1_10.Column.Index).Text = BvTitle(17) & BvTitle(18)
                .Cells(YkCell.B2_1_11.Row.Index, YkCell.B2_1_11.Column.Index).Text = BvTitle(19)
                .Cells(YkCell.B2_1_12.Row.Index, YkCell.B2_1_12.Column.Index).Text = BvTitle(20)
                .Cells(YkCell.B2_1_13.Row.Index, YkCell.B2_1_13.Column.Index).Text = BvTitle(21)
                .Cells(YkCell.B2_1_14.Row.Index, YkCell.B2_1_14.Column.Index).Text = BvTitle(22)
                .Cells(YkCell.B2_1_15.Row.Index, YkCell.B2_1_15.Column.Index).Text = BvTitle(23)
                .Cells(YkCell.B2_1_16.Row.Index, YkCell.B2_1_16.Column.Index).Text = BvTitle(24)
                .Cells(YkCell.B2_1_17.Row.Index, YkCell.B2_1_17.Column.Index).Text = BvTitle(25)
                .Cells(YkCell.B2_1_18.Row.Index, YkCell.B2_1_18.Column.Index).Text = BvTitle(26)
                .Cells(YkCell.B2_1_19.Row.Index, YkCell.B2_1_19.Column.Index).Text = BvTitle(27)
                .Cells(YkCell.B2_1_20.Row.Index, YkCell.B2_1_20.Column.Index).Text = BvTitle(28)
                .Cells(YkCell.B2_1_21.Row.Index, YkCell.B2_1_21.Column.Index).Text = BvTitle(29)
                .Cells(YkCell.B2_1_22.Row.Index, YkCell.B2_1_22.Column.Index).Text = BvTitle(30) & BvTitle(31)
                .Cells(YkCell.B2_1_23.Row.Index, YkCell.B2_1_23.Column.Index).Text = BvTitle(32)
                .Cells(YkCell.B2_1_24.Row.Index, YkCell.B2_1_24.Column.Index).Text = BvTitle(33) & BvTitle(34) & BvTitle(35)
                .Cells(YkCell.B2_1_25.Row.Index, YkCell.B2_1_25.Column.Index).Text = BvTitle(36) & BvTitle(37)
                .Cells(YkCell.B2_1_26.Row.Index, YkCell.B2_1_26.Column.Index).Text = BvTitle(38) & BvTitle(39)
                .Cells(YkCell.B2_1_27.Row.Index, YkCell.B2_1_27.Column.Index).Text = BvTitle(40)
                .Cells(YkCell.B2_1_28.Row.Index, YkCell.B2_1_28.Column.Index).Text = BvTitle(41)
                .Cells(YkCell.B2_1_29.Row.Index, YkCell.B2_1_29.Column.Index).Text = BvTitle(42)
                .Cells(YkCell.B2_1_30.Row.Index, YkCell.B2_1_30.Column.Index).Text = BvTitle(43)
                .Cells(YkCell.B2_1_31.Row.Index, YkCell.B2_1_31.Column.Index).Text = BvTitle(44)
                .Cells(YkCell.B2_1_32.Row.Index, YkCell.B2_1_32.Column.Index).Text = BvTitle(45)
                .Cells(YkCell.B2_1_33.Row.Index, YkCell.B2_1_33.Column.Index).Text = BvTitle(46) & BvTitle(47)
                .Cells(YkCell.B2_1_34.Row.Index, YkCell.B2_1_34.Column.Index).Text = BvTitle(48) & BvTitle(49)
                .Cells(YkCell.B2_1_35.Row.Index, YkCell.B2_1_35.Column.Index).Text = BvTitle(50)
                .Cells(YkCell.B2_1_36.Row.Index, YkCell.B2_1_36.Column.Index).Text = BvTitle(51)
                .Cells(YkCell.B2_1_37.Row.Index, YkCell.B2_1_37.Column.Index).Text = BvTitle(52)
                .Cells(YkCell.B2_1_38.Row.Index, YkCell.B2_1_38.Column.Index).Text = BvTitle(53)
                .Cells(YkCell.B2_1_39.Row.Index, YkCell.B2_1_39.Column.Index).Text = BvTitle(54)
                .Cells(YkCell.B2_1_40.Row.Index, YkCell.B2_1_40.Column.Index).Text = BvTitle(55) & BvTitle(56) & BvTitle(57)
                .Cells(YkCell.B2_1_41.Row.Index, YkCell.B2_1_41.Column.Index).Text = BvTitle(58) & BvTitle(59)
                .Cells(YkCell.B2_1_42.Row.Index, YkCell.B2_1_42.Column.Index).Text = BvTitle(60) & BvTitle(61) & BvTitle(62)
                .Cells(YkCell.B2_1_43.Row.Index, YkCell.B2_1_43.Column.Index).Text = BvTitle(63) & BvTitle(64)
                .Cells(YkCell.B2_1_44.Row.Index, YkCell.B2_1_44.Column.Index).Text = BvTitle(65) & BvTitle(66) & BvTitle(67)
                .Cells(YkCell.B2_1_45.Row.Index, YkCell.B2_1_45.Column.Index).Text = BvTitle(68) & BvTitle(69) & BvTitle(70)
                .Cells(YkCell.B2_1_46.Row.Index, YkCell.B2_1_46.Column.Index).Text = BvTitle(71) & BvTitle(72)
                ' Slot 73, which is B2_1_67 when the codes run 1 to 67, fills B2_1_47 alone.
                .Cells(YkCell.B2_1_47.Row.Index, YkCell.B2_1_47.Column.Index).Text = BvTitle(73)

            End With
        End If


    End Sub

End Class
