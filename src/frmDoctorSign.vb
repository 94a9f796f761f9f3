' Lists fixed-form records from the fixedform table, joined with wj for the patient name, in a
' spread sheet, and lets the user add or remove a doctor signature on the checked rows in bulk.
' Load fills the cmbJinryo filter from the doctor table and runs the first query. After that,
' Search and the combo handler pick one of two queries by radio button: SearchErrSign when RbError
' is checked, btnSearchNosign otherwise. Both append one sheet row per record and keep ff_auto in
' the "auto" column, which is the only value the save and delete handlers read back. Saving needs
' EMRSignImage and sends each checked record to FFsaves; both save and delete end by re-running
' Search.
Imports ConvenientLib.Compressions.Utils
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.IO
Imports System.Runtime.InteropServices
Imports FarPoint.Win
Imports System.Drawing.Imaging
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModComSpread.modComSpread
Imports cspVarSetup.clsVarSetup

Partial Public Class frmDoctorSign
    ''' <summary>
    ''' Name written into each listed row's 의사명 cell and into fftext5 of every record signed by
    ''' btnSave_Click.
    ''' </summary>
    Public Doctor As String
    ''' <summary>
    ''' btnSave_Click refuses to run while this is Nothing; otherwise a compressed PNG copy of it is
    ''' stored with each checked record.
    ''' </summary>
    Public EMRSignImage As Image
    ''' <summary>
    ''' Chooses the ff_gubun filter in both queries: "K-MMSE" or "MMSE-K" gives D1, "MMSE-RED" or
    ''' "MMSE-BLUE" gives D2, and any other value adds no gubun condition.
    ''' </summary>
    Public MMSE_Title As String
    ''' <summary>
    ''' Load reads its Jinchal to preselect the filter and saves copy its ID into each record, so it
    ''' must be filled before the form is shown.
    ''' </summary>
    Public mUsrR As userRecord


    ''' <summary>
    ''' One instance serves both reading stored signatures (ffSetSign) and writing them (ffSaves,
    ''' ffSignSaves) for the life of the form.
    ''' </summary>
    Private Property FFsaves As New FFsaves
    ''' <summary>
    ''' Lets Reset skip clearing the sheet the first time it is called.
    ''' </summary>
    Dim FirstFlow As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' The save button is wired here instead of with a Handles clause, so btnSave_Click must
        ' stay without Handles or it would run twice per click.
        AddHandler btnSave.Click, AddressOf btnSave_Click
    End Sub

    Private Sub frmDoctorSign_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpreadSetCursor(Me, True)

        Dim SYmd As String
        Dim EYmd As String

        Dim JinCode As String = mUsrR.Jinchal
        ' The range ends today and starts one month earlier; the start is then cut back to the
        ' first of its month.
        dtiYmEnd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtiYmStart.Value = Date.Today.AddMonths(-1)

        ' The format keeps only year and month from the start value and writes a literal 01 as the
        ' day, so a start on the 20th queries from the 1st; both values are yyyyMMdd text compared
        ' as strings with ff_ymd.
        SYmd = Replace(Format(dtiYmStart.Value, "yyyyMM01"), "-", "")
        EYmd = Replace(Format(dtiYmEnd.Value, "yyyyMMdd"), "-", "")
        ' The combo has to be filled before its first two characters are read as the filter code.
        jinryoSet(JinCode)
        Dim Jinryo = Strings.Left(cmbJinryo.Text, 2)

        ' Load always uses btnSearchNosign, even if RbError starts out checked.
        btnSearchNosign(SYmd, EYmd, Jinryo)
    End Sub

    ''' <summary>
    ''' Rebuilds cmbJinryo as "00 전체" plus one "code name" entry per doctor row and selects the
    ''' entry whose first two characters equal JinCode. The query keeps rows whose doctor_ymd is on
    ''' or before today and whose doctor_jungji is empty or on or after today, and drops rows with
    ''' doctor_etc3 = '1'.
    ''' </summary>
    Private Sub jinryoSet(JinCode As String)
        Dim 진료실Table As DataTable
        Dim 진료실SQL As String
        Dim NowYmd As String = Date.Now.ToString("yyyyMMdd")
        Dim JinryoArr As New List(Of String)
        Dim SelInt As Integer

        진료실SQL = "SELECT doctor_code, doctor_myung, doctor_name, doctor_jungji, doctor_etc7 FROM doctor "
        진료실SQL += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" + NowYmd + "' ) "
        진료실SQL += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" + NowYmd + "' AND doctor_jungji >= '" + NowYmd + "'))"
        진료실SQL += " AND doctor_etc3 <> '1' "
        진료실SQL += " ORDER BY doctor_code ASC, doctor_ymd DESC "
        진료실Table = My_SELECT(myCon, 진료실SQL, WSREC.DBDir)
        ' With no qualifying rows the combo keeps its previous items and selection.
        If 진료실Table.Rows.Count = 0 Then Exit Sub

        cmbJinryo.Items.Clear()
        ' Index 0 is the "00" entry, and every search treats code "00" as no ff_jinchal filter.
        cmbJinryo.Items.Add("00 전체")

        ' Rows come ordered by code and then newest doctor_ymd, so a code with several qualifying
        ' rows appears several times. SelInt always equals the last index of JinryoArr, so it
        ' reads back the item just added.
        For Each r As DataRow In 진료실Table.Rows
            JinryoArr.Add(r("doctor_code") & " " & r("doctor_myung"))
            cmbJinryo.Items.Add(JinryoArr.Item(SelInt))
            SelInt += 1
        Next

        ' The index is offset by one for the leading "00" item: JinCode "03" with entries "01 …",
        ' "03 …" selects combo index 2, and a repeated code matches its first, newest entry.
        For I = 0 To JinryoArr.Count - 1
            If Strings.Left(JinryoArr.Item(I), 2) = JinCode Then
                cmbJinryo.SelectedIndex = I + 1
                Exit Sub
            End If
        Next
        ' With no match the selection falls back to "00", meaning no ff_jinchal filter.
        cmbJinryo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists records that have ff_text5 set but whose stored doctor signature cannot be
    ''' decompressed, within the date range and the gubun and ff_jinchal filters. This query has no
    ''' ORDER BY, so rows appear in whatever order the database returns them.
    ''' </summary>
    Private Sub SearchErrSign(Symd As String, Eymd As String, Jinryo As String)
        Dim FixedFormTable As DataTable
        Dim SearchSQL As String

        Dim Ymd As String
        Dim WrtTime As String
        Dim Chart As String
        Dim SName As String
        Dim UseType As String
        Dim Score As String
        Dim Status As String = ""

        Dim RsvJinryo As String
        Dim Inuser As String
        Dim Doctor As String
        Dim Auto As Integer
        Dim SelInt As Integer
        ' Empties the sheet before appending, except on the very first Reset call.
        Reset()

        SearchSQL = $" SELECT ff.*, wj.wj_suname FROM fixedform ff, wj wj WHERE ff_chart = wj_chart 
              AND ff_ymd >= '{Symd}' and ff_ymd <= '{Eymd}' AND ff_dc <> 1 "

        If MMSE_Title = "K-MMSE" Or MMSE_Title = "MMSE-K" Then
            SearchSQL += " AND ff_gubun = 'D1' "
        ElseIf MMSE_Title = "MMSE-RED" Or MMSE_Title = "MMSE-BLUE" Then
            SearchSQL += " AND ff_gubun = 'D2' "
        End If

        ' Backslashes and single quotes in the code are doubled before it is placed inside the
        ' quoted literal.
        If Jinryo <> "00" Then
            SearchSQL += " AND ff_jinchal = '" + Replace(Replace(Jinryo, "\", "\\"), "'", "''") + "' "
        End If
        FixedFormTable = My_SELECT(myCon, SearchSQL, WSREC.DBDir)
        If FixedFormTable.Rows.Count = 0 Then Exit Sub

        For Each r As DataRow In FixedFormTable.Rows
            ' Only records with non-empty ff_text5 are tested; ErrDisplayFind returns False for
            ' those whose signature decompresses, and they are skipped.
            If r("ff_text5") <> "" Then
                '에러서식
                If ErrDisplayFind(r("ff_auto")) = False Then Continue For

                Auto = r("ff_auto")
                Ymd = r("ff_ymd")
                WrtTime = r("ff_time")
                Chart = r("ff_chart")
                SName = r("wj_suname")
                UseType = r("ff_yuhyung")
                Score = r("ff_score")
                RsvJinryo = r("ff_jinchal")

                ' Score is text, and the comparisons convert it to a number at run time. The bands
                ' are 19 or less, 20 to 23, and 24 to 30, so "22" gives "치매 의심".
                If Score <> "" Then
                    If Score <= 19 Then
                        Status = "확정적 치매"
                    ElseIf Score >= 20 And Score <= 23 Then
                        Status = "치매 의심"
                    ElseIf Score >= 24 And Score <= 30 Then
                        Status = "확정적 정상"
                    End If
                Else
                    Status = ""
                End If

                '작성자
                Inuser = r("ff_inuser")
                'EMR서명자/ ITB이름
                Doctor = Me.Doctor

                ' Turns yyyyMMdd text into yyyy-MM-dd from characters 1–4, 5–6 and the last two;
                ' empty input stays empty.
                Dim FormatYmd = Function(t As String) If(t = "", "", Strings.Left(t, 4) + "-" + Mid(t, 5, 2) + "-" + Strings.Right(t, 2))

                ' Each record adds one row at the end of sheet 0. Doctor here is the local copied
                ' from Me.Doctor, because the local declaration hides the form field.
                With fpMMSEDocSign.Sheets(0)
                    .RowCount += 1
                    SelInt = .RowCount - 1
                    .CellX(SelInt, "작성일자").Value = FormatYmd(Ymd)
                    ' ff_time is read as HHmm, so "0930" becomes "09시 30분 " with a trailing space.
                    .CellX(SelInt, "작성시간").Value = Strings.Left(WrtTime, 2) + "시 " + Mid(WrtTime, 3, 2) + "분 "
                    .CellX(SelInt, "차트번호").Value = Chart
                    .CellX(SelInt, "수진자명").Value = SName
                    .CellX(SelInt, "진료실").Value = RsvJinryo '진료실
                    .CellX(SelInt, "유형").Value = UseType
                    .CellX(SelInt, "총점").Value = Score
                    .CellX(SelInt, "평가").Value = Status
                    .CellX(SelInt, "작성자").Value = Inuser
                    .CellX(SelInt, "의사명").Value = Doctor
                    .CellX(SelInt, "auto").Value = Auto
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when ffSetSign or decompressing its result throws, and False when it succeeds.
    ''' The decompressed data is discarded; the call only probes whether the stored signature is
    ''' readable.
    ''' </summary>
    Private Function ErrDisplayFind(Auto As Integer) As Boolean
        Try

            GZipUtils.Decompress(FFsaves.ffSetSign(Auto, EnumFixedFormSaves.의사))
            Return False
        Catch ex As Exception
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Lists the records in range sorted by ff_auto. With RbNosign checked it leaves out each
    ''' record that has both a non-empty ff_text5 and a signature from ffSetSign; otherwise it lists
    ''' all matching records.
    ''' </summary>
    Private Sub btnSearchNosign(Symd As String, Eymd As String, Jinryo As String)
        Dim 서식Table As DataTable
        Dim 조회SQL As String
        Dim 작성일자 As String
        Dim 작성시간 As String
        Dim 차트번호 As String
        Dim 수진자명 As String
        Dim 유형 As String
        Dim 총점 As String
        Dim 평가 As String = ""
        Dim 작성자 As String
        Dim 의사명 As String
        Dim Auto As Integer
        Dim 행추가 As Integer
        Dim 진료실 As String

        Reset()

        조회SQL = " SELECT ff.*, wj.wj_suname FROM fixedform ff, wj wj WHERE ff_chart = wj_chart "
        조회SQL += " AND ff_ymd >= '" + Symd + "' and ff_ymd <= '" + Eymd + "' AND ff_dc <> '1' "

        If MMSE_Title = "K-MMSE" Or MMSE_Title = "MMSE-K" Then
            조회SQL += " AND ff_gubun = 'D1' "
        ElseIf MMSE_Title = "MMSE-RED" Or MMSE_Title = "MMSE-BLUE" Then
            조회SQL += " AND ff_gubun = 'D2' "
        End If

        If Jinryo <> "00" Then
            조회SQL += " AND ff_jinchal = '" + Replace(Replace(Jinryo, "\", "\\"), "'", "''") + "' "
        End If

        조회SQL += " ORDER BY ff_auto ASC "

        서식Table = My_SELECT(myCon, 조회SQL, WSREC.DBDir)
        ' An empty result leaves the sheet as Reset left it.
        If 서식Table.Rows.Count = 0 Then Exit Sub

        For Each R As DataRow In 서식Table.Rows
            Auto = R("ff_auto")
            ' A record counts as unsigned if either check fails, for example an empty ff_text5
            ' even though a signature exists. AndAlso short-circuits, so ffSetSign runs only for
            ' records that have ff_text5 set.
            If RbNosign.Checked AndAlso
               R("ff_text5") <> "" AndAlso
               FFsaves.ffSetSign(R("ff_auto"), EnumFixedFormSaves.의사) IsNot Nothing Then Continue For

            작성일자 = R("ff_ymd")
            작성시간 = R("ff_time")
            차트번호 = R("ff_chart")
            수진자명 = R("wj_suname")
            유형 = R("ff_yuhyung")
            총점 = R("ff_score")
            If 총점 <> "" Then
                If 총점 <= 19 Then
                    평가 = "확정적 치매"
                ElseIf 총점 >= 20 And 총점 <= 23 Then
                    평가 = "치매 의심"
                ElseIf 총점 >= 24 And 총점 <= 30 Then
                    평가 = "확정적 정상"
                End If
            Else
                평가 = ""
            End If
            진료실 = R("ff_jinchal")
            '작성자
            작성자 = R("ff_inuser")
            'EMR서명자/ ITB이름
            의사명 = Doctor

            ' Here Doctor is the form field, since this method declares no local of that name.
            ' Cells are located by the same column names SearchErrSign uses.
            With fpMMSEDocSign.Sheets(0)
                .RowCount += 1
                행추가 = .RowCount - 1
                .Cells(행추가, .Columns("작성일자").Index).Value = Strings.Left(작성일자, 4) + "-" + Mid(작성일자, 5, 2) + "-" + Strings.Right(작성일자, 2)
                .Cells(행추가, .Columns("작성시간").Index).Value = Strings.Left(작성시간, 2) + "시 " + Mid(작성시간, 3, 2) + "분 "
                .Cells(행추가, .Columns("차트번호").Index).Value = 차트번호
                .Cells(행추가, .Columns("수진자명").Index).Value = 수진자명
                .CellX(행추가, "진료실").Value = 진료실
                .Cells(행추가, .Columns("유형").Index).Value = 유형
                .Cells(행추가, .Columns("총점").Index).Value = 총점
                .Cells(행추가, .Columns("평가").Index).Value = 평가
                .Cells(행추가, .Columns("작성자").Index).Value = 작성자
                .Cells(행추가, .Columns("의사명").Index).Value = 의사명
                .Cells(행추가, .Columns("auto").Index).Value = Auto
            End With
        Next
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search()
    End Sub
    ''' <summary>
    ''' Re-reads the range and filter from the controls and dispatches by radio button. It runs from
    ''' the search button and after every save and delete, so the list shows the new state.
    ''' </summary>
    Private Sub Search()

        Dim Symd As String = Replace(Format(dtiYmStart.Value, "yyyyMM01"), "-", "")
        Dim Eymd As String = Replace(Format(dtiYmEnd.Value, "yyyyMMdd"), "-", "")
        Dim Jinryo As String = Strings.Left(cmbJinryo.Text, 2)
        If RbError.Checked Then
            SearchErrSign(Symd, Eymd, Jinryo)
            Exit Sub
        End If
        btnSearchNosign(Symd, Eymd, Jinryo)
    End Sub

    ''' <summary>
    ''' Blanks ffs_sign5 on the fixedformsign rows of one record; btnSave_Click calls it before
    ''' writing the new signature.
    ''' </summary>
    Private Sub DelErrDocSign(Auto As Integer)
        Dim SQL As String

        SQL = $" UPDATE fixedformsign SET ffs_sign5 = '' WHERE ffs_ffauto = {Auto} "
        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Copies one fixedform row into cf: key, score, date, time, ff_field1 to ff_field30, ff_end
    ''' and ff_etc1 to ff_etc3. cf is ByRef, so the assignments reach the caller's variable whether
    ''' CommonformRecord is a class or a structure.
    ''' </summary>
    Private Sub CFDataInput(auto As Integer, ByRef cf As CommonformRecord)
        Dim SQL As String
        Dim CF_Table As DataTable
        Dim FieldStr As String

        SQL = $" SELECT * FROM fixedform where ff_auto = {auto} "
        CF_Table = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' If no row has this ff_auto, cf keeps the values it had on entry, a fresh record when
        ' called from btnSave_Click.
        If CF_Table.Rows.Count = 0 Then Exit Sub
        For Each CFRow As DataRow In CF_Table.Rows
            cf.Auto = auto
            cf.Score = CFRow("ff_score")
            cf.WriteYmd = CFRow("ff_ymd")
            cf.WriteTime = CFRow("ff_time")
            ' The Select maps column ff_fieldN to property fieldN one at a time, because the
            ' properties cannot be reached by index.
            For i As Integer = 1 To 30
                FieldStr = "ff_field" & i
                Select Case i
                    Case 1
                        cf.field1 = CFRow(FieldStr)
                    Case 2
                        cf.field2 = CFRow(FieldStr)
                    Case 3
                        cf.field3 = CFRow(FieldStr)
                    Case 4
                        cf.field4 = CFRow(FieldStr)
                    Case 5
                        cf.field5 = CFRow(FieldStr)
                    Case 6
                        cf.field6 = CFRow(FieldStr)
                    Case 7
                        cf.field7 = CFRow(FieldStr)
                    Case 8
                        cf.field8 = CFRow(FieldStr)
                    Case 9
                        cf.field9 = CFRow(FieldStr)
                    Case 10
                        cf.field10 = CFRow(FieldStr)
                    Case 11
                        cf.field11 = CFRow(FieldStr)
                    Case 12
                        cf.field12 = CFRow(FieldStr)
                    Case 13
                        cf.field13 = CFRow(FieldStr)
                    Case 14
                        cf.field14 = CFRow(FieldStr)
                    Case 15
                        cf.field15 = CFRow(FieldStr)
                    Case 16
                        cf.field16 = CFRow(FieldStr)
                    Case 17
                        cf.field17 = CFRow(FieldStr)
                    Case 18
                        cf.field18 = CFRow(FieldStr)
                    Case 19
                        cf.field19 = CFRow(FieldStr)
                    Case 20
                        cf.field20 = CFRow(FieldStr)
                    Case 21
                        cf.field21 = CFRow(FieldStr)
                    Case 22
                        cf.field22 = CFRow(FieldStr)
                    Case 23
                        cf.field23 = CFRow(FieldStr)
                    Case 24
                        cf.field24 = CFRow(FieldStr)
                    Case 25
                        cf.field25 = CFRow(FieldStr)
                    Case 26
                        cf.field26 = CFRow(FieldStr)
                    Case 27
                        cf.field27 = CFRow(FieldStr)
                    Case 28
                        cf.field28 = CFRow(FieldStr)
                    Case 29
                        cf.field29 = CFRow(FieldStr)
                    Case 30
                        cf.field30 = CFRow(FieldStr)
                End Select
            Next

            cf.Complete = CFRow("ff_end")
            cf.ffetc01 = CFRow("ff_etc1")
            cf.ffetc02 = CFRow("ff_etc2")
            cf.ffetc03 = CFRow("ff_etc3")
        Next
    End Sub
    ''' <summary>
    ''' For each row whose first cell is True, reloads the record from the database, sets the doctor
    ''' name, user ID and compressed signature, and saves it through FFsaves. Index counts those
    ''' rows to choose the final message.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Dim Index As Integer = 0
        ' Checked before any row is read, so nothing is saved without an image.
        If EMRSignImage Is Nothing Then
            Msg("의사 서명이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With fpMMSEDocSign.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 0).Value = True Then
                    Index += 1
                    Dim Auto As Integer = .Cells(i, .Columns("auto").Index).Value
                    Dim CFRD As New CommonformRecord
                    CFDataInput(Auto, CFRD)
                    CFRD.fftext5 = Doctor
                    CFRD.UserID = mUsrR.ID
                    ' The image is copied into a new Bitmap, encoded as PNG and gzip-compressed.
                    ' ErrDisplayFind treats data that fails GZip decompression as an error, so
                    ' this encoding has to stay in step with it.
                    CFRD.ITBDoctor = GZipUtils.Compress(ImageToBytes(New Bitmap(EMRSignImage), ImageFormat.Png))
                    ' 의사 only updates a fixedformsign row; a record saved without one gets it inserted.
                    Dim SignRow As Boolean = pelnodexModCommon.modCommon.DpQueryFirst(Of Integer)(myCon, " SELECT COUNT(*) FROM fixedformsign WHERE ffs_ffauto = @Auto ", New With {Auto}, WSREC.DBDir) > 0
                    ' SignRow was counted before DelErrDocSign and the two saves run, so it
                    ' reflects the table as it was before this record was touched.
                    DelErrDocSign(Auto)
                    FFsaves.ffSaves(CFRD, Auto, EnumFixedFormSaves.의사, CFRD.WriteYmd, CFRD.WriteTime)
                    FFsaves.ffSignSaves(CFRD, If(SignRow, EnumFixedFormSaves.의사, EnumFixedFormSaves.입력), True)
                End If
            Next
        End With

        If Index = 0 Then
            Msg("서명 처리할 서식을 체크해주세요.", MessageBoxButtons.OK, 1, "")
        Else
            Msg("의사서명이 일괄 처리되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
        ' Refreshes the list; in RbNosign mode, rows that ffSetSign now reports as signed drop
        ' out.
        Search()
    End Sub
    ''' <summary>
    ''' For each checked row whose record still exists with ff_dc not '1', clears the doctor
    ''' signature by passing ffSignSaves a record with only Auto set, ITBDoctor = Nothing and the
    ''' flag False. Rows whose record has been cancelled since are counted but skipped.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Auto As Integer
        Dim Index As Integer = 0
        Dim QueryStr As String
        Dim WRitetime As String
        ' One record object is reused for every row; only Auto and ITBDoctor change per row.
        Dim CFRD As New CommonformRecord

        With fpMMSEDocSign.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 0).Value = True Then
                    Index += 1
                    Auto = .Cells(i, .Columns("auto").Index).Value
                    WRitetime = .CellX(i, "작성시간").Value
                    ' Existence is checked against the database for each row, not against what the
                    ' sheet shows.
                    QueryStr = $" SELECT ff_auto, ff_gubun, ff_time FROM fixedform WHERE ff_auto = {Auto} AND ff_dc <> '1' "
                    If My_SELECT(myCon, QueryStr, WSREC.DBDir).Rows.Count > 0 Then

                        CFRD.ITBDoctor = Nothing
                        CFRD.Auto = Auto
                        FFsaves.ffSignSaves(CFRD, EnumFixedFormSaves.의사, False)
                    End If
                End If
            Next
        End With

        If Index = 0 Then
            Msg("서명 삭제 처리할 서식을 체크해주세요.", MessageBoxButtons.OK, 1, "")
        Else
            Msg("의사서명이 일괄 삭제되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
        Search()
    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Clears all rows of sheet 0, except on the first call, which only resets FirstFlow. If that
    ''' first call comes from a search, rows already in the sheet stay and the new ones are appended
    ''' after them.
    ''' </summary>
    Private Sub Reset()
        If FirstFlow Then
            FirstFlow = False
            Exit Sub
        End If

        fpMMSEDocSign.Sheets(0).RowCount = 0
    End Sub

    ''' <summary>
    ''' Encodes the bitmap in the given format into memory and returns a copy of the bytes before
    ''' Using disposes the stream.
    ''' </summary>
    Private Shared Function ImageToBytes(bmp As Bitmap, imgFormat As ImageFormat) As Byte()
        Using ms = New MemoryStream()
            bmp.Save(ms, imgFormat)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Handles left clicks on column headers only: the "C" header toggles a state kept in its Tag,
    ''' and any other header sorts through SpreadSort.
    ''' </summary>
    Private Sub fpMMSEDocSign_CellClick(sender As Object, e As CellClickEventArgs) Handles fpMMSEDocSign.CellClick
        With fpMMSEDocSign.Sheets(0)
            If e.ColumnHeader = True Then
                If e.Button = MouseButtons.Left And e.Column = .Columns("C").Index Then
                    Dim HeaderTag As String
                    HeaderTag = Trim(.ColumnHeader.Cells(0, e.Column).Tag)
                    ' The Tag flips between "1" and empty. From empty it becomes "1" and all rows
                    ' are set True; the next click clears it and sets them False.
                    .ColumnHeader.Cells(0, e.Column).Tag = IIf(HeaderTag = "1", "", "1")
                    CheckEvent(IIf(HeaderTag = "1", False, True), True)
                ElseIf e.Button = MouseButtons.Left Then
                    SpreadSort(fpMMSEDocSign, e)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes bool into column "C" for all rows when AllSelect is set, for rows selected in the
    ''' active column when there is a block selection, and otherwise only for the active row.
    ''' </summary>
    Private Sub CheckEvent(bool As Boolean, Optional AllSelect As Boolean = False)
        With fpMMSEDocSign.Sheets(0)
            ' Exits when there are no rows or no active row, even for AllSelect, so a header click
            ' then changes only the Tag.
            If .RowCount = 0 Or .ActiveRowIndex < 0 Then Exit Sub

            If AllSelect OrElse IsBlockedSpread(fpMMSEDocSign, 0) Then
                For rowX As Integer = 0 To .RowCount - 1
                    If AllSelect Or .IsSelected(rowX, .ActiveColumnIndex) Then
                        .Cells(rowX, .Columns("C").Index).Value = bool
                    End If
                Next rowX
            Else
                .Cells(.ActiveRowIndex, .Columns("C").Index).Value = bool
            End If
        End With
    End Sub

    ''' <summary>
    ''' Repeats Search so a new filter choice re-queries at once; it also fires when jinryoSet
    ''' changes the selection during Load.
    ''' </summary>
    Private Sub cmbJinryo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJinryo.SelectedIndexChanged
        Dim Symd As String = Replace(Format(dtiYmStart.Value, "yyyyMM01"), "-", "")
        Dim Eymd As String = Replace(Format(dtiYmEnd.Value, "yyyyMMdd"), "-", "")
        Dim Jinryo As String = Strings.Left(cmbJinryo.Text, 2)

        If RbError.Checked Then
            SearchErrSign(Symd, Eymd, Jinryo)
            Exit Sub
        End If
        btnSearchNosign(Symd, Eymd, Jinryo)
    End Sub

    ''' <summary>
    ''' Shared by all three radio buttons. A switch raises CheckedChanged for both the button losing
    ''' the check and the one gaining it, so Reset runs twice. The sheet is emptied but not
    ''' re-queried until the next search.
    ''' </summary>
    Private Sub RbsignAll_CheckedChanged(sender As Object, e As EventArgs) Handles RbsignAll.CheckedChanged, RbNosign.CheckedChanged, RbError.CheckedChanged
        Reset()
        If RbError.Checked Then
            ' Delete is unavailable in RbError mode, while save stays enabled there.
            btnDelete.Enabled = False
        Else
            btnDelete.Enabled = True
        End If

    End Sub
End Class
