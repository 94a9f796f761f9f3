Imports System.Globalization
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports calviNo.modCommonForm

''' <summary>
''' The common-forms main screen. Tabs tci1..tci8 host the assessment user controls, created when
''' a tab is first shown. Each control reaches this form late-bound through its public_Main, so the
''' members the controls use (btnSave, lblScoreAll, lblScoreVas/FPS/FLACC, txtAge, AddFormFlowing)
''' must stay Public.
''' </summary>
Public Class frmCommonForm

    ''' <summary>The signature image of the user, set by clsCform before firstSetting.</summary>
    Public EMRSignImage As Image
    Public mUsrR As userRecord
    ''' <summary>Caption of the B (욕창) form; handed to frmWriteList and frmHMChange.</summary>
    Public BTitle As String
    ''' <summary>Caption of the C (통증) form; handed to frmWriteList and frmHMChange.</summary>
    Public C1Title As String
    ''' <summary>True while a frmAdd opened by AddFormFlow is open; frmAdd sets it back to False.</summary>
    Public AddFormFlowing As Boolean

    ''' <summary>The selected patient. Chart is Nothing until Search finds one.</summary>
    Private PatientCF As CommonformRecord
    ''' <summary>The user control created for each tab name (tci1..tci8).</summary>
    Private ReadOnly TabControls As New Dictionary(Of String, UserControl)
    ''' <summary>A user-form code named by firstSetting, opened once the screen is shown.</summary>
    Private StartAddForm As Boolean

    Public Sub New()

        ' Windows Form 디자이너에 필요한 메서드입니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)
    End Sub

#Region "첫 설정"

    ''' <summary>
    ''' Prepares the screen before Show. tab is "" (the first visible tab), "tci1".."tci8", or the
    ''' name or code of a user form, which is then opened for the patient once the screen is shown.
    ''' Returns False when a chart is given but no such patient exists.
    ''' </summary>
    Public Function firstSetting(tUsrR As userRecord, Chart As String, tab As String, Searchdate As String, weibgu As String, Jinchal As String, Ibymd As String) As Boolean
        mUsrR = tUsrR
        BTitle = FormNameSearch("B")
        C1Title = FormNameSearch("C")
        SetTitles()
        SetFormKind()

        ComboSet_Ward(cmbListSearch, True)
        If cmbListSearch.Items.Count > 0 Then cmbListSearch.SelectedIndex = 0

        If Searchdate <> "" Then
            dtpWrYmd.Value = YmdToDate(Searchdate)
        Else
            dtpWrYmd.Value = DateTime.Today
        End If
        dtpPformEymd.Value = DateTime.Today
        dtpPformSymd.Value = DateTime.Today.AddDays(-30)

        btnIbwonSearch_Click(btnIbwonSearch, Nothing)
        SetWeraeColumns()
        btnWeraeSearch_Click(btnWeraeSearch, Nothing)

        If Chart <> "" Then
            If Search(Chart, Searchdate, weibgu, Jinchal, Ibymd) = False Then Return False
        End If

        Select Case tab
            Case ""
            Case "tci1", "tci2", "tci3", "tci4", "tci5", "tci6", "tci7", "tci8"
                If TabForm.Tabs(tab).Visible Then TabForm.SelectedTab = TabForm.Tabs(tab)
            Case Else
                Dim code As String = AddFormCodeAllSearch(tab)
                If code = "" Then code = AddFormCodeSearch(tab)
                If code <> "" Then
                    txtSelectForm.Text = code
                    StartAddForm = (Chart <> "")
                End If
        End Select

        ScoreLabelSet()
        TabControlLoad()
        Return True
    End Function

    Private Sub frmCommonForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If StartAddForm Then
            StartAddForm = False
            AddFormFlow(Nothing, PatientCF.Chart, AddFormNameSearch(txtSelectForm.Text), txtSelectForm.Text)
        End If
    End Sub

    ''' <summary>
    ''' Tab captions and visibility follow the settings: B and C use BTitle and C1Title, the MMSE
    ''' tab the configured MMSE name, and a form switched off in BaseListR hides its tab.
    ''' </summary>
    Private Sub SetTitles()
        tci3.Text = BTitle
        tci4.Text = C1Title
        tci5.Text = MmseTitle()
        With BaseListR.공통서식사용여부
            tci1.Visible = .Use낙상위험도평가도구
            tci2.Visible = .Use낙상사고발생보고서
            tci3.Visible = .Use욕창위험도평가기록지
            tci4.Visible = .Use통증평가기록지
            tci5.Visible = .UseMMSE
            tci6.Visible = .UseGDS
            tci7.Visible = .UseCDR
            tci8.Visible = .Use중증도판정도구
        End With
    End Sub

    ''' <summary>
    ''' Fills cmbPformkind with the same items, in the same order, as frmWriteList.cmbCF, because
    ''' frmWriteList selects an item here by its own index.
    ''' </summary>
    Private Sub SetFormKind()
        cmbPformkind.Items.Clear()
        cmbPformkind.Items.Add("전체")
        With BaseListR.공통서식사용여부
            If .Use낙상위험도평가도구 Then cmbPformkind.Items.Add("낙상위험도 평가도구 / A1")
            If .Use낙상사고발생보고서 Then cmbPformkind.Items.Add("낙상사고 발생보고서 / A2")
            If .Use욕창위험도평가기록지 Then cmbPformkind.Items.Add(BTitle & " / B")
            If .Use통증평가기록지 Then cmbPformkind.Items.Add(C1Title & " / C")
            If .UseMMSE Then cmbPformkind.Items.Add(MmseTitle() & " / D")
            If .UseGDS Then cmbPformkind.Items.Add("GDS / E")
            If .UseCDR Then cmbPformkind.Items.Add("CDR / F")
            If .Use중증도판정도구 Then cmbPformkind.Items.Add("중증도 판정도구 / G")

            ' User forms in the order of cfAddNum 1, 2, 3, ...; the list stops at the first number
            ' that has no form in use.
            If .cfAddForm IsNot Nothing AndAlso .cfAddNum IsNot Nothing AndAlso .cfAddUse IsNot Nothing Then
                Dim num As Integer = 1
                Do While num <= .cfAddForm.Count()
                    Dim found As Boolean = False
                    For i As Integer = 0 To .cfAddForm.Count() - 1
                        If .cfAddNum(i) = num AndAlso .cfAddUse(i) = "1" Then
                            cmbPformkind.Items.Add(AddFormNameSearch(.cfAddForm(i)) & String.Format(" / {0}", .cfAddForm(i)))
                            found = True
                            Exit For
                        End If
                    Next
                    If found = False Then Exit Do
                    num += 1
                Loop
            End If
        End With
        cmbPformkind.SelectedIndex = 0
    End Sub

