Imports calviNo.modCommonForm
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the 42 CDR text cells as baselist rows in group 'F1' under the current user's ID, but
    ''' only once every one of those cells holds non-blank text; after the writes it closes the
    ''' form, shows a confirmation and sets changeSave.
    ''' </summary>
    Private Sub btnF1save_Click(sender As Object, e As EventArgs) Handles btnF1save.Click
        ' VB array bounds are inclusive, so wData(42) gives 43 slots, indices 0 to 42; the cell
        ' reads below fill indices 0 to 41.
        Dim wData(42) As String
        Dim strSql As String

        '입력이 안된 부분이 있을 경우 알림
        GetCDRChgTag()

        With CdrChangeSpread.Sheets(0)
            ' CDRcellChg.F1_1 supplies only a location here: its row and column indexes fetch the
            ' cell from the first sheet of CdrChangeSpread, and slot n takes the text of the cell
            ' that F1_(n+1) points to.
            wData(0) = .Cells(CDRcellChg.F1_1.Row.Index, CDRcellChg.F1_1.Column.Index).Text
            wData(1) = .Cells(CDRcellChg.F1_2.Row.Index, CDRcellChg.F1_2.Column.Index).Text
            wData(2) = .Cells(CDRcellChg.F1_3.Row.Index, CDRcellChg.F1_3.Column.Index).Text
            wData(3) = .Cells(CDRcellChg.F1_4.Row.Index, CDRcellChg.F1_4.Column.Index).Text
            wData(4) = .Cells(CDRcellChg.F1_5.Row.Index, CDRcellChg.F1_5.Column.Index).Text
            wData(5) = .Cells(CDRcellChg.F1_6.Row.Index, CDRcellChg.F1_6.Column.Index).Text
            wData(6) = .Cells(CDRcellChg.F1_7.Row.Index, CDRcellChg.F1_7.Column.Index).Text
            wData(7) = .Cells(CDRcellChg.F1_8.Row.Index, CDRcellChg.F1_8.Column.Index).Text
            wData(8) = .Cells(CDRcellChg.F1_9.Row.Index, CDRcellChg.F1_9.Column.Index).Text
            wData(9) = .Cells(CDRcellChg.F1_10.Row.Index, CDRcellChg.F1_10.Column.Index).Text
            wData(10) = .Cells(CDRcellChg.F1_11.Row.Index, CDRcellChg.F1_11.Column.Index).Text
            wData(11) = .Cells(CDRcellChg.F1_12.Row.Index, CDRcellChg.F1_12.Column.Index).Text
            wData(12) = .Cells(CDRcellChg.F1_13.Row.Index, CDRcellChg.F1_13.Column.Index).Text
            wData(13) = .Cells(CDRcellChg.F1_14.Row.Index, CDRcellChg.F1_14.Column.Index).Text
            wData(14) = .Cells(CDRcellChg.F1_15.Row.Index, CDRcellChg.F1_15.Column.Index).Text
            wData(15) = .Cells(CDRcellChg.F1_16.Row.Index, CDRcellChg.F1_16.Column.Index).Text
            wData(16) = .Cells(CDRcellChg.F1_17.Row.Index, CDRcellChg.F1_17.Column.Index).Text
            wData(17) = .Cells(CDRcellChg.F1_18.Row.Index, CDRcellChg.F1_18.Column.Index).Text
            wData(18) = .Cells(CDRcellChg.F1_19.Row.Index, CDRcellChg.F1_19.Column.Index).Text
            wData(19) = .Cells(CDRcellChg.F1_20.Row.Index, CDRcellChg.F1_20.Column.Index).Text
            wData(20) = .Cells(CDRcellChg.F1_21.Row.Index, CDRcellChg.F1_21.Column.Index).Text
            wData(21) = .Cells(CDRcellChg.F1_22.Row.Index, CDRcellChg.F1_22.Column.Index).Text
            wData(22) = .Cells(CDRcellChg.F1_23.Row.Index, CDRcellChg.F1_23.Column.Index).Text
            wData(23) = .Cells(CDRcellChg.F1_24.Row.Index, CDRcellChg.F1_24.Column.Index).Text
            wData(24) = .Cells(CDRcellChg.F1_25.Row.Index, CDRcellChg.F1_25.Column.Index).Text
            wData(25) = .Cells(CDRcellChg.F1_26.Row.Index, CDRcellChg.F1_26.Column.Index).Text
            wData(26) = .Cells(CDRcellChg.F1_27.Row.Index, CDRcellChg.F1_27.Column.Index).Text
            wData(27) = .Cells(CDRcellChg.F1_28.Row.Index, CDRcellChg.F1_28.Column.Index).Text
            wData(28) = .Cells(CDRcellChg.F1_29.Row.Index, CDRcellChg.F1_29.Column.Index).Text
            wData(29) = .Cells(CDRcellChg.F1_30.Row.Index, CDRcellChg.F1_30.Column.Index).Text
            wData(30) = .Cells(CDRcellChg.F1_31.Row.Index, CDRcellChg.F1_31.Column.Index).Text
            wData(31) = .Cells(CDRcellChg.F1_32.Row.Index, CDRcellChg.F1_32.Column.Index).Text
            wData(32) = .Cells(CDRcellChg.F1_33.Row.Index, CDRcellChg.F1_33.Column.Index).Text
            wData(33) = .Cells(CDRcellChg.F1_34.Row.Index, CDRcellChg.F1_34.Column.Index).Text
            wData(34) = .Cells(CDRcellChg.F1_35.Row.Index, CDRcellChg.F1_35.Column.Index).Text
            wData(35) = .Cells(CDRcellChg.F1_36.Row.Index, CDRcellChg.F1_36.Column.Index).Text
            wData(36) = .Cells(CDRcellChg.F1_37.Row.Index, CDRcellChg.F1_37.Column.Index).Text
            wData(37) = .Cells(CDRcellChg.F1_38.Row.Index, CDRcellChg.F1_38.Column.Index).Text
            wData(38) = .Cells(CDRcellChg.F1_39.Row.Index, CDRcellChg.F1_39.Column.Index).Text
            wData(39) = .Cells(CDRcellChg.F1_40.Row.Index, CDRcellChg.F1_40.Column.Index).Text
            wData(40) = .Cells(CDRcellChg.F1_41.Row.Index, CDRcellChg.F1_41.Column.Index).Text
            wData(41) = .Cells(CDRcellChg.F1_42.Row.Index, CDRcellChg.F1_42.Column.Index).Text

            ' The check covers the 42 filled slots before any SQL runs, so a single blank cell
            ' leaves the database untouched and the form open.
            For nCnt As Integer = 0 To 41
                ' Trim removes leading and trailing spaces first, so a cell holding only spaces
                ' counts as blank; for example "   " trims to "" and stops the save.
                If Trim(wData(nCnt)) = "" Then
                    Call modCommon.Msg("입력이 안된 부분이 있습니다. 텍스트 입력을 완료하고 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Next
        End With

        ' Runs for nRow 0 through 42, one statement per index, and builds bl_code from the raw
        ' index: nRow = 5 writes code 'F1_5' with the text from wData(5).
        For nRow As Integer = 0 To 42
            ' REPLACE INTO inserts a row, or, where an existing row has the same primary or unique
            ' key, deletes that row and inserts the new one, so saving again overwrites instead of
            ' duplicating as long as the table is keyed on these columns. String.Format places the
            ' values straight into the SQL text, with the cell text first passed through
            ' GetStrNew.
            strSql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
              VALUES( 'CF', 'F1_{0}', 'F1', '{1}', '{2}') ", nRow, mUsrR.ID, GetStrNew(wData(nRow), 0))
            ' Each statement is a separate call with no enclosing transaction in this method, so
            ' an exception partway through leaves the earlier rows written and skips the close,
            ' message and flag below.
            Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
        Next

        ' Close is requested before the confirmation, and the remaining lines of this handler
        ' still run after it.
        Me.Close()
        modCommon.Msg("CDR 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")
        ' This line is reached only when every statement ran without throwing, so True here means
        ' the whole write loop finished.
        changeSave = True

    End Sub

    ''' <summary>
    ''' Saves the 29 cells listed in JJDcellChg.G1, which are split across two spreadsheets, as
    ''' baselist rows in group 'G1'; unlike the F1 save it has no blank check, so empty cells are
    ''' written as well.
    ''' </summary>
    Private Sub btnG1save_Click(sender As Object, e As EventArgs) Handles btnG1save.Click
        ' 29 slots, indices 0 to 28, one per G1 entry.
        Dim wData(28) As String
        Dim strSql As String

        ' Called before JJDcellChg.G1 is read below.
        GetJJDChgTag()

        With JjdSpread1.Sheets(0)

            ' Indices 0 to 23 come from the first sheet of JjdSpread1; CellX receives the sheet
            ' explicitly, so the surrounding With block plays no part in the lookup.
            For nRow As Integer = 0 To 23
                wData(nRow) = modComSpread.CellX(JjdSpread1.Sheets(0), JJDcellChg.G1(nRow).Row.Index, JJDcellChg.G1(nRow).Column.Index).Text
            Next
        End With

        With JjdSpread2.Sheets(0)

            ' Indices 24 to 28 come from JjdSpread2 instead, so G1 entries from 24 onward must
            ' name cells on that sheet, and the G1 array needs at least 29 entries or this loop
            ' goes out of range.
            For nRow As Integer = 24 To 28
                wData(nRow) = modComSpread.CellX(JjdSpread2.Sheets(0), JJDcellChg.G1(nRow).Row.Index, JJDcellChg.G1(nRow).Column.Index).Text
            Next
        End With

        ' Writes all 29 slots whatever their content, one My_EXECUTE call each, with the same
        ' REPLACE INTO overwrite behaviour as the F1 save.
        For nRow As Integer = 0 To 28
            ' Codes here are one-based: nRow = 0 writes 'G1_1' and nRow = 28 writes 'G1_29'.
            strSql = String.Format(" REPLACE INTO baselist(bl_gubun, bl_code, bl_myung, bl_user, bl_etc1)
             VALUES( 'CF', 'G1_{0}', 'G1', '{1}', '{2}') ", nRow + 1, mUsrR.ID, GetStrNew(wData(nRow), 0))
            Call My_EXECUTE(myCon, strSql, WSREC.DBDir)
        Next

        ' The close, confirmation and changeSave flag follow the same order as in the F1 save, and
        ' are skipped if any statement throws.
        Me.Close()
        modCommon.Msg("중증도 판정도구 항목이 저장되었습니다!!", MessageBoxButtons.OK, 1, "")
        changeSave = True

    End Sub

    ''' <summary>
    ''' Resolves the 21 cells tagged A1_1_1 to A1_1_21 on the first sheet of sprNS01 and keeps each
    ''' one as a field of NSdanger01, so other code can reach a cell by name instead of by fixed row
    ''' and column numbers.
    ''' </summary>
    Public Sub GetNSdanger01chgTag()
        With sprNS01.Sheets(0)
            ' Passing Nothing as the starting cell makes the search begin at the start of the
            ' sheet and return the first cell carrying the tag. In every assignment here the tag
            ' string equals the field name, so a new field needs a cell with the identical tag in
            ' the sheet layout.
            NSdanger01.A1_1_1 = .GetCellFromTag(Nothing, "A1_1_1")
            NSdanger01.A1_1_2 = .GetCellFromTag(Nothing, "A1_1_2")
            NSdanger01.A1_1_3 = .GetCellFromTag(Nothing, "A1_1_3")
            NSdanger01.A1_1_4 = .GetCellFromTag(Nothing, "A1_1_4")
            NSdanger01.A1_1_5 = .GetCellFromTag(Nothing, "A1_1_5")
            NSdanger01.A1_1_6 = .GetCellFromTag(Nothing, "A1_1_6")
            NSdanger01.A1_1_7 = .GetCellFromTag(Nothing, "A1_1_7")
            NSdanger01.A1_1_8 = .GetCellFromTag(Nothing, "A1_1_8")
            NSdanger01.A1_1_9 = .GetCellFromTag(Nothing, "A1_1_9")
            NSdanger01.A1_1_10 = .GetCellFromTag(Nothing, "A1_1_10")

            NSdanger01.A1_1_11 = .GetCellFromTag(Nothing, "A1_1_11")
            NSdanger01.A1_1_12 = .GetCellFromTag(Nothing, "A1_1_12")
            NSdanger01.A1_1_13 = .GetCellFromTag(Nothing, "A1_1_13")
            NSdanger01.A1_1_14 = .GetCellFromTag(Nothing, "A1_1_14")
            NSdanger01.A1_1_15 = .GetCellFromTag(Nothing, "A1_1_15")
            NSdanger01.A1_1_16 = .GetCellFromTag(Nothing, "A1_1_16")
            NSdanger01.A1_1_17 = .GetCellFromTag(Nothing, "A1_1_17")
            NSdanger01.A1_1_18 = .GetCellFromTag(Nothing, "A1_1_18")
            NSdanger01.A1_1_19 = .GetCellFromTag(Nothing, "A1_1_19")
            NSdanger01.A1_1_20 = .GetCellFromTag(Nothing, "A1_1_20")

            ' The fields store the Cell objects that are returned, not their text, so code that
            ' reads through them later sees the sheet's contents at that time.
            NSdanger01.A1_1_21 = .GetCellFromTag(Nothing, "A1_1_21")
        End With
    End Sub

    ''' <summary>
    ''' Applies the same tag-to-field resolution to sprNS02, filling the 49 NSdanger02 fields A1_2_1
    ''' to A1_2_49; the A1_2 prefix keeps these tags apart from the A1_1 set above.
    ''' </summary>
    Public Sub GetNSdanger02chgTag()

        With sprNS02.Sheets(0)
            NSdanger02.A1_2_1 = .GetCellFromTag(Nothing, "A1_2_1")
            NSdanger02.A1_2_2 = .GetCellFromTag(Nothing, "A1_2_2")
            NSdanger02.A1_2_3 = .GetCellFromTag(Nothing, "A1_2_3")
            NSdanger02.A1_2_4 = .GetCellFromTag(Nothing, "A1_2_4")
            NSdanger02.A1_2_5 = .GetCellFromTag(Nothing, "A1_2_5")
            NSdanger02.A1_2_6 = .GetCellFromTag(Nothing, "A1_2_6")
            NSdanger02.A1_2_7 = .GetCellFromTag(Nothing, "A1_2_7")
            NSdanger02.A1_2_8 = .GetCellFromTag(Nothing, "A1_2_8")
            NSdanger02.A1_2_9 = .GetCellFromTag(Nothing, "A1_2_9")
            NSdanger02.A1_2_10 = .GetCellFromTag(Nothing, "A1_2_10")

            NSdanger02.A1_2_11 = .GetCellFromTag(Nothing, "A1_2_11")
            NSdanger02.A1_2_12 = .GetCellFromTag(Nothing, "A1_2_12")
            NSdanger02.A1_2_13 = .GetCellFromTag(Nothing, "A1_2_13")
            NSdanger02.A1_2_14 = .GetCellFromTag(Nothing, "A1_2_14")
            NSdanger02.A1_2_15 = .GetCellFromTag(Nothing, "A1_2_15")
            NSdanger02.A1_2_16 = .GetCellFromTag(Nothing, "A1_2_16")
            NSdanger02.A1_2_17 = .GetCellFromTag(Nothing, "A1_2_17")
            NSdanger02.A1_2_18 = .GetCellFromTag(Nothing, "A1_2_18")
            NSdanger02.A1_2_19 = .GetCellFromTag(Nothing, "A1_2_19")
            NSdanger02.A1_2_20 = .GetCellFromTag(Nothing, "A1_2_20")

            NSdanger02.A1_2_21 = .GetCellFromTag(Nothing, "A1_2_21")
            NSdanger02.A1_2_22 = .GetCellFromTag(Nothing, "A1_2_22")
            NSdanger02.A1_2_23 = .GetCellFromTag(Nothing, "A1_2_23")
            NSdanger02.A1_2_24 = .GetCellFromTag(Nothing, "A1_2_24")
            NSdanger02.A1_2_25 = .GetCellFromTag(Nothing, "A1_2_25")
            NSdanger02.A1_2_26 = .GetCellFromTag(Nothing, "A1_2_26")
            NSdanger02.A1_2_27 = .GetCellFromTag(Nothing, "A1_2_27")
            NSdanger02.A1_2_28 = .GetCellFromTag(Nothing, "A1_2_28")
            NSdanger02.A1_2_29 = .GetCellFromTag(Nothing, "A1_2_29")
            NSdanger02.A1_2_30 = .GetCellFromTag(Nothing, "A1_2_30")

            NSdanger02.A1_2_31 = .GetCellFromTag(Nothing, "A1_2_31")
            NSdanger02.A1_2_32 = .GetCellFromTag(Nothing, "A1_2_32")
            NSdanger02.A1_2_33 = .GetCellFromTag(Nothing, "A1_2_33")
            NSdanger02.A1_2_34 = .GetCellFromTag(Nothing, "A1_2_34")
            NSdanger02.A1_2_35 = .GetCellFromTag(Nothing, "A1_2_35")
            NSdanger02.A1_2_36 = .GetCellFromTag(Nothing, "A1_2_36")
            NSdanger02.A1_2_37 = .GetCellFromTag(Nothing, "A1_2_37")
            NSdanger02.A1_2_38 = .GetCellFromTag(Nothing, "A1_2_38")
            NSdanger02.A1_2_39 = .GetCellFromTag(Nothing, "A1_2_39")
            NSdanger02.A1_2_40 = .GetCellFromTag(Nothing, "A1_2_40")

            NSdanger02.A1_2_41 = .GetCellFromTag(Nothing, "A1_2_41")
            NSdanger02.A1_2_42 = .GetCellFromTag(Nothing, "A1_2_42")
            NSdanger02.A1_2_43 = .GetCellFromTag(Nothing, "A1_2_43")
            NSdanger02.A1_2_44 = .GetCellFromTag(Nothing, "A1_2_44")
            NSdanger02.A1_2_45 = .GetCellFromTag(Nothing, "A1_2_45")
            NSdanger02.A1_2_46 = .GetCellFromTag(Nothing, "A1_2_46")
            NSdanger02.A1_2_47 = .GetCellFromTag(Nothing, "A1_2_47")
            NSdanger02.A1_2_48 = .GetCellFromTag(Nothing, "A1_2_48")
            ' The list ends at 49, so a tag on the sheet numbered beyond that is never resolved
            ' into a field.
            NSdanger02.A1_2_49 = .GetCellFromTag(Nothing, "A1_2_49")

        End With
    End Sub

    ''' <summary>
    ''' Resolves cells on SprYokchang into Yokchang01: six tags B1_1_T1 to B1_1_T6 first, then the
    ''' 47 numbered tags B1_1_1 to B1_1_47, 53 in all.
    ''' </summary>
    Public Sub GetYokchang01chgTag()

        With SprYokchang.Sheets(0)
            ' The T-numbered tags form a separate series from the plain numbered ones, so B1_1_T1
            ' and B1_1_1 name different cells and different fields.
            Yokchang01.B1_1_T1 = .GetCellFromTag(Nothing, "B1_1_T1")
            Yokchang01.B1_1_T2 = .GetCellFromTag(Nothing, "B1_1_T2")
            Yokchang01.B1_1_T3 = .GetCellFromTag(Nothing, "B1_1_T3")
            Yokchang01.B1_1_T4 = .GetCellFromTag(Nothing, "B1_1_T4")
            Yokchang01.B1_1_T5 = .GetCellFromTag(Nothing, "B1_1_T5")
            Yokchang01.B1_1_T6 = .GetCellFromTag(Nothing, "B1_1_T6")
            Yokchang01.B1_1_1 = .GetCellFromTag(Nothing, "B1_1_1")
            Yokchang01.B1_1_2 = .GetCellFromTag(Nothing, "B1_1_2")
            Yokchang01.B1_1_3 = .GetCellFromTag(Nothing, "B1_1_3")
            Yokchang01.B1_1_4 = .GetCellFromTag(Nothing, "B1_1_4")
            Yokchang01.B1_1_5 = .GetCellFromTag(Nothing, "B1_1_5")
            Yokchang01.B1_1_6 = .GetCellFromTag(Nothing, "B1_1_6")
            Yokchang01.B1_1_7 = .GetCellFromTag(Nothing, "B1_1_7")
            Yokchang01.B1_1_8 = .GetCellFromTag(Nothing, "B1_1_8")
            Yokchang01.B1_1_9 = .GetCellFromTag(Nothing, "B1_1_9")
            Yokchang01.B1_1_10 = .GetCellFromTag(Nothing, "B1_1_10")
            Yokchang01.B1_1_11 = .GetCellFromTag(Nothing, "B1_1_11")
            Yokchang01.B1_1_12 = .GetCellFromTag(Nothing, "B1_1_12")
            Yokchang01.B1_1_13 = .GetCellFromTag(Nothing, "B1_1_13")
            Yokchang01.B1_1_14 = .GetCellFromTag(Nothing, "B1_1_14")
            Yokchang01.B1_1_15 = .GetCellFromTag(Nothing, "B1_1_15")
            Yokchang01.B1_1_16 = .GetCellFromTag(Nothing, "B1_1_16")
            Yokchang01.B1_1_17 = .GetCellFromTag(Nothing, "B1_1_17")
            Yokchang01.B1_1_18 = .GetCellFromTag(Nothing, "B1_1_18")
            Yokchang01.B1_1_19 = .GetCellFromTag(Nothing, "B1_1_19")
            Yokchang01.B1_1_20 = .GetCellFromTag(Nothing, "B1_1_20")
            Yokchang01.B1_1_21 = .GetCellFromTag(Nothing, "B1_1_21")
            Yokchang01.B1_1_22 = .GetCellFromTag(Nothing, "B1_1_22")
            Yokchang01.B1_1_23 = .GetCellFromTag(Nothing, "B1_1_23")
            Yokchang01.B1_1_24 = .GetCellFromTag(Nothing, "B1_1_24")
            Yokchang01.B1_1_25 = .GetCellFromTag(Nothing, "B1_1_25")
            Yokchang01.B1_1_26 = .GetCellFromTag(Nothing, "B1_1_26")
            Yokchang01.B1_1_27 = .GetCellFromTag(Nothing, "B1_1_27")
            Yokchang01.B1_1_28 = .GetCellFromTag(Nothing, "B1_1_28")
            Yokchang01.B1_1_29 = .GetCellFromTag(Nothing, "B1_1_29")
            Yokchang01.B1_1_30 = .GetCellFromTag(Nothing, "B1_1_30")
            Yokchang01.B1_1_31 = .GetCellFromTag(Nothing, "B1_1_31")
            Yokchang01.B1_1_32 = .GetCellFromTag(Nothing, "B1_1_32")
            Yokchang01.B1_1_33 = .GetCellFromTag(Nothing, "B1_1_33")
            Yokchang01.B1_1_34 = .GetCellFromTag(Nothing, "B1_1_34")
            Yokchang01.B1_1_35 = .GetCellFromTag(Nothing, "B1_1_35")
            Yokchang01.B1_1_36 = .GetCellFromTag(Nothing, "B1_1_36")
            Yokchang01.B1_1_37 = .GetCellFromTag(Nothing, "B1_1_37")
            Yokchang01.B1_1_38 = .GetCellFromTag(Nothing, "B1_1_38")
            Yokchang01.B1_1_39 = .GetCellFromTag(Nothing, "B1_1_39")
            Yokchang01.B1_1_40 = .GetCellFromTag(Nothing, "B1_1_40")
            Yokchang01.B1_1_41 = .GetCellFromTag(Nothing, "B1_1_41")
            Yokchang01.B1_1_42 = .GetCellFromTag(Nothing, "B1_1_42")
            Yokchang01.B1_1_43 = .GetCellFromTag(Nothing, "B1_1_43")
            Yokchang01.B1_1_44 = .GetCellFromTag(Nothing, "B1_1_44")
            Yokchang01.B1_1_45 = .GetCellFromTag(Nothing, "B1_1_45")
            Yokchang01.B1_1_46 = .GetCellFromTag(Nothing, "B1_1_46")
            Yokchang01.B1_1_47 = .GetCellFromTag(Nothing, "B1_1_47")

        End With
    End Sub
End Class
