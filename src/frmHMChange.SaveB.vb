' Saves the user's edits to one of two spreadsheet-based form templates as per-user rows in the
' baselist table. When the save button is clicked, the handler picks a title from two checkboxes.
' It then reads a fixed set of cells from SprYokchang or SprYokchang2, whichever option box is
' checked, at positions taken from Yokchang01 or Yokchang02, after calling the matching
' GetYokchang0xchgTag method. Every required cell is checked for blank text before anything is
' written, so a refusal leaves the stored rows as they were. It then sends one REPLACE INTO
' statement for the template choice and one per cell through My_EXECUTE, closes the form and
' reports the outcome through changeSave.
Imports cspModCommon

Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Both branches follow the same order: fill an array from the sheet, validate it, write the
    ''' choice row, write the numbered cell rows, write the six T rows, then close. Index 0 of each
    ''' array holds a fixed template marker rather than cell text, which is why validation and the
    ''' write loops start at 1.
    ''' </summary>
    Private Sub btnB1Save_Click(sender As Object, e As EventArgs) Handles btnB1Save.Click
        ' If neither title box is checked, BTitle keeps whatever value it held before this click,
        ' and that value is still written into bl_etc2 and shown in the success message.
        If chkTitleB01.Checked Then
            BTitle = "욕창위험도 평가도구"
        ElseIf chkTitleB02.Checked Then
            BTitle = "욕창위험도 평가기록지"
        End If

        ' The option boxes are told apart only by this If/ElseIf order: if both were checked,
        ' option 1 is saved and option 2 is never reached.
        If ChkB1Option1.Checked Then
            Dim yokchangEtc() As String

            ' Called before any Yokchang01 cell position is read, so whatever it sets on those
            ' references is already in place for the reads in the With block below; keep it ahead
            ' of them.
            GetYokchang01chgTag()

            With SprYokchang.Sheets(0)
                ' ReDim Preserve on a fresh array simply allocates indexes 0 to 53, 54 slots: the
                ' marker, 47 numbered cells and six T cells. Adding a cell means changing this
                ' bound, the T indexes, the validation range and both write loops together.
                ReDim Preserve yokchangEtc(53)
                yokchangEtc(0) = "1번"
                yokchangEtc(1) = .Cells(Yokchang01.B1_1_1.Row.Index, Yokchang01.B1_1_1.Column.Index).Text   'B1_1_1~47, B1_1_T1~6
                yokchangEtc(2) = .Cells(Yokchang01.B1_1_2.Row.Index, Yokchang01.B1_1_2.Column.Index).Text
                yokchangEtc(3) = .Cells(Yokchang01.B1_1_3.Row.Index, Yokchang01.B1_1_3.Column.Index).Text
                yokchangEtc(4) = .Cells(Yokchang01.B1_1_4.Row.Index, Yokchang01.B1_1_4.Column.Index).Text
                yokchangEtc(5) = .Cells(Yokchang01.B1_1_5.Row.Index, Yokchang01.B1_1_5.Column.Index).Text
                yokchangEtc(6) = .Cells(Yokchang01.B1_1_6.Row.Index, Yokchang01.B1_1_6.Column.Index).Text
                yokchangEtc(7) = .Cells(Yokchang01.B1_1_7.Row.Index, Yokchang01.B1_1_7.Column.Index).Text
                yokchangEtc(8) = .Cells(Yokchang01.B1_1_8.Row.Index, Yokchang01.B1_1_8.Column.Index).Text
                yokchangEtc(9) = .Cells(Yokchang01.B1_1_9.Row.Index, Yokchang01.B1_1_9.Column.Index).Text
                yokchangEtc(10) = .Cells(Yokchang01.B1_1_10.Row.Index, Yokchang01.B1_1_10.Column.Index).Text
                yokchangEtc(11) = .Cells(Yokchang01.B1_1_11.Row.Index, Yokchang01.B1_1_11.Column.Index).Text
                yokchangEtc(12) = .Cells(Yokchang01.B1_1_12.Row.Index, Yokchang01.B1_1_12.Column.Index).Text
                yokchangEtc(13) = .Cells(Yokchang01.B1_1_13.Row.Index, Yokchang01.B1_1_13.Column.Index).Text
                yokchangEtc(14) = .Cells(Yokchang01.B1_1_14.Row.Index, Yokchang01.B1_1_14.Column.Index).Text
                yokchangEtc(15) = .Cells(Yokchang01.B1_1_15.Row.Index, Yokchang01.B1_1_15.Column.Index).Text
                yokchangEtc(16) = .Cells(Yokchang01.B1_1_16.Row.Index, Yokchang01.B1_1_16.Column.Index).Text
                yokchangEtc(17) = .Cells(Yokchang01.B1_1_17.Row.Index, Yokchang01.B1_1_17.Column.Index).Text
                yokchangEtc(18) = .Cells(Yokchang01.B1_1_18.Row.Index, Yokchang01.B1_1_18.Column.Index).Text
                yokchangEtc(19) = .Cells(Yokchang01.B1_1_19.Row.Index, Yokchang01.B1_1_19.Column.Index).Text
                yokchangEtc(20) = .Cells(Yokchang01.B1_1_20.Row.Index, Yokchang01.B1_1_20.Column.Index).Text
                yokchangEtc(21) = .Cells(Yokchang01.B1_1_21.Row.Index, Yokchang01.B1_1_21.Column.Index).Text
                yokchangEtc(22) = .Cells(Yokchang01.B1_1_22.Row.Index, Yokchang01.B1_1_22.Column.Index).Text
                yokchangEtc(23) = .Cells(Yokchang01.B1_1_23.Row.Index, Yokchang01.B1_1_23.Column.Index).Text
                yokchangEtc(24) = .Cells(Yokchang01.B1_1_24.Row.Index, Yokchang01.B1_1_24.Column.Index).Text
                yokchangEtc(25) = .Cells(Yokchang01.B1_1_25.Row.Index, Yokchang01.B1_1_25.Column.Index).Text
                yokchangEtc(26) = .Cells(Yokchang01.B1_1_26.Row.Index, Yokchang01.B1_1_26.Column.Index).Text
                yokchangEtc(27) = .Cells(Yokchang01.B1_1_27.Row.Index, Yokchang01.B1_1_27.Column.Index).Text
                yokchangEtc(28) = .Cells(Yokchang01.B1_1_28.Row.Index, Yokchang01.B1_1_28.Column.Index).Text
                yokchangEtc(29) = .Cells(Yokchang01.B1_1_29.Row.Index, Yokchang01.B1_1_29.Column.Index).Text
                yokchangEtc(30) = .Cells(Yokchang01.B1_1_30.Row.Index, Yokchang01.B1_1_30.Column.Index).Text
                yokchangEtc(31) = .Cells(Yokchang01.B1_1_31.Row.Index, Yokchang01.B1_1_31.Column.Index).Text
                yokchangEtc(32) = .Cells(Yokchang01.B1_1_32.Row.Index, Yokchang01.B1_1_32.Column.Index).Text
                yokchangEtc(33) = .Cells(Yokchang01.B1_1_33.Row.Index, Yokchang01.B1_1_33.Column.Index).Text
                yokchangEtc(34) = .Cells(Yokchang01.B1_1_34.Row.Index, Yokchang01.B1_1_34.Column.Index).Text
                yokchangEtc(35) = .Cells(Yokchang01.B1_1_35.Row.Index, Yokchang01.B1_1_35.Column.Index).Text
                yokchangEtc(36) = .Cells(Yokchang01.B1_1_36.Row.Index, Yokchang01.B1_1_36.Column.Index).Text
                yokchangEtc(37) = .Cells(Yokchang01.B1_1_37.Row.Index, Yokchang01.B1_1_37.Column.Index).Text
                yokchangEtc(38) = .Cells(Yokchang01.B1_1_38.Row.Index, Yokchang01.B1_1_38.Column.Index).Text
                yokchangEtc(39) = .Cells(Yokchang01.B1_1_39.Row.Index, Yokchang01.B1_1_39.Column.Index).Text
                yokchangEtc(40) = .Cells(Yokchang01.B1_1_40.Row.Index, Yokchang01.B1_1_40.Column.Index).Text
                yokchangEtc(41) = .Cells(Yokchang01.B1_1_41.Row.Index, Yokchang01.B1_1_41.Column.Index).Text
                yokchangEtc(42) = .Cells(Yokchang01.B1_1_42.Row.Index, Yokchang01.B1_1_42.Column.Index).Text
                yokchangEtc(43) = .Cells(Yokchang01.B1_1_43.Row.Index, Yokchang01.B1_1_43.Column.Index).Text
                yokchangEtc(44) = .Cells(Yokchang01.B1_1_44.Row.Index, Yokchang01.B1_1_44.Column.Index).Text
                yokchangEtc(45) = .Cells(Yokchang01.B1_1_45.Row.Index, Yokchang01.B1_1_45.Column.Index).Text
                yokchangEtc(46) = .Cells(Yokchang01.B1_1_46.Row.Index, Yokchang01.B1_1_46.Column.Index).Text
                yokchangEtc(47) = .Cells(Yokchang01.B1_1_47.Row.Index, Yokchang01.B1_1_47.Column.Index).Text
                ' Indexes 48 to 53 hold T1 to T6 in order; the T write loop below depends on this
                ' fixed position right after the 47 numbered cells.
                yokchangEtc(48) = .Cells(Yokchang01.B1_1_T1.Row.Index, Yokchang01.B1_1_T1.Column.Index).Text
                yokchangEtc(49) = .Cells(Yokchang01.B1_1_T2.Row.Index, Yokchang01.B1_1_T2.Column.Index).Text
                yokchangEtc(50) = .Cells(Yokchang01.B1_1_T3.Row.Index, Yokchang01.B1_1_T3.Column.Index).Text
                yokchangEtc(51) = .Cells(Yokchang01.B1_1_T4.Row.Index, Yokchang01.B1_1_T4.Column.Index).Text
                yokchangEtc(52) = .Cells(Yokchang01.B1_1_T5.Row.Index, Yokchang01.B1_1_T5.Column.Index).Text
                yokchangEtc(53) = .Cells(Yokchang01.B1_1_T6.Row.Index, Yokchang01.B1_1_T6.Column.Index).Text

                ' Checks every entry except the marker before any database write. An early Exit
                ' Sub therefore leaves baselist untouched, keeps the form open and leaves
                ' changeSave at its previous value.
                For i = 1 To 53
                    ' Trim reduces a cell of spaces to an empty string, so whitespace-only text is
                    ' refused as well. Index 34, the B1_1_34 cell, is the one entry allowed to
                    ' stay blank; it is still written below, in that case as an empty bl_etc1.
                    If Trim(yokchangEtc(i)) = "" And i <> 34 Then  '단위 , 단계 제외 하고
                        Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                Next
            End With

            Dim alStr As String

            ' Records which template was chosen: code 'B1' with name 'B1Choice', the marker from
            ' index 0 in bl_etc1 and the title in bl_etc2. Option 2 writes the same bl_gubun,
            ' bl_code and bl_myung with its own marker, so whichever option is saved later is what
            ' this row holds whenever REPLACE matches an existing row on the table's unique key.
            alStr = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2)" & vbCrLf &
                $"              VALUES('CF', 'B1', 'B1Choice', '{SqlText(mUsrR.ID)}', '{yokchangEtc(0)}', '{SqlText(BTitle)}' ) "
            ' Every write in this handler goes through the same myCon connection and WSREC.DBDir
            ' argument, one My_EXECUTE call per statement.
            My_EXECUTE(myCon, alStr, WSREC.DBDir)

            alStr = Nothing
            ' Writes one row per numbered cell with bl_code built from the loop index. For
            ' example, i = 5 gives 'B1_1_5' holding the text read from the B1_1_5 cell, and all 47
            ' rows share bl_myung 'B1_1'.
            For i = 1 To 47    'B1_1_1~47
                alStr = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)" & vbCrLf &
                    $"                VALUES('CF', 'B1_1_{i}', 'B1_1', '{SqlText(mUsrR.ID)}', '{SqlText(yokchangEtc(i))}' ) "
                My_EXECUTE(myCon, alStr, WSREC.DBDir)
            Next

            ' tagCnt runs from 1 to 6 alongside i = 48 to 53, so i = 48 is stored as 'B1_1_T1' and
            ' i = 53 as 'B1_1_T6'. It must advance exactly once per pass to keep those pairs
            ' aligned.
            Dim tagCnt As Integer = 1
            For i = 48 To 53
                alStr = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) " & vbCrLf &
                    $"                VALUES('CF', 'B1_1_T{tagCnt}', 'B1_1', '{SqlText(mUsrR.ID)}', '{SqlText(yokchangEtc(i))}' ) "
                tagCnt += 1
                My_EXECUTE(myCon, alStr, WSREC.DBDir)
            Next
            ' The form is closed before the confirmation box appears, and changeSave becomes True
            ' only after all the writes and the message have run.
            Me.Close()
            Msg($"{BTitle} 항목이 저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
            changeSave = True
        ElseIf ChkB1Option2.Checked Then
            Dim yokchangEtc2() As String

            ' Called before any Yokchang02 cell position is read, for the same ordering reason as
            ' the option 1 call.
            GetYokchang02chgTag()

            With SprYokchang2.Sheets(0)
                ' Allocates 74 slots, 0 to 73: the marker at 0, B2_1_1 to B2_1_67 at indexes 1 to
                ' 67, and T1 to T6 at 68 to 73.
                ReDim Preserve yokchangEtc2(73)
                yokchangEtc2(0) = "2번"
                yokchangEtc2(1) = .Cells(Yokchang02.B2_1_1.Row.Index, Yokchang02.B2_1_1.Column.Index).Text   'B2_1_1~67, B2_1_T1~6
                yokchangEtc2(2) = .Cells(Yokchang02.B2_1_2.Row.Index, Yokchang02.B2_1_2.Column.Index).Text
                yokchangEtc2(3) = .Cells(Yokchang02.B2_1_3.Row.Index, Yokchang02.B2_1_3.Column.Index).Text
                yokchangEtc2(4) = .Cells(Yokchang02.B2_1_4.Row.Index, Yokchang02.B2_1_4.Column.Index).Text
                yokchangEtc2(5) = .Cells(Yokchang02.B2_1_5.Row.Index, Yokchang02.B2_1_5.Column.Index).Text
                yokchangEtc2(6) = .Cells(Yokchang02.B2_1_6.Row.Index, Yokchang02.B2_1_6.Column.Index).Text
                yokchangEtc2(7) = .Cells(Yokchang02.B2_1_7.Row.Index, Yokchang02.B2_1_7.Column.Index).Text
                yokchangEtc2(8) = .Cells(Yokchang02.B2_1_8.Row.Index, Yokchang02.B2_1_8.Column.Index).Text
                yokchangEtc2(9) = .Cells(Yokchang02.B2_1_9.Row.Index, Yokchang02.B2_1_9.Column.Index).Text
                yokchangEtc2(10) = .Cells(Yokchang02.B2_1_10.Row.Index, Yokchang02.B2_1_10.Column.Index).Text
                yokchangEtc2(11) = .Cells(Yokchang02.B2_1_11.Row.Index, Yokchang02.B2_1_11.Column.Index).Text
                yokchangEtc2(12) = .Cells(Yokchang02.B2_1_12.Row.Index, Yokchang02.B2_1_12.Column.Index).Text
                yokchangEtc2(13) = .Cells(Yokchang02.B2_1_13.Row.Index, Yokchang02.B2_1_13.Column.Index).Text
                yokchangEtc2(14) = .Cells(Yokchang02.B2_1_14.Row.Index, Yokchang02.B2_1_14.Column.Index).Text
                yokchangEtc2(15) = .Cells(Yokchang02.B2_1_15.Row.Index, Yokchang02.B2_1_15.Column.Index).Text
                yokchangEtc2(16) = .Cells(Yokchang02.B2_1_16.Row.Index, Yokchang02.B2_1_16.Column.Index).Text
                yokchangEtc2(17) = .Cells(Yokchang02.B2_1_17.Row.Index, Yokchang02.B2_1_17.Column.Index).Text
                yokchangEtc2(18) = .Cells(Yokchang02.B2_1_18.Row.Index, Yokchang02.B2_1_18.Column.Index).Text
                yokchangEtc2(19) = .Cells(Yokchang02.B2_1_19.Row.Index, Yokchang02.B2_1_19.Column.Index).Text
                yokchangEtc2(20) = .Cells(Yokchang02.B2_1_20.Row.Index, Yokchang02.B2_1_20.Column.Index).Text
                yokchangEtc2(21) = .Cells(Yokchang02.B2_1_21.Row.Index, Yokchang02.B2_1_21.Column.Index).Text
                yokchangEtc2(22) = .Cells(Yokchang02.B2_1_22.Row.Index, Yokchang02.B2_1_22.Column.Index).Text
                yokchangEtc2(23) = .Cells(Yokchang02.B2_1_23.Row.Index, Yokchang02.B2_1_23.Column.Index).Text
                yokchangEtc2(24) = .Cells(Yokchang02.B2_1_24.Row.Index, Yokchang02.B2_1_24.Column.Index).Text
                yokchangEtc2(25) = .Cells(Yokchang02.B2_1_25.Row.Index, Yokchang02.B2_1_25.Column.Index).Text
                yokchangEtc2(26) = .Cells(Yokchang02.B2_1_26.Row.Index, Yokchang02.B2_1_26.Column.Index).Text
                yokchangEtc2(27) = .Cells(Yokchang02.B2_1_27.Row.Index, Yokchang02.B2_1_27.Column.Index).Text
                yokchangEtc2(28) = .Cells(Yokchang02.B2_1_28.Row.Index, Yokchang02.B2_1_28.Column.Index).Text
                yokchangEtc2(29) = .Cells(Yokchang02.B2_1_29.Row.Index, Yokchang02.B2_1_29.Column.Index).Text
                yokchangEtc2(30) = .Cells(Yokchang02.B2_1_30.Row.Index, Yokchang02.B2_1_30.Column.Index).Text
                yokchangEtc2(31) = .Cells(Yokchang02.B2_1_31.Row.Index, Yokchang02.B2_1_31.Column.Index).Text
                yokchangEtc2(32) = .Cells(Yokchang02.B2_1_32.Row.Index, Yokchang02.B2_1_32.Column.Index).Text
                yokchangEtc2(33) = .Cells(Yokchang02.B2_1_33.Row.Index, Yokchang02.B2_1_33.Column.Index).Text
                yokchangEtc2(34) = .Cells(Yokchang02.B2_1_34.Row.Index, Yokchang02.B2_1_34.Column.Index).Text
                yokchangEtc2(35) = .Cells(Yokchang02.B2_1_35.Row.Index, Yokchang02.B2_1_35.Column.Index).Text
                yokchangEtc2(36) = .Cells(Yokchang02.B2_1_36.Row.Index, Yokchang02.B2_1_36.Column.Index).Text
                yokchangEtc2(37) = .Cells(Yokchang02.B2_1_37.Row.Index, Yokchang02.B2_1_37.Column.Index).Text
                yokchangEtc2(38) = .Cells(Yokchang02.B2_1_38.Row.Index, Yokchang02.B2_1_38.Column.Index).Text
                yokchangEtc2(39) = .Cells(Yokchang02.B2_1_39.Row.Index, Yokchang02.B2_1_39.Column.Index).Text
                yokchangEtc2(40) = .Cells(Yokchang02.B2_1_40.Row.Index, Yokchang02.B2_1_40.Column.Index).Text
                yokchangEtc2(41) = .Cells(Yokchang02.B2_1_41.Row.Index, Yokchang02.B2_1_41.Column.Index).Text
                yokchangEtc2(42) = .Cells(Yokchang02.B2_1_42.Row.Index, Yokchang02.B2_1_42.Column.Index).Text
                yokchangEtc2(43) = .Cells(Yokchang02.B2_1_43.Row.Index, Yokchang02.B2_1_43.Column.Index).Text
                yokchangEtc2(44) = .Cells(Yokchang02.B2_1_44.Row.Index, Yokchang02.B2_1_44.Column.Index).Text
                yokchangEtc2(45) = .Cells(Yokchang02.B2_1_45.Row.Index, Yokchang02.B2_1_45.Column.Index).Text
                yokchangEtc2(46) = .Cells(Yokchang02.B2_1_46.Row.Index, Yokchang02.B2_1_46.Column.Index).Text
                yokchangEtc2(47) = .Cells(Yokchang02.B2_1_47.Row.Index, Yokchang02.B2_1_47.Column.Index).Text
                yokchangEtc2(48) = .Cells(Yokchang02.B2_1_48.Row.Index, Yokchang02.B2_1_48.Column.Index).Text
                yokchangEtc2(49) = .Cells(Yokchang02.B2_1_49.Row.Index, Yokchang02.B2_1_49.Column.Index).Text
                yokchangEtc2(50) = .Cells(Yokchang02.B2_1_50.Row.Index, Yokchang02.B2_1_50.Column.Index).Text
                yokchangEtc2(51) = .Cells(Yokchang02.B2_1_51.Row.Index, Yokchang02.B2_1_51.Column.Index).Text
                yokchangEtc2(52) = .Cells(Yokchang02.B2_1_52.Row.Index, Yokchang02.B2_1_52.Column.Index).Text
                yokchangEtc2(53) = .Cells(Yokchang02.B2_1_53.Row.Index, Yokchang02.B2_1_53.Column.Index).Text
                yokchangEtc2(54) = .Cells(Yokchang02.B2_1_54.Row.Index, Yokchang02.B2_1_54.Column.Index).Text
                yokchangEtc2(55) = .Cells(Yokchang02.B2_1_55.Row.Index, Yokchang02.B2_1_55.Column.Index).Text
                yokchangEtc2(56) = .Cells(Yokchang02.B2_1_56.Row.Index, Yokchang02.B2_1_56.Column.Index).Text
                yokchangEtc2(57) = .Cells(Yokchang02.B2_1_57.Row.Index, Yokchang02.B2_1_57.Column.Index).Text
                yokchangEtc2(58) = .Cells(Yokchang02.B2_1_58.Row.Index, Yokchang02.B2_1_58.Column.Index).Text
                yokchangEtc2(59) = .Cells(Yokchang02.B2_1_59.Row.Index, Yokchang02.B2_1_59.Column.Index).Text
                yokchangEtc2(60) = .Cells(Yokchang02.B2_1_60.Row.Index, Yokchang02.B2_1_60.Column.Index).Text
                yokchangEtc2(61) = .Cells(Yokchang02.B2_1_61.Row.Index, Yokchang02.B2_1_61.Column.Index).Text
                yokchangEtc2(62) = .Cells(Yokchang02.B2_1_62.Row.Index, Yokchang02.B2_1_62.Column.Index).Text
                yokchangEtc2(63) = .Cells(Yokchang02.B2_1_63.Row.Index, Yokchang02.B2_1_63.Column.Index).Text
                yokchangEtc2(64) = .Cells(Yokchang02.B2_1_64.Row.Index, Yokchang02.B2_1_64.Column.Index).Text
                yokchangEtc2(65) = .Cells(Yokchang02.B2_1_65.Row.Index, Yokchang02.B2_1_65.Column.Index).Text
                yokchangEtc2(66) = .Cells(Yokchang02.B2_1_66.Row.Index, Yokchang02.B2_1_66.Column.Index).Text
                yokchangEtc2(67) = .Cells(Yokchang02.B2_1_67.Row.Index, Yokchang02.B2_1_67.Column.Index).Text
                yokchangEtc2(68) = .Cells(Yokchang02.B2_1_T1.Row.Index, Yokchang02.B2_1_T1.Column.Index).Text
                yokchangEtc2(69) = .Cells(Yokchang02.B2_1_T2.Row.Index, Yokchang02.B2_1_T2.Column.Index).Text
                yokchangEtc2(70) = .Cells(Yokchang02.B2_1_T3.Row.Index, Yokchang02.B2_1_T3.Column.Index).Text
                yokchangEtc2(71) = .Cells(Yokchang02.B2_1_T4.Row.Index, Yokchang02.B2_1_T4.Column.Index).Text
                yokchangEtc2(72) = .Cells(Yokchang02.B2_1_T5.Row.Index, Yokchang02.B2_1_T5.Column.Index).Text
                yokchangEtc2(73) = .Cells(Yokchang02.B2_1_T6.Row.Index, Yokchang02.B2_1_T6.Column.Index).Text

                ' The range covers all 73 read cells, so every cell of this template must be
                ' filled before anything is saved.
                For i = 1 To 73
                    ' Template 2 has no exempt cell. As in template 1, a cell holding only spaces
                    ' is refused like an empty one, and so is a cell with no text at all.
                    If Trim(yokchangEtc2(i)) = "" Then
                        Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                Next
            End With

            Dim alStr As String

            ' Writes the same choice row as option 1, code 'B1' with name 'B1Choice', but with the
            ' option 2 marker from index 0 in bl_etc1 and the current title in bl_etc2.
            alStr = "REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2) "
            alStr += $" VALUES('CF', 'B1', 'B1Choice', '{SqlText(mUsrR.ID)}', '{yokchangEtc2(0)}', '{SqlText(BTitle)}' ) "
            My_EXECUTE(myCon, alStr, WSREC.DBDir)

            alStr = Nothing
            ' For example, i = 67 writes bl_code 'B2_1_67' under bl_myung 'B2_1'. Because option 1
            ' uses the B1_1 codes, saving this option writes none of the option 1 cell rows, and
            ' those stay as they were.
            For i = 1 To 67    'B2_1_1~67
                alStr = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) " & vbCrLf &
                    $"                VALUES('CF', 'B2_1_{i}', 'B2_1', '{SqlText(mUsrR.ID)}', '{SqlText(yokchangEtc2(i))}' ) "
                My_EXECUTE(myCon, alStr, WSREC.DBDir)
            Next

            ' The offset here is 67: i = 68 is stored as 'B2_1_T1' and i = 73 as 'B2_1_T6', with
            ' tagCnt advancing once per pass.
            Dim tagCnt As Integer = 1
            For i = 68 To 73
                alStr = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) " & vbCrLf &
                    $"                VALUES('CF', 'B2_1_T{tagCnt}', 'B2_1', '{SqlText(mUsrR.ID)}', '{SqlText(yokchangEtc2(i))}' ) "
                tagCnt += 1
                My_EXECUTE(myCon, alStr, WSREC.DBDir)
            Next
            ' Same close, message and flag order as option 1, so changeSave is True only once this
            ' whole branch has run.
            Me.Close()
            Msg($"{BTitle} 항목이 저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
            changeSave = True
        Else
            Msg("서식을 선택한 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
            changeSave = False
        End If


    End Sub


End Class
