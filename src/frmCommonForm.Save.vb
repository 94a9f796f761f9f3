Imports FarPoint.Win.Spread
Imports ConvenientLib.Compressions.Utils
Imports ConvenientLib.Common
Imports ConvenientLib.Utils
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports calviNo.modCommonForm
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' Saving, loading and deleting the record of the selected tab's assessment. A tab holds one
''' record per chart, form code and write date (fixedform, signature in fixedformsign). The hidden
''' *auto and *YMD boxes of each tab control hold the ff_auto and date of the record it shows.
''' The per-code parts (Fill&lt;Code&gt; reads the control into a CommonformRecord in the layout
''' frmPrint00.DataLoad prints, Show&lt;Code&gt; puts a record read back by cfDataReadFromDR into
''' the control) are here for A1..B2 and in frmCommonForm.SaveCG.vb for C1..G1.
''' </summary>
Partial Public Class frmCommonForm

    Private ReadOnly FFsaves As New FFsaves

#Region "저장 / 삭제 / 불러오기"

    ''' <summary>
    ''' Saves the selected tab's form for the patient on the date of dtpWrYmd. A live record of
    ''' that day is updated after asking; otherwise a new one is written. The user needs the
    ''' insert right (CFAuthChk "1" or "4") and a signature.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If PatientCF.Chart = "" Then
            Msg("환자를 선택한 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        Dim code As String = TabCode()
        If code = "" Then Return
        Dim auth As String = New CFauthController().CFAuthChk(mUsrR.ID, AuthCode(code))
        If auth <> "1" AndAlso auth <> "4" Then
            Msg("저장 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If EMRSignImage Is Nothing Then
            Msg("사인이 입력되지 않았습니다!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Dim cf As CommonformRecord = PatientRecord(code)
        If FillRecord(code, cf) = False Then Return

        ' The record shown (cf.Auto from the *auto box) is only asked about again when it is the
        ' day's record; a record of another day is left as it is and a new one is written.
        Dim auto As Integer = 0
        If chkSaveExist(cf.WriteYmd, cf.Chart, code) Then
            auto = CFAutoSeek(cf.Chart, code, cf.WriteYmd)
            Dim question As String = If(auto = cf.Auto, "변경하시면 작성자도 변경됩니다. 수정하시겠습니까?", "저장된 기록이 있습니다. 수정하시겠습니까?")
            If Msg(question, MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Return
        End If

        ' D1/D2 carry the doctor's signature as well when their Fill set it.
        Dim doctor As Boolean = cf.ITBDoctor IsNot Nothing
        cf.ITB = frmAdd.ImageComp(EMRSignImage)
        Dim kind As pelnodexModCommon.SaveLogKind
        If auto = 0 Then
            cf.Auto = 0
            cf.InUser = mUsrR.Name
            FFsaves.ffSaves(cf, auto, EnumFixedFormSaves.입력)
            cf.Auto = auto
            FFsaves.ffSignSaves(cf, EnumFixedFormSaves.입력, doctor)
            kind = pelnodexModCommon.SaveLogKind.입력
        Else
            cf.Auto = auto
            cf.UpUser = mUsrR.Name
            FFsaves.ffSaves(cf, auto, EnumFixedFormSaves.수정, cf.WriteYmd, cf.WriteTime)
            FFsaves.ffSignSaves(cf, EnumFixedFormSaves.수정, doctor)
            kind = pelnodexModCommon.SaveLogKind.수정
        End If

        If WSREC.Setup30 = "Y" Then
            CertRequest(kind, code, cf.weibgu, cf.WriteYmd, cf.WriteTime, cf.Jinchal, cf.Yuhyung, cf.Chart, cf.SuName, cf.Sex, cf.Age, mUsrR)
        End If
        Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
        btnPForm_Click(btnPForm, Nothing)
        RecordLoad(auto)
    End Sub

    ''' <summary>
    ''' Deletes (ff_dc = '1') the record the selected tab shows. The user needs the delete right
    ''' (CFAuthChk "1" or "4") and a signature. The tab then starts over with an empty control.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim code As String = TabCode()
        If code = "" OrElse PatientCF.Chart = "" Then Return
        Dim auth As String = New CFauthController().CFAuthChk(mUsrR.ID, AuthCode(code))
        If auth <> "1" AndAlso auth <> "4" Then
            Msg("삭제 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If EMRSignImage Is Nothing Then
            Msg("사인이 입력되지 않았습니다!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Dim tabName As String = TabForm.SelectedTab.Name
        Dim autoBox As Control() = TabControls(tabName).Controls.Find(code & "auto", True)
        Dim auto As Integer = If(autoBox.Length = 0, 0, CInt(Val(autoBox(0).Text)))
        Dim dt As DataTable = ParamSelect(" SELECT ff_ymd, ff_time FROM fixedform WHERE ff_auto = @auto AND ff_dc <> '1' ", "@auto", auto)
        If dt.Rows.Count = 0 Then
            Msg("삭제할 기록을 작성이력에서 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        Dim ymd As String = dt.Rows(0)("ff_ymd") & ""
        Dim wrTime As String = dt.Rows(0)("ff_time") & ""
        If Msg(ymd & "의 " & wrTime & " 시간의 데이터를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Return

        Dim cf As CommonformRecord = PatientRecord(code)
        cf.Auto = auto
        cf.DcUser = mUsrR.Name
        cf.ITB = frmAdd.ImageComp(EMRSignImage)
        FFsaves.ffSaves(cf, auto, EnumFixedFormSaves.삭제, "", "")
        FFsaves.ffSignSaves(cf, EnumFixedFormSaves.삭제, False)
        Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
        If WSREC.Setup30 = "Y" Then
            CertRequest(pelnodexModCommon.SaveLogKind.삭제, code, cf.weibgu, ymd, wrTime, cf.Jinchal, cf.Yuhyung, cf.Chart, cf.SuName, cf.Sex, cf.Age, mUsrR, New List(Of String) From {CStr(auto)})
        End If

        TabControls(tabName).Dispose()
        TabControls.Remove(tabName)
        lblScoreVas.Text = "" : lblScoreFPS.Text = "" : lblScoreFLACC.Text = ""
        ScoreLabelSet()
        TabControlLoad()
        btnPForm_Click(btnPForm, Nothing)
    End Sub

    ''' <summary>Shows record auto in the selected tab when the tab's control is of its form code.</summary>
    Private Sub RecordLoad(auto As Integer)
        Dim dt As DataTable = ParamSelect(" SELECT * FROM fixedform WHERE ff_auto = @auto ", "@auto", auto)
        If dt.Rows.Count = 0 Then Return
        Dim cf As CommonformRecord = New clsCform().cfDataReadFromDR(dt.Rows(0))
        If cf.gubun = TabCode() Then ShowRecord(cf.gubun, cf)
    End Sub

    ''' <summary>The form code of the selected tab's control, "" when the tab has none.</summary>
    Private Function TabCode() As String
        Dim tab As DevComponents.DotNetBar.TabItem = TabForm.SelectedTab
        If tab Is Nothing OrElse TabControls.ContainsKey(tab.Name) = False Then Return ""
        Select Case True
            Case TypeOf TabControls(tab.Name) Is frmA1 : Return "A1"
            Case TypeOf TabControls(tab.Name) Is DangerEntryControl : Return "A1_2"
            Case TypeOf TabControls(tab.Name) Is AssessmentForm : Return "A2"
            Case TypeOf TabControls(tab.Name) Is RiskAssessmentForm : Return "B1"
            Case TypeOf TabControls(tab.Name) Is RiskScoreControl : Return "B2"
            Case TypeOf TabControls(tab.Name) Is PainAssessmentControl : Return "C1"
            Case TypeOf TabControls(tab.Name) Is MmseD1Form : Return "D1"
            Case TypeOf TabControls(tab.Name) Is MmseForm : Return "D2"
            Case TypeOf TabControls(tab.Name) Is GdsSheetControl : Return "E1"
            Case TypeOf TabControls(tab.Name) Is frmF1 : Return "F1"
            Case TypeOf TabControls(tab.Name) Is PneumoniaSeverityForm : Return "G1"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' The permission row of a form code. The permission list holds one row per form family
    ''' (A1, A2, B1, …); CFAuthChk folds B* and D* itself, A1_2 is folded here.
    ''' </summary>
    Private Function AuthCode(code As String) As String
        If code = "A1_2" Then Return "A1"
        Return code
    End Function

    ''' <summary>A record of form code for the patient: header, write date of dtpWrYmd and the time now.</summary>
    Private Function PatientRecord(code As String) As CommonformRecord
        Dim cf As CommonformRecord = PatientCF
        cf.gubun = code
        cf.Sebugubun = ""
        cf.WriteYmd = dtpWrYmd.Value.ToString("yyyyMMdd")
        cf.WriteTime = DateTime.Now.ToString("HHmmss")
        cf.Balymd = ""
        cf.Baltime = ""
        cf.Complete = "1"
        cf.UserID = mUsrR.ID
        ReDim cf.field(99)
        Return cf
    End Function

    ''' <summary>Copies vals(1..) into the named members field1, field2, … that FFsaves writes for the A..F codes.</summary>
    Private Shared Sub SetNamedFields(ByRef cf As CommonformRecord, vals As String())
        Dim box As ValueType = cf
        For n As Integer = 1 To vals.Length - 1
            GetType(CommonformRecord).GetField("field" & n).SetValue(box, vals(n))
        Next
        cf = DirectCast(box, CommonformRecord)
    End Sub

#End Region

#Region "서식별 분기"

    ''' <summary>Reads the control of form code into cf; False when it cannot be saved.</summary>
    Private Function FillRecord(code As String, ByRef cf As CommonformRecord) As Boolean
        Select Case code
            Case "A1" : Return FillA1(cf)
            Case "A1_2" : Return FillA1_2(cf)
            Case "A2" : Return FillA2(cf)
            Case "B1" : Return FillB1(cf)
            Case "B2" : Return FillB2(cf)
            Case "C1" : Return FillC1(cf)
            Case "D1" : Return FillD1(cf)
            Case "D2" : Return FillD2(cf)
            Case "E1" : Return FillE1(cf)
            Case "F1" : Return FillF1(cf)
            Case "G1" : Return FillG1(cf)
        End Select
        Return False
    End Function

    ''' <summary>Puts a record read back by cfDataReadFromDR into the control of form code.</summary>
    Private Sub ShowRecord(code As String, cf As CommonformRecord)
        Select Case code
            Case "A1" : ShowA1(cf)
            Case "A1_2" : ShowA1_2(cf)
            Case "A2" : ShowA2(cf)
            Case "B1" : ShowB1(cf)
            Case "B2" : ShowB2(cf)
            Case "C1" : ShowC1(cf)
            Case "D1" : ShowD1(cf)
            Case "D2" : ShowD2(cf)
            Case "E1" : ShowE1(cf)
            Case "F1" : ShowF1(cf)
            Case "G1" : ShowG1(cf)
        End Select
    End Sub

#End Region

#Region "A1 / A1_2 낙상위험도"

    ''' <summary>sprMFS column 3 rows of the 14 MFS answers 1A,1B,2A,2B,3A,3B,3C,4A,4B,5A,5B,5C,6A,6B (fields 1–14).</summary>
    Private Shared ReadOnly A1Rows As Integer() = {0, 1, 3, 4, 6, 7, 8, 10, 11, 13, 14, 15, 17, 18}
    ''' <summary>sprMFS first rows of the six items (1 과거 낙상 경험 .. 6 의식 / 정신상태).</summary>
    Private Shared ReadOnly A1Items As Integer() = {0, 3, 6, 10, 13, 17}
    ''' <summary>sprNS02 column 3 rows of the 33 boxes A1–A4, B1–B4, C1–C4, D1–D5, E1–E4, F1–F4, G1–G4, H1–H4 (fields 1–33).</summary>
    Private Shared ReadOnly A1_2Rows As Integer() = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 11, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22,
                                                     24, 25, 26, 27, 30, 31, 32, 33, 36, 37, 38, 39}

    Private Function FillA1(ByRef cf As CommonformRecord) As Boolean
        Dim ctl As frmA1 = CType(TabControls("tci1"), frmA1)
        cf.Auto = CInt(Val(ctl.A1Auto.Text))
        CheckRowsToFields(ctl.sprMFS.Sheets(0), A1Rows, cf)
        cf.Score = ctl.sprMFS.Sheets(0).Cells(22, 3).Value & ""
        Return True
    End Function

    Private Sub ShowA1(cf As CommonformRecord)
        Dim ctl As frmA1 = CType(TabControls("tci1"), frmA1)
        FieldsToCheckRows(ctl.sprMFS.Sheets(0), A1Rows, cf)
        ctl.A1Auto.Text = CStr(cf.Auto)
        ctl.A1YMD.Text = cf.WriteYmd
        ctl.sprMFS_ButtonClicked(ctl.sprMFS, New EditorNotifyEventArgs(Nothing, Nothing, -1, 3))
        ' The sheet's cells have no tags: rows 20 평가자, 21 서 명, 22 총 점; past k in column 3 + k,
        ' one cell per item spanning its rows from A1Items.
        Dim sv As SheetView = ctl.sprMFS.Sheets(0)
        sv.Cells(20, 3).Value = cf.InUser
        SignCellSet(sv.Cells(21, 3), FFsaves.ffSetSign(cf.Auto, EnumFixedFormSaves.입력))
        PastShow(cf, sv, Sub(k, p)
                             sv.ColumnHeader.Cells(0, 3 + k).Value = p.WriteYmd
                             sv.Cells(20, 3 + k).Value = p.InUser
                             SignCellSet(sv.Cells(21, 3 + k), If(p.Auto = 0, Nothing, FFsaves.ffSetSign(p.Auto, EnumFixedFormSaves.입력)))
                             sv.Cells(22, 3 + k).Value = p.Score
                             For Each item In A1Items
                                 PastScoreSet(sv, sv.Cells(item, 3 + k), A1Rows, p)
                             Next
                         End Sub)
    End Sub

    Private Function FillA1_2(ByRef cf As CommonformRecord) As Boolean
        Dim ctl As DangerEntryControl = CType(TabControls("tci1"), DangerEntryControl)
        cf.Auto = CInt(Val(ctl.A1_2Auto.Text))
        CheckRowsToFields(ctl.AnswerSpread.Sheets(0), A1_2Rows, cf)
        cf.Score = ctl.AnswerSpread.Sheets(0).Cells(40, 3).Value & ""
        Return True
    End Function

    Private Sub ShowA1_2(cf As CommonformRecord)
        Dim ctl As DangerEntryControl = CType(TabControls("tci1"), DangerEntryControl)
        FieldsToCheckRows(ctl.AnswerSpread.Sheets(0), A1_2Rows, cf)
        ctl.A1_2Auto.Text = CStr(cf.Auto)
        ctl.ymdTextBox.Text = cf.WriteYmd
        ctl.sprNS02_ButtonClicked(ctl.AnswerSpread, New EditorNotifyEventArgs(Nothing, Nothing, -1, 3))
        Dim sv As SheetView = ctl.AnswerSpread.Sheets(0)
        SignShow(cf, sv, "A1_2_작성자", "A1_2_서명")
        ' Past k: its date in the header of column 3 + k and, in each category's cell
        ' A1_2_{category}과거k (spanning the category's rows), the score of the row it checked.
        PastShow(cf, sv, Sub(k, p)
                             sv.ColumnHeader.Cells(0, 3 + k).Value = p.WriteYmd
                             For Each category In {"나이", "낙상과거력", "활동수준", "지남력", "의사소통", "위험요인", "관련질환", "약물"}
                                 PastScoreSet(sv, sv.GetCellFromTag(Nothing, "A1_2_" & category & "과거" & k), A1_2Rows, p)
                             Next
                         End Sub, "과거", "A1_2_서명", "A1_2_작성자", "A1_2_합계")
    End Sub

    ''' <summary>Past cell c, spanning one item's rows, gets the score (column 2) of the row that past record p checked there.</summary>
    Private Shared Sub PastScoreSet(sv As SheetView, c As Cell, rows As Integer(), p As CommonformRecord)
        c.Value = Nothing
        For n As Integer = 1 To rows.Length
            Dim row As Integer = rows(n - 1)
            If p.field(n) = "1" AndAlso row >= c.Row.Index AndAlso row < c.Row.Index + c.RowSpan Then c.Value = sv.Cells(row, 2).Value
        Next
    End Sub

    ''' <summary>Field n is "1" when the box in column 3 of rows(n - 1) is checked, else "0".</summary>
    Private Shared Sub CheckRowsToFields(sv As SheetView, rows As Integer(), ByRef cf As CommonformRecord)
        Dim vals(rows.Length) As String
        For n As Integer = 1 To rows.Length
            vals(n) = If(sv.Cells(rows(n - 1), 3).Value = True, "1", "0")
        Next
        SetNamedFields(cf, vals)
    End Sub

    Private Shared Sub FieldsToCheckRows(sv As SheetView, rows As Integer(), cf As CommonformRecord)
        For n As Integer = 1 To rows.Length
            sv.Cells(rows(n - 1), 3).Value = (cf.field(n) = "1")
        Next
    End Sub

#End Region

#Region "A2 낙상사고 발생보고서"

    Private Function FillA2(ByRef cf As CommonformRecord) As Boolean
        Dim ctl As AssessmentForm = CType(TabControls("tci2"), AssessmentForm)
        Dim v(67) As String
        With ctl
            cf.Auto = CInt(Val(.A2auto.Text))
            v(1) = .txtWeight.Text
            v(2) = .txtHeight.Text
            v(3) = ChoiceOf(.chkConsc01, .chkConsc02, .chkConsc03, .chkConsc04, .chkConsc05)
            v(4) = ChoiceOf(.chkActivity01, .chkActivity02, .chkActivity03, .chkActivity04, .chkActivity05)
            v(5) = If(.chkBojo02.Checked, "1", If(.chkBojo01.Checked, "0", ""))
            v(6) = .txtBojo.Text
            MarksOf(v, 7, .chkDanger01, .chkDanger01_A, .chkDanger01_B, .chkDanger01_C, .chkDanger02, .chkDanger03, .chkDanger04, .chkDanger05,
                    .chkDanger06, .chkDanger07, .chkDanger08, .chkDanger09, .chkDanger10, .chkDanger11, .chkDanger12, .chkDanger13, .chkDanger14)
            MarksOf(v, 24, .chkThreat01, .chkThreat02, .chkThreat03, .chkThreat04, .chkThreat05)
            v(29) = .txtThreat.Text
            v(30) = If(.chkNsScore02.Checked, "1", If(.chkNsScore01.Checked, "0", ""))
            v(31) = .txtNsScore.Text
            v(32) = ChoiceOf(.chkNSplace01, .chkNSplace02, .chkNSplace03, .chkNSplace04, .chkNSplace05, .chkNSplace06, .chkNSplace07, .chkNSplace08)
            v(33) = .txtNSplace.Text
            v(34) = ChoiceOf(.chkNSYuhyung01, .chkNSYuhyung02, .chkNSYuhyung03, .chkNSYuhyung04, .chkNSYuhyung05)
            MarksOf(v, 35, .chkNSYuhyung01_A, .chkNSYuhyung01_B, .chkNSYuhyung01_C, .chkNSYuhyung01_D, .chkNSYuhyung01_E,
                    .chkNSYuhyung04_A, .chkNSYuhyung04_B, .chkNSYuhyung04_C, .chkNSYuhyung04_D, .chkNSYuhyung04_E)
            v(45) = .txtNSYuhyung.Text
            MarksOf(v, 46, .chkGanhojj01, .chkGanhojj02, .chkGanhojj03)
            v(49) = ChoiceOf(.chkNaksangjj01, .chkNaksangjj02, .chkNaksangjj03, .chkNaksangjj04)
            v(50) = .txtNaksangjj.Text
            v(51) = ChoiceOf(.chkNsResult01, .chkNsResult02, .chkNsResult03, .chkNsResult04)
            MarksOf(v, 52, .chkbdInjury01, .chkbdInjury02, .chkbdInjury03, .chkbdInjury04, .chkbdInjury05, .chkbdInjury06, .chkbdInjury07, .chkbdInjury08)
            v(60) = .txtbdInjury.Text
            MarksOf(v, 61, .chkTreatment01, .chkTreatment02, .chkTreatment03, .chkTreatment04, .chkTreatment05, .chkTreatment06)
            v(67) = .txtTreatment.Text
            cf.fftext1 = .txtNSsituation.Text
        End With
        SetNamedFields(cf, v)
        cf.Score = ""
        Return True
    End Function

    ''' <summary>
    ''' The check boxes first (a parent before its sub-options, which it enables or clears), then
    ''' the texts, which some boxes clear when they change.
    ''' </summary>
    Private Sub ShowA2(cf As CommonformRecord)
        Dim ctl As AssessmentForm = CType(TabControls("tci2"), AssessmentForm)
        Dim v As String() = cf.field
        With ctl
            ShowChoice(v(3), .chkConsc01, .chkConsc02, .chkConsc03, .chkConsc04, .chkConsc05)
            ShowChoice(v(4), .chkActivity01, .chkActivity02, .chkActivity03, .chkActivity04, .chkActivity05)
            .chkBojo01.Checked = (v(5) = "0")
            .chkBojo02.Checked = (v(5) = "1")
            ShowMarks(v, 7, .chkDanger01, .chkDanger01_A, .chkDanger01_B, .chkDanger01_C, .chkDanger02, .chkDanger03, .chkDanger04, .chkDanger05,
                      .chkDanger06, .chkDanger07, .chkDanger08, .chkDanger09, .chkDanger10, .chkDanger11, .chkDanger12, .chkDanger13, .chkDanger14)
            ShowMarks(v, 24, .chkThreat01, .chkThreat02, .chkThreat03, .chkThreat04, .chkThreat05)
            .chkNsScore01.Checked = (v(30) = "0")
            .chkNsScore02.Checked = (v(30) = "1")
            ShowChoice(v(32), .chkNSplace01, .chkNSplace02, .chkNSplace03, .chkNSplace04, .chkNSplace05, .chkNSplace06, .chkNSplace07, .chkNSplace08)
            ShowChoice(v(34), .chkNSYuhyung01, .chkNSYuhyung02, .chkNSYuhyung03, .chkNSYuhyung04, .chkNSYuhyung05)
            ShowMarks(v, 35, .chkNSYuhyung01_A, .chkNSYuhyung01_B, .chkNSYuhyung01_C, .chkNSYuhyung01_D, .chkNSYuhyung01_E,
                      .chkNSYuhyung04_A, .chkNSYuhyung04_B, .chkNSYuhyung04_C, .chkNSYuhyung04_D, .chkNSYuhyung04_E)
            ShowMarks(v, 46, .chkGanhojj01, .chkGanhojj02, .chkGanhojj03)
            ShowChoice(v(49), .chkNaksangjj01, .chkNaksangjj02, .chkNaksangjj03, .chkNaksangjj04)
            ShowChoice(v(51), .chkNsResult01, .chkNsResult02, .chkNsResult03, .chkNsResult04)
            ShowMarks(v, 52, .chkbdInjury01, .chkbdInjury02, .chkbdInjury03, .chkbdInjury04, .chkbdInjury05, .chkbdInjury06, .chkbdInjury07, .chkbdInjury08)
            ' Clearing the last of 02..08 checks "No Injury" again; the record decides.
            .chkbdInjury01.Checked = (v(52) = "1")
            ShowMarks(v, 61, .chkTreatment01, .chkTreatment02, .chkTreatment03, .chkTreatment04, .chkTreatment05, .chkTreatment06)

            .txtWeight.Text = v(1)
            .txtHeight.Text = v(2)
            .txtBojo.Text = v(6)
            .txtThreat.Text = v(29)
            .txtNsScore.Text = v(31)
            .txtNSplace.Text = v(33)
            .txtNSYuhyung.Text = v(45)
            .txtNaksangjj.Text = v(50)
            .txtbdInjury.Text = v(60)
            .txtTreatment.Text = v(67)
            .txtNSsituation.Text = cf.fftext1

            ' The reporter and the signature the record was written with.
            .txtbogoja.Text = cf.InUser
            Dim sign As Byte() = FFsaves.ffSetSign(cf.Auto, EnumFixedFormSaves.입력)
            .pb_sign.Image = If(sign Is Nothing OrElse sign.Length = 0, Nothing, ImgLoad(GZipUtils.Decompress(sign)))
            .A2auto.Text = CStr(cf.Auto)
            .A2YMD.Text = cf.WriteYmd
        End With
    End Sub

    ''' <summary>"1".."n": the checked one of a group of n choices; "0" when none is.</summary>
    Private Shared Function ChoiceOf(ParamArray boxes As CheckBoxX()) As String
        For ix As Integer = 0 To boxes.Length - 1
            If boxes(ix).Checked Then Return CStr(ix + 1)
        Next
        Return "0"
    End Function

    Private Shared Sub ShowChoice(value As String, ParamArray boxes As CheckBoxX())
        For ix As Integer = 0 To boxes.Length - 1
            boxes(ix).Checked = (value = CStr(ix + 1))
        Next
    End Sub

    ''' <summary>v(first), v(first + 1), …: "1" for each checked box, "0" for each other.</summary>
    Private Shared Sub MarksOf(v As String(), first As Integer, ParamArray boxes As CheckBoxX())
        For ix As Integer = 0 To boxes.Length - 1
            v(first + ix) = If(boxes(ix).Checked, "1", "0")
        Next
    End Sub

    Private Shared Sub ShowMarks(v As String(), first As Integer, ParamArray boxes As CheckBoxX())
        For ix As Integer = 0 To boxes.Length - 1
            boxes(ix).Checked = (v(first + ix) = "1")
        Next
    End Sub

#End Region

#Region "B1 / B2 욕창위험도"

    ''' <summary>The category (cell tag prefix) of fields 1–6: B1 prints 기동력 first, B2 감각.</summary>
    Private Shared ReadOnly B1Order As String() = {"기동력", "영양", "마찰", "감각", "습기", "활동"}
    Private Shared ReadOnly B2Order As String() = {"감각", "습기", "활동", "기동력", "영양", "마찰"}

    Private Function FillB1(ByRef cf As CommonformRecord) As Boolean
        Dim ctl As RiskAssessmentForm = CType(TabControls("tci3"), RiskAssessmentForm)
        cf.Auto = CInt(Val(ctl.B1auto.Text))
        LevelsToFields(ctl.SprYokchang.Sheets(0), B1Order, cf)
        Return True
    End Function

    Private Sub ShowB1(cf As CommonformRecord)
        Dim ctl As RiskAssessmentForm = CType(TabControls("tci3"), RiskAssessmentForm)
        FieldsToLevels(ctl.SprYokchang.Sheets(0), B1Order, cf)
        ctl.B1auto.Text = CStr(cf.Auto)
        ctl.YmdTextBox.Text = cf.WriteYmd
        ctl.SprYokchang_ButtonClicked(ctl.SprYokchang, New EditorNotifyEventArgs(Nothing, Nothing, -1, -1))
        SignShow(cf, ctl.SprYokchang.Sheets(0))
        PastShow(cf, ctl.SprYokchang.Sheets(0), Sub(k, p) FieldsToLevels(ctl.SprYokchang.Sheets(0), B1Order, p, k))
    End Sub

    Private Function FillB2(ByRef cf As CommonformRecord) As Boolean
        Dim ctl As RiskScoreControl = CType(TabControls("tci3"), RiskScoreControl)
        cf.Auto = CInt(Val(ctl.B2auto.Text))
        LevelsToFields(ctl.SprYokchang2.Sheets(0), B2Order, cf)
        Return True
    End Function

    Private Sub ShowB2(cf As CommonformRecord)
        Dim ctl As RiskScoreControl = CType(TabControls("tci3"), RiskScoreControl)
        FieldsToLevels(ctl.SprYokchang2.Sheets(0), B2Order, cf)
        ctl.B2auto.Text = CStr(cf.Auto)
        ctl.B2YMD.Text = cf.WriteYmd
        ctl.SprYokchang2_ButtonClicked(ctl.SprYokchang2, New EditorNotifyEventArgs(Nothing, Nothing, -1, -1))
        SignShow(cf, ctl.SprYokchang2.Sheets(0))
        PastShow(cf, ctl.SprYokchang2.Sheets(0), Sub(k, p) FieldsToLevels(ctl.SprYokchang2.Sheets(0), B2Order, p, k))
    End Sub

    ''' <summary>Field n is the checked level ("1".."4") of category order(n - 1), "" when none; Score is the 총점 cell.</summary>
    Private Shared Sub LevelsToFields(sv As SheetView, order As String(), ByRef cf As CommonformRecord)
        Dim vals(order.Length) As String
        For n As Integer = 1 To order.Length
            vals(n) = ""
            For level As Integer = 1 To 4
                Dim c As Cell = sv.GetCellFromTag(Nothing, order(n - 1) & level)
                If c IsNot Nothing AndAlso c.Value = True Then vals(n) = CStr(level)
            Next
        Next
        SetNamedFields(cf, vals)
        cf.Score = sv.GetCellFromTag(Nothing, "총점").Value & ""
    End Sub

    ''' <summary>
    ''' Checks the levels of cf in the current column; with past k (1..3) puts each category's
    ''' level (its score) into the 과거력 column k, one cell spanning the category's rows ("기동력과거력1-k").
    ''' </summary>
    Private Shared Sub FieldsToLevels(sv As SheetView, order As String(), cf As CommonformRecord, Optional past As Integer = 0)
        For n As Integer = 1 To order.Length
            For level As Integer = 1 To 4
                Dim c As Cell = sv.GetCellFromTag(Nothing, order(n - 1) & If(past = 0, CStr(level), "과거력" & level & "-" & past))
                If c IsNot Nothing Then c.Value = If(past = 0, CObj(cf.field(n) = CStr(level)), cf.field(n))
            Next
        Next
    End Sub

#End Region

End Class
