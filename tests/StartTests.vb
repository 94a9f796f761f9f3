Imports calviNo
Imports pelnodexModCommon.modCommon

Public Class StartTests

    <Fact>
    Public Sub CommonFormOpen_CreatesTablesAndScoresTheFallTab()
        Dim user = TestHost.Start()
        My_EXECUTE(myCon, "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '')", WSREC.DBDir)

        Assert.True(New clsCform().CommonFormOpen(user, "낙상", "10000001"))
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

End Class
