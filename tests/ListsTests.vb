' The write list (frmWriteList, opened from frmCommonForm) and the high fall /
' pressure-sore risk list (clsCform.NsYcListOpen -> NsYcHighList, test.nsyclist).
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports DevComponents.Editors.DateTimeAdv

''' <summary>
''' The frmWriteList and NsYcHighList tests share four seeded patients with charts starting 914, and
''' every result is filtered down to those charts.
''' </summary>
Public Class ListsTests

    ' Own patients: A and C in ward 201 (station 01), B in ward 301 (station 02), D in ward 201
    ' discharged on 20260120.
    Private Const ChartA As String = "91400001", ChartB As String = "91400002"
    Private Const ChartC As String = "91400003", ChartD As String = "91400004"
    ''' <summary>
    ''' D1 lies outside the February period searched below, and D2 lies inside it.
    ''' </summary>
    Private Const D1 As String = "20260105", D2 As String = "20260210"

    Private Shared Sub Raise(frm As Object, handler As String, Optional e As Object = Nothing)
        frm.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Returns the first match by name as Object, and callers cast it; a missing name throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Shared Function Ctl(frm As Form, name As String) As Object
        Return frm.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Exec(sql As String, ParamArray values() As Object)
        Using cmd As New MySqlCommand(sql, myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Own patients, admitted 20250301, with no saved forms.</summary>
    Private Shared Sub Patients()
        ' When fixedform is missing, creates it, and creates fixedformlog in the database named
        ' WSREC.DBDir plus log.
        If Not TableExist(myCon, "", WSREC.DBDir, "fixedform", False) Then
            TableCreate(myCon, "", WSREC.DBDir, "fixedform")
            TableCreate(myCon, "", WSREC.DBDir & "log", "fixedformlog")
        End If
        If Not TableExist(myCon, "", WSREC.DBDir, "makefixform", False) Then TableCreate(myCon, "", WSREC.DBDir, "makefixform")
        ' Later unqualified table names resolve in WSREC.DBDir.
        myCon.ChangeDatabase(WSREC.DBDir)
        ' Each row holds chart, name, room code and discharge date; only ChartD has a discharge
        ' date.
        Dim rows = {({ChartA, "목록가", "2010210", ""}), ({ChartB, "목록나", "3010310", ""}), ({ChartC, "목록다", "2010211", ""}), ({ChartD, "목록라", "2010212", "20260120"})}
        For Each r In rows
            ' Gives each patient a stable id: ChartA 91400001 gives 91400001 - 90000000 = 1400001.
            Dim auto As Integer = CInt(r(0)) - 90000000
            ' Forms and ich rows are deleted because the ich INSERT below is no REPLACE; wj, it
            ' and bsh are overwritten.
            Exec("DELETE FROM fixedform WHERE ff_chart = @p0", r(0))
            Exec("DELETE FROM ich WHERE ch_chart = @p0", r(0))
            Exec("REPLACE INTO wj VALUES (@p0, @p1, 'F', '19400101', '')", r(0), r(1))
            Exec("REPLACE INTO it VALUES (@p0, @p1, @p2, 'F', '19400101', '10', '20250301', '0900', @p3, @p4)", auto, r(0), r(1), r(3), r(2))
            Exec("INSERT INTO ich VALUES (@p0, @p1, '0', '', '11')", auto, r(0))
            Exec("REPLACE INTO bsh VALUES (@p0, '20250301', '20250301', @p1, '10')", r(0), r(2))
        Next
    End Sub

    ''' <summary>Saves a form through the module's own FFsaves.</summary>
    Private Shared Sub Save(chart As String, gubun As String, ymd As String, score As String)
        ' A complete record with 100 empty fields; only the chart, kind, date and score vary.
        Dim cf As New CommonformRecord With {.Chart = chart, .weibgu = "1", .Ibymd = "20250301", .Ibtime = "0900", .Yuhyung = "11", .Jinchal = "10",
            .gubun = gubun, .Sebugubun = "", .WriteYmd = ymd, .WriteTime = "093000", .Score = score, .Complete = "1", .InUser = "관리자", .UserID = "admin",
            .field = Enumerable.Repeat("", 100).ToArray()}
        Dim auto As Integer
        Call New FFsaves().ffSaves(cf, auto, EnumFixedFormSaves.입력)
    End Sub

    ''' <summary>Sets the filters of frmWriteList, presses 조회 and waits for the list.</summary>
    Private Shared Function Search(frm As frmWriteList, ward As String, kind As String, patient As String, Optional symd As Date = Nothing, Optional eymd As Date = Nothing) As List(Of String)
        ' SelectedItem must equal the list text exactly, as the ward strings below do.
        DirectCast(Ctl(frm, "cmbBD"), ComboBox).SelectedItem = ward
        Dim cmbCF As ComboBox = Ctl(frm, "cmbCF")
        ' An empty kind selects the first entry. Otherwise FindString picks the first entry
        ' starting with the text, and its -1 when none matches clears the selection.
        cmbCF.SelectedIndex = If(kind = "", 0, cmbCF.FindString(kind))
        Ctl(frm, "txtSearch").Text = patient
        ' A Date parameter that is left out holds Nothing, the default Date, so no start date
        ' means the all-period box is ticked.
        DirectCast(Ctl(frm, "chkAllPeriod"), CheckBox).Checked = (symd = Nothing)
        If symd <> Nothing Then
            DirectCast(Ctl(frm, "dtpListSymd"), DateTimeInput).Value = symd
            DirectCast(Ctl(frm, "dtpListEymd"), DateTimeInput).Value = eymd
        End If
        Raise(frm, "btnSearch_Click")
        ' Waits while pBar is visible, pumping messages, until a message is recorded or 20 seconds
        ' pass.
        Dim bar As Control = Ctl(frm, "pBar")
        Dim until As Date = Date.Now.AddSeconds(20)
        While bar.Visible AndAlso TestHost.Messages.Count = 0 AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' Any recorded message means the search failed.
        Assert.Empty(TestHost.Messages)
        Dim sv As SheetView = DirectCast(Ctl(frm, "sprList"), FpSpread).Sheets(0)
        ' Each row becomes "chart code date", and the 914 prefix drops rows of other patients.
        Return Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(CellX(sv, r, "차트번호").Value & " " & CellX(sv, r, "code").Value & " " & CellX(sv, r, "작성일자").Value)).
            Where(Function(s) s.StartsWith("914")).ToList()
    End Function

    <Fact>
    Public Sub WriteList_FindsSavedFormsByWardKindPatientAndPeriod_AndDoubleClickDrivesCommonForm()
        Dim user = TestHost.Start()
        Patients()
        Save(ChartA, "A1", D1, "60")
        Save(ChartA, "B1", D2, "9")
        Save(ChartB, "A1", D1, "55")
        Exec("REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '')")
        Assert.True(New clsCform().CommonFormOpen(user))
        Dim main = TestHost.OpenForm(Of frmCommonForm)()
        Try
            DirectCast(Ctl(main, "btnWriteList"), Button).PerformClick()
            Dim frm = TestHost.OpenForm(Of frmWriteList)()
            Assert.Same(main, frm.Owner)

            ' Both of ChartA's forms in ward 01, the later one first.
            Assert.Equal({ChartA & " B1 2026-02-10", ChartA & " A1 2026-01-05"}, Search(frm, "01 1병동", "", ChartA))
            ' ChartA is in ward 01, so ward 02 finds nothing.
            Assert.Empty(Search(frm, "02 2병동", "", ChartA))
            Assert.Equal({ChartB & " A1 2026-01-05"}, Search(frm, "02 2병동", "", ""))
            ' The kind filter keeps only A1 forms; the rows are sorted because only the set is
            ' checked.
            Assert.Equal({ChartA & " A1 2026-01-05", ChartB & " A1 2026-01-05"}, Search(frm, "00 전체", "낙상위험도", "").OrderBy(Function(s) s))
            ' Found by name within the February period, which leaves out ChartA's January form.
            Assert.Equal({ChartA & " B1 2026-02-10"}, Search(frm, "00 전체", "", "목록가", #2026-02-01#, #2026-02-28#))

            ' Double-click on the B1 row: frmCommonForm shows that patient, kind, history row and tab.
            Raise(frm, "sprList_CellDoubleClick", New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal(ChartA, Ctl(main, "txtChart").Text)
            Assert.EndsWith(" / B", DirectCast(Ctl(main, "cmbPformkind"), ComboBox).SelectedItem & "")
            Dim hist As SheetView = DirectCast(Ctl(main, "sprHistory"), FpSpread).Sheets(0)
            Assert.Equal("B1", CellX(hist, hist.ActiveRowIndex, "서식구분").Value & "")
            Assert.Equal(#2026-02-10#, DirectCast(Ctl(main, "dtpWrYmd"), DateTimeInput).Value.Date)
            ' The tab chosen for a B1 form.
            Assert.Equal("tci3", DirectCast(Ctl(main, "TabForm"), DevComponents.DotNetBar.TabControl).SelectedTab.Name)

            ' A patient with no room record dated on or before today is listed too.
            Exec("DELETE FROM bsh WHERE bsh_chart = @p0", ChartB)
            Assert.Equal({ChartB & " A1 2026-01-05"}, Search(frm, "00 전체", "", ChartB))
            frm.Close()
        Finally
            main.Close()
        End Try
    End Sub

    ''' <summary>The prevention checklists (user forms) the list checks for today's entry.</summary>
    Private Shared Function Checklist(name As String) As String
        ' Spaces are removed from mff_name before the prefix match, so a stored name containing
        ' spaces still matches.
        Dim sql As String = "SELECT mff_code FROM makefixform WHERE replace(mff_name, ' ', '') like @p0 GROUP BY mff_code LIMIT 1"
        Using cmd As New MySqlCommand(sql, myCon)
            cmd.Parameters.AddWithValue("@p0", name & "%")
            Dim code = cmd.ExecuteScalar()
            ' An existing checklist's code is reused.
            If code IsNot Nothing Then Return code
        End Using
        Dim newCode As String = If(name = "낙상예방", "P9141", "P9142")
        ' Otherwise a one-row checklist is stored under a fixed code, so the list has a checklist
        ' to look for.
        Exec("REPLACE INTO makefixform (mff_code, mff_num, mff_typecode, mff_name, mff_bigname, mff_celltype) VALUES (@p0, 1, 'O', @p1, '점검', 'chk')", newCode, name & " 점검표")
        Return newCode
    End Function

    <Fact>
    Public Sub NsYcList_ListsHighRiskPatientsOfTheStation()
        TestHost.Start()
        Patients()
        ' Fall (A1) 60 and sore (B1) 9 make ChartA high on both. ChartB is high but on another
        ' station, ChartC's 20 is below the limit, and ChartD's discharge keeps it out until a
        ' period is chosen.
        Save(ChartA, "A1", D1, "60")
        Save(ChartA, "B1", D1, "9")
        Save(ChartB, "A1", D1, "60")
        Save(ChartC, "A1", D1, "20")
        Save(ChartD, "B1", D1, "8")
        ' A fall checklist written today shows ChartA's fall row as 작성완료.
        Save(ChartA, Checklist("낙상예방"), Date.Now.ToString("yyyyMMdd"), "")
        ' The sore checklist exists with no entry, so that row shows 미작성.
        Checklist("욕창예방")

        Call New clsCform().NsYcListOpen("01")
        Dim frm = TestHost.OpenForm(Of NsYcHighList)()
        Try
            Dim sv As SheetView = DirectCast(Ctl(frm, "sprNsYc"), FpSpread).Sheets(0)
            ' Ticks the given filter box and searches. The lambda captures frm and sv as
            ' variables, so after both are reassigned below it reads the reopened form.
            Dim rows = Function(box As String) As List(Of String)
                           DirectCast(Ctl(frm, box), CheckBox).Checked = True
                           frm.btnIbwonSearch.PerformClick()
                           Return Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(CellX(sv, r, "차트번호").Value & " " & CellX(sv, r, "구분").Value & " " & CellX(sv, r, "점검표작성").Value)).
                               Where(Function(s) s.StartsWith("914")).ToList()
                       End Function
            Assert.Equal({ChartA & " 낙상 고위험 작성완료", ChartA & " 욕창 고위험 미작성"}, rows("chkAll").OrderBy(Function(s) s))
            Assert.Equal({ChartA & " 낙상 고위험 작성완료"}, rows("chkNS"))
            Assert.Equal({ChartA & " 욕창 고위험 미작성"}, rows("chkYC"))

            ' 기간: a stay that ended within the period counts too.
            DirectCast(Ctl(frm, "chkPeriod2"), CheckBox).Checked = True
            ' ChartD's stay ended within this period, so it is listed together with ChartA.
            DirectCast(Ctl(frm, "dtpListSymd"), DateTimeInput).Value = #2026-01-01#
            DirectCast(Ctl(frm, "dtpListEymd"), DateTimeInput).Value = #2026-01-31#
            Assert.Equal({ChartA & " 욕창 고위험 미작성", ChartD & " 욕창 고위험 미작성"}, rows("chkYC"))

            ' A station without wards lists every ward, with a patient who has no room record yet.
            myCon.ChangeDatabase(WSREC.DBDir)
            Exec("DELETE FROM bsh WHERE bsh_chart = @p0", ChartA)
            frm.Close()
            ' Station 09 has no wards, so ChartB from ward 301 now appears as well.
            Call New clsCform().NsYcListOpen("09")
            frm = TestHost.OpenForm(Of NsYcHighList)()
            sv = DirectCast(Ctl(frm, "sprNsYc"), FpSpread).Sheets(0)
            Assert.Equal({ChartA & " 낙상 고위험 작성완료", ChartB & " 낙상 고위험 미작성"}, rows("chkNS"))
        Finally
            frm.Close()
            myCon.ChangeDatabase(WSREC.DBDir)   ' nsyclist is read in database test
        End Try
    End Sub

    <Fact>
    Public Sub NsYcHighGubun_FallAt51Or15PerSetting_SoreAt10OrLess()
        TestHost.Start()
        Patients()
        ' Scores on each side of the limits: fall 51 and 50 for the 1번 setting, 15 and 14 for 2번,
        ' sore 10 and 11.
        Save(ChartA, "A1", D1, "51")
        Save(ChartB, "A1", D1, "50")
        Save(ChartC, "A1", D1, "15")
        Save(ChartD, "A1", D1, "14")
        Save(ChartA, "B1", D1, "10")
        Save(ChartB, "B1", D1, "11")
        ' A fall score of 51 is high and 50 is not; a sore score of 10 is high and 11 is not.
        Assert.True(clsCform.NsYcHighGubun(ChartA, "A"))
        Assert.False(clsCform.NsYcHighGubun(ChartB, "A"))
        Assert.True(clsCform.NsYcHighGubun(ChartA, "B"))
        Assert.False(clsCform.NsYcHighGubun(ChartB, "B"))

        ' The A1 setting 2번 lowers the fall limit, so 15 counts as high and 14 does not.
        Exec("UPDATE baselist SET bl_etc1 = '2번' WHERE bl_gubun = 'CF' AND bl_code = 'A1'")
        Try
            Assert.True(clsCform.NsYcHighGubun(ChartC, "A"))
            Assert.False(clsCform.NsYcHighGubun(ChartD, "A"))
        Finally
            ' Put back as 1번, the setting the first asserts relied on.
            Exec("UPDATE baselist SET bl_etc1 = '1번' WHERE bl_gubun = 'CF' AND bl_code = 'A1'")
        End Try
    End Sub

End Class
