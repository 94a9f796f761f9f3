' The forms frmCommonForm opens: item wording (frmHMChange), fall-risk exception items
' (frmYeweChg) and the MMSE doctor signature (frmDoctorSign).
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexCalculateStructure.clsCalculateStructure

''' <summary>
''' Each test drives a real form against the live connection in modCommon.myCon, and rows changed in
''' shared tables are put back or removed in Finally blocks.
''' </summary>
Public Class HMTests

    ' Private handlers of the forms, reached as the events would reach them.
    Private Shared Sub Raise(frm As Object, handler As String, Optional e As Object = Nothing)
        ' Calls the non-public handler with a Nothing sender and EventArgs.Empty unless args are
        ' given; an exception thrown inside the handler arrives wrapped in a
        ' TargetInvocationException.
        frm.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Ctl(Of T As Control)(frm As Control, name As String) As T
        ' Searches nested containers too; Last takes the final match of type T and throws
        ' InvalidOperationException when no control of that name has that type.
        Return frm.Controls.Find(name, True).OfType(Of T)().Last()
    End Function

    Private Shared Function Table(sql As String, ParamArray values() As Object) As DataTable
        Using cmd As New MySqlCommand(sql, modCommon.myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim dt As New DataTable
            Using r = cmd.ExecuteReader()
                dt.Load(r)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>Choosing the A1 variant (1번/2번) marks its panel and enables only its grid.</summary>
    <Fact>
    Public Sub HMChange_A1VariantChoiceEnablesItsGrid()
        Using f As New frmHMChange()
            Ctl(Of DevComponents.DotNetBar.Controls.CheckBoxX)(f, "chkA1_1").Checked = True
            Assert.Equal(Color.Yellow, Ctl(Of DevComponents.DotNetBar.PanelEx)(f, "pnlA_chk1").Style.BackColor1.Color)
            Assert.True(Ctl(Of Control)(f, "sprNS01").Enabled)

            ' Choosing the second variant resets the first panel and disables its grid, so the two
            ' choices exclude each other.
            Ctl(Of DevComponents.DotNetBar.Controls.CheckBoxX)(f, "chkA1_2").Checked = True
            Assert.Equal(Color.LightSteelBlue, Ctl(Of DevComponents.DotNetBar.PanelEx)(f, "pnlA_chk1").Style.BackColor1.Color)
            Assert.False(Ctl(Of Control)(f, "sprNS01").Enabled)
            Assert.True(Ctl(Of Control)(f, "sprNS02").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Changes one A1 text in frmHMChange opened from frmCommonForm, then checks both the stored
    ''' row and the rebuilt tab.
    ''' </summary>
    <Fact>
    Public Sub HMChange_A1WordingSave_ShowsOnTheA1Tab()
        Dim user = TestHost.Start()
        modCommon.My_EXECUTE(modCommon.myCon, "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('14', 'Y', '')", modCommon.WSREC.DBDir)
        ' The wording is shared by everyone: keep the rows and put them back afterwards.
        Dim saved = Table("SELECT * FROM baselist WHERE bl_gubun = 'CF' AND (bl_code = 'A1' OR bl_myung = 'A1_1')")
        ' The Ticks suffix differs on every run, so a value left by an earlier run cannot satisfy
        ' the asserts.
        Dim word As String = "HM 낙상경험 " & DateTime.Now.Ticks
        Assert.True(New clsCform().CommonFormOpen(user, "tci1", "10000001"))
        Dim main = TestHost.OpenForm(Of frmCommonForm)()
        ' btnHMChange_Click does not return while frmHMChange is open, so the edits run from a
        ' Timer tick, which the dialog's message loop keeps dispatching.
        Dim tick As New Timer With {.Interval = 200}
        AddHandler tick.Tick, Sub()
                                  Dim hm = TestHost.OpenForm(Of frmHMChange)()
                                  ' Ticks that come before the dialog is visible return early, and
                                  ' the timer keeps polling.
                                  If hm Is Nothing OrElse Not hm.Visible Then Return
                                  ' Stopped first so that no later tick repeats the edits during
                                  ' the save.
                                  tick.Stop()
                                  Try
                                      Ctl(Of CheckBox)(hm, "chkA1_1").Checked = True
                                      Ctl(Of FpSpread)(hm, "sprNS01").Sheets(0).GetCellFromTag(Nothing, "A1_1_2").Text = word
                                      Raise(hm, "btnA1save_Click")
                                  Finally
                                      ' Closing in Finally ends the dialog even if an edit throws,
                                      ' so the Raise below returns.
                                      hm.Close()
                                  End Try
                              End Sub
        Try
            tick.Start()
            Raise(main, "btnHMChange_Click")
            Assert.Equal(word, Table("SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'A1_1_2'").Rows(0)(0))
            ' The opener rebuilt the tab: the new A1 control reads the saved wording.
            Assert.Equal(word, Ctl(Of FpSpread)(main, "sprMFS").Sheets(0).GetCellFromTag(Nothing, "A1_1_2").Text)
        Finally
            ' Disposing stops the timer even if the dialog never appeared.
            tick.Dispose()
            main.Close()
            Table("DELETE FROM baselist WHERE bl_gubun = 'CF' AND (bl_code = 'A1' OR bl_myung = 'A1_1')")
            For Each r As DataRow In saved.Rows
                ' Six positional parameters: baselist must have exactly the columns SELECT *
                ' returned, in that order.
                Table("REPLACE INTO baselist VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", r.ItemArray)
            Next
        End Try
    End Sub

    ''' <summary>An MMSE wording save stopped by a blank item keeps the stored D1/D2 texts.</summary>
    <Fact>
    Public Sub HMChange_MmseSaveWithBlankItem_KeepsStoredTexts()
        TestHost.Start()
        ' Seeds 43 D2 rows (seq 0 to 42) marked HMTEST; INSERT IGNORE skips rows whose key already
        ' exists, so stored texts are kept.
        Table("INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) SELECT 'CF', CONCAT('D2_', seq), 'D2', 'HMTEST', CONCAT('항목', seq) FROM seq_0_to_42")
        Dim count = Function() Table("SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_myung IN ('D1', 'D2')").Rows.Count
        Dim stored = count()
        Try
            Using f As New frmHMChange()
                Ctl(Of CheckBox)(f, "chk1").Checked = True
                ' The blank D1_5 item is what stops the save.
                Ctl(Of FpSpread)(f, "SprMMSEChg").Sheets(0).GetCellFromTag(Nothing, "D1_5").Text = ""
                Raise(f, "btnD1save_Click")
            End Using
            Assert.Contains(TestHost.Messages, Function(m) m.StartsWith("입력이 안된"))
            ' An unchanged D1/D2 row count is the check that nothing was written.
            Assert.Equal(stored, count())
        Finally
            ' Only rows marked HMTEST are removed; D2 rows stored by other users stay.
            Table("DELETE FROM baselist WHERE bl_myung = 'D2' AND bl_user = 'HMTEST'")
        End Try
    End Sub

    ''' <summary>
    ''' Saves an exception item for today, finds it after reopening, saves it again after a double
    ''' click, then deletes it from the context menu.
    ''' </summary>
    <Fact>
    Public Sub YeweChg_ItemSavedForTodayListsAfterReopen_ReplacesAndDeletes()
        Dim user = TestHost.Start()
        Dim today As String = DateTime.Today.ToString("yyyyMMdd")
        Dim word As String = "HM 예외 " & DateTime.Now.Ticks
        Dim frm As New frmYeweChg With {.UserRecord = user}
        frm.Show()
        ' The code the form proposes on Show; the list and the table are looked up by it
        ' afterwards.
        Dim code As String = Ctl(Of TextBox)(frm, "txtCode").Text
        Ctl(Of TextBox)(frm, "txtContent").Text = word
        Raise(frm, "btnSave_Click")
        frm.Close()

        ' A fresh instance shows that the list is read from naksangyewelist.
        frm = New frmYeweChg With {.UserRecord = user}
        frm.Show()
        Try
            Dim spr = Ctl(Of FpSpread)(frm, "sprList")
            Dim sv As SheetView = spr.Sheets(0)
            ' Single throws if the text is on no row or on several.
            Dim row As Integer = Enumerable.Range(0, sv.RowCount).Single(Function(i) CellX(sv, i, "내용").Value & "" = word)
            Assert.Equal(code, CellX(sv, row, "코드").Value & "")
            Assert.Equal(user.ID, Table("SELECT nsy_user FROM naksangyewelist WHERE nsy_ymd = @p0 AND nsy_code = @p1", today, code).Rows(0)(0))

            ' A listed item loaded by a double click is saved again under its own code.
            Raise(frm, "sprList_CellDoubleClick", New CellClickEventArgs(Nothing, row, 1, 0, 0, MouseButtons.Left, False, False))
            Ctl(Of TextBox)(frm, "txtContent").Text = word & " 수정"
            Raise(frm, "btnSave_Click")
            Assert.Equal(word & " 수정", Table("SELECT nsy_content FROM naksangyewelist WHERE nsy_ymd = @p0 AND nsy_code = @p1", today, code).Rows(0)(0))

            ' Looked up again by code, since the edited text no longer matches.
            row = Enumerable.Range(0, sv.RowCount).Single(Function(i) CellX(sv, i, "코드").Value & "" = code)
            ' The handler is given no row, so the row is chosen through the active cell.
            sv.SetActiveCell(row, 0)
            Raise(frm, "항목삭제ToolStripMenuItem_Click")
            Assert.Equal(0, Table("SELECT * FROM naksangyewelist WHERE nsy_ymd = @p0 AND nsy_code = @p1", today, code).Rows.Count)
            Assert.DoesNotContain(Enumerable.Range(0, sv.RowCount), Function(i) CellX(sv, i, "코드").Value & "" = code)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DoctorSign_SignsTwoUnsignedMmseRecords_AndDeletesTheSignature()
        Dim user = TestHost.Start()
        Const Chart As String = "10000004"
        Dim cleanUp = Sub()
                          ' Signature rows go first: this multi-table DELETE finds them through
                          ' the fixedform rows that the next statement removes.
                          Table("DELETE ffs FROM fixedformsign ffs, fixedform ff WHERE ffs_ffauto = ff_auto AND ff_chart = @p0 AND ff_ymd LIKE '203104%'", Chart)
                          Table("DELETE FROM fixedform WHERE ff_chart = @p0 AND ff_ymd LIKE '203104%'", Chart)
                      End Sub
        cleanUp()
        Dim autos As New List(Of Integer)
        For Each ymd In {"20310410", "20310411"}
            Dim cf As New CommonformRecord With {.Chart = Chart, .weibgu = "1", .Jinchal = "10", .WriteYmd = ymd, .WriteTime = "0930",
                                                 .gubun = "D1", .Score = "22", .field1 = "1", .InUser = user.Name, .UserID = user.ID}
            Dim auto As Integer
            ' ffSaves returns the new ff_auto through the ByRef argument.
            Call New FFsaves().ffSaves(cf, auto, EnumFixedFormSaves.입력, "", "")
            autos.Add(auto)
        Next

        Dim frm As New frmDoctorSign With {.Doctor = "김내과", .EMRSignImage = New Bitmap(40, 20), .MMSE_Title = "MMSE-K", .mUsrR = user}
        frm.Show()
        Try
            Dim spr = Ctl(Of FpSpread)(frm, "fpMMSEDocSign")
            Dim sv As SheetView = spr.Sheets(0)
            ' Only sheet rows whose auto is one of the two records count, and each call reads the
            ' sheet anew.
            Dim rowsOf = Function() Enumerable.Range(0, sv.RowCount).Where(Function(i) autos.Contains(CInt(CellX(sv, i, "auto").Value))).ToList()
            Ctl(Of ComboBox)(frm, "cmbJinryo").SelectedIndex = 0
            Ctl(Of DateTimePicker)(frm, "dtiYmStart").Value = New Date(2031, 4, 1)
            Ctl(Of DateTimePicker)(frm, "dtiYmEnd").Value = New Date(2031, 4, 30)
            Ctl(Of RadioButton)(frm, "RbNosign").Checked = True
            Raise(frm, "btnSearch_Click")
            Assert.Equal(2, rowsOf().Count)

            For Each i In rowsOf()
                TestHost.ClickCheck(spr, i, 0)
            Next
            ' PerformClick goes through the button's Click event, as a user click would.
            Ctl(Of Button)(frm, "btnSave").PerformClick()
            For Each auto In autos
                ' LEFT JOIN keeps the form row even without a signature row; ffs_sign5 is then
                ' DBNull and the CType below fails.
                Dim r = Table("SELECT ff_text5, ffs_sign5 FROM fixedform LEFT JOIN fixedformsign ON ffs_ffauto = ff_auto WHERE ff_auto = @p0", auto).Rows(0)
                Assert.Equal("김내과", r("ff_text5"))
                ' Signatures are stored GZip-compressed and must decompress to some bytes.
                Assert.NotEmpty(ConvenientLib.Compressions.Utils.GZipUtils.Decompress(CType(r("ffs_sign5"), Byte())))
            Next
            ' No new search is run: saving itself takes the signed rows off the unsigned list.
            Assert.Empty(rowsOf())

            Ctl(Of RadioButton)(frm, "RbsignAll").Checked = True
            Raise(frm, "btnSearch_Click")
            For Each i In rowsOf()
                TestHost.ClickCheck(spr, i, 0)
            Next
            Raise(frm, "btnDelete_Click")
            ' Neither record keeps a non-null ffs_sign5 after the delete.
            Assert.Equal(0, Table("SELECT * FROM fixedformsign WHERE ffs_ffauto IN (@p0, @p1) AND ffs_sign5 IS NOT NULL", autos(0), autos(1)).Rows.Count)
            Ctl(Of RadioButton)(frm, "RbNosign").Checked = True
            Raise(frm, "btnSearch_Click")
            Assert.Equal(2, rowsOf().Count)
        Finally
            frm.Close()
            cleanUp()
        End Try
    End Sub

End Class
