Imports System.Globalization
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports ConvenientLib.Common
Imports ConvenientLib.Compressions.Utils
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports calviNo.modCommonForm

''' <summary>
''' Record in and out of the tabs 통증 C1, MMSE D1/D2, GDS E1, CDR F1 and 폐렴중증도 G1, in the
''' field layout frmPrint00.DataLoad reads back. Fill* read the tab's control into a record for
''' FFsaves; Show* put a record read by clsCform.cfDataReadFromDR (field(1..100)) into the
''' control and let the control's own handlers show the score, as a click would.
''' </summary>
Partial Public Class frmCommonForm

#Region "C1 통증"

    ''' <summary>C1 boxes stored as "1" (checked) or "0": 위치 10–14, 양상 16–29, 중재1 34–38, 중재2 40–45.</summary>
    Private Shared Function C1Boxes(c As PainAssessmentControl) As Dictionary(Of Integer, CheckBox)
        Dim boxes As New Dictionary(Of Integer, CheckBox)
        Dim lists As CheckBox()() = {
            New CheckBox() {c.chkPainLo01, c.chkPainLo02, c.chkPainLo03, c.chkPainLo04, c.chkPainLo05},
            New CheckBox() {c.chkPainYS01, c.chkPainYS02, c.chkPainYS03, c.chkPainYS04, c.chkPainYS05, c.chkPainYS06, c.chkPainYS07,
                            c.chkPainYS08, c.chkPainYS09, c.chkPainYS10, c.chkPainYS11, c.chkPainYS12, c.chkPainYS13, c.chkPainYS14},
            New CheckBox() {c.chkGanhoJJA01, c.chkGanhoJJA02, c.chkGanhoJJA03, c.chkGanhoJJA04, c.chkGanhoJJA05},
            New CheckBox() {c.chkGanhoJJB01, c.chkGanhoJJB02, c.chkGanhoJJB03, c.chkGanhoJJB04, c.chkGanhoJJB05, c.chkGanhoJJB06}}
        Dim firsts As Integer() = {10, 16, 34, 40}
        For ix As Integer = 0 To lists.Length - 1
            For k As Integer = 0 To lists(ix).Length - 1
                boxes(firsts(ix) + k) = lists(ix)(k)
            Next
        Next
        Return boxes
    End Function

    ''' <summary>C1 free texts by field.</summary>
    Private Shared Function C1Texts(c As PainAssessmentControl) As Dictionary(Of Integer, TextBox)
        Return New Dictionary(Of Integer, TextBox) From {
            {2, c.txtPainEx}, {15, c.txtPainLo}, {30, c.txtPainYS}, {32, c.txtPainFreq}, {39, c.txtGanhoJJA},
            {46, c.GanhoJjbTextBox}, {47, c.GanhoJjbYakTextBox}, {48, c.GanhoJjcTextBox}, {50, c.txtPReAction}}
    End Function

    ''' <summary>The number ("1".."n") of the checked box of a choice, "" when none is.</summary>
    Private Shared Function CheckedNumber(boxes As CheckBox()) As String
        For ix As Integer = 0 To boxes.Length - 1
            If boxes(ix).Checked Then Return CStr(ix + 1)
        Next
        Return ""
    End Function

    ''' <summary>Checks the box numbered by value ("1".."n") and clears the others.</summary>
    Private Shared Sub CheckNumber(boxes As CheckBox(), value As String)
        For ix As Integer = 0 To boxes.Length - 1
            If value <> CStr(ix + 1) Then boxes(ix).Checked = False
        Next
        For ix As Integer = 0 To boxes.Length - 1
            If value = CStr(ix + 1) Then boxes(ix).Checked = True
        Next
    End Sub

    Private Function FillC1(ByRef cf As CommonformRecord) As Boolean
        Dim c As PainAssessmentControl = CType(TabControls("tci4"), PainAssessmentControl)
        Dim f(50) As String
        Dim vas As SheetView = c.VasSpread.Sheets(0), fps As SheetView = c.sprFPS.Sheets(0), flacc As SheetView = c.sprFLACC.Sheets(0)

        cf.Auto = CInt(Val(c.C1auto.Text))
        cf.gubun = "C1"
        cf.Sebugubun = CheckedNumber({c.VasCheckBox, c.chkFPS, c.chkFLACC})
        f(1) = CheckedNumber({c.chkPainEx01, c.chkPainEx02, c.chkPainEx03})
        ' VAS: the ticked column of row 2 is the score; FPS: row 2 holds the score of the face
        ' ticked in row 3; FLACC: each group of three rows scores 0 to 2.
        For ix As Integer = 0 To 10
            If vas.Cells(2, ix).Value = True Then f(3) = CStr(ix)
        Next
        For ix As Integer = 0 To 5
            If fps.Cells(3, ix).Value = True Then f(4) = CStr(Val(fps.Cells(2, ix).Value))
        Next
        For g As Integer = 0 To 4
            For k As Integer = 0 To 2
                If flacc.Cells(g * 3 + k, 3).Value = True Then f(5 + g) = CStr(k)
            Next
        Next
        ' "1": the faces score 0 to 5 (frmHMChange halves and doubles saved FPS rows by this mark).
        cf.PainFps = If(Val(fps.Cells(2, 5).Value) = 5, "1", "0")
        Select Case cf.Sebugubun
            Case "1" : cf.Score = c.lblVASscore.Text
            Case "2" : cf.Score = c.lblFPSsore.Text
            Case "3" : cf.Score = c.lblFLACCscore.Text
            Case Else : cf.Score = ""
        End Select

        For Each kv In C1Boxes(c)
            f(kv.Key) = If(kv.Value.Checked, "1", "0")
        Next
        For Each kv In C1Texts(c)
            f(kv.Key) = kv.Value.Text
        Next
        f(31) = CheckedNumber({c.chkPainFreq01, c.chkPainFreq02, c.chkPainFreq03, c.chkPainFreq04})
        f(49) = CheckedNumber({c.chkPReAction01, c.chkPReAction02, c.chkPReAction03, c.chkPReAction04})
        ' 기간: PP01..PP05 for the first five choices, the free text for the sixth.
        Dim period As String = CheckedNumber({c.chkPeriod01, c.chkPeriod02, c.chkPeriod03, c.chkPeriod04, c.chkPeriod05, c.chkPeriod06})
        f(33) = If(period = "6", c.txtPainPeriod.Text, If(period = "", "", "PP0" & period))

        SetNamedFields(cf, f)
        Return True
    End Function

    Private Sub ShowC1(cf As CommonformRecord)
        Dim c As PainAssessmentControl = CType(TabControls("tci4"), PainAssessmentControl)
        Dim fps As SheetView = c.sprFPS.Sheets(0), flacc As SheetView = c.sprFLACC.Sheets(0)

        ' 유/무/측정불가 first: their handler resets the scales and, for 무, every detail box. The
        ' scale box is then cleared and checked again, so its handler resets the three sheets.
        CheckNumber({c.chkPainEx01, c.chkPainEx02, c.chkPainEx03}, cf.field(1))
        CheckNumber({c.VasCheckBox, c.chkFPS, c.chkFLACC}, "")
        CheckNumber({c.VasCheckBox, c.chkFPS, c.chkFLACC}, cf.Sebugubun)
        If cf.Sebugubun = "1" AndAlso cf.field(3) <> "" Then
            c.VasSpread.Sheets(0).Cells(2, CInt(cf.field(3))).Value = True
            c.sprVAS_ButtonClicked(c.VasSpread, New EditorNotifyEventArgs(Nothing, Nothing, 2, CInt(cf.field(3))))
        End If
        If cf.Sebugubun = "2" AndAlso cf.field(4) <> "" Then
            For ix As Integer = 0 To 5
                If Val(fps.Cells(2, ix).Value) = Val(cf.field(4)) Then
                    fps.Cells(3, ix).Value = True
                    c.sprFPS_ButtonClicked(c.sprFPS, New EditorNotifyEventArgs(Nothing, Nothing, 3, ix))
                    Exit For
                End If
            Next
        End If
        If cf.Sebugubun = "3" Then
            For g As Integer = 0 To 4
                If cf.field(5 + g) <> "" Then
                    Dim row As Integer = g * 3 + CInt(cf.field(5 + g))
                    flacc.Cells(row, 3).Value = True
                    c.sprFLACC_ButtonClicked(c.sprFLACC, New EditorNotifyEventArgs(Nothing, Nothing, row, 3))
                End If
            Next
        End If

        For Each kv In C1Boxes(c)
            kv.Value.Checked = (cf.field(kv.Key) = "1")
        Next
        CheckNumber({c.chkPainFreq01, c.chkPainFreq02, c.chkPainFreq03, c.chkPainFreq04}, cf.field(31))
        CheckNumber({c.chkPReAction01, c.chkPReAction02, c.chkPReAction03, c.chkPReAction04}, cf.field(49))
        Dim periods As CheckBox() = {c.chkPeriod01, c.chkPeriod02, c.chkPeriod03, c.chkPeriod04, c.chkPeriod05, c.chkPeriod06}
        Dim period As Integer = Array.IndexOf({"PP01", "PP02", "PP03", "PP04", "PP05"}, cf.field(33) & "")
        CheckNumber(periods, If(period >= 0, CStr(period + 1), If(cf.field(33) <> "", "6", "")))
        c.txtPainPeriod.Text = If(period < 0, cf.field(33), "")
        ' Texts last: unchecking an "other" box clears its text.
        For Each kv In C1Texts(c)
            kv.Value.Text = cf.field(kv.Key)
        Next

        c.BogojaTextBox.Text = cf.InUser
        c.C1auto.Text = CStr(cf.Auto)
        c.C1YMD.Text = cf.WriteYmd
    End Sub

