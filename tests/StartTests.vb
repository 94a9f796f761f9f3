Imports System.Reflection
Imports calviNo
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Public Class StartTests

    <Fact>
    Public Sub CommonFormOpen_CreatesTablesAndScoresTheFallTab()
        Dim user = TestHost.Start()
        ' REPLACE puts a row with the same key in place of the old one instead of failing, so the
        ' test can run again.
        My_EXECUTE(myCon, "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '')", WSREC.DBDir)

        Assert.True(New clsCform().CommonFormOpen(user, "낙상", "10000001"))
        ' The module's tables go into cs2002 and its log table into cs2002log.
        For Each t In {"fixedform", "fixedformauth", "naksangyewelist"}
            Assert.True(TableExist(myCon, "", "cs2002", t, False), t)
        Next
        Assert.True(TableExist(myCon, "", "cs2002log", "fixedformlog", False))

        Dim main = TestHost.OpenForm(Of frmCommonForm)()
        Try
            Dim a1 = main.Controls.Find("sprMFS", True).Cast(Of FarPoint.Win.Spread.FpSpread)().Single()
            TestHost.ClickCheck(a1, 0, 3)   ' 1A: 25
            TestHost.ClickCheck(a1, 3, 3)   ' 2A: 15
            TestHost.ClickCheck(a1, 13, 3)  ' 5A: 20 -> 60, high risk
            Assert.Contains("60", main.lblScoreAll.Text)
        Finally
            main.Close()
        End Try
    End Sub

    ' The outpatient list (emr.sql: 10000004 received today in room 10) shows the latest form of
    ' each code in use; a double-click loads the patient as outpatient (history of ff_weibgu '2').
    <Fact>
    Public Sub OutpatientList_ShowsTodaysFormAndLoadsThePatient()
        Dim user = TestHost.Start()
        Assert.True(New clsCform().CommonFormOpen(user))
        Dim main = TestHost.OpenForm(Of frmCommonForm)()
        Dim auto As Integer
        Try
            Dim spr = main.Controls.Find("sprWerae", True).Cast(Of FpSpread)().Single()
            Dim sv = spr.Sheets(0)
            ' gubun is taken from column 6's tag, so the record belongs to the code that column
            ' shows, and its score of 17 must appear there.
            Dim cf As New CommonformRecord With {.Chart = "10000004", .weibgu = "2", .Jinchal = "10", .gubun = sv.Columns(6).Tag & "", .Sebugubun = "",
                .WriteYmd = DateTime.Today.ToString("yyyyMMdd"), .WriteTime = "235900", .Score = "17", .Complete = "1", .InUser = "관리자", .UserID = "admin",
                .field = Enumerable.Repeat("", 100).ToArray()}
            ' auto receives the new record's ff_auto, which is used below to find it in the
            ' history and to delete it.
            Call New FFsaves().ffSaves(cf, auto, EnumFixedFormSaves.입력)

            ' Private handlers are called through reflection, just as a button click would call
            ' them.
            GetType(frmCommonForm).GetMethod("btnWeraeSearch_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {Nothing, EventArgs.Empty})
            ' Single requires exactly one row in the list for this chart.
            Dim row As Integer = Enumerable.Range(0, sv.RowCount).Single(Function(r) sv.Cells(r, 0).Value & "" = "10000004")
            Assert.Equal("17", sv.Cells(row, 6).Value & "")

            GetType(frmCommonForm).GetMethod("sprWerae_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main,
                {spr, New CellClickEventArgs(Nothing, row, 1, 0, 0, MouseButtons.Left, False, False)})
            Assert.Equal("10000004", main.Controls.Find("txtChart", True)(0).Text)
            Dim hist = main.Controls.Find("sprHistory", True).Cast(Of FpSpread)().Single().Sheets(0)
            ' The history must list the record just saved, showing that the double-click loaded
            ' this patient.
            Assert.Contains(auto.ToString(), Enumerable.Range(0, hist.RowCount).Select(Function(r) CStr(hist.Cells(r, hist.Columns("auto").Index).Value & "")))
        Finally
            main.Close()
            ' Deletes by ff_auto, so only the record this test wrote is removed.
            My_EXECUTE(myCon, "DELETE FROM fixedform WHERE ff_auto = " & auto, WSREC.DBDir)
        End Try
    End Sub

End Class
