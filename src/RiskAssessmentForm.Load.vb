' Fills the B1_1 labels on the risk assessment sheet from the baselist table when the control
' loads, and first extends older tables in place. The load handler prepares the sheet and then
' calls B1ChangeLoad. B1ChangeLoad reads every CF/B1_1 row and recognises two known short layouts.
' For either one it writes the missing rows and reads the table again. It then copies 53 texts
' onto fixed cells reached through YkCell. Everything depends on the query's row order: six title
' rows come first, then items numbered 1 to 47.
Imports ConvenientLib.SpreadUtil.ConditionalStyleBuilder.ConditionOperator
Imports cspCalculateStructure.modCondition
Imports cspCalculateStructure.clsTagData
Imports cspModCommon


Partial Public Class RiskAssessmentForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Load handler. It runs the cursor setup and the tag step first, then fills the sheet from the
    ''' database through B1ChangeLoad.
    ''' </summary>
    Private Sub frmB1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        cspModComSpread.SpreadSetCursor(Me, True)
        GetYokchangTag()

        B1ChangeLoad()


    End Sub


    ''' <summary>
    ''' Brings the B1_1 rows of baselist to a 53-row layout and writes them to the sheet. A table
    ''' holding 47 item rows gains six T rows, and one holding 52 rows gains item 47, so either ends
    ''' with 53.
    ''' </summary>
    Private Sub B1ChangeLoad()
        Dim strQuery As String
        Dim dtTmp As DataTable

        ' Index 0 stays unused. Slots 1 to 6 take the titles and slots 7 to 53 take items 1 to 47,
        ' matching the cell assignments below.
        Dim B1_1 As String() = {}
        ReDim Preserve B1_1(53)

        With Me


            ' In MySQL, the last '_' segment plus 0 gives 12 for 'B1_1_12' but 0 for 'B1_1_T3'. So
            ' every T row sorts first, ordered among themselves by bl_code, and items follow in
            ' numeric order instead of text order, where 10 would come before 2.
            strQuery = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B1_1' order by substring_index(bl_code, '_', -1) + 0, bl_code"
            dtTmp = modCommon.My_SELECT(modCommon.myCon, strQuery, modCommon.WSREC.DBDir)

            ' A count of zero converts to False, so an empty result leaves the sheet's cells as
            ' they are.
            If dtTmp.Rows.Count Then

                ' Exactly 47 rows is taken as the item rows with no title rows.
                If dtTmp.Rows.Count = 47 Then
                    Dim ib As Integer = 1
                    ' Six passes. Cnt fills array slots 48 to 53 while ib runs 1 to 6, giving tags
                    ' and codes B1_1_T1 to B1_1_T6.
                    For Cnt As Integer = 48 To 53
                        strQuery = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_etc1) "
                        ' The table holds no titles yet, so each T row takes the sheet's own title text.
                        B1_1(Cnt) = .SprYokchang.Sheets(0).GetCellFromTag(Nothing, "B1_1_T" & ib).Text
                        strQuery = strQuery & " VALUES('CF', 'B1_1_T" & ib & "', 'B1_1', '" & B1_1(Cnt) & "' ) "
                        ib = ib + 1
                        ' Each title row is written as soon as it is built, one statement per
                        ' pass.
                        modCommon.My_EXECUTE(modCommon.myCon, strQuery, modCommon.WSREC.DBDir)
                    Next

                    ' Reads again so dtTmp holds the 53 rows in sorted order. Because the count is
                    ' now 53, the 52-row branch below does not also run.
                    strQuery = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B1_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                    dtTmp = modCommon.My_SELECT(modCommon.myCon, strQuery, modCommon.WSREC.DBDir)
                End If

                ' 52 rows means six titles plus items 1 to 46. Adding item 47, the Braden Scale
                ' text, brings the count to 53.
                If dtTmp.Rows.Count = 52 Then
                    strQuery = "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) 
                       VALUES (
                       'CF', 'B1_1_47', 'B1_1', 'Braden Scale (15~18점 : 저위험군, 13~14점 : 중정도(중등도) 위험군, 10~12점 : 고위험군, 9점이하 : 최고위험군)') "

                    modCommon.My_EXECUTE(modCommon.myCon, strQuery, modCommon.WSREC.DBDir)

                    ' Reads again so the new row takes the last sorted position, after item 46.
                    strQuery = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'B1_1' order by substring_index(bl_code, '_', -1) + 0, bl_code "
                    dtTmp = modCommon.My_SELECT(modCommon.myCon, strQuery, modCommon.WSREC.DBDir)
                End If

                With .SprYokchang.Sheets(0)

                    ' Row i - 1 goes to slot i. This reads rows 0 to 52, so the table must hold at
                    ' least 53 rows at this point, and any rows after the 53rd are ignored.
                    ' Appending "" turns a null bl_etc1 into an empty string before Trim.
                    For i As Integer = 1 To 53
                        B1_1(i) = Trim(dtTmp.Rows(i - 1).Item("bl_etc1") & "")
                    Next


                    ' Slots 1 to 6 hold the title rows that sorted first, so T1 to T6 receive the
                    ' titles.
                    .Cells(YkCell.B1_1_T1.Row.Index, YkCell.B1_1_T1.Column.Index).Text = B1_1(1)
                    .Cells(YkCell.B1_1_T2.Row.Index, YkCell.B1_1_T2.Column.Index).Text = B1_1(2)
                    .Cells(YkCell.B1_1_T3.Row.Index, YkCell.B1_1_T3.Column.Index).Text = B1_1(3)
                    .Cells(YkCell.B1_1_T4.Row.Index, YkCell.B1_1_T4.Column.Index).Text = B1_1(4)
                    .Cells(YkCell.B1_1_T5.Row.Index, YkCell.B1_1_T5.Column.Index).Text = B1_1(5)
                    .Cells(YkCell.B1_1_T6.Row.Index, YkCell.B1_1_T6.Column.Index).Text = B1_1(6)

                    ' Item n takes slot n + 6. For example, B1_1_1 reads slot 7 and B1_1_47 reads
                    ' slot 53.
                    .Cells(YkCell.B1_1_1.Row.Index, YkCell.B1_1_1.Column.Index).Text = B1_1(7)
                    .Cells(YkCell.B1_1_2.Row.Index, YkCell.B1_1_2.Column.Index).Text = B1_1(8)
                    .Cells(YkCell.B1_1_3.Row.Index, YkCell.B1_1_3.Column.Index).Text = B1_1(9)
                    .Cells(YkCell.B1_1_4.Row.Index, YkCell.B1_1_4.Column.Index).Text = B1_1(10)
                    .Cells(YkCell.B1_1_5.Row.Index, YkCell.B1_1_5.Column.Index).Text = B1_1(11)
                    .Cells(YkCell.B1_1_6.Row.Index, YkCell.B1_1_6.Column.Index).Text = B1_1(12)

                    .Cells(YkCell.B1_1_7.Row.Index, YkCell.B1_1_7.Column.Index).Text = B1_1(13)
                    .Cells(YkCell.B1_1_8.Row.Index, YkCell.B1_1_8.Column.Index).Text = B1_1(14)
                    .Cells(YkCell.B1_1_9.Row.Index, YkCell.B1_1_9.Column.Index).Text = B1_1(15)
                    .Cells(YkCell.B1_1_10.Row.Index, YkCell.B1_1_10.Column.Index).Text = B1_1(16)
                    .Cells(YkCell.B1_1_11.Row.Index, YkCell.B1_1_11.Column.Index).Text = B1_1(17)
                    .Cells(YkCell.B1_1_12.Row.Index, YkCell.B1_1_12.Column.Index).Text = B1_1(18)

                    .Cells(YkCell.B1_1_13.Row.Index, YkCell.B1_1_13.Column.Index).Text = B1_1(19)
                    .Cells(YkCell.B1_1_14.Row.Index, YkCell.B1_1_14.Column.Index).Text = B1_1(20)
                    .Cells(YkCell.B1_1_15.Row.Index, YkCell.B1_1_15.Column.Index).Text = B1_1(21)
                    .Cells(YkCell.B1_1_16.Row.Index, YkCell.B1_1_16.Column.Index).Text = B1_1(22)
                    .Cells(YkCell.B1_1_17.Row.Index, YkCell.B1_1_17.Column.Index).Text = B1_1(23)
                    .Cells(YkCell.B1_1_18.Row.Index, YkCell.B1_1_18.Column.Index).Text = B1_1(24)

                    .Cells(YkCell.B1_1_19.Row.Index, YkCell.B1_1_19.Column.Index).Text = B1_1(25)
                    .Cells(YkCell.B1_1_20.Row.Index, YkCell.B1_1_20.Column.Index).Text = B1_1(26)
                    .Cells(YkCell.B1_1_21.Row.Index, YkCell.B1_1_21.Column.Index).Text = B1_1(27)
                    .Cells(YkCell.B1_1_22.Row.Index, YkCell.B1_1_22.Column.Index).Text = B1_1(28)
                    .Cells(YkCell.B1_1_23.Row.Index, YkCell.B1_1_23.Column.Index).Text = B1_1(29)
                    .Cells(YkCell.B1_1_24.Row.Index, YkCell.B1_1_24.Column.Index).Text = B1_1(30)

                    .Cells(YkCell.B1_1_25.Row.Index, YkCell.B1_1_25.Column.Index).Text = B1_1(31)
                    .Cells(YkCell.B1_1_26.Row.Index, YkCell.B1_1_26.Column.Index).Text = B1_1(32)
                    .Cells(YkCell.B1_1_27.Row.Index, YkCell.B1_1_27.Column.Index).Text = B1_1(33)
                    .Cells(YkCell.B1_1_28.Row.Index, YkCell.B1_1_28.Column.Index).Text = B1_1(34)
                    .Cells(YkCell.B1_1_29.Row.Index, YkCell.B1_1_29.Column.Index).Text = B1_1(35)
                    .Cells(YkCell.B1_1_30.Row.Index, YkCell.B1_1_30.Column.Index).Text = B1_1(36)

                    .Cells(YkCell.B1_1_31.Row.Index, YkCell.B1_1_31.Column.Index).Text = B1_1(37)
                    .Cells(YkCell.B1_1_32.Row.Index, YkCell.B1_1_32.Column.Index).Text = B1_1(38)
                    .Cells(YkCell.B1_1_33.Row.Index, YkCell.B1_1_33.Column.Index).Text = B1_1(39)
                    .Cells(YkCell.B1_1_34.Row.Index, YkCell.B1_1_34.Column.Index).Text = B1_1(40)
                    .Cells(YkCell.B1_1_35.Row.Index, YkCell.B1_1_35.Column.Index).Text = B1_1(41)
                    .Cells(YkCell.B1_1_36.Row.Index, YkCell.B1_1_36.Column.Index).Text = B1_1(42)

                    .Cells(YkCell.B1_1_37.Row.Index, YkCell.B1_1_37.Column.Index).Text = B1_1(43)
                    .Cells(YkCell.B1_1_38.Row.Index, YkCell.B1_1_38.Column.Index).Text = B1_1(44)
                    .Cells(YkCell.B1_1_39.Row.Index, YkCell.B1_1_39.Column.Index).Text = B1_1(45)
                    .Cells(YkCell.B1_1_40.Row.Index, YkCell.B1_1_40.Column.Index).Text = B1_1(46)
                    .Cells(YkCell.B1_1_41.Row.Index, YkCell.B1_1_41.Column.Index).Text = B1_1(47)
                    .Cells(YkCell.B1_1_42.Row.Index, YkCell.B1_1_42.Column.Index).Text = B1_1(48)

                    .Cells(YkCell.B1_1_43.Row.Index, YkCell.B1_1_43.Column.Index).Text = B1_1(49)
                    .Cells(YkCell.B1_1_44.Row.Index, YkCell.B1_1_44.Column.Index).Text = B1_1(50)
                    .Cells(YkCell.B1_1_45.Row.Index, YkCell.B1_1_45.Column.Index).Text = B1_1(51)
                    .Cells(YkCell.B1_1_46.Row.Index, YkCell.B1_1_46.Column.Index).Text = B1_1(52)
                    .Cells(YkCell.B1_1_47.Row.Index, YkCell.B1_1_47.Column.Index).Text = B1_1(53)

                End With

            End If


        End With

    End Sub


End Class