#End Region

#Region "D1, D2 MMSE"

    ''' <summary>
    ''' The MMSE doctor (ff_text5): a user who is a doctor (a consulting room in the doctor table,
    ''' as btnDoctorSign takes it) signs as the doctor on save (ITBDoctor, saved with Doctor:=True);
    ''' otherwise the doctor on the sheet, that of a loaded record, is kept.
    ''' </summary>
    Private Sub MmseDoctorFill(ByRef cf As CommonformRecord, sv As SheetView)
        cf.fftext5 = sv.GetCellFromTag(Nothing, "의사").Value & ""
        Dim doctor As String = doctorNameSeeks(mUsrR.Jinchal)
        If doctor <> "" AndAlso EMRSignImage IsNot Nothing Then
            cf.fftext5 = doctor
            cf.ITBDoctor = frmAdd.ImageComp(EMRSignImage)
        End If
    End Sub

    ''' <summary>Evaluator, doctor and the two signatures of a loaded MMSE record.</summary>
    Private Sub MmseSignShow(cf As CommonformRecord, sv As SheetView)
        SignShow(cf, sv)
        sv.GetCellFromTag(Nothing, "의사").Value = cf.fftext5
        SignCellSet(sv.GetCellFromTag(Nothing, "의사서명"), FFsaves.ffSetSign(cf.Auto, EnumFixedFormSaves.의사))
    End Sub

    ''' <summary>The evaluator (평가자) and the signature (서명) a loaded record was written with.</summary>
    Private Sub SignShow(cf As CommonformRecord, sv As SheetView, Optional evaluator As String = "평가자", Optional sign As String = "서명")
        sv.GetCellFromTag(Nothing, evaluator).Value = cf.InUser
        SignCellSet(sv.GetCellFromTag(Nothing, sign), FFsaves.ffSetSign(cf.Auto, EnumFixedFormSaves.입력))
    End Sub

    ''' <summary>
    ''' The 과거력 columns k = 1..3 of a loaded record: the latest three live records of its code
    ''' for the patient written before its date, newest first; a column without one is cleared.
    ''' Date 과거력k, total {total}{past}k, evaluator {evaluator}{past}k, signature {sign}{past}k and, on
    ''' the MMSE sheets, doctor 의사{past}k and 의사서명{past}k where the sheet has the cell;
    ''' items(k, record) puts the record's marks into column k.
    ''' </summary>
    Private Sub PastShow(cf As CommonformRecord, sv As SheetView, items As Action(Of Integer, CommonformRecord), Optional past As String = "과거력", Optional sign As String = "서명",
                         Optional evaluator As String = "평가자", Optional total As String = "총점")
        Dim dt As DataTable = ParamSelect(" SELECT * FROM fixedform WHERE ff_chart = @chart AND ff_gubun = @gubun AND ff_ymd < @ymd AND ff_dc <> '1' ORDER BY ff_ymd DESC, ff_time DESC LIMIT 3 ",
                                          "@chart", cf.Chart, "@gubun", cf.gubun, "@ymd", cf.WriteYmd)
        Dim put = Sub(tag As String, value As Object)
                      Dim c As Cell = sv.GetCellFromTag(Nothing, tag)
                      If c IsNot Nothing Then c.Value = value
                  End Sub
        For k As Integer = 1 To 3
            Dim p As New CommonformRecord
            ReDim p.field(100)
            If k <= dt.Rows.Count Then p = New clsCform().cfDataReadFromDR(dt.Rows(k - 1))
            put("과거력" & k, p.WriteYmd)
            put(total & past & k, p.Score)
            put(evaluator & past & k, p.InUser)
            put("의사" & past & k, p.fftext5)
            Dim signs As New Dictionary(Of String, EnumFixedFormSaves) From {{sign & past & k, EnumFixedFormSaves.입력}, {"의사서명" & past & k, EnumFixedFormSaves.의사}}
            For Each s In signs
                Dim c As Cell = sv.GetCellFromTag(Nothing, s.Key)
                If c IsNot Nothing Then SignCellSet(c, If(p.Auto = 0, Nothing, FFsaves.ffSetSign(p.Auto, s.Value)))
            Next
            If items IsNot Nothing Then items(k, p)
        Next
    End Sub

    Private Shared Sub SignCellSet(cell As Cell, sign As Byte())
        cell.Value = Nothing
        If sign Is Nothing OrElse sign.Length = 0 Then Return
        ' The A1_2 sheet's signature cells are text cells: they take the image type the printout gives them.
        If Not TypeOf cell.CellType Is ImageCellType Then cell.CellType = New ImageCellType With {.Style = FarPoint.Win.RenderStyle.StretchAndScale}
        Try
            cell.Value = ImgLoad(GZipUtils.Decompress(sign))
        Catch ex As Exception
            ' A signature that does not unpack is left out (frmDoctorSign lists such rows as errors).
        End Try
    End Sub

    Private Function FillD1(ByRef cf As CommonformRecord) As Boolean
        Dim c As MmseD1Form = CType(TabControls("tci5"), MmseD1Form)
        Dim sv As SheetView = c.SprMMSE.Sheets(0)
        Dim no As Cell = sv.GetCellFromTag(Nothing, "시간년0"), yes As Cell = sv.GetCellFromTag(Nothing, "시간년1")
        Dim f(30) As String
        ' Items 1–30 are the rows from 시간년 down; "1" the right (1) box, "0" the wrong (0) box.
        For ix As Integer = 1 To 30
            Dim row As Integer = no.Row.Index + ix - 1
            f(ix) = If(sv.Cells(row, yes.Column.Index).Value = True, "1", If(sv.Cells(row, no.Column.Index).Value = True, "0", ""))
        Next
        cf.Auto = CInt(Val(c.D1auto.Text))
        cf.gubun = "D1"
        c.AllScoreCalc()
        cf.Score = sv.GetCellFromTag(Nothing, "총점").Value & ""
        MmseDoctorFill(cf, sv)
        SetNamedFields(cf, f)
        Return True
    End Function

    Private Sub ShowD1(cf As CommonformRecord)
        Dim c As MmseD1Form = CType(TabControls("tci5"), MmseD1Form)
        Dim sv As SheetView = c.SprMMSE.Sheets(0)
        Dim no As Cell = sv.GetCellFromTag(Nothing, "시간년0"), yes As Cell = sv.GetCellFromTag(Nothing, "시간년1")
        Dim count As Integer
        For ix As Integer = 1 To 30
            Dim row As Integer = no.Row.Index + ix - 1
            sv.Cells(row, yes.Column.Index).Value = (cf.field(ix) = "1")
            sv.Cells(row, no.Column.Index).Value = (cf.field(ix) = "0")
            If cf.field(ix) = "1" Then count += 1
        Next
        ' A saved total above the right answers is one taken with the education bonus (MuhakChk).
        c.MuhakChk = (Val(cf.Score) > count)
        c.AllScoreCalc()
        MmseSignShow(cf, sv)
        PastShow(cf, sv, Nothing)
        c.D1auto.Text = CStr(cf.Auto)
        c.D1YMD.Text = cf.WriteYmd
    End Sub

    Private Function FillD2(ByRef cf As CommonformRecord) As Boolean
        Dim c As MmseForm = CType(TabControls("tci5"), MmseForm)
        Dim sv As SheetView = c.sprMMSE2.Sheets(0)
        Dim first As Cell = sv.GetCellFromTag(Nothing, "기억등록A0")
        Dim f(30) As String
        ' Items 1–27 are the rows from 기억등록A down; the value is the number of the ticked box
        ' (0–1, 언어A 0–2, 언어C 0–3). 28 education level, 29 years, 30 occupation.
        For ix As Integer = 1 To 27
            For k As Integer = 0 To 3
                If sv.Cells(first.Row.Index + ix - 1, first.Column.Index + k).Value = True Then f(ix) = CStr(k)
            Next
        Next
        f(28) = CheckedNumber({c.chkEduLevel01, c.chkEduLevel02, c.chkEduLevel03, c.chkEduLevel04, c.chkEduLevel05, c.chkEduLevel06})
        f(29) = c.txtEduYear.Text
        f(30) = c.txtJob.Text
        cf.Auto = CInt(Val(c.D2auto.Text))
        cf.gubun = "D2"
        c.sprMMSE2_ButtonClicked(c.sprMMSE2, New EditorNotifyEventArgs(Nothing, Nothing, -1, -1))
        cf.Score = sv.GetCellFromTag(Nothing, "총점").Value & ""
        MmseDoctorFill(cf, sv)
        SetNamedFields(cf, f)
        Return True
    End Function

    Private Sub ShowD2(cf As CommonformRecord)
        Dim c As MmseForm = CType(TabControls("tci5"), MmseForm)
        Dim sv As SheetView = c.sprMMSE2.Sheets(0)
        Dim first As Cell = sv.GetCellFromTag(Nothing, "기억등록A0")
        For ix As Integer = 1 To 27
            For k As Integer = 0 To 3
                Dim box As Cell = sv.Cells(first.Row.Index + ix - 1, first.Column.Index + k)
                If TypeOf box.CellType Is CheckBoxCellType Then box.Value = (cf.field(ix) = CStr(k))
            Next
        Next
        CheckNumber({c.chkEduLevel01, c.chkEduLevel02, c.chkEduLevel03, c.chkEduLevel04, c.chkEduLevel05, c.chkEduLevel06}, cf.field(28))
        c.txtEduYear.Text = cf.field(29)
        c.txtJob.Text = cf.field(30)
        c.sprMMSE2_ButtonClicked(c.sprMMSE2, New EditorNotifyEventArgs(Nothing, Nothing, -1, -1))
        MmseSignShow(cf, sv)
        PastShow(cf, sv, Nothing, "과거", "평가자서명")
        c.D2auto.Text = CStr(cf.Auto)
        c.D2YMD.Text = cf.WriteYmd
    End Sub

#End Region

#Region "E1 GDS, F1 CDR"

    Private Function FillE1(ByRef cf As CommonformRecord) As Boolean
        Dim c As GdsSheetControl = CType(TabControls("tci6"), GdsSheetControl)
        Dim sv As SheetView = c.sprGds.Sheets(0)
        Dim f(1) As String
        For stage As Integer = 1 To 7
            If sv.GetCellFromTag(Nothing, CStr(stage)).Value = True Then f(1) = CStr(stage)
        Next
        cf.Auto = CInt(Val(c.E1auto.Text))
        cf.gubun = "E1"
        cf.Score = f(1)
        SetNamedFields(cf, f)
        Return True
    End Function

    Private Sub ShowE1(cf As CommonformRecord)
        Dim c As GdsSheetControl = CType(TabControls("tci6"), GdsSheetControl)
        Dim sv As SheetView = c.sprGds.Sheets(0)
        Dim row As Integer = -1
        For stage As Integer = 1 To 7
            Dim box As Cell = sv.GetCellFromTag(Nothing, CStr(stage))
            box.Value = (cf.field(1) = CStr(stage))
            If cf.field(1) = CStr(stage) Then row = box.Row.Index
        Next
        c.SprGDS_ButtonClicked(c.sprGds, New EditorNotifyEventArgs(Nothing, Nothing, row, 0))
        SignShow(cf, sv)
        ' Past k marks the stage of its record (a "V" in the text cell 과거력{stage}-k).
        PastShow(cf, sv, Sub(k, p)
                             For stage As Integer = 1 To 7
                                 sv.GetCellFromTag(Nothing, "과거력" & stage & "-" & k).Value = If(p.field(1) = CStr(stage), "V", Nothing)
                             Next
                         End Sub)
        c.E1auto.Text = CStr(cf.Auto)
        c.ymdTextBox.Text = cf.WriteYmd
    End Sub

    ''' <summary>CDR levels of the columns 1–7 of SprCDR.</summary>
    Private Shared ReadOnly CdrLevels As String() = {"0", "0.5", "1", "2", "3", "4", "5"}

    Private Function FillF1(ByRef cf As CommonformRecord) As Boolean
        Dim c As frmF1 = CType(TabControls("tci7"), frmF1)
        Dim sv As SheetView = c.SprCDR.Sheets(0)
        Dim f(6) As String
        ' Column 8 of rows 1–6 holds each domain's level, row 9 the CDR.
        For row As Integer = 1 To 6
            f(row) = Convert.ToString(sv.Cells(row, 8).Value, CultureInfo.InvariantCulture)
        Next
        cf.Auto = CInt(Val(c.F1auto.Text))
        cf.gubun = "F1"
        cf.Score = Convert.ToString(sv.Cells(9, 8).Value, CultureInfo.InvariantCulture)
        SetNamedFields(cf, f)
        Return True
    End Function

    Private Sub ShowF1(cf As CommonformRecord)
        Dim c As frmF1 = CType(TabControls("tci7"), frmF1)
        Dim sv As SheetView = c.SprCDR.Sheets(0)
        For row As Integer = 1 To 6
            For col As Integer = 1 To 7
                sv.Cells(row, col).BackColor = Color.White
                sv.Cells(row, col).Font = New Font("gulim", 9, FontStyle.Regular)
            Next
            sv.Cells(row, 8).Value = Nothing
        Next
        sv.Cells(9, 8).Value = Nothing
        lblScoreAll.Text = ""
        For row As Integer = 1 To 6
            Dim col As Integer = Array.IndexOf(CdrLevels, cf.field(row) & "") + 1
            If col > 0 Then c.SprCDR_CellClick(c.SprCDR, New CellClickEventArgs(Nothing, row, col, 0, 0, MouseButtons.Left, False, False))
        Next
        SignShow(cf, sv)
        PastShow(cf, sv, Nothing)
        c.F1auto.Text = CStr(cf.Auto)
        c.F1YMD.Text = cf.WriteYmd
    End Sub

#End Region

#Region "G1 폐렴중증도"

    ''' <summary>The child sheet's 중증도 choices, saved as "0", "1", "2".</summary>
    Private Shared ReadOnly G1Severities As String() = {"경도", "중등도", "중증"}

    ''' <summary>
    ''' G1 goes through the field() array (field(0) = ff_field1): 1 type "0" 지역사회 획득 / "1"
    ''' 기타, 2 O2 saturation, then child 3–8 the 중증도 of six rows, adult 3–7 환자상태 and 8–12
    ''' 점수 of five rows. The sheet shown (by age) tells which.
    ''' </summary>
    Private Function FillG1(ByRef cf As CommonformRecord) As Boolean
        Dim c As PneumoniaSeverityForm = CType(TabControls("tci8"), PneumoniaSeverityForm)
        Dim f(98) As String
        f(1) = If(c.CommunityPneumoniaCheck.Checked, "0", If(c.chkA_gita.Checked, "1", ""))
        f(2) = c.txtOxygen.Text
        If c.ScoreSpread.ActiveSheetIndex = 0 Then
            For row As Integer = 0 To 5
                Dim k As Integer = Array.IndexOf(G1Severities, CellX(c.ScoreSpread.Sheets(0), row, "중증도").Value & "")
                f(row + 3) = If(k < 0, "", CStr(k))
            Next
        Else
            For row As Integer = 0 To 4
                f(row + 3) = CellX(c.ScoreSpread.Sheets(1), row, "환자상태").Value & ""
                f(row + 8) = CellX(c.ScoreSpread.Sheets(1), row, "점수").Value & ""
            Next
        End If
        cf.Auto = CInt(Val(c.G1auto.Text))
        cf.gubun = "G1"
        cf.Score = c.txtAllscore.Text
        ReDim cf.field(97)
        For ix As Integer = 1 To 98
            cf.field(ix - 1) = f(ix)
        Next
        Return True
    End Function

    Private Sub ShowG1(cf As CommonformRecord)
        Dim c As PneumoniaSeverityForm = CType(TabControls("tci8"), PneumoniaSeverityForm)
        c.CommunityPneumoniaCheck.Checked = (cf.field(1) = "0")
        c.chkA_gita.Checked = (cf.field(1) = "1")
        c.txtOxygen.Text = cf.field(2)
        If c.ScoreSpread.ActiveSheetIndex = 0 Then
            For row As Integer = 0 To 5
                CellX(c.ScoreSpread.Sheets(0), row, "중증도").Value = If(cf.field(row + 3) <> "", G1Severities(CInt(cf.field(row + 3))), "")
            Next
            CellX(c.ScoreSpread.Sheets(0), 6, "중증도").Value = ""
        Else
            For row As Integer = 0 To 4
                CellX(c.ScoreSpread.Sheets(1), row, "환자상태").Value = cf.field(row + 3)
                CellX(c.ScoreSpread.Sheets(1), row, "점수").Value = cf.field(row + 8)
            Next
            CellX(c.ScoreSpread.Sheets(1), 5, "점수").Value = ""
        End If
        lblScoreAll.Text = ""
        c.ScoreSpread_ComboCloseUp(c.ScoreSpread, New EditorNotifyEventArgs(Nothing, Nothing, 0, 0))
        c.txtAppraiser.Text = cf.InUser
        c.G1auto.Text = CStr(cf.Auto)
        c.HiddenDateBox.Text = cf.WriteYmd
    End Sub

#End Region

End Class