#End Region

#Region "환자"

    ''' <summary>
    ''' Loads the patient header for Chart. For an inpatient (weibgu "1") the admission on Ibymd,
    ''' or the latest one, gives admission date and time, room, clinic and type. A non-empty
    ''' Jinchal overrides the clinic and Searchdate (yyyyMMdd) sets the write date. Then the tabs
    ''' start over and the history is refreshed. Returns False when wj has no such chart.
    ''' </summary>
    Public Function Search(Chart As String, Searchdate As String, weibgu As String, Jinchal As String, Ibymd As String) As Boolean
        Dim suname As String = "", sex As String = "", age As String = ""
        If Chart = "" Then Return False
        If injukRead(Chart, suname, sex, age) = False Then
            Msg("환자 정보가 없습니다. (" & Chart & ")", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        If weibgu = "" Then weibgu = "1"

        Dim cf As New CommonformRecord
        cf.Chart = Chart
        cf.SuName = suname
        cf.Sex = sex
        cf.Age = age
        cf.weibgu = weibgu
        cf.UserID = mUsrR.ID
        cf.Ibymd = Ibymd
        cf.Ibtime = ""
        cf.Jinchal = ""
        cf.Yuhyung = ""
        cf.Saup = ""
        cf.bsCode = ""

        If weibgu = "1" Then
            Dim sql As String = " SELECT it_ibymd, it_ibtime, it_jinchal, ch_yuhyung, ch_saup,
    ( SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @today
        ORDER BY bsh_ymd DESC LIMIT 1 ) bscode,
    ( SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @today
        ORDER BY bsh_ymd DESC LIMIT 1 ) bshjinchal
 FROM it JOIN ich ON ich.ch_itauto = it.it_auto
WHERE it_chart = @chart AND ich.ch_jabo < '1' AND (@ibymd = '' OR it_ibymd = @ibymd)
ORDER BY it_ibymd DESC LIMIT 1 "
            Dim dt As DataTable = ParamSelect(sql, "@today", DateTime.Today.ToString("yyyyMMdd"), "@chart", Chart, "@ibymd", If(Ibymd, ""))
            If dt.Rows.Count <> 0 Then
                With dt.Rows(0)
                    cf.Ibymd = Trim(.Item("it_ibymd") & "")
                    cf.Ibtime = Trim(.Item("it_ibtime") & "")
                    cf.Yuhyung = Trim(.Item("ch_yuhyung") & "")
                    cf.Saup = Trim(.Item("ch_saup") & "")
                    cf.bsCode = Trim(.Item("bscode") & "")
                    cf.Jinchal = Trim(.Item("bshjinchal") & "")
                    If cf.Jinchal = "" Then cf.Jinchal = Trim(.Item("it_jinchal") & "")
                End With
            End If
        End If
        If Jinchal <> "" Then cf.Jinchal = Jinchal
        PatientCF = cf

        txtChart.Text = cf.Chart
        txtSuname.Text = cf.SuName
        txtSex.Text = cf.Sex
        txtAge.Text = cf.Age
        txtByungsil.Text = If(cf.bsCode <> "", Bstrim(cf.bsCode, 1), "")
        txtDoctor.Text = If(cf.Jinchal <> "", doctorNameSeeks(cf.Jinchal), "")
        txtIbymd.Text = If(cf.Ibymd <> "", Strings.Left(cf.Ibymd, 4) & "-" & Mid(cf.Ibymd, 5, 2) & "-" & Mid(cf.Ibymd, 7, 2), "")
        If Searchdate <> "" Then dtpWrYmd.Value = YmdToDate(Searchdate)

        ' A new patient starts every tab over, with no record or score of the one before; the G1
        ' control then picks its child or adult sheet by txtAge when it loads.
        lblScoreVas.Text = "" : lblScoreFPS.Text = "" : lblScoreFLACC.Text = ""
        TabControlsReload()

        btnPForm_Click(btnPForm, Nothing)
        Return True
    End Function

    ''' <summary>
    ''' Lists today's inpatients of the ward chosen in cmbListSearch ("00" or no choice = all
    ''' wards), ordered by room.
    ''' </summary>
    Friend Sub btnIbwonSearch_Click(sender As Object, e As EventArgs) Handles btnIbwonSearch.Click
        Dim station As String = Strings.Left(cmbListSearch.Text, 2)
        Dim sql As String = " SELECT it_chart, it_suname, it_sex, it_birthday, it_ibymd,
    ( SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @today
        ORDER BY bsh_ymd DESC LIMIT 1 ) bscode
 FROM it JOIN ich ON ich.ch_itauto = it.it_auto
WHERE it_ibymd <= @today AND ( it_teymd = '' OR it_teymd >= @today ) AND ich.ch_jabo < '1'
GROUP BY it_auto "
        If Val(station) >= 1 Then
            sql &= " HAVING LEFT(bscode, 3) IN ( SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station ) "
        End If
        sql &= " ORDER BY bscode ASC, it_chart ASC "

        Dim today As String = DateTime.Today.ToString("yyyyMMdd")
        Dim dt As DataTable = ParamSelect(sql, "@today", today, "@station", station)
        Dim sv As SheetView = sprIbwon.Sheets(0)
        sv.RowCount = 0
        sv.RowCount = dt.Rows.Count
        For ix As Integer = 0 To dt.Rows.Count - 1
            Dim dR As DataRow = dt.Rows(ix)
            Dim bscode As String = Trim(dR("bscode") & "")
            Dim ibymd As String = Trim(dR("it_ibymd") & "")
            CellX(sv, ix, "병실").Value = If(bscode <> "", Bstrim(bscode, 1), "")
            CellX(sv, ix, "차트번호").Value = Trim(dR("it_chart") & "")
            CellX(sv, ix, "수진자").Value = Trim(dR("it_suname") & "")
            CellX(sv, ix, "성별").Value = Trim(dR("it_sex") & "")
            CellX(sv, ix, "나이").Value = AgeCalculate2(today, Trim(dR("it_birthday") & ""))
            CellX(sv, ix, "입원일자").Value = Strings.Left(ibymd, 4) & "-" & Mid(ibymd, 5, 2) & "-" & Mid(ibymd, 7, 2)
        Next
    End Sub

    Private Sub sprIbwon_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprIbwon.CellDoubleClick
        If e.ColumnHeader Then Return
        Dim sv As SheetView = sprIbwon.Sheets(0)
        If e.Row < 0 OrElse e.Row >= sv.RowCount Then Return
        Search(CellX(sv, e.Row, "차트번호").Value & "", "", "1", "", Replace(CellX(sv, e.Row, "입원일자").Value & "", "-", ""))
    End Sub

    ''' <summary>
    ''' One status column per form code in use (the kinds of cmbPformkind), named by the code:
    ''' SetFixedFormDataToWe writes each form's latest record into the column of its code.
    ''' </summary>
    Private Sub SetWeraeColumns()
        Dim sv As SheetView = sprWerae.Sheets(0)
        sv.ColumnCount = 6 + cmbPformkind.Items.Count - 1
        For ix As Integer = 1 To cmbPformkind.Items.Count - 1
            Dim code As String = KindCode(cmbPformkind.Items(ix) & "")
            sv.Columns(5 + ix).Label = code
            sv.Columns(5 + ix).Tag = code
            sv.Columns(5 + ix).Width = 44
            sv.Columns(5 + ix).Locked = True
            sv.Columns(5 + ix).HorizontalAlignment = CellHorizontalAlignment.Center
        Next
    End Sub

    ''' <summary>
    ''' Lists the outpatients received on the write date: of the user's own consulting room when
    ''' the user is a doctor (the user's jinchal is a doctor code), else of all rooms.
    ''' </summary>
    Friend Sub btnWeraeSearch_Click(sender As Object, e As EventArgs) Handles btnWeraeSearch.Click
        WeListLoad(sprWerae.Sheets(0), mUsrR.ID, dtpWrYmd.Value.ToString("yyyyMMdd"), If(doctorNameSeeks(mUsrR.Jinchal) <> "", mUsrR.Jinchal, ""))
    End Sub

    ''' <summary>Rows scrolled into view get their form status (rows already filled are skipped).</summary>
    Private Sub sprWerae_TopChange(sender As Object, e As EventArgs) Handles sprWerae.TopChange
        SetFixedFormDataToWe(sprWerae.Sheets(0), dtpWrYmd.Value.ToString("yyyyMMdd"))
    End Sub

    Private Sub sprWerae_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprWerae.CellDoubleClick
        If e.ColumnHeader Then Return
        Dim sv As SheetView = sprWerae.Sheets(0)
        If e.Row < 0 OrElse e.Row >= sv.RowCount Then Return
        Dim we As WeChartStruct = sv.Cells(e.Row, 0).Tag
        Search(we.Chart, dtpWrYmd.Value.ToString("yyyyMMdd"), "2", we.jinchal, "")
    End Sub

#End Region

#Region "작성이력"

    ''' <summary>
    ''' Fills sprHistory with the patient's saved records. "전체" lists the forms in use (the
    ''' unused A/B/D variants excluded); any other item lists its own form code.
    ''' </summary>
    Friend Sub btnPForm_Click(sender As Object, e As EventArgs) Handles btnPForm.Click
        Dim sv As SheetView = sprHistory.Sheets(0)
        If PatientCF.Chart = "" Then
            sv.RowCount = 0
            Return
        End If

        Dim exceptA As String = If(AGubunSeek() = "A1", "A1_2", "A1")
        Dim exceptB As String = If(BGubunSeek() = "B1", "B2", "B1")
        Dim exceptD As String = If(DGubunSeek() = "D1", "D2", "D1")
        Dim gubun As String = "", tabindex As String = "전체", gubunExcept As String = ""
        Dim useCodes As New List(Of String)

        If cmbPformkind.SelectedIndex > 0 Then
            gubun = KindCode(cmbPformkind.SelectedItem & "")
            tabindex = TabNameOf(gubun)
            Select Case Strings.Left(gubun, 1)
                Case "A" : gubunExcept = exceptA
                Case "B" : gubunExcept = exceptB
                Case "D" : gubunExcept = exceptD
            End Select
        Else
            For ix As Integer = 1 To cmbPformkind.Items.Count - 1
                Dim code As String = KindCode(cmbPformkind.Items(ix) & "")
                If Strings.Left(code, 1) <> "P" Then useCodes.Add(code)
            Next
        End If

        Dim quoted As String() = useCodes.Select(Function(c) "'" & c & "'").ToArray()
        Dim dt As DataTable = PFormListDT(PatientCF.Chart, PatientCF.weibgu, gubun, dtpPformSymd.Value.ToString("yyyyMMdd"), dtpPformEymd.Value.ToString("yyyyMMdd"),
                                          tabindex, gubunExcept, exceptA, exceptB, exceptD, quoted, useCodes.ToArray(), chkPformAll.Checked)
        SprHisory(sv, "", dt, BTitle, C1Title)
    End Sub

    Private Sub chkPformAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkPformAll.CheckedChanged
        dtpPformSymd.Enabled = Not chkPformAll.Checked
        dtpPformEymd.Enabled = Not chkPformAll.Checked
    End Sub

    ''' <summary>A user-form item of the kind combo becomes the selected user form.</summary>
    Private Sub cmbPformkind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPformkind.SelectedIndexChanged
        Dim code As String = KindCode(cmbPformkind.SelectedItem & "")
        If Strings.Left(code, 1) = "P" Then txtSelectForm.Text = code
    End Sub

    Private Sub sprHistory_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHistory.CellDoubleClick
        If e.ColumnHeader Then Return
        SprHistoryChoiceForm(e.Row, 1, 0)
    End Sub

    ''' <summary>
    ''' Brings up the form of history row Row: its tab, with the write date of the row, showing
    ''' the saved record. When the history has no such row and the chosen kind is a user form,
    ''' that form is opened for the patient instead (user forms keep their history in frmAdd).
    ''' </summary>
    Friend Sub SprHistoryChoiceForm(Row As Integer, Col As Integer, Gubun As Integer)
        Dim sv As SheetView = sprHistory.Sheets(0)
        If Row < 0 OrElse Row >= sv.RowCount Then
            Dim kind As String = KindCode(cmbPformkind.SelectedItem & "")
            If Strings.Left(kind, 1) = "P" AndAlso PatientCF.Chart <> "" Then
                AddFormFlow(Nothing, PatientCF.Chart, AddFormNameSearch(kind), kind)
            End If
            Return
        End If

        Dim code As String = CellX(sv, Row, "서식구분").Value & ""
        Dim ymd As String = Replace(CellX(sv, Row, "작성일자").Value & "", "-", "")
        If ymd <> "" Then dtpWrYmd.Value = YmdToDate(ymd)
        Dim tabName As String = TabNameOf(code)
        If tabName <> "" AndAlso TabForm.Tabs(tabName).Visible Then TabForm.SelectedTab = TabForm.Tabs(tabName)
        RecordLoad(CInt(Val(CellX(sv, Row, "auto").Value & "")))
    End Sub

#End Region

#Region "탭"

    Private Sub TabForm_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles TabForm.SelectedTabChanged
        ScoreLabelSet()
        TabControlLoad()
    End Sub

    ''' <summary>Creates the selected tab's control the first time the tab is shown.</summary>
    Private Sub TabControlLoad()
        Dim tab As TabItem = TabForm.SelectedTab
        If tab Is Nothing OrElse TabControls.ContainsKey(tab.Name) Then Return
        Dim ctl As UserControl = NewTabControl(tab.Name)
        If ctl Is Nothing Then Return
        TabControls(tab.Name) = ctl
        ctl.Location = New Point(0, 0)
        tab.AttachedControl.Controls.Add(ctl)
    End Sub

    ''' <summary>
    ''' The control of a tab, in the variant the settings choose, with public_Main set before it
    ''' is added to a panel (its Load already writes to this form).
    ''' </summary>
    Private Function NewTabControl(tabName As String) As UserControl
        Select Case tabName
            Case "tci1"
                If AGubunSeek() = "A1" Then Return New frmA1 With {.public_Main = Me}
                Return New DangerEntryControl With {.public_Main = Me}
            Case "tci2"
                Return New AssessmentForm With {.public_Main = Me}
            Case "tci3"
                If BGubunSeek() = "B2" Then Return New RiskScoreControl With {.public_Main = Me}
                Return New RiskAssessmentForm With {.public_Main = Me}
            Case "tci4"
                Return New PainAssessmentControl With {.public_Main = Me}
            Case "tci5"
                If DGubunSeek() = "D2" Then Return New MmseForm With {.public_Main = Me}
                Return New MmseD1Form With {.public_Main = Me}
            Case "tci6"
                Return New GdsSheetControl With {.public_Main = Me}
            Case "tci7"
                Return New frmF1 With {.public_Main = Me}
            Case "tci8"
                Return New PneumoniaSeverityForm With {.public_Main = Me}
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The pain tab shows its three scale scores, the others the one total score. The buttons
    ''' that belong to one tab are enabled on it only.
    ''' </summary>
    Private Sub ScoreLabelSet()
        Dim tabName As String = If(TabForm.SelectedTab Is Nothing, "", TabForm.SelectedTab.Name)
        lblScoreAll.Text = ""
        lblScoreAll.Visible = (tabName <> "tci4")
        pnlPainScore.Visible = (tabName = "tci4")
        btnYewe.Enabled = (tabName = "tci1")
        btnDoctorSign.Enabled = (tabName = "tci5")
    End Sub

    ''' <summary>Drops every tab control and creates the selected one again (after an item change).</summary>
    Private Sub TabControlsReload()
        For Each frm As Form In OwnedForms
            If TypeOf frm Is newPOP Then frm.Close()
        Next
        For Each ctl As UserControl In TabControls.Values
            ctl.Dispose()
        Next
        TabControls.Clear()
        ScoreLabelSet()
        TabControlLoad()
    End Sub

#End Region

#Region "버튼"

    Private Sub btnWriteList_Click(sender As Object, e As EventArgs) Handles btnWriteList.Click
        Dim frm As New frmWriteList
        frm.mUsrR = mUsrR
        frm.BTitle = BTitle
        frm.C1Title = C1Title
        frm.Show(Me)
    End Sub

    ''' <summary>
    ''' Opens the item editor on the selected tab's form. After a save the titles, the kind list
    ''' and the tab controls are rebuilt, so the new wording shows.
    ''' </summary>
    Private Sub btnHMChange_Click(sender As Object, e As EventArgs) Handles btnHMChange.Click
        Dim frm As New frmHMChange
        frm.public_Main = Me
        frm.mUsrR = mUsrR
        frm.BTitle = BTitle
        frm.C1Title = C1Title
        frm.FormTabControl.SelectedTabIndex = Math.Max(0, TabForm.SelectedTabIndex)
        frm.ShowDialog(Me)
        If frm.changeSave Then
            BTitle = frm.BTitle
            C1Title = frm.C1Title
            SetTitles()
            SetFormKind()
            TabControlsReload()
        End If
        frm.Dispose()
    End Sub

    Private Sub btnYewe_Click(sender As Object, e As EventArgs) Handles btnYewe.Click
        Dim frm As New frmYeweChg
        frm.UserRecord = mUsrR
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    Private Sub btnDoctorSign_Click(sender As Object, e As EventArgs) Handles btnDoctorSign.Click
        Dim frm As New frmDoctorSign
        frm.Doctor = doctorNameSeeks(mUsrR.Jinchal)
        If frm.Doctor = "" Then frm.Doctor = mUsrR.Name
        frm.EMRSignImage = EMRSignImage
        frm.MMSE_Title = MmseTitle()
        frm.mUsrR = mUsrR
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Moves the selected tab's control into a newPOP window; closing the window puts it back.
    ''' </summary>
    Private Sub btnPop_Click(sender As Object, e As EventArgs) Handles btnPop.Click
        Dim tab As TabItem = TabForm.SelectedTab
        If tab Is Nothing OrElse TabControls.ContainsKey(tab.Name) = False Then Return
        Dim ctl As UserControl = TabControls(tab.Name)
        If ctl.Parent IsNot tab.AttachedControl Then Return

        Dim pop As New newPOP
        pop.Text = tab.Text
        pop.Tag = tab.Name
        pop.pnl00.AutoScroll = True
        pop.pnl00.Controls.Add(ctl)
        AddHandler pop.FormClosing, AddressOf PopClosing
        pop.Show(Me)
    End Sub

    Private Sub PopClosing(sender As Object, e As FormClosingEventArgs)
        Dim pop As newPOP = CType(sender, newPOP)
        Dim panel As TabControlPanel = TabForm.Tabs(CStr(pop.Tag)).AttachedControl
        For Each ctl As Control In pop.pnl00.Controls.OfType(Of UserControl)().ToList()
            panel.Controls.Add(ctl)
        Next
    End Sub

    ''' <summary>Opens the user form in txtSelectForm for the patient.</summary>
    Private Sub btnAddForm_Click(sender As Object, e As EventArgs) Handles btnAddForm.Click
        If PatientCF.Chart = "" Then
            Msg("환자를 선택한 후 폼을 열어주세요!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If txtSelectForm.Text = "" Then
            Msg("추가서식을 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        AddFormFlow(Nothing, PatientCF.Chart, AddFormNameSearch(txtSelectForm.Text), txtSelectForm.Text)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "추가서식"

    ''' <summary>
    ''' Opens frmAdd for user form Fcode (looked up by Fname when empty) and patient Chart, with
    ''' the write date of dtpWrYmd. Only one frmAdd at a time: AddFormFlowing stays True until it
    ''' is closed. spr is the caller's sheet holder and is not needed here.
    ''' </summary>
    Public Sub AddFormFlow(spr As FpSpread, Chart As String, Fname As String, Fcode As String)
        If AddFormFlowing Then
            Msg("추가서식이 이미 열려 있습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If Fcode = "" Then Fcode = AddFormCodeSearch(Fname)
        If PatientCF.Chart <> Chart Then
            If Search(Chart, "", "1", "", "") = False Then Return
        End If

        Dim dt As DataTable = clsFixFormController.Query.GetElementData(Fcode)
        If dt.Rows.Count = 0 Then
            Msg("서식 정보가 없습니다. (" & Fname & ")", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Dim writeDate As String = dtpWrYmd.Value.ToString("yyyyMMdd")
        Dim frm As New frmAdd
        frm.Public_Main = Me
        frm.FormCode = Fcode
        frm.TypeCode = dt.Rows(0)("mff_typecode") & ""
        frm.TypeSebuCode = dt.Rows(0)("mff_typesebucode") & ""
        frm.Doctor = If(PatientCF.Jinchal <> "", doctorNameSeeks(PatientCF.Jinchal), "")
        frm.Yuhyung = PatientCF.Yuhyung
        frm.Byungsil = txtByungsil.Text
        frm.IbDate = If(PatientCF.Ibymd <> "", PatientCF.Ibymd, writeDate)
        frm.IbTime = If(Len(PatientCF.Ibtime) >= 4, Strings.Left(PatientCF.Ibtime, 4), "0000")
        frm.WriteDate = writeDate
        frm.WriteTime = DateTime.Now.ToString("HHmm")
        frm.UserRecord = mUsrR
        frm.CommonForm = PatientCF
        frm.SignImg = EMRSignImage
        frm.SavedAuto = 0
        AddFormFlowing = True
        frm.Show()
    End Sub

#End Region

#Region "도움 함수"

    ''' <summary>The B variant: baselist CF B1Choice "2번" is B2, anything else B1.</summary>
    Private Function BGubunSeek() As String
        Dim DR As DataTable = My_SELECT(myCon, " SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'B1' AND bl_myung = 'B1Choice' ", WSREC.DBDir)
        If DR.Rows.Count <> 0 AndAlso Trim(DR.Rows(0)("bl_etc1") & "") = "2번" Then Return "B2"
        Return "B1"
    End Function

    Private Function DGubunSeek() As String
        Return If(clsCform.MMSED2chk(), "D2", "D1")
    End Function

    ''' <summary>The configured MMSE name (D1_43/D2_42), "MMSE-K" when none is set.</summary>
    Private Function MmseTitle() As String
        Dim SelectSql As String = "  SELECT bl_etc1 FROM baselist 
                  WHERE bl_gubun = 'CF' 
                  AND (bl_myung = 'D1' or bl_myung = 'D2') 
                  AND (bl_code = 'D1_43' or bl_code = 'D2_42') "
        Dim dt As DataTable = My_SELECT(myCon, SelectSql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then Return dt.Rows(0)("bl_etc1") & ""
        Return "MMSE-K"
    End Function

    ''' <summary>
    ''' The form code of a kind item ("name / code"): the letter families give the variant in use,
    ''' a user form its P code, "전체" or an empty item "".
    ''' </summary>
    Private Function KindCode(item As String) As String
        Dim pos As Integer = InStrRev(item, " / ")
        If pos = 0 Then Return ""
        Dim code As String = Trim(Mid(item, pos + 3))
        Select Case code
            Case "A1" : Return AGubunSeek()
            Case "B" : Return BGubunSeek()
            Case "C" : Return "C1"
            Case "D" : Return DGubunSeek()
            Case "E" : Return "E1"
            Case "F" : Return "F1"
            Case "G" : Return "G1"
        End Select
        Return code
    End Function

    ''' <summary>The tab of a form code, "" for a user form.</summary>
    Private Function TabNameOf(code As String) As String
        Select Case Strings.Left(code, 1)
            Case "A" : Return If(Strings.Left(code, 2) = "A2", "tci2", "tci1")
            Case "B" : Return "tci3"
            Case "C" : Return "tci4"
            Case "D" : Return "tci5"
            Case "E" : Return "tci6"
            Case "F" : Return "tci7"
            Case "G" : Return "tci8"
        End Select
        Return ""
    End Function

    Private Function YmdToDate(ymd As String) As Date
        Return DateTime.ParseExact(Strings.Left(ymd, 8), "yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A SELECT on myCon in WSREC.DBDir with @name parameters given as name, value pairs.</summary>
    Private Function ParamSelect(sql As String, ParamArray nameValues() As Object) As DataTable
        Dim dt As New DataTable
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        If myCon.Database <> WSREC.DBDir Then myCon.ChangeDatabase(WSREC.DBDir)
        Using cmd As New MySqlCommand(sql, myCon)
            For ix As Integer = 0 To nameValues.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(ix)), nameValues(ix + 1))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

#End Region

End Class
