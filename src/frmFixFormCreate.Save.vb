' Saves a fixed-form definition, taken from the form's controls and the first grid sheet, into the
' makefixform table as one row per grid row, and loads a stored definition back into those
' controls. FormSave checks the inputs and calls Saves with no code, so a new code is generated.
' FormModiFy deletes the rows of the selected code through
' clsFixFormController.Query.SetFormDelete and then calls Saves with that same code, so the rows
' are rewritten. The selector cmbPsSearch is read as "name / code": FormModiFy, TableToSpr and
' btnPreview_Click split it on " / " and use element 1 as the code. PeriodChk derives the period
' text that Saves stores and that the preview receives.
Imports DevExpress.XtraEditors
Imports FarPoint.Excel
Imports FarPoint.Win.Spread
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports calviNo.modCommonForm

Partial Public Class frmFixFormCreate
    Inherits System.Windows.Forms.Form

#Region "작업 Sub"

    ''' <summary>
    ''' Escapes a value so it can sit inside the single quotes of the SQL text that Saves builds.
    ''' Nothing is treated as an empty string.
    ''' </summary>
    Private Function SqlStr(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' An empty FCode means a new form, and a code "P" plus a number is generated. A non-empty
    ''' FCode is written as given, which FormModiFy uses after deleting the old rows.
    ''' </summary>
    Private Sub Saves(Optional FCode As String = "")

        Dim o As New MffModel
        Dim num As Integer
        Dim strSql As String
        Dim cDt As DataTable

        If FCode = "" Then
            If Not pelnodexModCommon.modCommon.TableExist(myCon, "", WSREC.DbDir, "makefixform", False) Then
                TableCreate(myCon, "", WSREC.DbDir, "makefixform")
                o.Code = "P1"
            Else
                ' The numeric suffix is cast to signed before sorting so that P10 ranks above P9,
                ' which text ordering would not do. For P2, P9 and P10 this returns P10.
                strSql = " SELECT mff_code FROM makefixform order by cast(mid(mff_code, 2) as signed) desc limit 1"
                cDt = My_SELECT(myCon, strSql, WSREC.DbDir)

                If Not cDt.Rows.Count = 0 Then
                    ' Mid(..., 2) drops the leading "P". For "P10" this gives 10, so the new code
                    ' is "P11".
                    num = Mid(cDt.Rows(0).Item("mff_code"), 2)
                    o.Code = "P" & Val(num) + 1
                Else
                    o.Code = "P1"
                End If
            End If
        Else
            o.Code = FCode
        End If

        o.FormName = txtSsName.Text

        ' Type codes are D for chkTime01 (sub-code Y/N from chkTimeInput), T for chkTime02 (the
        ' interval as sub-code), O for chkTime03, and M otherwise (sub-code from chkTimeInput2).
        ' TableToSpr maps these codes back to the same checkboxes.
        If chkTime01.Checked = True Then
            o.TypeCode = "D"

            If chkTimeInput.Checked = True Then
                o.TypeSebucode = "Y"
            Else
                o.TypeSebucode = "N"
            End If
        ElseIf chkTime02.Checked = True Then
            o.TypeCode = "T"
            o.TypeSebucode = cmbTIntervalTime.SelectedItem
        ElseIf chkTime03.Checked = True Then
            o.TypeCode = "O"
            o.TypeSebucode = "N"
        Else
            o.TypeCode = "M"
            If chkTimeInput2.Checked = True Then
                o.TypeSebucode = "Y"
            Else
                o.TypeSebucode = "N"
            End If
        End If

        ' Gubun "0" marks the form as not in use. TableToSpr unchecks chkNoUse only for "1".
        If chkNoUse.Checked = True Then
            o.Gubun = "0"
        Else
            o.Gubun = "1"
        End If

        o.Period = PeriodChk()

        If chkTimeChoice1.Checked Then
            o.TimeChoice = ""
        Else
            If chkTimeChoice2.Checked Then
                ' Joins the list items with ", " between them and nothing after the last one.
                ' Items 08, 12, 16 give "08, 12, 16", and a single item is stored alone.
                ' TableToSpr splits mff_etc1 on the same ", " to rebuild the list.
                For i = 0 To lbc_TimeChoice.Items.Count - 1
                    If i = lbc_TimeChoice.Items.Count - 1 Then
                        o.TimeChoice += lbc_TimeChoice.Items.Item(i)
                    Else
                        If i > 0 And i <> lbc_TimeChoice.Items.Count - 1 Then
                            o.TimeChoice += lbc_TimeChoice.Items.Item(i) & ", "
                        ElseIf i = 0 Then
                            If lbc_TimeChoice.Items.Count - 1 = 0 Then
                                o.TimeChoice += lbc_TimeChoice.Items.Item(i)
                            Else
                                o.TimeChoice += lbc_TimeChoice.Items.Item(i) & ", "
                            End If
                        End If
                    End If
                Next
            End If
        End If


        Dim sv As FarPoint.Win.Spread.SheetView = spr.Sheets(0)

        Dim dlCode() As String
        Dim dlNum() As String

        ' Three slots per grid row, one each for columns 2, 3 and 4 (big, mid, small), filled in
        ' row order, so row i uses slots 3i, 3i+1 and 3i+2.
        ReDim Preserve dlCode(3 * sv.RowCount - 1)
        ReDim Preserve dlNum(3 * sv.RowCount - 1)

        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim l As Integer = 0
        Dim wIdx As Integer
        Dim rIdx As Integer


        Dim NotEx As Boolean
        Dim HasEx As Boolean

        ' CellSu is 1 when no row has a 중항목, 2 when some row has one but no such row also has a
        ' 소항목, and 3 as soon as a row has both. A 소항목 is only checked on rows that have a 중항목.
        For tr = 0 To sv.RowCount - 1
            If CellX(sv, tr, "중항목").Value <> "" Then
                NotEx = True
                If CellX(sv, tr, "소항목").Value <> "" Then
                    HasEx = True
                    Exit For
                End If
            End If
        Next

        If NotEx Then
            If HasEx Then
                o.CellSu = 3
            Else
                o.CellSu = 2
            End If
        Else
            o.CellSu = 1
        End If

        ' A non-empty column 2 adds one to j and resets l and k. A non-empty column 3 adds one to
        ' l and resets k. A non-empty column 4 adds one to k. An empty cell records the current
        ' counter with an empty code. Rows (A,a,x), (,,y), (,b,) give big numbers 1,1,1, mid
        ' numbers 1,1,2 and small numbers 1,2,0.
        For i = 0 To sv.RowCount - 1
            For tc = 2 To 4

                If CellX(sv, i, tc).Value <> "" Then

                    If tc = 2 Then
                        j = j + 1
                        dlNum(wIdx) = j
                        dlCode(wIdx) = CellX(sv, i, tc).Value

                        l = 0
                        k = 0
                    ElseIf tc = 3 Then
                        l = l + 1
                        dlNum(wIdx) = l
                        dlCode(wIdx) = CellX(sv, i, tc).Value

                        k = 0
                    ElseIf tc = 4 Then
                        k = k + 1
                        dlNum(wIdx) = k
                        dlCode(wIdx) = CellX(sv, i, tc).Value
                    End If
                Else
                    If tc = 2 Then
                        dlNum(wIdx) = j
                        dlCode(wIdx) = CellX(sv, i, tc).Value
                    ElseIf tc = 3 Then
                        dlNum(wIdx) = l
                        dlCode(wIdx) = CellX(sv, i, tc).Value
                    ElseIf tc = 4 Then
                        dlNum(wIdx) = k
                        dlCode(wIdx) = CellX(sv, i, tc).Value
                    End If
                End If
                wIdx = wIdx + 1
            Next

            ' o is reused for every row, so a cell-type text that matches none of these cases
            ' leaves the previous row's CellType in place.
            Select Case CellX(sv, i, "셀타입").Value
                Case "체크박스"
                    o.CellType = "chk"
                Case "텍스트박스"
                    o.CellType = "txt"
                Case "콤보박스"
                    o.CellType = "cmb"
            End Select

            If CellX(sv, i, "전체제외").Value = True Then
                o.ChkExcept = "Y"
            Else
                o.ChkExcept = "N"
            End If


            ' Colours are stored as "R,G,B" text, which TableToSpr turns back into a colour with
            ' ColorFromArgb_Str.
            Dim bc As System.Drawing.Color = CellX(sv, i, "배경색").Value
            Dim fc As System.Drawing.Color = CellX(sv, i, "폰트색").Value

            o.BackColor = bc.R & "," & bc.G & "," & bc.B
            o.FontColor = fc.R & "," & fc.G & "," & fc.B

            ' A black background, which is also what an empty colour's zero components produce, is
            ' stored as white.
            If o.BackColor = "0,0,0" Then
                o.BackColor = "255,255,255"
            End If

            o.User = mUsrR.ID
            ' A timestamp to the minute, twelve digits long.
            o.Madedate = Date.Now.ToString("yyyyMMddHHmm")

            o.ComboList = CellX(sv, i, "콤보").Value

            ' One INSERT per grid row. mff_num is the 1-based position of the row in the grid.
            strSql = $" INSERT INTO makefixform (mff_code, mff_typecode, mff_typesebucode, mff_num, mff_name,
                         mff_bigcode, mff_bigname, mff_midcode, mff_midname, mff_smlcode, mff_smlname, mff_sayonggubun,
                         mff_user, mff_madedate, mff_cell, mff_celltype, mff_period, mff_combolist, mff_backcolor, mff_fontcolor, mff_chkexcept, mff_etc1 )
                         VALUES (
                        '{SqlStr(o.Code)}', '{o.TypeCode}', '{o.TypeSebucode}', '{i + 1}', '{SqlStr(o.FormName)}', "

            'big Gubun
            If dlCode(rIdx) <> "" Then
                ' The nested branches always append exactly three number/text pairs for each row,
                ' for the big, mid and small slots in that order. Each branch advances rIdx once
                ' per slot, so rIdx stays three per row, in step with wIdx. The counter goes into
                ' the *code column and the cell text into the *name column. An empty slot writes
                ' '' for both.
                strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}', "
                rIdx += 1

                'Mid Gubun
                If dlCode(rIdx) <> "" Then
                    strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}', "
                    rIdx += 1

                    'Sml Gubun
                    If dlCode(rIdx) <> "" Then
                        strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}', "
                        rIdx += 1
                    Else
                        strSql += $" '', '', "
                        rIdx += 1
                    End If
                Else
                    'Mid 값이 없다면
                    strSql += $" '', '', "
                    rIdx += 1

                    'Sml Gubun
                    If dlCode(rIdx) <> "" Then
                        strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}', "
                        rIdx += 1
                    Else
                        strSql += $" '', ''," '마지막에 , 넣기
                        rIdx += 1
                    End If
                End If
            Else
                'big 값이 없다면
                strSql += $" '', '', "
                rIdx += 1

                'Mid
                If dlCode(rIdx) <> "" Then
                    strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}',"
                    rIdx += 1

                    'Sml Gubun
                    If dlCode(rIdx) <> "" Then
                        strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}',"
                        rIdx += 1
                    Else
                        strSql += $" '', '', "
                        rIdx += 1
                    End If
                Else
                    strSql += $" '', '', "
                    rIdx += 1

                    'Sml Gubun
                    If dlCode(rIdx) <> "" Then
                        strSql += $" '{dlNum(rIdx)}', '{SqlStr(dlCode(rIdx))}',"
                        rIdx += 1
                    Else
                        strSql += $" '', '', "
                        rIdx += 1
                    End If
                End If
            End If

            ' CellSu is written to mff_cell and TimeChoice to mff_etc1. Every row of one form
            ' carries the same header values, which is why TableToSpr reads them from the first
            ' row.
            strSql += $" '{o.Gubun}', '{o.User}', '{o.Madedate}', '{o.CellSu}', '{o.CellType}', '{SqlStr(o.Period)}', '{SqlStr(o.ComboList)}', 
                          '{o.BackColor}', '{o.FontColor}', '{o.ChkExcept}', '{SqlStr(o.TimeChoice)}' ) "

            My_EXECUTE(myCon, strSql, WSREC.DbDir)
        Next

        ' Reloads the form selector so that a newly saved code appears in it.
        ComboSet_Form()

    End Sub

    ''' <summary>
    ''' Returns False after showing a message at the first failed check. The order is: a time type
    ''' must be checked, an interval must be given when chkTime02 is checked, and a form name must
    ''' be present.
    ''' </summary>
    Private Function FormSave() As Boolean

        If chkTime01.Checked = False And chkTime02.Checked = False And chkTime03.Checked = False And chkTime04.Checked = False Then
            Msg("시간 구분 입력을 체크해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If


        If chkTime02.Checked = True Then
            If cmbTIntervalTime.Text = "" Then
                Msg("시간간격을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If


        If txtSsName.Text = "" Then
            Msg("서식명칭을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' An empty code makes Saves generate the next P number.
        Saves("")

        Return True

    End Function

    ''' <summary>
    ''' Rows are rewritten under the same code only if the delete succeeds. Otherwise nothing is
    ''' saved and False is returned.
    ''' </summary>
    Private Function FormModiFy() As Boolean

        Dim strSplit() As String = Split(cmbPsSearch.Text, " / ")
        Dim code As String = strSplit(1)

        If clsFixFormController.Query.SetFormDelete(code, "") Then
            Saves(code)
        Else
            Return False 'Failed -> false
        End If

        Return True 'succeeded -> true

    End Function

    ''' <summary>
    ''' Needs at least one stored row for the selected code, because the header fields are read from
    ''' row 0 of the result.
    ''' </summary>
    Private Sub TableToSpr()
        Dim strSplit() As String = Split(cmbPsSearch.Text, " / ")
        Dim code As String = strSplit(1)

        Dim cDt As DataTable = clsFixFormController.Query.GetElementData(code, "")

        Dim o As New MffModel
        o.Code = code
        o.FormName = strSplit(0)
        o.TypeCode = cDt.Rows(0).Item("mff_typecode")
        o.TypeSebucode = cDt.Rows(0).Item("mff_typesebucode")
        o.ComboList = cDt.Rows(0).Item("mff_combolist")
        o.Gubun = cDt.Rows(0).Item("mff_sayonggubun")
        o.Period = cDt.Rows(0).Item("mff_period")

        txtSsName.Text = o.FormName
        Select Case o.TypeCode
            Case "D"
                chkTime01.Checked = True
                If o.TypeSebucode = "Y" Then
                    chkTimeInput.Checked = True
                Else
                    chkTimeInput.Checked = False
                End If

            Case "T"
                chkTime02.Checked = True
                cmbTIntervalTime.Text = o.TypeSebucode
            Case "O"
                chkTime03.Checked = True
            Case "M"
                chkTime04.Checked = True
                If o.TypeSebucode = "Y" Then
                    chkTimeInput2.Checked = True
                Else
                    chkTimeInput2.Checked = False
                End If
        End Select

        ' An empty mff_etc1 means the time-choice list was not used when the form was saved.
        If cDt.Rows(0).Item("mff_etc1") = "" Then
            chkTimeChoice1.Checked = True
        Else
            lbc_TimeChoice.Items.Clear()
            chkTimeChoice2.Checked = True

            Dim strSplit2() As String = Split(cDt.Rows(0).Item("mff_etc1"), ", ")
            For k = 0 To strSplit2.Count - 1
                lbc_TimeChoice.Items.Add(strSplit2(k))
            Next
        End If

        ' Clears the combo-item list, so no combo items remain in it after a stored form is
        ' loaded.
        LBC_cmbT.Items.Clear()

        If o.Gubun = "1" Then
            chkNoUse.Checked = False
        Else
            chkNoUse.Checked = True
        End If

        ' PeriodChk never returns an empty string, so a form saved by Saves always has a period
        ' and loads with chkH02 checked and its value in txtPeriod.
        If Not o.Period = "" Then
            chkH02.Checked = True
            txtPeriod.Text = o.Period
        Else
            chkH01.Checked = True
        End If


        Dim i As Integer = 0

        ' The grid is emptied and then grows one row per stored record, with i tracking the row
        ' being filled.
        spr.Sheets(0).RowCount = 0
        For Each dr As DataRow In cDt.Rows
            o.Num = dr("mff_num")
            o.BigCode = dr("mff_bigcode")
            o.BigName = dr("mff_bigname")
            o.MidCode = dr("mff_midcode")
            o.MidName = dr("mff_midname")
            o.SmlCode = dr("mff_smlcode")
            o.SmlName = dr("mff_smlname")
            o.CellType = dr("mff_celltype")
            o.BackColor = dr("mff_backcolor")

            ' An empty stored font colour is shown as black.
            If dr("mff_fontcolor") = "" Then
                o.FontColor = "0,0,0"
            Else
                o.FontColor = dr("mff_fontcolor")
            End If

            o.ChkExcept = dr("mff_chkexcept")

            o.ComboList = dr("mff_combolist")

            With spr.Sheets(0)
                .RowCount += 1

                CellX(spr.Sheets(0), i, "대항목").Value = o.BigName
                CellX(spr.Sheets(0), i, "중항목").Value = o.MidName
                CellX(spr.Sheets(0), i, "소항목").Value = o.SmlName

                ' Only checkbox rows keep 전체제외 editable, matching the rule that spr_ComboCloseUp
                ' applies while editing.
                Select Case o.CellType
                    Case "chk"
                        CellX(spr.Sheets(0), i, "셀타입").Value = "체크박스"
                        CellX(spr.Sheets(0), i, "전체제외").Locked = False
                        If o.ChkExcept = "Y" Then
                            CellX(spr.Sheets(0), i, "전체제외").Value = True
                        Else
                            CellX(spr.Sheets(0), i, "전체제외").Value = False
                        End If

                    Case "txt"
                        CellX(spr.Sheets(0), i, "셀타입").Value = "텍스트박스"
                        CellX(spr.Sheets(0), i, "전체제외").Locked = True
                        CellX(spr.Sheets(0), i, "전체제외").Value = False

                    Case "cmb"
                        CellX(spr.Sheets(0), i, "셀타입").Value = "콤보박스"
                        CellX(spr.Sheets(0), i, "전체제외").Locked = True
                        CellX(spr.Sheets(0), i, "전체제외").Value = False
                End Select

                CellX(spr.Sheets(0), i, "콤보").Value = o.ComboList

                CellX(spr.Sheets(0), i, "배경색").Value = ColorFromArgb_Str(o.BackColor)
                CellX(spr.Sheets(0), i, "폰트색").Value = ColorFromArgb_Str(o.FontColor)

            End With

            i += 1

        Next

        AddSpanCellRow(2)
        AddSpanCellRow(3)

        AddSpanCellCol()

        ' Row heights are recomputed after all rows and spans are set, so each row fits its
        ' content.
        With spr.Sheets(0)
            For r = 0 To .RowCount - 1
                .Rows(r).Height = .GetPreferredRowHeight(r)
            Next
        End With

    End Sub


    ''' <summary>
    ''' Returns the form to a blank new-form state and reloads the selector.
    ''' </summary>
    Private Sub initall()
        chkTime01.Checked = False
        chkTime02.Checked = False
        chkTime03.Checked = False
        chkTime04.Checked = False

        txtCombox.Text = ""
        LBC_cmbT.Items.Clear()

        chkNoUse.Checked = False
        chkCopyNew.Checked = False

        txtSsName.Text = ""
        spr.Sheets(0).RowCount = 0

        chkH01.Checked = True
        txtPeriod.Text = ""
        txtPeriod.Enabled = False

        cmbPsSearch.Text = ""
        ComboSet_Form()

    End Sub

    ''' <summary>
    ''' Removes the span cells that start in columns 2 to 4 of every row.
    ''' </summary>
    Private Sub UnMerge()
        With sv

            For i = 0 To .RowCount - 1
                For tc = 2 To 4
                    .RemoveSpanCell(i, tc)
                Next
            Next

        End With

    End Sub

#End Region

#Region "작업 Event"
    ''' <summary>
    ''' Clearing the selector resets the form, and picking an entry loads that stored form.
    ''' </summary>
    Private Sub cmbPsSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPsSearch.SelectedIndexChanged
        If cmbPsSearch.Text = "" Then
            initall()
        Else
            TableToSpr()
        End If
    End Sub

    ''' <summary>
    ''' Previews the selected stored form, but passes the period derived from the current controls
    ''' rather than the stored one.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click

        If cmbPsSearch.Text = "" Then
            Msg("미리보기할 폼을 먼저 선택해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim frm As New frmFFCpreview

        Dim strSplit() As String = Split(cmbPsSearch.Text, " / ")
        Dim Code As String = strSplit(1)

        frm.FormCode = Code
        frm.Period = PeriodChk()
        frm.Show()

    End Sub

    ''' <summary>
    ''' With chkH01, the period follows the time type. For chkTime02 it is the interval minus one
    ''' for the listed intervals (1 gives 0, 4 gives 3, 8 gives 7). With chkH02, the text box value
    ''' is used as typed. Any unmatched case, such as interval 5 or an empty text box, falls back to
    ''' "1".
    ''' </summary>
    Private Function PeriodChk() As String
        Dim result As String = ""

        If chkH01.Checked = True Then
            If chkTime01.Checked = True Then
                result = "3"
            ElseIf chkTime02.Checked = True Then

                Select Case cmbTIntervalTime.Text
                    Case "1"
                        result = "0"
                    Case "2"
                        result = "1"
                    Case "3"
                        result = "2"
                    Case "4"
                        result = "3"
                    Case "6"
                        result = "5"
                    Case "8"
                        result = "7"
                End Select
            ElseIf chkTime03.Checked = True Then
                result = "7"
            ElseIf chkTime04.Checked = True Then
                result = "0"
            End If
        ElseIf chkH02.Checked = True Then
            result = txtPeriod.Text
        End If

        If result = "" Then result = "1"
        Return result
    End Function

    ''' <summary>
    ''' Only checkbox cells may use 전체제외. For any other cell type it is cleared and locked, so Saves
    ''' writes "N" for that row.
    ''' </summary>
    Private Sub spr_ComboCloseUp(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.ComboCloseUp
        With spr.Sheets(0)
            If CellX(spr.Sheets(0), e.Row, "셀타입").Value = "체크박스" Then
                CellX(spr.Sheets(0), e.Row, "전체제외").Locked = False
            Else
                CellX(spr.Sheets(0), e.Row, "전체제외").Value = False
                CellX(spr.Sheets(0), e.Row, "전체제외").Locked = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the combo-item list.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        With LBC_cmbT
            .Items.Remove(.SelectedItem)
        End With
    End Sub

    ''' <summary>
    ''' chkH01 and chkH02 act as a pair: checking one unchecks the other. Unchecking one by hand
    ''' leaves both unchecked, and PeriodChk then returns "1".
    ''' </summary>
    Private Sub chkH01_CheckedChanged(sender As Object, e As EventArgs) Handles chkH01.CheckedChanged
        If chkH01.Checked = True Then
            chkH02.Checked = False
            txtPeriod.Text = ""
            txtPeriod.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking chkH02 enables txtPeriod but keeps its text, which PeriodChk then uses as the
    ''' period.
    ''' </summary>
    Private Sub chkH02_CheckedChanged(sender As Object, e As EventArgs) Handles chkH02.CheckedChanged
        If chkH02.Checked = True Then
            chkH01.Checked = False
            txtPeriod.Enabled = True
        End If
    End Sub

#End Region


End Class
