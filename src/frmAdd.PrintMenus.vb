' Handles printing, saving the period, deleting, repeating records and the Ib date for frmAdd, all
' on the first sheet of the Spread grid, where each record takes one column. For printing, the
' code builds a FarPoint header and footer, sets column page breaks sized by TypeCode and
' TypeSebuCode, and removes trailing empty record columns before showing a preview. The delete
' handlers check CFAuthChk codes and SignImgBool, pass the signed deletion to FFsaves, log it
' through CertRequest when WSREC.Setup30 is "Y", and reload the grid with TableToSpreadNew
' followed by DataInputSpread. The repeat handlers read a record's date and time from rows 0 and 2
' of the active column and copy its stored field values into column Scol through ffValueSearch.
Imports cspCalculateStructure.clsCalculateStructure
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.CompilerServices
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspVarSetup

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a landscape print preview of sheet 0. The steps run in order: chart and permission
    ''' checks, header and footer text, column page breaks, a shrink-to-fit rule, trimming of empty
    ''' record columns, then PrintSheet.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Dim Ht As Integer
        Dim Hb As Integer
        Dim ri As Integer

        ' An empty chart box means no patient is loaded, so there is nothing to print.
        If txtChart.Text = "" Then
            Msg("출력할 환자를 먼저 선택해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim IF51 As Integer
        ' Printing is allowed only when CFAuthChk returns "1" or "3" for this user and form.
        ' Deleting, further down, accepts "1" or "4" instead.
        If _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "1" OrElse _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "3" Then
            IF51 = 1
        Else
            IF51 = 0

        End If

        If IF51 = 0 Then
            Msg("인쇄 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Preview is set to True, so PrintSheet opens a preview and does not send the sheet
        ' straight to the printer.
        Dim prnInfo As FarPoint.Win.Spread.PrintInfo
        prnInfo = Spread.Sheets(0).PrintInfo
        prnInfo.Preview = True
        prnInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
        prnInfo.Centering = FarPoint.Win.Spread.Centering.Horizontal

        Dim fcol As Integer = Scol
        Dim strHeader As String = ""
        Dim strFooter As String = ""
        Dim athead2 As String = ""
        Dim atheadP As String = ""
        Dim atheadL As String = ""
        Dim instr As String = AddFormNameSearch(FormCode)
        Dim jstr As String
        jstr = DateTime.Now.ToString("yyyyMMdd")

        ' These strings hold Spread header formatting codes: /fn font name, /fz size, /fb1 and
        ' /fb0 bold on and off. atheadL also begins with /c to centre the title. athead2 is used
        ' for labels and atheadP for values.
        atheadL = "/c/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
        athead2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"
        atheadP = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0"


        ' The first header line is the form name from AddFormNameSearch(FormCode), set in the
        ' large title font and followed by blank lines.
        strHeader = atheadL & String.Format(" <   {0}   > ", instr) & "/n /n"

        ' IbDate is read as eight characters and printed as yyyy-MM-dd. Characters 1–4, 5–6 and
        ' 7–8 are joined with hyphens.
        strHeader &= $"/c {athead2}[차트번호] : {atheadP}{CommonForm.Chart}  /  {athead2}[이 름] : {atheadP}{CommonForm.SuName}  /  {athead2}[성별/나이] : {atheadP}{CommonForm.Sex}/{CommonForm.Age}  /  {athead2}[담 당 의] : {atheadP}{Doctor}  /  {athead2}[병 실] : {atheadP}{Byungsil}  /  {athead2}[입원일자]  : {atheadP}{Microsoft.VisualBasic.Left(IbDate, 4) + "-" + Microsoft.VisualBasic.Mid(IbDate, 5, 2) + "-" + Microsoft.VisualBasic.Mid(IbDate, 7, 2)} "
        ' The footer puts the print date (yyyyMMdd) on the left and the page codes on the right.
        strFooter = $"/l {athead2}출력일자 : {jstr} /r {athead2}Page: " & "/pc///p"

        prnInfo.Header = strHeader
        prnInfo.Footer = strFooter

        With Spread.Sheets(0)
            ' Freezes the first Scol columns, which hold the row labels, ahead of the record
            ' columns.
            .FrozenColumnCount = fcol

            ' Each branch places a page break every cJ columns, starting at cJ+Scol. For example,
            ' with TypeCode "D" and Scol = 2, breaks go at columns 22, 42, 62 and so on, while
            ' they stay below ColumnCount. After the first page, each page therefore holds 20
            ' record columns.
            If TypeCode = "D" Then

                Dim cJ As Integer = 20
                Dim rstart As Integer = 21 + (Scol - 1)
                Dim rend As Integer = .ColumnCount - 1
                For ri = rstart To rend Step cJ
                    If ri <= .ColumnCount - 1 Then
                        .ColumnHeader.Columns(ri).PageBreak = True
                    End If
                Next

            ElseIf TypeCode = "T" Then

                ' For TypeCode "T", the number of record columns per page depends on TypeSebuCode:
                ' 25, 13, 18, 21, 20 or 20. Any other subcode adds no page breaks.
                Select Case TypeSebuCode
                    Case "1"
                        Dim cJ As Integer = 25
                        Dim rstart As Integer = 26 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                    Case "2"
                        Dim cJ As Integer = 13
                        Dim rstart As Integer = 14 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                    Case "3"
                        Dim cJ As Integer = 18
                        Dim rstart As Integer = 19 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                    Case "4"
                        Dim cJ As Integer = 21
                        Dim rstart As Integer = 22 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                    Case "6"
                        Dim cJ As Integer = 20
                        Dim rstart As Integer = 21 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                    Case "8"
                        Dim cJ As Integer = 20
                        Dim rstart As Integer = 21 + (Scol - 1)
                        Dim rend As Integer = .ColumnCount - 1
                        For ri = rstart To rend Step cJ
                            If ri <= .ColumnCount - 1 Then
                                .ColumnHeader.Columns(ri).PageBreak = True
                            End If
                        Next
                End Select

            ElseIf TypeCode = "O" Then

                ' Types "O" and "M" fit eight record columns per page. Their first break is at
                ' 8+Scol.
                Dim cJ As Integer = 8
                Dim rstart As Integer = 9 + (Scol - 1)
                Dim rend As Integer = .ColumnCount - 1
                For ri = rstart To rend Step cJ
                    If ri <= .ColumnCount - 1 Then
                        .ColumnHeader.Columns(ri).PageBreak = True
                    End If
                Next
            ElseIf TypeCode = "M" Then

                Dim cJ As Integer = 8
                Dim rstart As Integer = 9 + (Scol - 1)
                Dim rend As Integer = .ColumnCount - 1
                For ri = rstart To rend Step cJ
                    If ri <= .ColumnCount - 1 Then
                        .ColumnHeader.Columns(ri).PageBreak = True
                    End If
                Next
            End If

            ' The scale rule tries print scales from 1.0 down to 0.6 in steps of 0.01. Together
            ' with one page wide and one page tall, Smart Print shrinks each page's content to fit
            ' its sheet of paper.
            Dim smartRules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            smartRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.6F, 0.01F))
            prnInfo.SmartPrintRules = smartRules
            prnInfo.SmartPrintPagesWide = 1
            prnInfo.SmartPrintPagesTall = 1
            prnInfo.UseSmartPrint = True

        End With

        ' Hb is the first record column to test for emptiness and Ht is the stride between tested
        ' columns. Both are chosen by type and Scol. For example, TypeCode "T" with subcode "2"
        ' and Scol = 1 gives Hb = 14 and Ht = 13, so columns 14, 27, 40 and so on are tested.
        With Spread.Sheets(0)
            If TypeCode = "D" Then
                Select Case Scol
                    Case 1
                        Hb = 5
                    Case 2
                        Hb = 6
                    Case 3
                        Hb = 7
                End Select
                Ht = 4
            ElseIf TypeCode = "T" Then
                Select Case TypeSebuCode
                    Case "1"
                        Select Case Scol
                            Case 1
                                Hb = 26
                            Case 2
                                Hb = 27
                            Case 3
                                Hb = 28
                        End Select
                        Ht = 25
                    Case "2"
                        Select Case Scol
                            Case 1
                                Hb = 14
                            Case 2
                                Hb = 15
                            Case 3
                                Hb = 16
                        End Select
                        Ht = 13
                    Case "3"
                        Select Case Scol
                            Case 1
                                Hb = 10
                            Case 2
                                Hb = 11
                            Case 3
                                Hb = 12
                        End Select
                        Ht = 9
                    Case "4"
                        Select Case Scol
                            Case 1
                                Hb = 8
                            Case 2
                                Hb = 9
                            Case 3
                                Hb = 10
                        End Select
                        Ht = 7
                    Case "6"
                        Select Case Scol
                            Case 1
                                Hb = 6
                            Case 2
                                Hb = 7
                            Case 3
                                Hb = 8
                        End Select
                        Ht = 5
                    Case "8"
                        Select Case Scol
                            Case 1
                                Hb = 5
                            Case 2
                                Hb = 6
                            Case 3
                                Hb = 7
                        End Select
                        Ht = 4
                End Select
            ElseIf TypeCode = "O" Then
                Select Case Scol
                    Case 1
                        Hb = 3
                    Case 2
                        Hb = 4
                    Case 3
                        Hb = 5
                End Select
                Ht = 1
            ElseIf TypeCode = "M" Then
                Select Case Scol
                    Case 1
                        Hb = 3
                    Case 2
                        Hb = 4
                    Case 3
                        Hb = 5
                End Select
                Ht = 1
                ' For "M", column Scol is hidden only while printing and is shown again after
                ' PrintSheet.
                .Columns(Scol).Visible = False
            End If

            ' The first tested column whose row 0 value is empty becomes the new ColumnCount. That
            ' column and every column after it are removed from the sheet itself, not only from
            ' the printout. With "D", Scol = 2 and column 10 empty, the sheet is cut to ten
            ' columns.
            For ri = Hb To .ColumnCount - 1 Step Ht
                If CellX(Spread.Sheets(0), 0, ri).Value = "" Then
                    .ColumnCount = ri
                    Exit For
                End If
            Next ri

            ' Printing has to come after the page breaks, scale rules and trimming, because
            ' PrintSheet uses the sheet as it stands at this point.
            Spread.PrintSheet(0)
            If TypeCode = "M" Then
                .Columns(Scol).Visible = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' Pressing Enter rebuilds the grid layout with the typed period, or with an empty period if
    ''' the box is blank. It then refills the data for WriteDate.
    ''' </summary>
    Private Sub txtPeriod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPeriod.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtPeriod.Text <> "" Then
                Dim Period As String
                Period = txtPeriod.Text
                Call TableToSpreadNew(Period)
                Call DataInputSpread(WriteDate, 0)
            Else
                Call TableToSpreadNew("")
                Call DataInputSpread(WriteDate, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the period for this form's code in makefixform.mff_period. An empty box stores an
    ''' empty string, which the message reports as the default period.
    ''' </summary>
    Private Sub btnPeriodSave_Click(sender As Object, e As EventArgs) Handles btnPeriodSave.Click
        Dim Period As String = txtPeriod.Text
        Dim SQL As String
        ' Both values pass through MySqlHelper.EscapeString because they are inserted into the SQL
        ' text. If(…, "") turns Nothing into an empty string first.
        SQL = String.Format(" UPDATE makefixform SET mff_period = '{0}' WHERE mff_code = '{1}' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Period, "")), MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(FormCode, "")))
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
        If Period <> "" Then
            Msg(String.Format("기간이 {0}일로 고정되었습니다.", Period), MessageBoxButtons.OK, 1, "")
        Else
            Msg("기본 기간으로 저장되었습니다.", MessageBoxButtons.OK, 1, "")

        End If


    End Sub

    ''' <summary>
    ''' Deletes the record in the active column after the permission check, the signature check, a
    ''' numeric record check and a Yes/No confirmation. The date and time that are shown and logged
    ''' come from rows 0 and 2 of that column.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        Dim IF50 As Integer
        Dim ITBAutoNum As Integer
        Dim ChartDate As String
        Dim ChartTime As String
        Dim deleteList As New List(Of String)

        ' Deleting needs CFAuthChk code "1" or "4".
        If _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "1" OrElse _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "4" Then
            IF50 = 1
        Else
            IF50 = 0

        End If

        If IF50 = 0 Then
            Msg("삭제 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub

        End If
        ' SignImgBool must succeed before anything else, because the deletion is stored with the
        ' signature image in SignImg.
        If Not SignImgBool() Then Exit Sub
        With Spread.Sheets(0)
            ' Row 1's Tag holds the record number. A non-numeric Tag or a zero Tag marks a column
            ' with no saved record, and the handler exits without action.
            If Not IsNumeric(CellX(Spread.Sheets(0), 1, .ActiveColumnIndex).Tag) Then Exit Sub
            ITBAutoNum = CellX(Spread.Sheets(0), 1, .ActiveColumnIndex).Tag
            If ITBAutoNum = 0 Then Exit Sub
            ChartDate = CellX(Spread.Sheets(0), 0, .ActiveColumnIndex).Value
            ChartTime = CellX(Spread.Sheets(0), 2, .ActiveColumnIndex).Value

            If Msg(ChartDate & "의 " & ChartTime & " 시간의 데이터를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
                ' The signature, the user name and the record number are placed in CommonForm
                ' before the FFsaves calls, since both calls receive CommonForm.
                CommonForm.ITB = ImageComp(SignImg)
                CommonForm.DcUser = UserRecord.Name
                CommonForm.Auto = ITBAutoNum
                deleteList.Add(ITBAutoNum)
                ' ffSaves runs first with the delete mode, then ffSignSaves runs with the same
                ' mode.
                FFsaves.ffSaves(CommonForm, ITBAutoNum, EnumFixedFormSaves.삭제, "", "")
                FFsaves.ffSignSaves(CommonForm, EnumFixedFormSaves.삭제, False)
                Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                ' Only when Setup30 is "Y" is the deletion also sent to CertRequest, together with
                ' the patient fields and the list holding the deleted record number.
                If WSREC.Setup30 = "Y" Then
                    CertRequest(cspModCommon.SaveLogKind.User_Define, "사용자서식", CommonForm.weibgu, ChartDate, ChartTime, CommonForm.Jinchal, CommonForm.Yuhyung, CommonForm.Chart, CommonForm.SuName, CommonForm.Sex, CommonForm.Age, UserRecord, deleteList)
                End If

                ' Clearing the rows and reloading the patient data rebuilds the grid, so the
                ' deleted column disappears.
                Spread.Sheets(0).RowCount = 0
                Call SetPatientData()
                Call TableToSpreadNew("")
                Call DataInputSpread(WriteDate, 0)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Reads the active column's date (hyphens removed) and time (colons removed) and copies that
    ''' exact record into column Scol.
    ''' </summary>
    Private Sub 리피트ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 리피트ToolStripMenuItem.Click
        Dim ChartNum As String
        Dim ChartDate As String
        Dim Jdate As String
        ChartNum = txtChart.Text

        With Spread.ActiveSheet
            ChartDate = Replace(CellX(Spread.ActiveSheet, 0, .ActiveColumnIndex).Value, "-", "")
            Jdate = Replace(CellX(Spread.ActiveSheet, 2, .ActiveColumnIndex).Value, ":", "")
        End With

        ffValueSearch(ChartNum, ChartDate, Jdate)

    End Sub

    ''' <summary>
    ''' Gets the stored field values of the record that matches chart, day, optional time and
    ''' FormCode. It writes them into column Scol from row Srow to row Lrow. An empty result leaves
    ''' the sheet unchanged.
    ''' </summary>
    Private Sub ffValueSearch(Chart As String, eDay As String, Optional eTime As String = "")

        Dim dList As List(Of String)
        ' The list is positional: entry Y belongs to row Srow+Y.
        dList = clsFixFormController.FFquery.GetFields(Chart, eDay, eTime, FormCode)
        If dList.Count = 0 Then Exit Sub

        Dim Y = 0
        With Spread.ActiveSheet

            ' Row 1 of column Scol is checked first. If its Tag is "chkR", the signature is placed
            ' and SavedAuto is reset to 0. Otherwise SavedAuto is looked up with AutoSearch.
            CellX(Spread.ActiveSheet, 1, Scol).Value = True
            If CellX(Spread.ActiveSheet, 1, Scol).Tag = "chkR" Then
                Call SignInput(SignImg, Scol)
                SavedAuto = 0
            Else
                SavedAuto = AutoSearch(Scol, "")
            End If

            ' Every target row is set to False before the copy starts.
            For i1 = Srow To Lrow
                CellX(Spread.ActiveSheet, i1, Scol).Value = False
            Next

            ' Checkbox cells become False for "0" and True for any other value. Text and combo
            ' cells take the stored string unchanged. For example, with Srow = 3, row 3 uses
            ' dList(0) and row 4 uses dList(1).
            For i1 = Srow To Lrow
                If CellX(Spread.ActiveSheet, i1, Scol).CellType.GetType().Name = "CheckBoxCellType" Then
                    If dList(Y) = "0" Then
                        CellX(Spread.ActiveSheet, i1, Scol).Value = False
                    Else
                        CellX(Spread.ActiveSheet, i1, Scol).Value = True
                    End If
                ElseIf CellX(Spread.ActiveSheet, i1, Scol).CellType.GetType().Name = "TextCellType" Then
                    CellX(Spread.ActiveSheet, i1, Scol).Value = dList(Y)
                ElseIf CellX(Spread.ActiveSheet, i1, Scol).CellType.GetType().Name = "ComboBoxCellType" Then
                    CellX(Spread.ActiveSheet, i1, Scol).Value = dList(Y)
                End If

                ' Y advances on every row, whatever the cell type, so a row of another type still
                ' uses up its list entry.
                Y += 1
            Next

        End With

    End Sub

    ''' <summary>
    ''' Works like the repeat handler above but passes only the active column's date, with an empty
    ''' time.
    ''' </summary>
    Private Sub 반복ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 반복ToolStripMenuItem.Click
        Dim ChartNum As String
        Dim ChartDate As String

        ChartNum = txtChart.Text
        With Spread.ActiveSheet
            ChartDate = Replace(CellX(Spread.ActiveSheet, 0, .ActiveColumnIndex).Value, "-", "")
        End With

        ffValueSearch(ChartNum, ChartDate, "")
    End Sub

    ''' <summary>
    ''' Deletes the record in the active column without a confirmation prompt. Unlike the first
    ''' delete handler, the date and time sent to CertRequest come from dtpWrYmd and dtpWrTime, not
    ''' from the grid cells.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem1.Click

        Dim ChartDate As String = dtpWrYmd.Value.ToString("yyyyMMdd")
        Dim ChartTime As String = dtpWrTime.Value.ToString("HHmmss")

        Dim itbAuto As Integer
        Dim deleteList As New List(Of String)
        Dim IF50 As Integer

        If _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "1" OrElse _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "4" Then
            IF50 = 1
        Else
            IF50 = 0

        End If

        If IF50 = 0 Then
            Msg("삭제 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub

        End If
        If Not SignImgBool() Then Exit Sub
        With Spread.ActiveSheet
            ' A Tag of 0 means the column has no saved record, and the handler stops.
            itbAuto = CellX(Spread.ActiveSheet, 1, .ActiveColumnIndex).Tag
            If itbAuto = 0 Then Exit Sub
            CommonForm.ITB = ImageComp(SignImg)
            CommonForm.DcUser = UserRecord.Name
            CommonForm.Auto = itbAuto
            deleteList.Add(CommonForm.Auto)
            FFsaves.ffSaves(CommonForm, itbAuto, EnumFixedFormSaves.삭제, "", "")
            FFsaves.ffSignSaves(CommonForm, EnumFixedFormSaves.삭제, False)
            Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")

            If WSREC.Setup30 = "Y" Then
                CertRequest(cspModCommon.SaveLogKind.User_Define, "사용자서식", CommonForm.weibgu, ChartDate, ChartTime, CommonForm.Jinchal, CommonForm.Yuhyung, CommonForm.Chart, CommonForm.SuName, CommonForm.Sex, CommonForm.Age, UserRecord, deleteList)
            End If

            Call TableToSpreadNew("")
            Call DataInputSpread(WriteDate, 0)

        End With

    End Sub

    ''' <summary>
    ''' Follows the same deletion path as the handler above. The only difference is the order: the
    ''' signature check runs before the permission check.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem2.Click
        Dim itbAuto As Integer

        Dim ChartDate As String = dtpWrYmd.Value.ToString("yyyyMMdd")
        Dim ChartTime As String = dtpWrTime.Value.ToString("HHmmss")
        Dim deleteList As New List(Of String)
        ' If SignImgBool fails, the handler ends with no permission message.
        If SignImgBool() Then
            Dim IF50 As Integer
            If _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "1" OrElse _CfAuthController.CFAuthChk(UserRecord.ID, FormCode) = "4" Then
                IF50 = 1
            Else
                IF50 = 0

            End If

            If IF50 = 0 Then
                Msg("삭제 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub

            End If
            With Spread.ActiveSheet
                itbAuto = CellX(Spread.ActiveSheet, 1, .ActiveColumnIndex).Tag
                If itbAuto = 0 Then Exit Sub
                deleteList.Add(itbAuto)
                CommonForm.ITB = ImageComp(SignImg)
                CommonForm.DcUser = UserRecord.Name
                CommonForm.Auto = itbAuto

                FFsaves.ffSaves(CommonForm, itbAuto, EnumFixedFormSaves.삭제, "", "")
                FFsaves.ffSignSaves(CommonForm, EnumFixedFormSaves.삭제, False)

                Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")

                If WSREC.Setup30 = "Y" Then
                    CertRequest(cspModCommon.SaveLogKind.User_Define, "사용자서식", CommonForm.weibgu, ChartDate, ChartTime, CommonForm.Jinchal, CommonForm.Yuhyung, CommonForm.Chart, CommonForm.SuName, CommonForm.Sex, CommonForm.Age, UserRecord, deleteList)
                End If

                Call TableToSpreadNew("")
                Call DataInputSpread(WriteDate, 0)

            End With
        End If
    End Sub

    ''' <summary>
    ''' When checked, both Ib pickers and their labels are hidden. When unchecked, they are shown
    ''' again and filled from IbDate and IbTime.
    ''' </summary>
    Private Sub chkIbwe_CheckedChanged(sender As Object, e As EventArgs) Handles IbweCheckBox.CheckedChanged

        If IbweCheckBox.Checked Then
            dtpIbymd.Value = Nothing
            dtpIbTime.Value = Nothing
            dtpIbymd.Visible = False
            dtpIbTime.Visible = False
            lblIbYmd.Visible = False
            lblIbTime.Visible = False

        Else

            Dim strIbd As String
            Dim strIbt As String
            ' IbDate is read as yyyyMMdd and rebuilt as yyyy-MM-dd. Only the first four characters
            ' of IbTime are used, as HH:mm, before both strings go through Convert.ToDateTime.
            strIbd = Microsoft.VisualBasic.Left(IbDate, 4) + "-" + Microsoft.VisualBasic.Mid(IbDate, 5, 2) + "-" + Microsoft.VisualBasic.Mid(IbDate, 7, 2)
            strIbt = Microsoft.VisualBasic.Left(IbTime, 2) + ":" + Microsoft.VisualBasic.Mid(IbTime, 3, 2)
            dtpIbymd.Visible = True
            dtpIbTime.Visible = True
            lblIbYmd.Visible = True
            lblIbTime.Visible = True
            dtpIbymd.Value = Convert.ToDateTime(strIbd)
            dtpIbTime.Value = Convert.ToDateTime(strIbt)
        End If


    End Sub

End Class
