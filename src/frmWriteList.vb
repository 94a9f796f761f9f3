' Lists saved fixedform records in sprList. Each record is joined to the patient's admission (it,
' ich) and to the latest bsh ward record as of today. Load runs EnvironmentSetting, which fills
' cmbCF through SetCommonForm and presets the ward combo from mUsrR, so C1Title, BTitle and mUsrR
' must be set before the form loads. The search button, Enter in txtSearch and the patient finder
' all call SearchNewA, which copies the filter controls into locals, runs SearchQuery on a worker
' thread with its own connection and fills the grid when the result returns. OnerSetting works
' from the visible cells and the hidden code column rather than the Tag, and drives the owner's
' patient search, form filter and history grid from them. Every search reads the form family from
' the text after " / " in the cmbCF item, which ties it to the item format SetCommonForm builds.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup
Imports calviNo.modCommonForm
Imports pelnodexModComSpread.modComSpread

''' <summary>
''' Lists written seldera records for inpatients. Each grid row carries its ChartStruct in the Tag
''' of the "서식종류" cell. A double-click passes the row to the owning frmCommonForm.
''' </summary>
Public Class frmWriteList

    ''' <summary>
    ''' 차트 스프레드에 포함시킬 필드
    ''' </summary>
    Public Structure ChartStruct
        ''' <summary>
        ''' Filled from one query row per grid row. Gubun, WrYmd, WrTime and Chart come from
        ''' fixedform, and Age receives it_birthday as stored rather than an age. BsCode and JinChal
        ''' hold the latest bsh values as of today. WrYmd and IbYmd are yyyyMMdd text and WrTime is
        ''' HHmmss text, as the grid formatting slices them.
        ''' </summary>
        Dim Gubun As String, WrYmd As String, WrTime As String
        Dim Chart As String, SuName As String, Sex As String, Age As String
        Dim BsCode As String, IbYmd As String, Yuhyung As String
        Dim JinChal As String
        Dim Row As Integer, isLoaded_FixedForm As Boolean
    End Structure

    ''' <summary>
    ''' Read by EnvironmentSetting for the Bu and Jinchal codes, so the caller must assign it before
    ''' the form loads.
    ''' </summary>
    Public mUsrR As userRecord
    ''' <summary>
    ''' Set only for Bu "06". When it is non-empty, every search adds a condition that the patient's
    ''' latest bsh_jinchal on or before today equals it.
    ''' </summary>
    Private docJinchal As String
    Private CutCount As Integer
    ''' <summary>
    ''' Must be assigned before Load, because SetCommonForm concatenates C1Title and BTitle into the
    ''' C and B items at that point and never refreshes them.
    ''' </summary>
    Public C1Title As String
    Public BTitle As String

    Public Sub New()

        ' Windows Form 디자이너에 필요한 메서드입니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        modComSpread.SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Checked clears both pickers to DateTime.MinValue and disables them; the searches leave the
    ''' period empty whenever chkAllPeriod is checked, so they never read the pickers in that state.
    ''' Unchecked restores a 30-day window ending today: the end comes from today's yyyy-MM-dd text
    ''' converted to a Date, and the start is today minus 30 days.
    ''' </summary>
    Private Sub chkAllPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllPeriod.CheckedChanged
        If chkAllPeriod.Checked = True Then
            dtpListSymd.Value = DateTime.MinValue
            dtpListEymd.Value = DateTime.MinValue
            dtpListSymd.Enabled = False
            dtpListEymd.Enabled = False
        Else
            dtpListSymd.Enabled = True
            dtpListEymd.Enabled = True
            dtpListEymd.Value = Format(Date.Now, "yyyy-MM-dd")
            dtpListSymd.Value = DateTime.Today.AddDays(-30)
        End If
    End Sub

    ''' <summary>
    ''' Fills cmbCF. Index 0 is always "전체", and every other entry ends in " / code". The searches
    ''' read the form type from the code after " / ".
    ''' </summary>
    Private Sub SetCommonForm()
        ' AddFormIndex is a 1-based cursor into the cfAdd arrays, and AddFormQty is the next
        ' cfAddNum value the loop below looks for.
        Dim AddFormIndex As Integer = 1, AddFormQty As Integer = 1
        Dim SelectSql As String
        ' The D item's display name is bl_etc1 of the first baselist CF row coded D1_43 or D2_42,
        ' and it falls back to "MMSE-K" when no such row exists. OnerSetting later finds this item
        ' by its "MMSE" or "K-MMSE" prefix.
        SelectSql = "  SELECT bl_etc1 FROM baselist 
                  WHERE bl_gubun = 'CF' 
                  AND (bl_myung = 'D1' or bl_myung = 'D2') 
                  AND (bl_code = 'D1_43' or bl_code = 'D2_42') "
        Dim dt As DataTable = My_SELECT(myCon, SelectSql, WSREC.DBDir)
        Dim MMSE As String
        If dt.Rows.Count <> 0 Then
            MMSE = dt.Rows(0)("bl_etc1")
        Else
            MMSE = "MMSE-K"
        End If
        With BaseListR.공통서식사용여부

            Dim s As String, t As String
            ' Index 0 is the no-filter choice: SearchNewA passes Gubun "0" for it, and SearchQuery
            ' then adds no form condition.
            cmbCF.Items.Add("전체")

            ' A built-in item appears only when its use flag is on, so a family's position in
            ' cmbCF shifts with the configuration. That is why the searches parse the code after "
            ' / " instead of relying on the index.
            If .Use낙상위험도평가도구 Then cmbCF.Items.Add("낙상위험도 평가도구 / A1")
            If .Use낙상사고발생보고서 Then cmbCF.Items.Add("낙상사고 발생보고서 / A2")
            If .Use욕창위험도평가기록지 Then cmbCF.Items.Add(BTitle & " / B")
            If .Use통증평가기록지 Then cmbCF.Items.Add(C1Title & " / C")
            If .UseMMSE Then cmbCF.Items.Add(MMSE & " / D")
            If .UseGDS Then cmbCF.Items.Add("GDS / E")
            If .UseCDR Then cmbCF.Items.Add("CDR / F")
            If .Use중증도판정도구 Then cmbCF.Items.Add("중증도 판정도구 / G")
            ' The selection is set before the added forms are appended, so the combo opens on 전체
            ' whatever follows.
            cmbCF.SelectedIndex = 0

            'Parse항목 추가
            If BaseListR.공통서식사용여부.cfAddForm?.Count() And BaseListR.공통서식사용여부.cfAddNum?.Count() > 0 Then
                ' Appends added forms in cfAddNum order. Each pass scans from the first entry for
                ' one whose cfAddNum equals AddFormQty and whose cfAddUse is "1"; a hit appends
                ' it, raises AddFormQty and restarts the scan, since AddFormIndex is set to 0
                ' before the increment. Example: with cfAddNum {2, 1}, both in use, the first scan
                ' hits entry 2, the second hits entry 1, and AddFormQty becomes 3, which stops the
                ' loop. With {1, 3}, no entry carries 2 after entry 1, so the scan runs past the
                ' end and entry 2 is never added.
                Do
                    If BaseListR.공통서식사용여부.cfAddNum(AddFormIndex - 1) = AddFormQty AndAlso BaseListR.공통서식사용여부.cfAddUse(AddFormIndex - 1) = "1" Then
                        s = BaseListR.공통서식사용여부.cfAddForm(AddFormIndex - 1)
                        ' The item reads "<name> / <code>", with the name from AddFormNameSearch
                        ' and the raw cfAddForm code after the separator; SearchQuery matches that
                        ' code exactly against ff_gubun.
                        t = AddFormNameSearch(s)
                        cmbCF.Items.Add(t & String.Format(" / {0}", s))
                        AddFormQty += 1
                        AddFormIndex = 0
                    End If
                    AddFormIndex += 1
                Loop Until AddFormIndex > BaseListR.공통서식사용여부.cfAddForm?.Count() OrElse AddFormQty = BaseListR.공통서식사용여부.cfAddForm?.Count() + 1
            End If
        End With
        ' Both pickers start at DateTime.MinValue; the searches read them only while chkAllPeriod
        ' is unchecked.
        dtpListSymd.Value = DateTime.MinValue
        dtpListEymd.Value = DateTime.MinValue
    End Sub


    Private Sub frmWriteList_Load(sender As Object, e As EventArgs) Handles Me.Load
        EnvironmentSetting()
    End Sub

    ''' <summary>
    ''' Fills cmbCF and the ward combo, then presets the ward by mUsrR.Bu. Department 11 shows the
    ''' user's own Jinchal, 06 keeps it in docJinchal, and any other department starts on the first
    ''' ward entry.
    ''' </summary>
    Private Sub EnvironmentSetting()
        SetCommonForm()
        ComboSet_Ward(cmbBD, True)
        If Trim(mUsrR.Bu) = "11" Then
            If mUsrR.Jinchal = "00" Then
                cmbBD.Text = "00 전체"
            Else
                ' The text is set as "<code> <name>", so the searches, which read the first two
                ' characters of cmbBD.Text, get the user's Jinchal code back.
                cmbBD.Text = mUsrR.Jinchal & " " & bsBaseNameSeek("1", mUsrR.Jinchal)
            End If
            ' The string "00" converts to 0 for this comparison, so the combo is locked whenever
            ' the user's Jinchal has a non-zero numeric value. For example, "03" locks it and "00"
            ' leaves it free.
            If Val(mUsrR.Jinchal) <> "00" Then cmbBD.Enabled = False
        ElseIf Trim(mUsrR.Bu) = "06" Then   '의무기록실
            ' docJinchal then restricts every search to patients whose latest bsh_jinchal matches
            ' this user's code, and the disabled combo cannot be changed from the screen.
            docJinchal = mUsrR.Jinchal
            cmbBD.Enabled = False
        Else
            ' Guarded because setting SelectedIndex to 0 on an empty combo would throw.
            If cmbBD.Items.Count > 0 Then cmbBD.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        SearchNewA()
    End Sub


    ''' <summary>
    ''' Builds and runs the list query from plain values only and touches no control, which lets
    ''' SearchNewA run it inside Task.Run. Gubun "0" means all forms; any other value filters by
    ''' NformIndex, or by the exact code in AddForm when NformIndex is empty. Symd and Eymd are
    ''' yyyyMMdd text and apply only when both are non-empty, and stationSql goes into an IN list as
    ''' it stands.
    ''' </summary>
    Friend Function SearchQuery(ByVal stationSql As String, ByVal AddForm As String, ByVal Patient As String, ByVal Gubun As String, ByVal Symd As String, ByVal Eymd As String, Optional docJinchal As String = "", Optional chkTeBool As Boolean = False, Optional NformIndex As String = "") As DataTable
        ' Today's date is the cutoff for the bsh subqueries. Each takes the row with the greatest
        ' bsh_ymd on or before today for the patient's chart and admission date, so ward and
        ' Jinchal reflect today's placement, not the placement on the form date.
        Dim sTodate As String = Date.Now.ToString("yyyyMMdd")
        Dim sSql As String
        Dim MainConnection As New MySqlConnection()

        ' A connection of its own keeps this worker-thread query off the shared myCon that the
        ' UI-thread code uses.
        DatabaseConnection(MainConnection, True, False)

        ' All-forms query: every fixedform row not flagged ff_dc '1', joined to ich by chart and
        ' to it by it_auto, and limited to ich rows whose ch_jabo is below '1'.
        If Gubun = 0 Then
            sSql = String.Format("  SELECT fixedform.ff_chart, fixedform.ff_gubun, fixedform.ff_ymd, fixedform.ff_time, it.it_auto, it.it_teymd, it.it_sex, it.it_birthday, it.it_jinchal, 
it.it_ibymd, it.it_ibtime, it.it_suname, it.it_bscode, ich.ch_saup, ich.ch_yuhyung, 
    ( SELECT bsh_bscode FROM bsh 
        WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' 
        ORDER BY bsh_ymd DESC LIMIT 1 ) bscode, 
    ( select bsh_jinchal FROM bsh 
        WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{1}' 
        ORDER BY bsh_ymd DESC LIMIT 1 ) bshjinchal 
 FROM fixedform 
    JOIN ich ON fixedform.ff_chart = ich.ch_chart 
    JOIN it ON ich.ch_itauto = it.it_auto 
WHERE ff_dc <> '1' AND ich.ch_jabo < '1' ", sTodate, sTodate)

            ' A numeric entry is a chart number. If it is shorter than 8 characters it is
            ' left-padded with zeros, so "123" becomes "00000123"; longer entries are used as
            ' typed. Any other text must equal it_suname exactly.
            If Patient <> "" Then
                If IsNumeric(Patient) Then
                    If Len(Patient) < 8 Then Patient = Format(Val(Patient), "00000000")
                    sSql += String.Format(" AND it.it_chart = '{0}' ", MySqlHelper.EscapeString(Patient))
                Else
                    sSql += String.Format(" AND it.it_suname = '{0}' ", MySqlHelper.EscapeString(Patient))
                End If
            End If

            ' Keeps rows whose first three characters of today's bsh_bscode appear in the list
            ' from stationSeek. The subquery behind the bscode column is repeated because a WHERE
            ' clause cannot refer to a select-list alias.
            If Trim(stationSql) <> "" Then sSql += String.Format(" AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( ", sTodate) & stationSql & " ) "
            ' Unless discharged patients are requested, only admissions with an empty it_teymd
            ' remain.
            If chkTeBool = False Then sSql += " AND it.it_teymd = '' "

            ' The period needs both ends. Forms must be dated within it, and the admission must
            ' overlap it: admitted on or before the end, and either still admitted or discharged
            ' on or after the start. Plain text comparison works because every value is yyyyMMdd.
            If Symd <> "" And Eymd <> "" Then
                sSql += String.Format(" AND fixedform.ff_ymd >= '{0}' AND fixedform.ff_ymd <= '{1}' ", Symd, Eymd)
                sSql += String.Format("  And it.it_ibymd <= '{0}' 
                 And ( it.it_teymd= '' OR ( it.it_teymd <> '' AND it.it_teymd >= '{1}' )) ", Eymd, Symd)
            End If

            If docJinchal <> "" Then sSql += String.Format("  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) = '{1}' ", sTodate, docJinchal)
            ' Grouping leaves one row per chart, form date and form code, so several saves of one
            ' form on one day show once; the newest date and time come first.
            sSql += "
            GROUP BY ff_chart, ff_ymd, ff_gubun 
            ORDER BY ff_ymd DESC, ff_time DESC "

        Else

            ' Specific-form query: the same columns, joins and filters as the all-forms branch,
            ' plus a form-code condition.
            sSql = String.Format("  SELECT ff_chart, ff_gubun, ff_ymd, ff_time, it_auto, it_teymd, it_sex, it_birthday, it_jinchal, it_ibymd, it_ibtime, 
    it_suname, it_bscode, ch_saup, ch_yuhyung, 
    ( SELECT bsh_bscode FROM bsh 
        WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' 
        ORDER BY bsh_ymd DESC LIMIT 1 ) bscode, 
    ( select bsh_jinchal FROM bsh 
        WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{1}' 
        ORDER BY bsh_ymd DESC LIMIT 1 ) bshjinchal 
 FROM fixedform 
    JOIN ich ON fixedform.ff_chart = ich.ch_chart 
    JOIN it ON ich.ch_itauto = it.it_auto 
WHERE ff_dc <> '1' AND ich.ch_jabo < '1' ", sTodate, sTodate)

            If Patient <> "" Then
                If IsNumeric(Patient) Then
                    If Len(Patient) < 8 Then Patient = Format(Val(Patient), "00000000")
                    sSql += String.Format(" AND it.it_chart = '{0}' ", MySqlHelper.EscapeString(Patient))
                Else
                    sSql += String.Format(" AND it.it_suname = '{0}' ", MySqlHelper.EscapeString(Patient))
                End If
            End If

            ' NformIndex is the code after " / " in the cmbCF item. Built-in families match by
            ' prefix, two characters for A1 and A2 and one for B to G, so every variant code of a
            ' family is listed; for example, "GDS / E" gives left(ff_gubun, 1) = 'E'. Any other
            ' code is an added form and must equal ff_gubun exactly.
            If NformIndex <> "" Then
                Select Case NformIndex
                    Case "A1"
                        sSql += " AND left(ff_gubun, 2) = 'A1' "
                    Case "A2"
                        sSql += " AND left(ff_gubun, 2) = 'A2' "
                    Case "B"
                        sSql += " AND left(ff_gubun, 1) = 'B' "
                    Case "C"
                        sSql += " AND left(ff_gubun, 1) = 'C' "
                    Case "D"
                        sSql += " AND left(ff_gubun, 1) = 'D' "
                    Case "E"
                        sSql += " AND left(ff_gubun, 1) = 'E' "
                    Case "F"
                        sSql += " AND left(ff_gubun, 1) = 'F' "
                    Case "G"
                        sSql += " AND left(ff_gubun, 1) = 'G' "
                    Case Else
                        sSql += String.Format(" AND ff_gubun = '{0}' ", NformIndex)
                End Select
            Else
                ' SearchNewA sets NformIndex whenever an item after 전체 is selected, so this
                ' AddForm path runs only when no cmbCF item is selected or a caller passes an
                ' empty NformIndex.
                sSql += String.Format(" AND ff_gubun = '{0}' ", AddForm)
            End If

            If Trim(stationSql) <> "" Then sSql += String.Format(" AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( ", sTodate) & stationSql & " ) "
            If chkTeBool = False Then sSql += " AND it_teymd = '' "

            If Symd <> "" And Eymd <> "" Then
                sSql += String.Format(" AND ff_ymd >= '{0}' AND ff_ymd <= '{1}' ", Symd, Eymd)
                sSql += String.Format("  And it_ibymd <= '{0}' 
                 And ( it_teymd= '' OR ( it_teymd <> '' AND it_teymd >= '{1}' )) ", Eymd, Symd)
            End If
            If docJinchal <> "" Then sSql += String.Format("  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) = '{1}' ", sTodate, docJinchal)
            sSql += " GROUP BY ff_chart, ff_ymd, ff_gubun 
ORDER BY ff_ymd DESC, ff_time DESC "
        End If

        Dim dt As DataTable
        ' A failure in My_SELECT is not handled here. After the Finally closes the connection, it
        ' reaches the Await in SearchNewA, whose Catch reports it.
        Try
            dt = My_SELECT(MainConnection, sSql, WSREC.DBDir)
        Finally
            ' The connection is closed once My_SELECT has returned or thrown.
            MainConnection.Close()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Synchronous variant on the shared myCon, with the same filters as SearchQuery.
    ''' </summary>
    Friend Sub SearchNew()

        Dim WrSdate As String = "", WrEdate As String = ""
        ' The ward code is the first two characters of the combo text, so "00 전체" gives "00". A
        ' code whose Val is below 1 means all wards and leaves Bscode empty; otherwise stationSeek
        ' supplies the list for the IN filter.
        Dim JinChal As String = Microsoft.VisualBasic.Left(cmbBD.Text, 2)
        Dim Bscode As String = ""
        Dim Ctoday As String = Format(Date.Now, "yyyyMMdd")
        Dim sSql As String
        Dim dt As DataTable
        Dim CfStatus As ChartStruct
        ' Used only when the selected item is an added form, as the exact ff_gubun value.
        Dim CfSeekList As String = AddFormCodeSearch(cmbCF.SelectedItem) '검색조건 공통서식분류 추가
        Dim Patient As String = txtSearch.Text
        pBar.Visible = True
        pBar.Value = 0
        If cmbCF.SelectedIndex = 0 Then
        Else
            Dim CfStr As String = cmbCF.SelectedItem
        End If

        ' With chkAllPeriod checked both dates stay empty, which turns the period conditions off
        ' further down.
        If chkAllPeriod.Checked = False Then
            WrSdate = dtpListSymd.Value.ToString("yyyyMMdd")
            WrEdate = dtpListEymd.Value.ToString("yyyyMMdd")
        End If

        If Val(JinChal) < 1 Then
            JinChal = "00"
        Else
            Bscode = stationSeek(JinChal)
        End If

        If docJinchal <> "" Then JinChal = "00"  '의무기록실일 경우 진료과 검색 조건 제외

        ' For 전체 this builds the same statement as SearchQuery's all-forms branch.
        If cmbCF.SelectedIndex = 0 Then
            sSql = String.Format("  SELECT fixedform.ff_chart, fixedform.ff_gubun, fixedform.ff_ymd, fixedform.ff_time, it.it_auto, it.it_teymd, it.it_sex, it.it_birthday, it.it_jinchal, 
    it.it_ibymd, it.it_ibtime, it.it_suname, it.it_bscode, ich.ch_saup, ich.ch_yuhyung, 
        ( SELECT bsh_bscode FROM bsh 
            WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' 
            ORDER BY bsh_ymd DESC LIMIT 1 ) bscode, 
        ( select bsh_jinchal FROM bsh 
            WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{1}' 
            ORDER BY bsh_ymd DESC LIMIT 1 ) bshjinchal 
     FROM fixedform 
        JOIN ich ON fixedform.ff_chart = ich.ch_chart 
        JOIN it ON ich.ch_itauto = it.it_auto 
    WHERE ff_dc <> '1' AND ich.ch_jabo < '1' ", Ctoday, Ctoday)

            If Patient <> "" Then
                If IsNumeric(Patient) Then
                    ' Unlike SearchNewA, this writes the padded chart number back into txtSearch,
                    ' so the box shows "00000123" after a search for "123".
                    If Len(Patient) < 8 Then
                        Patient = Format(Val(Patient), "00000000")
                        txtSearch.Text = Patient
                    End If
                    sSql = sSql & " AND it.it_chart = '" & MySqlHelper.EscapeString(Patient) & "' "
                Else
                    sSql = sSql & " AND it.it_suname = '" & MySqlHelper.EscapeString(Patient) & "' "
                End If
            End If

            If Trim(Bscode) <> "" Then sSql += String.Format(" AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( ", Ctoday) & Bscode & " ) "
            If chkTe.Checked = False Then sSql += " AND it.it_teymd = '' "

            If WrSdate <> "" And WrEdate <> "" Then
                sSql += String.Format(" AND fixedform.ff_ymd >= '{0}' AND fixedform.ff_ymd <= '{1}' ", WrSdate, WrEdate)
                sSql += String.Format("  And it.it_ibymd <= '{0}' 
                     And ( it.it_teymd= '' OR ( it.it_teymd <> '' AND it.it_teymd >= '{1}' )) ", WrEdate, WrSdate)
            End If

            If docJinchal <> "" Then sSql += String.Format("  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) = '{1}' ", Ctoday, docJinchal)
            sSql += "
                GROUP BY ff_chart, ff_ymd, ff_gubun 
                ORDER BY ff_ymd DESC, ff_time DESC "
        Else
            sSql = String.Format("  SELECT ff_chart, ff_gubun, ff_ymd, ff_time, it_auto, it_teymd, it_sex, it_birthday, it_jinchal, it_ibymd, it_ibtime, 
        it_suname, it_bscode, ch_saup, ch_yuhyung, 
        ( SELECT bsh_bscode FROM bsh 
            WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' 
            ORDER BY bsh_ymd DESC LIMIT 1 ) bscode, 
        ( select bsh_jinchal FROM bsh 
            WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{1}' 
            ORDER BY bsh_ymd DESC LIMIT 1 ) bshjinchal 
     FROM fixedform 
        JOIN ich ON fixedform.ff_chart = ich.ch_chart 
        JOIN it ON ich.ch_itauto = it.it_auto 
    WHERE ff_dc <> '1' AND ich.ch_jabo < '1' ", Ctoday, Ctoday)

            If Patient <> "" Then
                If IsNumeric(Patient) Then
                    If Len(Patient) < 8 Then
                        Patient = Format(Val(Patient), "00000000")
                        txtSearch.Text = Patient
                    End If
                    sSql = sSql & " AND it.it_chart = '" & MySqlHelper.EscapeString(Patient) & "' "
                Else
                    sSql = sSql & " AND it.it_suname = '" & MySqlHelper.EscapeString(Patient) & "' "
                End If
            End If
            ' The code after " / " picks the built-in family (A1 to G as 1 to 8); any other code
            ' uses the added-form code from AddFormCodeSearch.
            Dim CfParts As String() = Split(CStr(cmbCF.SelectedItem), " / ")
            ' IndexOf returns -1 for a code outside the list, so CfFamily is 0 for added forms and
            ' 1 to 8 for built-ins. Example: "CDR / F" splits into {"CDR", "F"}; "F" sits at index
            ' 6, so CfFamily is 7. Taking the last part keeps this working when a form name itself
            ' contains " / ".
            Dim CfFamily As Integer = Array.IndexOf(New String() {"A1", "A2", "B", "C", "D", "E", "F", "G"}, CfParts(UBound(CfParts))) + 1
            If CfFamily >= 1 Then
                Select Case CfFamily
                    Case 1
                        sSql += " AND left(ff_gubun, 2) = 'A1' "
                    Case 2
                        sSql += " AND left(ff_gubun, 2) = 'A2' "
                    Case 3
                        sSql += " AND left(ff_gubun, 1) = 'B' "
                    Case 4
                        sSql += " AND left(ff_gubun, 1) = 'C' "
                    Case 5
                        sSql += " AND left(ff_gubun, 1) = 'D' "
                    Case 6
                        sSql += " AND left(ff_gubun, 1) = 'E' "
                    Case 7
                        sSql += " AND left(ff_gubun, 1) = 'F' "
                    Case 8
                        sSql += " AND left(ff_gubun, 1) = 'G' "
                End Select
            Else
                ' An added form matches its code from AddFormCodeSearch exactly.
                sSql += String.Format(" AND ff_gubun = '{0}' ", CfSeekList)
            End If
            If Trim(Bscode) <> "" Then sSql += String.Format(" AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( ", Ctoday) & Bscode & " ) "
            If chkTe.Checked = False Then sSql += " AND it_teymd = '' "

            If WrSdate <> "" And WrEdate <> "" Then
                sSql += String.Format(" AND ff_ymd >= '{0}' AND ff_ymd <= '{1}' ", WrSdate, WrEdate)
                sSql += String.Format("  And it_ibymd <= '{0}' 
                     And ( it_teymd= '' OR ( it_teymd <> '' AND it_teymd >= '{1}' )) ", WrEdate, WrSdate)
            End If
            If docJinchal <> "" Then sSql += String.Format("  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) = '{1}' ", Ctoday, docJinchal)
            sSql += " GROUP BY ff_chart, ff_ymd, ff_gubun 
    ORDER BY ff_ymd DESC, ff_time DESC "
        End If

        '공통서식 검색
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        With sprList.Sheets(0)

            Dim wTodate As String = Date.Now.ToString("yyyyMMdd")
            Dim AryAge() As String = Nothing
            Dim cnt As Integer = 0
            Dim viewProgress As Integer
            Dim row As Integer = 0
            Pp_panel.Visible = False
            ' Setting RowCount to the result size replaces the previous list; the loop then writes
            ' row by row from index 0, and an empty result leaves an empty grid.
            .RowCount = dt.Rows.Count
            For Each dr As DataRow In dt.Rows
                With sprList.Sheets(0)
                    ' The code column keeps the form code even while hidden, because OnerSetting
                    ' reads it to find the matching history row.
                    .Columns(.Columns("code").Index).Visible = False
                End With

                ReDim Preserve AryAge(row)

                '서식종류, 작성일자, 작성시간
                CfStatus = New ChartStruct
                CfStatus.Gubun = dr("ff_gubun")
                CfStatus.WrYmd = dr("ff_ymd")
                CfStatus.WrTime = dr("ff_time")
                CfStatus.Chart = dr("ff_chart")
                CfStatus.SuName = dr("it_suname")
                CfStatus.Sex = dr("it_sex")
                CfStatus.Age = dr("it_birthday")
                ' The bscode and bshjinchal subqueries yield NULL when no bsh row exists on or
                ' before today. Appending "" turns that DBNull into an empty string before it
                ' reaches the String field.
                CfStatus.BsCode = dr("bscode") & ""
                CfStatus.IbYmd = dr("it_ibymd")
                CfStatus.Yuhyung = dr("ch_yuhyung")
                CfStatus.JinChal = dr("bshjinchal") & ""
                ' ChartStruct is a Structure, so the Tag holds a boxed copy; later changes to
                ' CfStatus do not reach it.
                CellX(sprList.Sheets(0), row, "서식종류").Tag = CfStatus
                CellX(sprList.Sheets(0), row, "서식종류").Value = FormNameSearch(CfStatus.Gubun)
                ' The 8-digit yyyyMMdd text is cut into yyyy-MM-dd, and WrTime below into
                ' HH:mm:ss, so "093015" shows as "09:30:15". OnerSetting strips the separators
                ' again before comparing with the history grid.
                CellX(sprList.Sheets(0), row, "작성일자").Value = Microsoft.VisualBasic.Left(CfStatus.WrYmd, 4) & "-" & Mid(CfStatus.WrYmd, 5, 2) & "-" & Mid(CfStatus.WrYmd, 7, 2)
                CellX(sprList.Sheets(0), row, "작성시간").Value = Microsoft.VisualBasic.Left(CfStatus.WrTime, 2) & ":" & Mid(CfStatus.WrTime, 3, 2) & ":" & Mid(CfStatus.WrTime, 5, 2)
                CellX(sprList.Sheets(0), row, "차트번호").Value = CfStatus.Chart
                CellX(sprList.Sheets(0), row, "수진자명").Value = CfStatus.SuName
                CellX(sprList.Sheets(0), row, "성별").Value = CfStatus.Sex
                ' AgeCalculate2 takes today's yyyyMMdd text and the stored birthday. The birthday
                ' also goes into AryAge, indexed by row.
                CellX(sprList.Sheets(0), row, "나이").Value = AgeCalculate2(wTodate, CfStatus.Age)
                AryAge(row) = CfStatus.Age
                ' The room label is cut from BsCode. When the fourth character is "0", characters
                ' 5 to 7 are shown; otherwise characters 4 to 7 are shown, each followed by 호. So
                ' "1010305" shows "305호" and "1011205" shows "1205호". The first three characters
                ' are the part the ward filter compares.
                If Microsoft.VisualBasic.Mid(CfStatus.BsCode, 4, 1) = "0" Then
                    CellX(sprList.Sheets(0), row, "병실").Value = Mid(CfStatus.BsCode, 5, 3) & "호"
                Else
                    CellX(sprList.Sheets(0), row, "병실").Value = Mid(CfStatus.BsCode, 4, 4) & "호"
                End If
                CellX(sprList.Sheets(0), row, "입원일자").Value = Microsoft.VisualBasic.Left(CfStatus.IbYmd, 4) & "-" & Mid(CfStatus.IbYmd, 5, 2) & "-" & Mid(CfStatus.IbYmd, 7, 2)
                CellX(sprList.Sheets(0), row, "유형").Value = YuhyungSeek(CfStatus.Yuhyung)
                CellX(sprList.Sheets(0), row, "진료실").Value = jinchalMyungSeek(CfStatus.JinChal, wTodate, "")
                CellX(sprList.Sheets(0), row, "code").Value = CfStatus.Gubun

                row += 1
                cnt += 1

                ' Progress is the rounded percentage of rows done, so 3 rows give 33, 67 and 100.
                ' The bar is repainted only when that integer changes, which avoids a repaint per
                ' row on long lists.
                viewProgress = CInt(cnt / dt.Rows.Count * 100)
                If pBar.Value <> viewProgress Then
                    pBar.Value = viewProgress
                    pBar.Refresh()
                End If

            Next dr
            pBar.Visible = False
            sprList.ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Maps the two-digit ch_yuhyung codes 04 to 09 to "code label" text. Any other code, including
    ''' an empty one, returns "" and leaves the 유형 cell blank.
    ''' </summary>
    Private Function YuhyungSeek(ByVal code As String) As String
        Dim rtn As String = ""

        Select Case code
            Case "04"
                rtn = "04 보험"
            Case "05"
                rtn = "05 의급"
            Case "06"
                rtn = "06 일반"
            Case "07"
                rtn = "07 자보"
            Case "08"
                rtn = "08 산재"
            Case "09"
                rtn = "09 100%"
        End Select

        Return rtn
    End Function

    ''' <summary>
    ''' Fills the grid in two steps. One fixedform query selects by form type and period; then, for
    ''' each form row, a patient query on its chart applies the ward, discharge, admission-overlap
    ''' and docJinchal filters. A form row whose chart finds no matching admission adds no grid row,
    ''' and a chart with several matching admissions adds one row per admission.
    ''' </summary>
    Private Sub Search2()
        Dim WrSdate As String
        Dim WrEdate As String
        Dim JinChal As String
        Dim AddFormIndex As Integer
        Dim Bscode As String
        Dim Ctoday As String
        Dim SearchItem As String
        Dim sSql As String
        Dim dt As DataTable
        Dim sSql2 As String
        Dim dr As DataRow
        Dim CfStatus As ChartStruct
        Dim AryGubun() As String = Nothing
        Dim AryAge() As String = Nothing
        Dim cnt As Integer
        Dim CfSeekList As String
        Dim Patient As String

        '공통서식분류 추가
        CfSeekList = AddFormCodeSearch(cmbCF.SelectedItem)
        '환자명 또는 환자번호
        Patient = txtSearch.Text
        pBar.Visible = True
        pBar.Value = 0
        If cmbCF.SelectedIndex = 0 Then

        Else
            SearchItem = cmbCF.SelectedItem

        End If
        JinChal = Microsoft.VisualBasic.Left(cmbBD.Text, 2)

        WrSdate = ""
        WrEdate = ""
        If chkAllPeriod.Checked = False Then
            WrSdate = dtpListSymd.Value.ToString("yyyyMMdd")
            WrEdate = dtpListEymd.Value.ToString("yyyyMMdd")
        End If

        Bscode = ""
        If Val(JinChal) < 1 Then
            JinChal = "00"
        Else
            Bscode = stationSeek(JinChal)
        End If

        '의무기록실일 경우 진료과 검색 조건 제외
        If docJinchal <> "" Then JinChal = "00"

        Ctoday = Format(Date.Now, "yyyyMMdd")

        If cmbCF.SelectedIndex = 0 Then
            ' The all-forms query has no period condition of its own; the period narrows the list
            ' only through the admission-overlap test in the per-chart query.
            sSql = " SELECT * FROM fixedform WHERE  ff_dc <> '1' GROUP BY ff_chart, ff_ymd, ff_gubun ORDER BY ff_ymd desc, ff_time desc "
        Else

            sSql = " SELECT * FROM fixedform WHERE 1=1 "

            If WrSdate <> "" And WrEdate <> "" Then
                sSql = sSql & " AND ff_ymd >= '" & WrSdate & "' AND ff_ymd <= '" & WrEdate & "' "
            End If

            Dim CfParts As String() = Split(CStr(cmbCF.SelectedItem), " / ")
            Dim CfFamily As Integer = Array.IndexOf(New String() {"A1", "A2", "B", "C", "D", "E", "F", "G"}, CfParts(UBound(CfParts))) + 1
            If CfFamily >= 1 Then
                Select Case CfFamily
                    Case 1
                        sSql += " AND left(ff_gubun, 2) = 'A1' "
                    Case 2
                        sSql += " AND left(ff_gubun, 2) = 'A2' "
                    Case 3
                        sSql += " AND left(ff_gubun, 1) = 'B' "
                    Case 4
                        sSql += " AND left(ff_gubun, 1) = 'C' "
                    Case 5
                        sSql += " AND left(ff_gubun, 1) = 'D' "
                    Case 6
                        sSql += " AND left(ff_gubun, 1) = 'E' "
                    Case 7
                        sSql += " AND left(ff_gubun, 1) = 'F' "
                    Case 8
                        sSql += " AND left(ff_gubun, 1) = 'G' "
                End Select
                ' Built-in families are not grouped here, so every save of a form appears. The
                ' added-form branch below groups by chart, date and code.
                sSql = sSql & " AND ff_dc <> '1' ORDER BY ff_ymd desc, ff_time desc "

            Else
                sSql = sSql & " AND ff_gubun = '" & CfSeekList & "' AND ff_dc <> '1' GROUP BY ff_chart, ff_ymd, ff_gubun ORDER BY ff_ymd desc, ff_time desc"
            End If

        End If

        '공통서식 검색
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            For Each dr In dt.Rows
                sSql2 = " SELECT it_auto, it_teymd, it_chart, it_sex, it_birthday, it_jinchal, it_ibymd, it_ibtime, it_suname, it_bscode, ch_saup, ch_yuhyung, 
                     (SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ctoday & "' ORDER BY bsh_ymd DESC LIMIT 1) bscode,
                     (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ctoday & "' ORDER BY bsh_ymd DESC LIMIT 1) bshjinchal
                     FROM it A, ich B  
                     WHERE A.it_auto = B.ch_itauto 
                     And B.ch_jabo < '1' 
                     AND A.it_chart = '" & dr("ff_chart") & "' "
                If Trim(Bscode) <> "" Then sSql2 = sSql2 & " AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ctoday & "' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( " & Bscode & " ) "
                If chkTe.Checked = False Then sSql2 = sSql2 & " AND A.it_teymd = '' "

                If WrSdate <> "" And WrEdate <> "" Then
                    sSql2 = sSql2 & "  And it_ibymd <= '" & WrEdate & "' 
                 And ( it_teymd= '' OR ( it_teymd <> '' AND it_teymd >= '" & WrSdate & "' )) "
                End If

                If docJinchal <> "" Then sSql2 = sSql2 & "  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ctoday & "' ORDER BY bsh_ymd DESC LIMIT 1) = '" & docJinchal & "' "

                sSql2 = sSql2 & " GROUP BY it_auto, it_chart, it_ibymd "

                Dim dt2 As DataTable = My_SELECT(myCon, sSql2, WSREC.DBDir)
                For Each dr2 As DataRow In dt2.Rows
                    With sprList.Sheets(0)
                        ' AddFormIndex starts at 0 and counts the rows added in this call, so each
                        ' new row goes after the previous ones.
                        .AddRows(AddFormIndex, 1)
                        ReDim Preserve AryGubun(AddFormIndex)
                        ReDim Preserve AryAge(AddFormIndex)
                        CfStatus = New ChartStruct

                        '서식종류, 작성일자, 작성시간
                        CfStatus.Gubun = dr("ff_gubun")
                        CfStatus.WrYmd = dr("ff_ymd")
                        CfStatus.WrTime = dr("ff_time")
                        CfStatus.Chart = dr("ff_chart")
                        CfStatus.SuName = dr2("it_suname")
                        CfStatus.Sex = dr2("it_sex")
                        CfStatus.Age = dr2("it_birthday")
                        CfStatus.BsCode = dr2("bscode") & ""
                        CfStatus.IbYmd = dr2("it_ibymd")
                        CfStatus.Yuhyung = dr2("ch_yuhyung")
                        CfStatus.JinChal = dr2("bshjinchal") & ""
                        CellX(sprList.Sheets(0), AddFormIndex, "서식종류").Tag = CfStatus
                        AryGubun(AddFormIndex) = CfStatus.Gubun
                        ' Dates, times, admission date, type and Jinchal go in as raw codes here,
                        ' without the formatting SearchNewA applies. OnerSetting removes "-" and
                        ' ":" before comparing, so both forms compare alike.
                        CellX(sprList.Sheets(0), AddFormIndex, "작성일자").Value = CfStatus.WrYmd
                        CellX(sprList.Sheets(0), AddFormIndex, "작성시간").Value = CfStatus.WrTime
                        CellX(sprList.Sheets(0), AddFormIndex, "차트번호").Value = CfStatus.Chart
                        CellX(sprList.Sheets(0), AddFormIndex, "수진자명").Value = CfStatus.SuName
                        CellX(sprList.Sheets(0), AddFormIndex, "성별").Value = CfStatus.Sex
                        AryAge(AddFormIndex) = CfStatus.Age
                        If Mid(CfStatus.BsCode, 4, 1) = "0" Then
                            CellX(sprList.Sheets(0), AddFormIndex, "병실").Value = Mid(CfStatus.BsCode, 5, 3) & "호"
                        Else
                            CellX(sprList.Sheets(0), AddFormIndex, "병실").Value = Mid(CfStatus.BsCode, 4, 4) & "호"
                        End If
                        CellX(sprList.Sheets(0), AddFormIndex, "입원일자").Value = CfStatus.IbYmd
                        CellX(sprList.Sheets(0), AddFormIndex, "유형").Value = CfStatus.Yuhyung
                        CellX(sprList.Sheets(0), AddFormIndex, "진료실").Value = CfStatus.JinChal
                        CellX(sprList.Sheets(0), AddFormIndex, "code").Value = CfStatus.Gubun
                        AddFormIndex += 1

                        ' After each added row, every row from 0 is rewritten with its form name
                        ' and age, so the last pass leaves all rows complete. The age is Val of
                        ' the first three characters of AgeCalculate's result, which keeps only
                        ' its leading number.
                        If AddFormIndex > 0 Then
                            For i As Integer = 0 To AddFormIndex - 1
                                CellX(sprList.Sheets(0), i, "서식종류").Value = FormNameSearch(AryGubun(i))
                                CellX(sprList.Sheets(0), i, "나이").Value = Val(Microsoft.VisualBasic.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), AryAge(i)), 3))
                            Next i
                        End If

                    End With
                Next dr2
                cnt += 1
                ' Progress counts form rows from the first query, not grid rows.
                pBar.Value = CInt(cnt / dt.Rows.Count * 100)
                pBar.Refresh()
            Next dr
            pBar.Visible = False
            sprList.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Patient-first variant. One query lists the admissions that match the patient, discharge,
    ''' admission-overlap and docJinchal filters, sorted by today's ward code and then chart. A
    ''' second query per admission then reads that chart's fixedform rows. The grid therefore comes
    ''' grouped by patient in ward order, not newest form first.
    ''' </summary>
    Private Sub Search()
        Dim WrSdate As String
        Dim WrEdate As String
        Dim JinChal As String
        Dim AddFormIndex As Integer
        Dim Bscode As String
        Dim Ctoday As String
        Dim SearchItem As String
        Dim sSql As String
        Dim dt As DataTable
        Dim CfStatus As ChartStruct
        Dim AryGubun() As String = Nothing
        Dim AryAge() As String = Nothing
        Dim cnt As Integer
        Dim CfSeekList As String
        Dim Patient As String

        '공통서식분류 추가
        CfSeekList = AddFormCodeSearch(cmbCF.SelectedItem)
        '환자명 또는 환자번호
        Patient = txtSearch.Text
        pBar.Visible = True
        pBar.Value = 0
        If cmbCF.SelectedIndex = 0 Then

        Else
            SearchItem = cmbCF.SelectedItem

        End If
        JinChal = Microsoft.VisualBasic.Left(cmbBD.Text, 2)

        WrSdate = ""
        WrEdate = ""
        If chkAllPeriod.Checked = False Then
            WrSdate = dtpListSymd.Value.ToString("yyyyMMdd")
            WrEdate = dtpListEymd.Value.ToString("yyyyMMdd")
        End If

        Bscode = ""
        If Val(JinChal) < 1 Then
            JinChal = "00"
        Else
            Bscode = stationSeek(JinChal)
        End If

        '의무기록실일 경우 진료과 검색 조건 제외
        If docJinchal <> "" Then JinChal = "00"

        Ctoday = Format(Date.Now, "yyyyMMdd")

        sSql = String.Format(" SELECT it_auto, it_teymd, it_chart, it_sex, it_birthday, it_jinchal, it_ibymd, it_ibtime, it_suname, it_bscode, ch_saup, ch_yuhyung, 
                     (SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) bscode,
                     (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{1}' ORDER BY bsh_ymd DESC LIMIT 1) bshjinchal
                     FROM it A, ich B  
                     WHERE A.it_auto = B.ch_itauto 
                     And B.ch_jabo < '1' ", Ctoday, Ctoday)

        If Patient <> "" Then
            If IsNumeric(Patient) Then
                If Len(Patient) < 8 Then
                    Patient = Format(Val(Patient), "00000000")
                    txtSearch.Text = Patient
                End If
                sSql = sSql & " AND A.it_chart = '" & MySqlHelper.EscapeString(Patient) & "' "
            Else
                sSql = sSql & " AND A.it_suname = '" & MySqlHelper.EscapeString(Patient) & "' "
            End If

        End If

        If chkTe.Checked = False Then sSql = sSql & " AND A.it_teymd = '' "

        If WrSdate <> "" And WrEdate <> "" Then
            sSql = sSql & "  And it_ibymd <= '" & WrEdate & "' 
                 And ( it_teymd= '' OR ( it_teymd <> '' AND it_teymd >= '" & WrSdate & "' )) "
        End If

        If docJinchal <> "" Then sSql = sSql & "  AND (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ctoday & "' ORDER BY bsh_ymd DESC LIMIT 1) = '" & docJinchal & "' "

        sSql += " GROUP BY it_auto, it_chart, it_ibymd "

        ' The ward filter sits in HAVING, where MySQL lets it use the bscode alias from the select
        ' list; it applies after the grouping by admission.
        If Trim(Bscode) <> "" Then sSql = sSql & " HAVING LEFT(bscode, 3) IN ( " & Bscode & " ) "
        sSql += " ORDER BY bscode ASC, it_chart ASC"

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        sprList.SuspendLayout()
        With sprList.Sheets(0)
            ' Clearing RowCount empties the grid before rows are appended with AddRows.
            .RowCount = 0
            .Columns(.Columns("code").Index).Visible = False
        End With

        If dt.Rows.Count <> 0 Then
            For Each dr2 As DataRow In dt.Rows

                If cmbCF.SelectedIndex = 0 Then
                    ' For 전체 the query is a UNION of two parts. Forms whose code does not start
                    ' with P come one row each; P forms are grouped to one row per date and code.
                    ' UNION also drops rows that are identical across both parts.
                    sSql = String.Format(" (SELECT * FROM fixedform WHERE Left(ff_gubun, 1) <> 'P' AND ff_dc <> '1' and ff_chart = '{0}' ", dr2("it_chart"))
                    If WrSdate <> "" And WrEdate <> "" Then
                        sSql = sSql & " AND ff_ymd >= '" & WrSdate & "' AND ff_ymd <= '" & WrEdate & "' "
                    End If
                    sSql += String.Format("  ORDER BY ff_ymd desc, ff_time desc)
                  union
                  (SELECT * FROM fixedform where ff_dc <> '1' and Left(ff_gubun, 1) = 'P' and ff_chart = '{0}' ", dr2("it_chart"))
                    If WrSdate <> "" And WrEdate <> "" Then
                        sSql = sSql & " AND ff_ymd >= '" & WrSdate & "' AND ff_ymd <= '" & WrEdate & "' "
                    End If
                    sSql = sSql & " GROUP BY ff_ymd, ff_gubun 
                   ORDER BY ff_ymd desc, ff_time desc) "
                Else

                    ' A specific form uses the same family parsing as SearchNew, with the chart of
                    ' the current admission added.
                    sSql = " SELECT * FROM fixedform WHERE 1=1 "
                    If WrSdate <> "" And WrEdate <> "" Then
                        sSql = sSql & " AND ff_ymd >= '" & WrSdate & "' AND ff_ymd <= '" & WrEdate & "' "
                    End If

                    Dim CfParts As String() = Split(CStr(cmbCF.SelectedItem), " / ")
                    Dim CfFamily As Integer = Array.IndexOf(New String() {"A1", "A2", "B", "C", "D", "E", "F", "G"}, CfParts(UBound(CfParts))) + 1
                    If CfFamily >= 1 Then
                        Select Case CfFamily
                            Case 1
                                sSql += " AND left(ff_gubun, 2) = 'A1' "
                            Case 2
                                sSql += " AND left(ff_gubun, 2) = 'A2' "
                            Case 3
                                sSql += " AND left(ff_gubun, 1) = 'B' "
                            Case 4
                                sSql += " AND left(ff_gubun, 1) = 'C' "
                            Case 5
                                sSql += " AND left(ff_gubun, 1) = 'D' "
                            Case 6
                                sSql += " AND left(ff_gubun, 1) = 'E' "
                            Case 7
                                sSql += " AND left(ff_gubun, 1) = 'F' "
                            Case 8
                                sSql += " AND left(ff_gubun, 1) = 'G' "
                        End Select
                        sSql = sSql & String.Format(" AND ff_dc <> '1' and ff_chart = '{0}' ORDER BY ff_ymd desc, ff_time desc ", dr2("it_chart"))
                    Else
                        sSql = sSql & String.Format(" AND ff_gubun = '{0}' AND ff_dc <> '1' AND ff_chart = '{1}' GROUP BY ff_ymd, ff_gubun ", CfSeekList, dr2("it_chart"))
                    End If

                End If
                ' The reader is disposed at the end of each admission, before the next query on
                ' myCon. That matters because a MySqlConnection allows only one open reader at a
                ' time.
                Using rs = My_Reader(myCon, sSql, WSREC.DBDir)       '공통서식 검색
                    With sprList.Sheets(0)
                        Do While rs.Read
                            .AddRows(AddFormIndex, 1)
                            ReDim Preserve AryGubun(AddFormIndex)
                            ReDim Preserve AryAge(AddFormIndex)
                            CfStatus = New ChartStruct
                            CfStatus.Gubun = rs("ff_gubun")
                            CfStatus.WrYmd = rs("ff_ymd")
                            CfStatus.WrTime = rs("ff_time")
                            CfStatus.Chart = rs("ff_chart")
                            CfStatus.SuName = dr2("it_suname")
                            CfStatus.Sex = dr2("it_sex")
                            CfStatus.Age = dr2("it_birthday")
                            CfStatus.BsCode = dr2("bscode") & ""
                            CfStatus.IbYmd = dr2("it_ibymd")
                            CfStatus.Yuhyung = dr2("ch_yuhyung")
                            CfStatus.JinChal = dr2("bshjinchal") & ""
                            CellX(sprList.Sheets(0), AddFormIndex, "서식종류").Tag = CfStatus
                            AryGubun(AddFormIndex) = CfStatus.Gubun
                            CellX(sprList.Sheets(0), AddFormIndex, "작성일자").Value = CfStatus.WrYmd
                            CellX(sprList.Sheets(0), AddFormIndex, "작성시간").Value = CfStatus.WrTime
                            CellX(sprList.Sheets(0), AddFormIndex, "차트번호").Value = CfStatus.Chart
                            CellX(sprList.Sheets(0), AddFormIndex, "수진자명").Value = CfStatus.SuName
                            CellX(sprList.Sheets(0), AddFormIndex, "성별").Value = CfStatus.Sex
                            AryAge(AddFormIndex) = CfStatus.Age
                            If Mid(CfStatus.BsCode, 4, 1) = "0" Then
                                CellX(sprList.Sheets(0), AddFormIndex, "병실").Value = Mid(CfStatus.BsCode, 5, 3) & "호"
                            Else
                                CellX(sprList.Sheets(0), AddFormIndex, "병실").Value = Mid(CfStatus.BsCode, 4, 4) & "호"
                            End If
                            CellX(sprList.Sheets(0), AddFormIndex, "입원일자").Value = CfStatus.IbYmd
                            CellX(sprList.Sheets(0), AddFormIndex, "유형").Value = CfStatus.Yuhyung
                            CellX(sprList.Sheets(0), AddFormIndex, "진료실").Value = CfStatus.JinChal
                            CellX(sprList.Sheets(0), AddFormIndex, "code").Value = CfStatus.Gubun
                            AddFormIndex += 1
                        Loop
                    End With
                End Using
                ' Rewrites form names and ages for all rows so far after each admission, as
                ' Search2 does after each row.
                If AddFormIndex > 0 Then
                    For i As Integer = 0 To AddFormIndex - 1
                        CellX(sprList.Sheets(0), i, "서식종류").Value = FormNameSearch(AryGubun(i))
                        CellX(sprList.Sheets(0), i, "나이").Value = Val(Microsoft.VisualBasic.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), AryAge(i)), 3))
                    Next i
                End If
                cnt += 1
                pBar.Value = CInt(cnt / dt.Rows.Count * 100)
                pBar.Refresh()
            Next dr2
            pBar.Visible = False
            sprList.ResumeLayout()
        End If

    End Sub

    ''' <summary>
    ''' Toggles the sort of one column, using its header cell Tag as the state. With an empty Tag it
    ''' sorts the column descending, then sorts the whole sheet by 작성시간 ascending, and stores "1".
    ''' With "1" it sorts the column ascending and clears the Tag.
    ''' </summary>
    Sub SpreadSorts(ByVal Spread As FpSpread, ByVal col As Integer)
        Dim objSS As SheetView = Spread.ActiveSheet
        Dim SortFlag As String

        SortFlag = Trim(objSS.ColumnHeader.Cells(0, col).Tag)

        If SortFlag = "" Then
            objSS.SortRows(col, False, False)
            objSS.SortRows(objSS.Columns("작성시간").Index, True, False)
            SortFlag = "1"
        Else
            objSS.SortRows(col, True, False)
            SortFlag = ""
        End If
        objSS.ColumnHeader.Cells(0, col).Tag = SortFlag
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then SearchNewA()
    End Sub

    ''' <summary>
    ''' Dispose closes and releases the form immediately.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        Call OnerSetting(e.Row)
    End Sub

    ''' <summary>
    ''' Drives the owning frmCommonForm to show the double-clicked form. It selects the same ward,
    ''' runs the owner's admission search and a patient search for the row's chart, and sets the
    ''' owner's form filter and period. It then loads the owner's history list and selects the
    ''' history row that matches this list row. Owner must be a frmCommonForm, or CType throws an
    ''' InvalidCastException. The owner's cmbPformkind must list its items in the same order as
    ''' cmbCF, because indexes are copied across.
    ''' </summary>
    Private Sub OnerSetting(ByVal eRow As Integer)
        Dim LB30 As String
        Dim CmpRow As Integer '행 지정
        Dim CmpWrYmd As String  '작성일자
        Dim CmpWrTime As String '작성시간
        Dim GubunCode As String '서식구분
        Dim ChartNumber As String
        ChartNumber = CellX(sprList.Sheets(0), eRow, "차트번호").Value
        Dim index As Integer         '콤보박스의 인덱스 0 = 전체조회

        With CType(Owner, frmCommonForm)
            .cmbListSearch.SelectedItem = cmbBD.SelectedItem
            .btnIbwonSearch_Click(.btnIbwonSearch, Nothing)
            .Search(ChartNumber, "", "1", "", "")
            ' index keeps the user's choice for now, but it is reassigned below to the item
            ' matched for this row, and that value is what the combo ends on.
            index = cmbCF.SelectedIndex
            ' cmbCF is set to 전체 first, so both combos end on 전체 when no item matches the row's
            ' form name.
            cmbCF.SelectedIndex = 0
            .cmbPformkind.SelectedIndex = 0
            If cmbCF.SelectedIndex = 0 Then
                .cmbPformkind.SelectedIndex = 0    '전체 콤보박스  잘못된 인덱스 조정
                ' The row's visible form name, from FormNameSearch, is what gets matched against
                ' the cmbCF items.
                LB30 = CellX(sprList.Sheets(0), eRow, "서식종류").Value
                ' "MMSE" is matched by prefix because the D item carries the bl_etc1 text or
                ' "MMSE-K" rather than a fixed name.
                If LB30 = "MMSE" Then
                    For Each item In cmbCF.Items
                        If item.ToString.StartsWith("MMSE") Or item.ToString.StartsWith("K-MMSE") Then
                            cmbCF.SelectedItem = item
                            Exit For
                        End If
                    Next
                Else
                    ' The items read "<name> / <code>", so the row's form name starts its item.
                    For Each item In cmbCF.Items
                        ' Matching on "<name> / " rather than the name alone stops a name from
                        ' selecting a longer name that begins with it.
                        If item.ToString.StartsWith(LB30 & " / ") Then
                            cmbCF.SelectedItem = item
                            Exit For
                        End If
                    Next
                End If
                index = cmbCF.SelectedIndex
                .cmbPformkind.SelectedIndex = index
            Else
                .cmbPformkind.SelectedIndex = cmbCF.SelectedIndex
            End If

            ' The owner gets the same period, or its all-period box when this list shows all
            ' periods.
            If chkAllPeriod.Checked = False Then
                .dtpPformSymd.Value = dtpListSymd.Value
                .dtpPformEymd.Value = dtpListEymd.Value
            Else
                .chkPformAll.Checked = True
            End If

            ' Clicking the owner's form button loads its history grid, which the loop below
            ' searches.
            .btnPForm_Click(.btnPForm, Nothing)

            Dim HistorySheet As SheetView = .sprHistory.Sheets(0)
            CmpWrYmd = Replace(CellX(sprList.Sheets(0), eRow, "작성일자").Value, "-", "")
            ' The time key is the first four digits, so "09:30:15" and a raw "093015" both become
            ' "0930".
            CmpWrTime = Microsoft.VisualBasic.Left(Replace(CellX(sprList.Sheets(0), eRow, "작성시간").Value, ":", ""), 4)
            GubunCode = CellX(sprList.Sheets(0), eRow, "code").Value
            Dim CmpFallback As Boolean = False
            ' An exact hit needs the same date, the same form code and a matching time key. That
            ' key is built from characters 1–2 and 5–6 of the history row's time with colons
            ' removed, and the first exact hit ends the search. Failing that, the first row with
            ' the same date and code is kept. With no match at all, CmpRow stays 0, the first
            ' history row.
            For i As Integer = 0 To HistorySheet.RowCount - 1
                If (Replace(CellX(HistorySheet, i, "작성일자").Value, "-", "") = CmpWrYmd And (Microsoft.VisualBasic.Left(Replace(CellX(HistorySheet, i, "작성시간").Value, ":", ""), 2) & Mid(Replace(CellX(HistorySheet, i, "작성시간").Value, ":", ""), 5, 2) = CmpWrTime) And CellX(HistorySheet, i, "서식구분").Value = GubunCode) Then
                    CmpRow = i
                    Exit For
                ElseIf (Replace(CellX(HistorySheet, i, "작성일자").Value, "-", "") = CmpWrYmd And CellX(HistorySheet, i, "서식구분").Value = GubunCode) And Not CmpFallback Then
                    CmpRow = i
                    CmpFallback = True
                End If
            Next i
            ' The located row is then opened on the owner and made the active cell of its history
            ' sheet.
            .SprHistoryChoiceForm(CmpRow, 1, 0)
            .sprHistory.Sheets(0).SetActiveCell(CmpRow, 0)
            ' Sets cmbCF to index, which at this point is the item matched for this row rather
            ' than the user's earlier selection.
            cmbCF.SelectedIndex = index
        End With


    End Sub

    ''' <summary>
    ''' A left click on a column header sorts the list through SpreadSort; clicks on data cells do
    ''' nothing here.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If e.Button = MouseButtons.Left And e.ColumnHeader = True Then
            SpreadSort(sprList, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the patient finder from pelnodexSeek.dll through late binding. The returned name text
    ''' must start with the 8-character chart number. An empty result starts no search.
    ''' </summary>
    Private Sub btnWjSearch_Click(sender As Object, e As EventArgs) Handles btnWjSearch.Click
        Dim InjukNumber As String = ""
        Dim InjukName As String = ""

        Dim refClass As Object
        ' The finder class is loaded by name at run time and called late-bound, so InjukSearch's
        ' signature is checked only when the call runs. InjukName is passed in for the finder to
        ' fill with the chosen patient's text.
        refClass = DllReflection("pelnodexSeek.dll", "clsSeek")
        refClass.InjukSearch(WSREC, myCon, "수진자명", InjukName, "")

        ' Left returns the whole string when it is shorter than 8 characters, so a shorter result
        ' is used as it stands.
        InjukNumber = Microsoft.VisualBasic.Left(InjukName, 8)
        If Trim(InjukNumber) <> "" Then
            txtSearch.Text = InjukNumber
            SearchNewA()
        End If

    End Sub

    ''' <summary>
    ''' Runs as an Async Sub on the UI thread. It first copies every control value the query needs
    ''' into locals, because SearchQuery then runs inside Task.Run on a worker thread. Await resumes
    ''' on the UI thread, so the grid is filled there. Pp_panel shows while the query runs, and any
    ''' exception from the query or the fill is caught and shown through Msg.
    ''' </summary>
    Private Async Sub SearchNewA()
        Dim WrSdate As String = "", WrEdate As String = ""
        Dim JinChal As String = Microsoft.VisualBasic.Left(cmbBD.Text, 2)
        Dim Bscode As String = ""
        Dim Ctoday As String = Format(Date.Now, "yyyyMMdd")
        Dim dt As DataTable
        Dim CfStatus As ChartStruct
        Dim AryAge() As String = Nothing
        Dim CfSeekList As String = AddFormCodeSearch(cmbCF.SelectedItem) '검색조건 공통서식분류 추가
        Dim Patient As String = txtSearch.Text
        Dim CfStr As String = ""
        Dim NformIndex As String = ""
        pBar.Visible = True
        pBar.Value = 0
        If cmbCF.SelectedIndex = 0 Then
        Else
            CfStr = cmbCF.SelectedItem
        End If

        If chkAllPeriod.Checked = False Then
            WrSdate = dtpListSymd.Value.ToString("yyyyMMdd")
            WrEdate = dtpListEymd.Value.ToString("yyyyMMdd")
        End If

        ' Same ward handling as SearchNew: a two-digit code with Val below 1 means all wards;
        ' otherwise stationSeek supplies the IN list passed as stationSql.
        If Val(JinChal) < 1 Then
            JinChal = "00"
        Else
            Bscode = stationSeek(JinChal)
        End If

        If docJinchal <> "" Then JinChal = "00"  '의무기록실일 경우 진료과 검색 조건 제외

        Pp_panel.Visible = True

        dt = New DataTable
        Dim TmpCheck As Boolean
        ' The discharged-patient box is read into a local so the worker never touches the control.
        If chkTe.Checked = True Then TmpCheck = True Else TmpCheck = False
        ' Index 0, 전체, has no separator, so specificType(1) is read only for later items; "GDS /
        ' E" gives NformIndex "E". This takes the part after the first " / ", while SearchNew
        ' takes the last part.
        Dim specificType As String() = Split(cmbCF.SelectedItem, " / ")
        If cmbCF.SelectedIndex > 0 Then NformIndex = specificType(1)

        Try
            If cmbCF.SelectedIndex = 0 Then   '전체
                ' Both branches pass the same arguments except Gubun: "0" for all forms and "1"
                ' for a specific form. SearchQuery compares Gubun with 0 after conversion.
                dt = Await Task.Run(Function() SearchQuery(Bscode, CfSeekList, Patient, "0", WrSdate, WrEdate, docJinchal, TmpCheck, NformIndex))
            Else    '특정서식
                dt = Await Task.Run(Function() SearchQuery(Bscode, CfSeekList, Patient, "1", WrSdate, WrEdate, docJinchal, TmpCheck, NformIndex))
            End If

            ' SearchQuery pads its own ByVal copy, so txtSearch keeps the text as typed: "123"
            ' stays "123" while the search uses "00000123".
            txtSearch.Text = Patient   '검색창 텍스트 재설정 삭제시 버그 발생
            Pp_panel.Visible = False
            With sprList.Sheets(0)

                Dim wTodate As String = Date.Now.ToString("yyyyMMdd")
                Pp_panel.Visible = False
                ' The fill below matches SearchNew's row for row, so both produce the same grid
                ' from the same result.
                .RowCount = dt.Rows.Count

                Dim cnt As Integer = 0
                Dim viewProgress As Integer
                Dim row As Integer = 0

                For Each dr As DataRow In dt.Rows

                    With sprList.Sheets(0)
                        .Columns(.Columns("code").Index).Visible = False
                    End With

                    ReDim Preserve AryAge(row)
                    CfStatus = New ChartStruct
                    CfStatus.Gubun = dr("ff_gubun")
                    CfStatus.WrYmd = dr("ff_ymd")
                    CfStatus.WrTime = dr("ff_time")
                    CfStatus.Chart = dr("ff_chart")
                    CfStatus.SuName = dr("it_suname")
                    CfStatus.Sex = dr("it_sex")
                    CfStatus.Age = dr("it_birthday")
                    CfStatus.BsCode = dr("bscode") & ""
                    CfStatus.IbYmd = dr("it_ibymd")
                    CfStatus.Yuhyung = dr("ch_yuhyung")
                    CfStatus.JinChal = dr("bshjinchal") & ""
                    CellX(sprList.Sheets(0), row, "서식종류").Tag = CfStatus
                    CellX(sprList.Sheets(0), row, "서식종류").Value = FormNameSearch(CfStatus.Gubun)
                    CellX(sprList.Sheets(0), row, "작성일자").Value = Microsoft.VisualBasic.Left(CfStatus.WrYmd, 4) & "-" & Mid(CfStatus.WrYmd, 5, 2) & "-" & Mid(CfStatus.WrYmd, 7, 2)
                    CellX(sprList.Sheets(0), row, "작성시간").Value = Microsoft.VisualBasic.Left(CfStatus.WrTime, 2) & ":" & Mid(CfStatus.WrTime, 3, 2) & ":" & Mid(CfStatus.WrTime, 5, 2)
                    CellX(sprList.Sheets(0), row, "차트번호").Value = CfStatus.Chart
                    CellX(sprList.Sheets(0), row, "수진자명").Value = CfStatus.SuName
                    CellX(sprList.Sheets(0), row, "성별").Value = CfStatus.Sex
                    CellX(sprList.Sheets(0), row, "나이").Value = AgeCalculate2(wTodate, CfStatus.Age)
                    AryAge(row) = CfStatus.Age
                    If Microsoft.VisualBasic.Mid(CfStatus.BsCode, 4, 1) = "0" Then
                        CellX(sprList.Sheets(0), row, "병실").Value = Mid(CfStatus.BsCode, 5, 3) & "호"
                    Else
                        CellX(sprList.Sheets(0), row, "병실").Value = Mid(CfStatus.BsCode, 4, 4) & "호"
                    End If

                    CellX(sprList.Sheets(0), row, "입원일자").Value = Microsoft.VisualBasic.Left(CfStatus.IbYmd, 4) & "-" & Mid(CfStatus.IbYmd, 5, 2) & "-" & Mid(CfStatus.IbYmd, 7, 2)
                    CellX(sprList.Sheets(0), row, "유형").Value = YuhyungSeek(CfStatus.Yuhyung)
                    CellX(sprList.Sheets(0), row, "진료실").Value = jinchalMyungSeek(CfStatus.JinChal, wTodate, "")
                    CellX(sprList.Sheets(0), row, "code").Value = CfStatus.Gubun

                    row += 1
                    cnt += 1

                    viewProgress = CInt(cnt / dt.Rows.Count * 100)
                    If pBar.Value <> viewProgress Then
                        pBar.Value = viewProgress
                        pBar.Refresh()
                    End If

                Next dr
                pBar.Visible = False
                sprList.ResumeLayout()

            End With
        Catch ex As Exception
            ' Errors from the query, including a failed connection, or from the fill end up here
            ' and are reported through Msg with the exception text.
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try

    End Sub
End Class
