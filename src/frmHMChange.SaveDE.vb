' Two save handlers read edited item texts out of Spread grids, check that the required cells are
' filled, and store each text as its own row in the baselist table under bl_gubun 'CF'. The MMSE
' handler takes the first checked of four boxes, reads MmseChangeSpread for D1 codes or one of two
' MMSE2 sheets for D2 codes, clears all stored D1 and D2 rows, then writes the new set. The GDS
' handler reads GdsChangeSpread and writes E1 codes with no delete first. Each handler calls
' GetMMSEChgTag or GetGDSChgTag before it reads a cell through the MMSEKCellChg, MMSE2CellChg or
' GDScellChg references. After a save, both close the form, show a confirmation and set changeSave
' to True. A blank required cell stops the save with a message before anything is written.
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspCalculateStructure.modCalculate
Imports cspVarSetup.clsVarSetup
Imports ConvenientLib

Partial Public Class frmHMChange
    Inherits OfficeForm

    ''' <summary>
    ''' Saves the item texts of the cognitive form variant whose box is checked. The steps run in a
    ''' fixed order: prepare the cell map, read the grid, check for blanks, delete the old D1 and
    ''' D2 rows, write one REPLACE per item, then close.
    ''' </summary>
    Private Sub btnD1save_Click(sender As Object, e As EventArgs) Handles btnD1save.Click
        ' strText has 44 slots. Indexes 0 to 42 take the grid texts and index 43 takes the checked
        ' box's caption, so the write loop below covers one more slot than the blank check does.
        ' ReDim Preserve on an array that was never sized simply allocates it.
        Dim strText() As String
        ReDim Preserve strText(43) 'MMSE 1(+2) 에 필요한 변수
        ' strTextB has 43 slots. Indexes 0 to 41 hold grid texts and index 42 holds the caption of
        ' CheckOption3 or CheckOption4.
        Dim strTextB() As String
        ReDim Preserve strTextB(42) 'MMSE 2(blue) 에 필요한 변수
        Dim sql As String

        ' The boxes are tested in order chk1, chk2, CheckOption3, CheckOption4, and only the first
        ' checked one counts. If none is checked, no branch here or below runs, yet the method
        ' still reaches the close, message and changeSave lines at its end.
        If chk1.Checked = True Then 'MMSE
            'chk1과 chk2의 Text값을 알아냄 그 값을 strText()에 대입
            strText(43) = chk1.Text
            ' chk1 and chk2 both pass 0 and are both read from the same grid below. The two D1
            ' variants differ only in the caption stored in slot 43.
            GetMMSEChgTag(0)

        ElseIf chk2.Checked = True Then 'MMSE+
            strText(43) = chk2.Text
            ' Same call as for chk1. For example, with chk2 checked, row D1_43 later stores
            ' chk2.Text instead of chk1.Text.
            GetMMSEChgTag(0)

        ElseIf CheckOption3.Checked = True Then 'MMSE2
            strTextB(42) = CheckOption3.Text
            ' CheckOption3 passes 1 and CheckOption4 passes 2, but both read their cells through
            ' the same MMSE2CellChg references, each from its own sheet.
            GetMMSEChgTag(1)

        ElseIf CheckOption4.Checked = True Then 'MMSE2+
            strTextB(42) = CheckOption4.Text
            GetMMSEChgTag(2)
        End If

        '여기서부터 스프레드에서 값 입력.
        If chk1.Checked = True Or chk2.Checked = True Then
            With MmseChangeSpread.Sheets(0)
                ' Slot i takes the Text of the cell at MMSEKCellChg.D1_i's row and column indexes,
                ' read after the GetMMSEChgTag call. The index of each slot must match the number
                ' in its reference name, because that index becomes the stored code D1_i.
                strText(0) = .Cells(MMSEKCellChg.D1_0.Row.Index, MMSEKCellChg.D1_0.Column.Index).Text
                strText(1) = .Cells(MMSEKCellChg.D1_1.Row.Index, MMSEKCellChg.D1_1.Column.Index).Text
                strText(2) = .Cells(MMSEKCellChg.D1_2.Row.Index, MMSEKCellChg.D1_2.Column.Index).Text
                strText(3) = .Cells(MMSEKCellChg.D1_3.Row.Index, MMSEKCellChg.D1_3.Column.Index).Text
                strText(4) = .Cells(MMSEKCellChg.D1_4.Row.Index, MMSEKCellChg.D1_4.Column.Index).Text
                strText(5) = .Cells(MMSEKCellChg.D1_5.Row.Index, MMSEKCellChg.D1_5.Column.Index).Text
                strText(6) = .Cells(MMSEKCellChg.D1_6.Row.Index, MMSEKCellChg.D1_6.Column.Index).Text
                strText(7) = .Cells(MMSEKCellChg.D1_7.Row.Index, MMSEKCellChg.D1_7.Column.Index).Text
                strText(8) = .Cells(MMSEKCellChg.D1_8.Row.Index, MMSEKCellChg.D1_8.Column.Index).Text
                strText(9) = .Cells(MMSEKCellChg.D1_9.Row.Index, MMSEKCellChg.D1_9.Column.Index).Text
                strText(10) = .Cells(MMSEKCellChg.D1_10.Row.Index, MMSEKCellChg.D1_10.Column.Index).Text
                strText(11) = .Cells(MMSEKCellChg.D1_11.Row.Index, MMSEKCellChg.D1_11.Column.Index).Text
                strText(12) = .Cells(MMSEKCellChg.D1_12.Row.Index, MMSEKCellChg.D1_12.Column.Index).Text
                strText(13) = .Cells(MMSEKCellChg.D1_13.Row.Index, MMSEKCellChg.D1_13.Column.Index).Text
                strText(14) = .Cells(MMSEKCellChg.D1_14.Row.Index, MMSEKCellChg.D1_14.Column.Index).Text
                strText(15) = .Cells(MMSEKCellChg.D1_15.Row.Index, MMSEKCellChg.D1_15.Column.Index).Text
                strText(16) = .Cells(MMSEKCellChg.D1_16.Row.Index, MMSEKCellChg.D1_16.Column.Index).Text
                strText(17) = .Cells(MMSEKCellChg.D1_17.Row.Index, MMSEKCellChg.D1_17.Column.Index).Text
                strText(18) = .Cells(MMSEKCellChg.D1_18.Row.Index, MMSEKCellChg.D1_18.Column.Index).Text
                strText(19) = .Cells(MMSEKCellChg.D1_19.Row.Index, MMSEKCellChg.D1_19.Column.Index).Text
                strText(20) = .Cells(MMSEKCellChg.D1_20.Row.Index, MMSEKCellChg.D1_20.Column.Index).Text
                strText(21) = .Cells(MMSEKCellChg.D1_21.Row.Index, MMSEKCellChg.D1_21.Column.Index).Text
                strText(22) = .Cells(MMSEKCellChg.D1_22.Row.Index, MMSEKCellChg.D1_22.Column.Index).Text
                strText(23) = .Cells(MMSEKCellChg.D1_23.Row.Index, MMSEKCellChg.D1_23.Column.Index).Text
                strText(24) = .Cells(MMSEKCellChg.D1_24.Row.Index, MMSEKCellChg.D1_24.Column.Index).Text
                strText(25) = .Cells(MMSEKCellChg.D1_25.Row.Index, MMSEKCellChg.D1_25.Column.Index).Text
                strText(26) = .Cells(MMSEKCellChg.D1_26.Row.Index, MMSEKCellChg.D1_26.Column.Index).Text
                strText(27) = .Cells(MMSEKCellChg.D1_27.Row.Index, MMSEKCellChg.D1_27.Column.Index).Text
                strText(28) = .Cells(MMSEKCellChg.D1_28.Row.Index, MMSEKCellChg.D1_28.Column.Index).Text
                strText(29) = .Cells(MMSEKCellChg.D1_29.Row.Index, MMSEKCellChg.D1_29.Column.Index).Text
                strText(30) = .Cells(MMSEKCellChg.D1_30.Row.Index, MMSEKCellChg.D1_30.Column.Index).Text
                strText(31) = .Cells(MMSEKCellChg.D1_31.Row.Index, MMSEKCellChg.D1_31.Column.Index).Text
                strText(32) = .Cells(MMSEKCellChg.D1_32.Row.Index, MMSEKCellChg.D1_32.Column.Index).Text
                strText(33) = .Cells(MMSEKCellChg.D1_33.Row.Index, MMSEKCellChg.D1_33.Column.Index).Text
                strText(34) = .Cells(MMSEKCellChg.D1_34.Row.Index, MMSEKCellChg.D1_34.Column.Index).Text
                strText(35) = .Cells(MMSEKCellChg.D1_35.Row.Index, MMSEKCellChg.D1_35.Column.Index).Text
                strText(36) = .Cells(MMSEKCellChg.D1_36.Row.Index, MMSEKCellChg.D1_36.Column.Index).Text
                strText(37) = .Cells(MMSEKCellChg.D1_37.Row.Index, MMSEKCellChg.D1_37.Column.Index).Text
                strText(38) = .Cells(MMSEKCellChg.D1_38.Row.Index, MMSEKCellChg.D1_38.Column.Index).Text
                strText(39) = .Cells(MMSEKCellChg.D1_39.Row.Index, MMSEKCellChg.D1_39.Column.Index).Text
                strText(40) = .Cells(MMSEKCellChg.D1_40.Row.Index, MMSEKCellChg.D1_40.Column.Index).Text
                strText(41) = .Cells(MMSEKCellChg.D1_41.Row.Index, MMSEKCellChg.D1_41.Column.Index).Text
                strText(42) = .Cells(MMSEKCellChg.D1_42.Row.Index, MMSEKCellChg.D1_42.Column.Index).Text
                ' Every slot from 0 to 42 except 40 must be non-blank after trimming. Slot 43 is
                ' never tested because it comes from the check box. Example: a blank D1_40 cell
                ' passes and is saved as an empty bl_etc1, while a blank D1_12 cell stops the save
                ' here, before the delete runs.
                For i As Integer = 0 To 42 Step 1
                    If Trim(strText(i)) = "" And i <> 40 Then
                        ' The message asks the user to finish the text input and save again. Exit
                        ' Sub leaves the form open, writes nothing and leaves changeSave
                        ' unchanged.
                        Call Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                Next
            End With

            ' The old rows are deleted only once the check has passed. The delete has no bl_user
            ' condition, so it clears these rows for every user. It clears both D1 and D2
            ' whichever variant is saved, which leaves only one variant stored.
            sql = "  delete from baselist WHERE bl_gubun = 'CF' and (bl_myung = 'D1' or bl_myung = 'D2') "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            sql = Nothing

            ' The loop runs 0 to 43 and writes 44 rows, D1_0 through D1_43. The last of these rows
            ' stores the checked box's caption, not a grid cell.
            For i As Integer = 0 To 43 Step 1
                ' {0} becomes the code suffix and {1} becomes mUsrR.ID. {2} is the item text,
                ' turned from Nothing into an empty string and then passed through
                ' MySqlHelper.EscapeString, so quotes or backslashes in the text stay inside the
                ' SQL literal. REPLACE INTO, a MySQL statement, removes any row that clashes on a
                ' unique key before inserting the new one.
                sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) 
                VALUES( 'CF', 'D1_{0}', 'D1', '{1}', '{2}') ", i, mUsrR.ID, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(strText(i), "")))
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            Next i
        ElseIf CheckOption3.Checked = True Then
            ' The MMSE2 variant checked by CheckOption3 is read from sprMMSEred.
            With sprMMSEred.Sheets(0)
                strTextB(0) = .Cells(MMSE2CellChg.D2_0.Row.Index, MMSE2CellChg.D2_0.Column.Index).Text
                strTextB(1) = .Cells(MMSE2CellChg.D2_1.Row.Index, MMSE2CellChg.D2_1.Column.Index).Text
                strTextB(2) = .Cells(MMSE2CellChg.D2_2.Row.Index, MMSE2CellChg.D2_2.Column.Index).Text
                strTextB(3) = .Cells(MMSE2CellChg.D2_3.Row.Index, MMSE2CellChg.D2_3.Column.Index).Text
                strTextB(4) = .Cells(MMSE2CellChg.D2_4.Row.Index, MMSE2CellChg.D2_4.Column.Index).Text
                strTextB(5) = .Cells(MMSE2CellChg.D2_5.Row.Index, MMSE2CellChg.D2_5.Column.Index).Text
                strTextB(6) = .Cells(MMSE2CellChg.D2_6.Row.Index, MMSE2CellChg.D2_6.Column.Index).Text
                strTextB(7) = .Cells(MMSE2CellChg.D2_7.Row.Index, MMSE2CellChg.D2_7.Column.Index).Text
                strTextB(8) = .Cells(MMSE2CellChg.D2_8.Row.Index, MMSE2CellChg.D2_8.Column.Index).Text
                strTextB(9) = .Cells(MMSE2CellChg.D2_9.Row.Index, MMSE2CellChg.D2_9.Column.Index).Text
                strTextB(10) = .Cells(MMSE2CellChg.D2_10.Row.Index, MMSE2CellChg.D2_10.Column.Index).Text
                strTextB(11) = .Cells(MMSE2CellChg.D2_11.Row.Index, MMSE2CellChg.D2_11.Column.Index).Text
                strTextB(12) = .Cells(MMSE2CellChg.D2_12.Row.Index, MMSE2CellChg.D2_12.Column.Index).Text
                strTextB(13) = .Cells(MMSE2CellChg.D2_13.Row.Index, MMSE2CellChg.D2_13.Column.Index).Text
                strTextB(14) = .Cells(MMSE2CellChg.D2_14.Row.Index, MMSE2CellChg.D2_14.Column.Index).Text
                strTextB(15) = .Cells(MMSE2CellChg.D2_15.Row.Index, MMSE2CellChg.D2_15.Column.Index).Text
                strTextB(16) = .Cells(MMSE2CellChg.D2_16.Row.Index, MMSE2CellChg.D2_16.Column.Index).Text
                strTextB(17) = .Cells(MMSE2CellChg.D2_17.Row.Index, MMSE2CellChg.D2_17.Column.Index).Text
                strTextB(18) = .Cells(MMSE2CellChg.D2_18.Row.Index, MMSE2CellChg.D2_18.Column.Index).Text
                strTextB(19) = .Cells(MMSE2CellChg.D2_19.Row.Index, MMSE2CellChg.D2_19.Column.Index).Text
                strTextB(20) = .Cells(MMSE2CellChg.D2_20.Row.Index, MMSE2CellChg.D2_20.Column.Index).Text
                strTextB(21) = .Cells(MMSE2CellChg.D2_21.Row.Index, MMSE2CellChg.D2_21.Column.Index).Text
                strTextB(22) = .Cells(MMSE2CellChg.D2_22.Row.Index, MMSE2CellChg.D2_22.Column.Index).Text
                strTextB(23) = .Cells(MMSE2CellChg.D2_23.Row.Index, MMSE2CellChg.D2_23.Column.Index).Text
                strTextB(24) = .Cells(MMSE2CellChg.D2_24.Row.Index, MMSE2CellChg.D2_24.Column.Index).Text
                strTextB(25) = .Cells(MMSE2CellChg.D2_25.Row.Index, MMSE2CellChg.D2_25.Column.Index).Text
                strTextB(26) = .Cells(MMSE2CellChg.D2_26.Row.Index, MMSE2CellChg.D2_26.Column.Index).Text
                strTextB(27) = .Cells(MMSE2CellChg.D2_27.Row.Index, MMSE2CellChg.D2_27.Column.Index).Text
                strTextB(28) = .Cells(MMSE2CellChg.D2_28.Row.Index, MMSE2CellChg.D2_28.Column.Index).Text
                strTextB(29) = .Cells(MMSE2CellChg.D2_29.Row.Index, MMSE2CellChg.D2_29.Column.Index).Text
                strTextB(30) = .Cells(MMSE2CellChg.D2_30.Row.Index, MMSE2CellChg.D2_30.Column.Index).Text
                strTextB(31) = .Cells(MMSE2CellChg.D2_31.Row.Index, MMSE2CellChg.D2_31.Column.Index).Text
                strTextB(32) = .Cells(MMSE2CellChg.D2_32.Row.Index, MMSE2CellChg.D2_32.Column.Index).Text
                strTextB(33) = .Cells(MMSE2CellChg.D2_33.Row.Index, MMSE2CellChg.D2_33.Column.Index).Text
                strTextB(34) = .Cells(MMSE2CellChg.D2_34.Row.Index, MMSE2CellChg.D2_34.Column.Index).Text
                strTextB(35) = .Cells(MMSE2CellChg.D2_35.Row.Index, MMSE2CellChg.D2_35.Column.Index).Text
                strTextB(36) = .Cells(MMSE2CellChg.D2_36.Row.Index, MMSE2CellChg.D2_36.Column.Index).Text
                strTextB(37) = .Cells(MMSE2CellChg.D2_37.Row.Index, MMSE2CellChg.D2_37.Column.Index).Text
                strTextB(38) = .Cells(MMSE2CellChg.D2_38.Row.Index, MMSE2CellChg.D2_38.Column.Index).Text
                strTextB(39) = .Cells(MMSE2CellChg.D2_39.Row.Index, MMSE2CellChg.D2_39.Column.Index).Text
                strTextB(40) = .Cells(MMSE2CellChg.D2_40.Row.Index, MMSE2CellChg.D2_40.Column.Index).Text
                strTextB(41) = .Cells(MMSE2CellChg.D2_41.Row.Index, MMSE2CellChg.D2_41.Column.Index).Text
            End With
            ' All 42 slots from 0 to 41 are required, with no exemption like slot 40 on the D1
            ' side. Slot 42, the caption, is not tested.
            For i As Integer = 0 To 41 Step 1
                If Trim(strTextB(i)) = "" Then
                    Call Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next

            ' This is the same unscoped delete of D1 and D2 rows as in the D1 branch. It is
            ' reached only after slots 0 to 41 all passed, so a rejected save leaves the stored
            ' rows as they were.
            sql = "  delete from baselist WHERE bl_gubun = 'CF' and (bl_myung = 'D1' or bl_myung = 'D2') "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            sql = Nothing

            ' The loop runs 0 to 42 and writes 43 rows, D2_0 through D2_42. D2_42 holds
            ' CheckOption3.Text.
            For i As Integer = 0 To 42 Step 1
                sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) 
                VALUES( 'CF', 'D2_{0}', 'D2', '{1}', '{2}') ", i, mUsrR.ID, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(strTextB(i), "")))
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            Next i
        ElseIf CheckOption4.Checked = True Then
            ' The CheckOption4 variant is read from sprMMSEblue through the same MMSE2CellChg row
            ' and column indexes used for sprMMSEred, so both sheets must keep their items at the
            ' same positions.
            With sprMMSEblue.Sheets(0)
                strTextB(0) = .Cells(MMSE2CellChg.D2_0.Row.Index, MMSE2CellChg.D2_0.Column.Index).Text
                strTextB(1) = .Cells(MMSE2CellChg.D2_1.Row.Index, MMSE2CellChg.D2_1.Column.Index).Text
                strTextB(2) = .Cells(MMSE2CellChg.D2_2.Row.Index, MMSE2CellChg.D2_2.Column.Index).Text
                strTextB(3) = .Cells(MMSE2CellChg.D2_3.Row.Index, MMSE2CellChg.D2_3.Column.Index).Text
                strTextB(4) = .Cells(MMSE2CellChg.D2_4.Row.Index, MMSE2CellChg.D2_4.Column.Index).Text
                strTextB(5) = .Cells(MMSE2CellChg.D2_5.Row.Index, MMSE2CellChg.D2_5.Column.Index).Text
                strTextB(6) = .Cells(MMSE2CellChg.D2_6.Row.Index, MMSE2CellChg.D2_6.Column.Index).Text
                strTextB(7) = .Cells(MMSE2CellChg.D2_7.Row.Index, MMSE2CellChg.D2_7.Column.Index).Text
                strTextB(8) = .Cells(MMSE2CellChg.D2_8.Row.Index, MMSE2CellChg.D2_8.Column.Index).Text
                strTextB(9) = .Cells(MMSE2CellChg.D2_9.Row.Index, MMSE2CellChg.D2_9.Column.Index).Text
                strTextB(10) = .Cells(MMSE2CellChg.D2_10.Row.Index, MMSE2CellChg.D2_10.Column.Index).Text
                strTextB(11) = .Cells(MMSE2CellChg.D2_11.Row.Index, MMSE2CellChg.D2_11.Column.Index).Text
                strTextB(12) = .Cells(MMSE2CellChg.D2_12.Row.Index, MMSE2CellChg.D2_12.Column.Index).Text
                strTextB(13) = .Cells(MMSE2CellChg.D2_13.Row.Index, MMSE2CellChg.D2_13.Column.Index).Text
                strTextB(14) = .Cells(MMSE2CellChg.D2_14.Row.Index, MMSE2CellChg.D2_14.Column.Index).Text
                strTextB(15) = .Cells(MMSE2CellChg.D2_15.Row.Index, MMSE2CellChg.D2_15.Column.Index).Text
                strTextB(16) = .Cells(MMSE2CellChg.D2_16.Row.Index, MMSE2CellChg.D2_16.Column.Index).Text
                strTextB(17) = .Cells(MMSE2CellChg.D2_17.Row.Index, MMSE2CellChg.D2_17.Column.Index).Text
                strTextB(18) = .Cells(MMSE2CellChg.D2_18.Row.Index, MMSE2CellChg.D2_18.Column.Index).Text
                strTextB(19) = .Cells(MMSE2CellChg.D2_19.Row.Index, MMSE2CellChg.D2_19.Column.Index).Text
                strTextB(20) = .Cells(MMSE2CellChg.D2_20.Row.Index, MMSE2CellChg.D2_20.Column.Index).Text
                strTextB(21) = .Cells(MMSE2CellChg.D2_21.Row.Index, MMSE2CellChg.D2_21.Column.Index).Text
                strTextB(22) = .Cells(MMSE2CellChg.D2_22.Row.Index, MMSE2CellChg.D2_22.Column.Index).Text
                strTextB(23) = .Cells(MMSE2CellChg.D2_23.Row.Index, MMSE2CellChg.D2_23.Column.Index).Text
                strTextB(24) = .Cells(MMSE2CellChg.D2_24.Row.Index, MMSE2CellChg.D2_24.Column.Index).Text
                strTextB(25) = .Cells(MMSE2CellChg.D2_25.Row.Index, MMSE2CellChg.D2_25.Column.Index).Text
                strTextB(26) = .Cells(MMSE2CellChg.D2_26.Row.Index, MMSE2CellChg.D2_26.Column.Index).Text
                strTextB(27) = .Cells(MMSE2CellChg.D2_27.Row.Index, MMSE2CellChg.D2_27.Column.Index).Text
                strTextB(28) = .Cells(MMSE2CellChg.D2_28.Row.Index, MMSE2CellChg.D2_28.Column.Index).Text
                strTextB(29) = .Cells(MMSE2CellChg.D2_29.Row.Index, MMSE2CellChg.D2_29.Column.Index).Text
                strTextB(30) = .Cells(MMSE2CellChg.D2_30.Row.Index, MMSE2CellChg.D2_30.Column.Index).Text
                strTextB(31) = .Cells(MMSE2CellChg.D2_31.Row.Index, MMSE2CellChg.D2_31.Column.Index).Text
                strTextB(32) = .Cells(MMSE2CellChg.D2_32.Row.Index, MMSE2CellChg.D2_32.Column.Index).Text
                strTextB(33) = .Cells(MMSE2CellChg.D2_33.Row.Index, MMSE2CellChg.D2_33.Column.Index).Text
                strTextB(34) = .Cells(MMSE2CellChg.D2_34.Row.Index, MMSE2CellChg.D2_34.Column.Index).Text
                strTextB(35) = .Cells(MMSE2CellChg.D2_35.Row.Index, MMSE2CellChg.D2_35.Column.Index).Text
                strTextB(36) = .Cells(MMSE2CellChg.D2_36.Row.Index, MMSE2CellChg.D2_36.Column.Index).Text
                strTextB(37) = .Cells(MMSE2CellChg.D2_37.Row.Index, MMSE2CellChg.D2_37.Column.Index).Text
                strTextB(38) = .Cells(MMSE2CellChg.D2_38.Row.Index, MMSE2CellChg.D2_38.Column.Index).Text
                strTextB(39) = .Cells(MMSE2CellChg.D2_39.Row.Index, MMSE2CellChg.D2_39.Column.Index).Text
                strTextB(40) = .Cells(MMSE2CellChg.D2_40.Row.Index, MMSE2CellChg.D2_40.Column.Index).Text
                strTextB(41) = .Cells(MMSE2CellChg.D2_41.Row.Index, MMSE2CellChg.D2_41.Column.Index).Text
            End With
            ' The same rule as for the red sheet applies: slots 0 to 41 must be non-blank after
            ' trimming.
            For i As Integer = 0 To 41 Step 1
                If Trim(strTextB(i)) = "" Then
                    Call Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next

            ' This delete also removes the D1 rows and the CheckOption3 rows, so saving this
            ' variant replaces whichever MMSE set was stored before.
            sql = "  delete from baselist WHERE bl_gubun = 'CF' and (bl_myung = 'D1' or bl_myung = 'D2') "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            sql = Nothing

            ' This writes D2_0 through D2_42 under the same codes as the CheckOption3 branch, so
            ' the two D2 variants can only be told apart by the caption stored in D2_42.
            For i As Integer = 0 To 42 Step 1
                sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) 
                VALUES( 'CF', 'D2_{0}', 'D2', '{1}', '{2}') ", i, mUsrR.ID, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(strTextB(i), "")))
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            Next i
        End If

        ' This point is reached after any save, and also when no box was checked. The form is
        ' closed before the confirmation appears, and changeSave is set only after both.
        Me.Close()
        Msg("MMSE 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")
        changeSave = True
    End Sub

    ''' <summary>
    ''' Saves the 54 GDS item texts as E1 rows. It reads the grid first, stops at the first blank
    ''' cell, then writes one REPLACE per item and closes the form.
    ''' </summary>
    Private Sub btnE1save_Click(sender As Object, e As EventArgs) Handles btnE1save.Click
        Dim strText() As String
        ' strText has 54 slots, 0 to 53, all taken from the grid. Unlike the MMSE path, there is
        ' no caption slot.
        ReDim Preserve strText(53)
        Dim sql As String

        ' This runs before any cell is read through the GDScellChg references below.
        Call GetGDSChgTag()

        With GdsChangeSpread.Sheets(0)
            ' Cell numbers run one ahead of slot indexes. The text of GDScellChg.E1_1 goes into
            ' slot 0 and is later stored under code E1_0, and E1_54 ends up as E1_53. Any new item
            ' must follow this same shift.
            strText(0) = .Cells(GDScellChg.E1_1.Row.Index, GDScellChg.E1_1.Column.Index).Text
            strText(1) = .Cells(GDScellChg.E1_2.Row.Index, GDScellChg.E1_2.Column.Index).Text
            strText(2) = .Cells(GDScellChg.E1_3.Row.Index, GDScellChg.E1_3.Column.Index).Text
            strText(3) = .Cells(GDScellChg.E1_4.Row.Index, GDScellChg.E1_4.Column.Index).Text
            strText(4) = .Cells(GDScellChg.E1_5.Row.Index, GDScellChg.E1_5.Column.Index).Text
            strText(5) = .Cells(GDScellChg.E1_6.Row.Index, GDScellChg.E1_6.Column.Index).Text
            strText(6) = .Cells(GDScellChg.E1_7.Row.Index, GDScellChg.E1_7.Column.Index).Text
            strText(7) = .Cells(GDScellChg.E1_8.Row.Index, GDScellChg.E1_8.Column.Index).Text
            strText(8) = .Cells(GDScellChg.E1_9.Row.Index, GDScellChg.E1_9.Column.Index).Text
            strText(9) = .Cells(GDScellChg.E1_10.Row.Index, GDScellChg.E1_10.Column.Index).Text
            strText(10) = .Cells(GDScellChg.E1_11.Row.Index, GDScellChg.E1_11.Column.Index).Text
            strText(11) = .Cells(GDScellChg.E1_12.Row.Index, GDScellChg.E1_12.Column.Index).Text
            strText(12) = .Cells(GDScellChg.E1_13.Row.Index, GDScellChg.E1_13.Column.Index).Text
            strText(13) = .Cells(GDScellChg.E1_14.Row.Index, GDScellChg.E1_14.Column.Index).Text
            strText(14) = .Cells(GDScellChg.E1_15.Row.Index, GDScellChg.E1_15.Column.Index).Text
            strText(15) = .Cells(GDScellChg.E1_16.Row.Index, GDScellChg.E1_16.Column.Index).Text
            strText(16) = .Cells(GDScellChg.E1_17.Row.Index, GDScellChg.E1_17.Column.Index).Text
            strText(17) = .Cells(GDScellChg.E1_18.Row.Index, GDScellChg.E1_18.Column.Index).Text
            strText(18) = .Cells(GDScellChg.E1_19.Row.Index, GDScellChg.E1_19.Column.Index).Text
            strText(19) = .Cells(GDScellChg.E1_20.Row.Index, GDScellChg.E1_20.Column.Index).Text
            strText(20) = .Cells(GDScellChg.E1_21.Row.Index, GDScellChg.E1_21.Column.Index).Text
            strText(21) = .Cells(GDScellChg.E1_22.Row.Index, GDScellChg.E1_22.Column.Index).Text
            strText(22) = .Cells(GDScellChg.E1_23.Row.Index, GDScellChg.E1_23.Column.Index).Text
            strText(23) = .Cells(GDScellChg.E1_24.Row.Index, GDScellChg.E1_24.Column.Index).Text
            strText(24) = .Cells(GDScellChg.E1_25.Row.Index, GDScellChg.E1_25.Column.Index).Text
            strText(25) = .Cells(GDScellChg.E1_26.Row.Index, GDScellChg.E1_26.Column.Index).Text
            strText(26) = .Cells(GDScellChg.E1_27.Row.Index, GDScellChg.E1_27.Column.Index).Text
            strText(27) = .Cells(GDScellChg.E1_28.Row.Index, GDScellChg.E1_28.Column.Index).Text
            strText(28) = .Cells(GDScellChg.E1_29.Row.Index, GDScellChg.E1_29.Column.Index).Text
            strText(29) = .Cells(GDScellChg.E1_30.Row.Index, GDScellChg.E1_30.Column.Index).Text
            strText(30) = .Cells(GDScellChg.E1_31.Row.Index, GDScellChg.E1_31.Column.Index).Text
            strText(31) = .Cells(GDScellChg.E1_32.Row.Index, GDScellChg.E1_32.Column.Index).Text
            strText(32) = .Cells(GDScellChg.E1_33.Row.Index, GDScellChg.E1_33.Column.Index).Text
            strText(33) = .Cells(GDScellChg.E1_34.Row.Index, GDScellChg.E1_34.Column.Index).Text
            strText(34) = .Cells(GDScellChg.E1_35.Row.Index, GDScellChg.E1_35.Column.Index).Text
            strText(35) = .Cells(GDScellChg.E1_36.Row.Index, GDScellChg.E1_36.Column.Index).Text
            strText(36) = .Cells(GDScellChg.E1_37.Row.Index, GDScellChg.E1_37.Column.Index).Text
            strText(37) = .Cells(GDScellChg.E1_38.Row.Index, GDScellChg.E1_38.Column.Index).Text
            strText(38) = .Cells(GDScellChg.E1_39.Row.Index, GDScellChg.E1_39.Column.Index).Text
            strText(39) = .Cells(GDScellChg.E1_40.Row.Index, GDScellChg.E1_40.Column.Index).Text
            strText(40) = .Cells(GDScellChg.E1_41.Row.Index, GDScellChg.E1_41.Column.Index).Text
            strText(41) = .Cells(GDScellChg.E1_42.Row.Index, GDScellChg.E1_42.Column.Index).Text
            strText(42) = .Cells(GDScellChg.E1_43.Row.Index, GDScellChg.E1_43.Column.Index).Text
            strText(43) = .Cells(GDScellChg.E1_44.Row.Index, GDScellChg.E1_44.Column.Index).Text
            strText(44) = .Cells(GDScellChg.E1_45.Row.Index, GDScellChg.E1_45.Column.Index).Text
            strText(45) = .Cells(GDScellChg.E1_46.Row.Index, GDScellChg.E1_46.Column.Index).Text
            strText(46) = .Cells(GDScellChg.E1_47.Row.Index, GDScellChg.E1_47.Column.Index).Text
            strText(47) = .Cells(GDScellChg.E1_48.Row.Index, GDScellChg.E1_48.Column.Index).Text
            strText(48) = .Cells(GDScellChg.E1_49.Row.Index, GDScellChg.E1_49.Column.Index).Text
            strText(49) = .Cells(GDScellChg.E1_50.Row.Index, GDScellChg.E1_50.Column.Index).Text
            strText(50) = .Cells(GDScellChg.E1_51.Row.Index, GDScellChg.E1_51.Column.Index).Text
            strText(51) = .Cells(GDScellChg.E1_52.Row.Index, GDScellChg.E1_52.Column.Index).Text
            strText(52) = .Cells(GDScellChg.E1_53.Row.Index, GDScellChg.E1_53.Column.Index).Text
            strText(53) = .Cells(GDScellChg.E1_54.Row.Index, GDScellChg.E1_54.Column.Index).Text
            Dim i As Integer
            For i = 0 To 53 Step 1
                ' Trim makes a cell holding only spaces count as empty, as in the MMSE checks.
                ' All 54 items are required, with no exemption.
                If Trim(strText(i)) = "" Then
                    Call Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next
        End With

        ' No delete comes before these writes. Other E1 rows already in baselist stay as they are,
        ' and only rows that clash with a new row on a unique key are replaced. The loop writes
        ' codes E1_0 through E1_53.
        For i As Integer = 0 To 53 Step 1
            sql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
              VALUES( 'CF', 'E1_{0}', 'E1', '{1}', '{2}') ", i, mUsrR.ID, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(strText(i), "")))
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Next i

        ' The ending follows the same order as the MMSE save: close, confirm, then set changeSave.
        ' A blank cell exits earlier and skips all three steps.
        Me.Close()
        Msg("GDS 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")
        changeSave = True
    End Sub

End Class
