' Fills the D1 cells of the SprMMSE spreadsheet with text from the database when the control
' loads. The Load handler calls SpreadSetCursor on the control, then GetMMSETag, then
' D1ChangeLoad, in that order. D1ChangeLoad reads the baselist rows for group CF and name D1,
' sorted by the number in their code. It then copies each row's bl_etc1 text, by position, into
' the matching D1_n cell of the first sheet. Each cell's row and column come from the MMSECell
' entries.
Option Strict On
Option Explicit On
Imports Owner = calviNo.modCommonForm
Imports WS = pelnodexModCommon.modCommon
Imports Wsp = pelnodexModComSpread.modComSpread

Partial Public Class MmseD1Form
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs once on the UserControl's Load event. The database fill happens last, after the spread
    ''' helper and GetMMSETag have run.
    ''' </summary>
    Sub frmD1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Wsp.SpreadSetCursor(Me, True)
        GetMMSETag()
        D1ChangeLoad()
    End Sub

    ''' <summary>
    ''' Copies bl_etc1 text from the D1 rows of baselist into the D1_n cells. The match is by
    ''' position only: the n-th sorted row goes to D1_n, so a missing or extra code shifts every
    ''' later cell.
    ''' </summary>
    Private Sub D1ChangeLoad()
        Dim sSql As String
        Dim dt As DataTable
        Dim myArr() As String
        ' Gives the array indexes 0 to 43, which is 44 slots, one for each row read. Preserve has
        ' nothing to keep here because the array starts empty.
        ReDim Preserve myArr(43)

        ' substring_index with -1 keeps the text after the last 'D1_', and +0 turns it into a
        ' number for sorting. For example, D1_10 sorts as 10, after D1_9. Sorted as text, it would
        ' come between D1_1 and D1_2 and shift every cell after it.
        sSql = " SELECT * FROM baselist WHERE bl_gubun = 'CF' and bl_myung = 'D1' order by substring_index(bl_code, 'D1_', -1) + 0 "

        ' The query runs on the shared connection WS.myCon and returns the rows as a DataTable,
        ' whose row count the next check reads.
        dt = WS.My_SELECT(WS.myCon, sSql, WS.WSREC.DBDir)

        ' With fewer than the 44 rows read below, the cells keep whatever text they already had,
        ' and no error is raised.
        If dt.Rows.Count >= 44 Then
            ' Row t of the sorted result goes into slot t, so the array order matches the numeric
            ' order of the codes.
            For t = 0 To 43
                ' Rows 0 to 43 are read by index. A NULL bl_etc1 makes CStr throw.
                myArr(t) = CStr(dt.Rows(t)("bl_etc1"))
            Next

            ' Writes to the first sheet only. Each target cell is found through the row and column
            ' indexes of its MMSECell.D1_n entry, so moving a cell in the layout needs no change
            ' here.
            With SprMMSE.Sheets(0)
                .Cells.Item(MMSECell.D1_0.Row.Index, MMSECell.D1_0.Column.Index).Text = myArr(0)
                .Cells.Item(MMSECell.D1_1.Row.Index, MMSECell.D1_1.Column.Index).Text = myArr(1)
                .Cells.Item(MMSECell.D1_2.Row.Index, MMSECell.D1_2.Column.Index).Text = myArr(2)
                .Cells.Item(MMSECell.D1_3.Row.Index, MMSECell.D1_3.Column.Index).Text = myArr(3)
                .Cells.Item(MMSECell.D1_4.Row.Index, MMSECell.D1_4.Column.Index).Text = myArr(4)
                .Cells.Item(MMSECell.D1_5.Row.Index, MMSECell.D1_5.Column.Index).Text = myArr(5)
                .Cells.Item(MMSECell.D1_6.Row.Index, MMSECell.D1_6.Column.Index).Text = myArr(6)
                .Cells.Item(MMSECell.D1_7.Row.Index, MMSECell.D1_7.Column.Index).Text = myArr(7)
                .Cells.Item(MMSECell.D1_8.Row.Index, MMSECell.D1_8.Column.Index).Text = myArr(8)
                .Cells.Item(MMSECell.D1_9.Row.Index, MMSECell.D1_9.Column.Index).Text = myArr(9)
                .Cells.Item(MMSECell.D1_10.Row.Index, MMSECell.D1_10.Column.Index).Text = myArr(10)
                .Cells.Item(MMSECell.D1_11.Row.Index, MMSECell.D1_11.Column.Index).Text = myArr(11)
                .Cells.Item(MMSECell.D1_12.Row.Index, MMSECell.D1_12.Column.Index).Text = myArr(12)
                .Cells.Item(MMSECell.D1_13.Row.Index, MMSECell.D1_13.Column.Index).Text = myArr(13)
                .Cells.Item(MMSECell.D1_14.Row.Index, MMSECell.D1_14.Column.Index).Text = myArr(14)
                .Cells.Item(MMSECell.D1_15.Row.Index, MMSECell.D1_15.Column.Index).Text = myArr(15)
                .Cells.Item(MMSECell.D1_16.Row.Index, MMSECell.D1_16.Column.Index).Text = myArr(16)
                .Cells.Item(MMSECell.D1_17.Row.Index, MMSECell.D1_17.Column.Index).Text = myArr(17)
                .Cells.Item(MMSECell.D1_18.Row.Index, MMSECell.D1_18.Column.Index).Text = myArr(18)
                .Cells.Item(MMSECell.D1_19.Row.Index, MMSECell.D1_19.Column.Index).Text = myArr(19)
                .Cells.Item(MMSECell.D1_20.Row.Index, MMSECell.D1_20.Column.Index).Text = myArr(20)
                .Cells.Item(MMSECell.D1_21.Row.Index, MMSECell.D1_21.Column.Index).Text = myArr(21)
                .Cells.Item(MMSECell.D1_22.Row.Index, MMSECell.D1_22.Column.Index).Text = myArr(22)
                .Cells.Item(MMSECell.D1_23.Row.Index, MMSECell.D1_23.Column.Index).Text = myArr(23)
                .Cells.Item(MMSECell.D1_24.Row.Index, MMSECell.D1_24.Column.Index).Text = myArr(24)
                .Cells.Item(MMSECell.D1_25.Row.Index, MMSECell.D1_25.Column.Index).Text = myArr(25)
                .Cells.Item(MMSECell.D1_26.Row.Index, MMSECell.D1_26.Column.Index).Text = myArr(26)
                .Cells.Item(MMSECell.D1_27.Row.Index, MMSECell.D1_27.Column.Index).Text = myArr(27)
                .Cells.Item(MMSECell.D1_28.Row.Index, MMSECell.D1_28.Column.Index).Text = myArr(28)
                .Cells.Item(MMSECell.D1_29.Row.Index, MMSECell.D1_29.Column.Index).Text = myArr(29)
                .Cells.Item(MMSECell.D1_30.Row.Index, MMSECell.D1_30.Column.Index).Text = myArr(30)
                .Cells.Item(MMSECell.D1_31.Row.Index, MMSECell.D1_31.Column.Index).Text = myArr(31)
                .Cells.Item(MMSECell.D1_32.Row.Index, MMSECell.D1_32.Column.Index).Text = myArr(32)
                .Cells.Item(MMSECell.D1_33.Row.Index, MMSECell.D1_33.Column.Index).Text = myArr(33)
                .Cells.Item(MMSECell.D1_34.Row.Index, MMSECell.D1_34.Column.Index).Text = myArr(34)
                .Cells.Item(MMSECell.D1_35.Row.Index, MMSECell.D1_35.Column.Index).Text = myArr(35)
                .Cells.Item(MMSECell.D1_36.Row.Index, MMSECell.D1_36.Column.Index).Text = myArr(36)
                .Cells.Item(MMSECell.D1_37.Row.Index, MMSECell.D1_37.Column.Index).Text = myArr(37)
                .Cells.Item(MMSECell.D1_38.Row.Index, MMSECell.D1_38.Column.Index).Text = myArr(38)
                .Cells.Item(MMSECell.D1_39.Row.Index, MMSECell.D1_39.Column.Index).Text = myArr(39)
                .Cells.Item(MMSECell.D1_40.Row.Index, MMSECell.D1_40.Column.Index).Text = myArr(40)
                .Cells.Item(MMSECell.D1_41.Row.Index, MMSECell.D1_41.Column.Index).Text = myArr(41)
                .Cells.Item(MMSECell.D1_42.Row.Index, MMSECell.D1_42.Column.Index).Text = myArr(42)
            End With

        End If


    End Sub

End Class
