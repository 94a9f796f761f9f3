' Save, reload and delete the C1, D1, D2, E1, F1, G1 assessments from frmCommonForm.
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports calviNo
Imports pelnodexModCommon.modCommon

Public Class SaveCGTests

    ''' <summary>
    ''' Rows, Clean and Open all use this one write date along with chart and form code, so each
    ''' test's cleanup matches the rows its assertions read.
    ''' </summary>
    Private Const Ymd As String = "20320315"

    Private Shared Function Open(user As pelnodexVarSetup.clsVarSetup.userRecord, tab As String, chart As String) As frmCommonForm
        Return OpenMain(user, tab, chart, Ymd)
    End Function

    ''' <summary>
    ''' Each fixedform row is left-joined to its fixedformsign row through ff_auto. With live True,
    ''' rows whose ff_dc is '1' are left out. After a delete, the live query finds nothing, while
    ''' live False still returns the row marked '1'.
    ''' </summary>
    Private Shared Function Rows(chart As String, code As String, Optional live As Boolean = True) As DataTable
        Return My_SELECT(myCon, String.Format("SELECT * FROM fixedform LEFT JOIN fixedformsign ON ffs_ffauto = ff_auto WHERE ff_chart = '{0}' AND ff_ymd = '{1}' AND ff_gubun = '{2}'{3}",
                                              chart, Ymd, code, If(live, " AND ff_dc <> '1'", "")), WSREC.DBDir)
    End Function

    ''' <summary>
    ''' The signature rows go first because they are found by joining to fixedform. If fixedform
    ''' went first, they would have nothing to join to and would stay behind.
    ''' </summary>
    Private Shared Sub Clean(chart As String, code As String)
        My_EXECUTE(myCon, String.Format("DELETE fixedformsign FROM fixedformsign JOIN fixedform ON ffs_ffauto = ff_auto WHERE ff_chart = '{0}' AND ff_ymd = '{1}' AND ff_gubun = '{2}'", chart, Ymd, code), WSREC.DBDir)
        My_EXECUTE(myCon, String.Format("DELETE FROM fixedform WHERE ff_chart = '{0}' AND ff_ymd = '{1}' AND ff_gubun = '{2}'", chart, Ymd, code), WSREC.DBDir)
    End Sub

    ' The tab shows D2 (MmseForm) only while baselist holds the D2 texts (clsCform.MMSED2chk).
    Private Shared Sub D2Texts(add As Boolean)
        ' Adds 43 rows, seq 0 to 42, coded D2_0 to D2_42 under user SAVECG; seq 42 gets the text
        ' MMSE-K and the others numbered texts. The delete matches on bl_myung D2 and user SAVECG,
        ' so it removes just these rows.
        My_EXECUTE(myCon, If(add, "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) SELECT 'CF', CONCAT('D2_', seq), 'D2', 'SAVECG', IF(seq = 42, 'MMSE-K', CONCAT('항목', seq)) FROM seq_0_to_42",
                                "DELETE FROM baselist WHERE bl_myung = 'D2' AND bl_user = 'SAVECG'"), WSREC.DBDir)
    End Sub

    ' Raises an event of the spread as the FarPoint stand-in does (combo pick, cell click).
    Private Shared Sub Raise(spr As FpSpread, name As String, args As EventArgs)
        ' Reads the private field named after the event plus "Event", which holds the subscribed
        ' handlers as one delegate. It then calls that delegate with the spread as sender, so
        ' every handler runs as it would for a real event.
        CType(GetType(FpSpread).GetField(name & "Event", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(spr), [Delegate]).DynamicInvoke(spr, args)
    End Sub

    ' Answers: "chk:name" checks a box, "txt:name=text" types, "spr:name:rows,col" clicks check cells
    ' (rows "a-b", or "@tag" for a cell), "cell:name:row,col" clicks a cell, "combo:name:sheet:row,col=item"
    ' picks a combo item, "val:name:sheet:row,col=text" types into a cell.
    Private Shared Sub Answer(main As Form, actions As String)
        ' Actions are joined with '|'. Each one splits on ':', so p(0) is the kind and p(1) the
        ' control name, which for txt carries "=text" after it.
        For Each a In actions.Split("|"c)
            Dim p = a.Split(":"c)
            ' Find searches nested containers too. Single fails the test when the name matches no
            ' control or more than one.
            Dim ctl = main.Controls.Find(p(1).Split("="c)(0), True).Single()
            Select Case p(0)
                ' Only sets Checked to True, so a box that is already ticked stays ticked.
                Case "chk" : CType(ctl, CheckBox).Checked = True
                Case "txt" : ctl.Text = p(1).Split("="c)(1)
                Case "spr"
                    Dim spr = CType(ctl, FpSpread)
                    ' For example, "spr:sprGds:@4" clicks the active-sheet cell whose tag is 4.
                    If p(2).StartsWith("@") Then
                        Dim c = spr.ActiveSheet.GetCellFromTag(Nothing, p(2).Substring(1))
                        TestHost.ClickCheck(spr, c.Row.Index, c.Column.Index)
                    Else
                        ' For example, "1-25,4" gives rr = {1, 25} and clicks rows 1 to 25 in
                        ' column 4. "22,6" gives rr = {22}, so the loop clicks row 22 only.
                        Dim rc = p(2).Split(","c), rr = rc(0).Split("-"c)
                        For r = CInt(rr(0)) To CInt(rr.Last())
                            TestHost.ClickCheck(spr, r, CInt(rc(1)))
                        Next
                    End If
                Case "cell"
                    Dim rc = p(2).Split(","c)
                    ' A left-button click with no modifier keys, on the row and column given.
                    Raise(CType(ctl, FpSpread), "CellClick", New CellClickEventArgs(Nothing, CInt(rc(0)), CInt(rc(1)), 0, 0, MouseButtons.Left, False, False))
                Case "combo", "val"
                    ' Combo and val carry a sheet index in p(2) and "row,col=item" in p(3). For
                    ' example, "combo:ScoreSpread:1:0,2=1" sets cell (0,2) of sheet 1 to "1".
                    Dim spr = CType(ctl, FpSpread), rc = p(3).Split("="c)(0).Split(","c)
                    ' The value is written before ComboCloseUp is raised, so the cell already
                    ' holds the pick when the handlers run.
                    spr.Sheets(CInt(p(2))).Cells(CInt(rc(0)), CInt(rc(1))).Value = p(3).Split("="c)(1)
                    If p(0) = "combo" Then Raise(spr, "ComboCloseUp", New EditorNotifyEventArgs(Nothing, Nothing, CInt(rc(0)), CInt(rc(1))))
            End Select
        Next
    End Sub

    ' Answers, saves (fields "n=value;…", score), reopens, picks the record in the history (score
    ' label shown again), saves it again unchanged (an update that must write the same fields),
    ' deletes.
    <Theory>
    <InlineData("C1", "통증", "10000002", "chk:chkPainEx01|chk:chkVAS|spr:sprVAS:2,6|chk:chkPainLo02|chk:chkPainLo05|txt:txtPainLo=무릎|chk:chkPainYS03|chk:chkPainFreq02|chk:chkPeriod06|txt:txtPainPeriod=3일|chk:chkGanhoJJB06|txt:txtGanhoJJB=찜질|txt:txtGanhoJJBYak=타이레놀|chk:chkPReAction01",
                "1=1;3=6;10=0;11=1;14=1;15=무릎;18=1;31=2;33=3일;45=1;46=찜질;47=타이레놀;49=1", "6", "lblScoreVas", "(6)")>
    <InlineData("D1", "tci5", "10000002", "spr:SprMMSE:1-25,4|spr:SprMMSE:26-30,3", "1=1;25=1;26=0;30=0", "25", "lblScoreAll", "(25)")>
    <InlineData("D2", "tci5", "10000002", "spr:sprMMSE2:1-21,5|spr:sprMMSE2:22,6|spr:sprMMSE2:23,5|spr:sprMMSE2:24,7|spr:sprMMSE2:25-27,4|chk:chkEduLevel03|txt:txtEduYear=9|txt:txtJob=농업",
                "1=1;21=1;22=2;23=1;24=3;25=0;27=0;28=3;29=9;30=농업", "27", "lblScoreAll", "(27)")>
    <InlineData("E1", "GDS", "10000002", "spr:sprGds:@4", "1=4", "4", "lblScoreAll", "4.중등도의")>
    <InlineData("F1", "CDR", "10000002", "cell:SprCDR:1,3|cell:SprCDR:2,3|cell:SprCDR:3,3|cell:SprCDR:4,2|cell:SprCDR:5,3|cell:SprCDR:6,3", "1=1;4=0.5;6=1", "1", "lblScoreAll", "CDR 1")>
    <InlineData("F1", "CDR", "10000002", "cell:SprCDR:1,6|cell:SprCDR:2,1|cell:SprCDR:3,1|cell:SprCDR:4,1|cell:SprCDR:5,1|cell:SprCDR:6,7", "1=4;2=0;6=5", "0.5", "lblScoreAll", "CDR 0.5")>
    <InlineData("F1", "CDR", "10000002", "cell:SprCDR:1,3|cell:SprCDR:2,3|cell:SprCDR:3,6|cell:SprCDR:4,6|cell:SprCDR:5,7|cell:SprCDR:6,7", "1=1;3=4;6=5", "4", "lblScoreAll", "CDR 4")>
    <InlineData("G1", "폐렴", "10000001", "chk:CommunityPneumoniaCheck|txt:txtOxygen=93|val:ScoreSpread:1:0,1=혼돈|combo:ScoreSpread:1:0,2=1|combo:ScoreSpread:1:1,2=0|combo:ScoreSpread:1:2,2=1|combo:ScoreSpread:1:3,2=0|combo:ScoreSpread:1:4,2=1",
                "1=0;2=93;3=혼돈;8=1;9=0;12=1", "3", "lblScoreAll", "3")>
    <InlineData("G1", "폐렴", "10000003", "chk:chkA_gita|combo:ScoreSpread:0:0,4=경도|combo:ScoreSpread:0:1,4=중등도|combo:ScoreSpread:0:2,4=경도|combo:ScoreSpread:0:3,4=경도|combo:ScoreSpread:0:4,4=경도|combo:ScoreSpread:0:5,4=경도",
                "1=1;3=0;4=1;8=0", "2", "lblScoreAll", "2")>
    Public Sub Form_SaveReloadUpdateDelete(code As String, tab As String, chart As String, actions As String, fields As String, score As String, label As String, shown As String)
        Dim user = TestHost.Start()
        ' Saving writes a signature row, and Rows joins on fixedformsign, so the table must exist
        ' before the form opens.
        If Not TableExist(myCon, "", WSREC.DBDir, "fixedformsign") Then TableCreate(myCon, "", WSREC.DBDir, "fixedformsign")
        ' Removes rows left by an earlier failed run, which would otherwise break the Single calls
        ' below.
        Clean(chart, code)
        ' The texts are added before the form opens, because the tab is built on opening, and they
        ' are removed again in Finally.
        If code = "D2" Then D2Texts(True)
        Try
            Dim main = Open(user, tab, chart)
            Answer(main, actions)
            main.btnSave.PerformClick()
            ' The form is closed before the database is read, so the checks see what the save
            ' wrote.
            main.Close()

            ' Single requires exactly one live row for this chart, date and code.
            Dim saved = Rows(chart, code).Rows.Cast(Of DataRow).Single()
            ' Each pair checks one column; for example, "3=6" requires ff_field3 to be "6". Adding
            ' "" turns DBNull into "", so an expected empty value matches a null column.
            For Each kv In fields.Split(";"c).Select(Function(f) f.Split("="c))
                Assert.True(kv(1) = saved("ff_field" & kv(0)) & "", "ff_field" & kv(0) & " = " & saved("ff_field" & kv(0)))
            Next
            Assert.Equal(score, saved("ff_score") & "")
            ' A save must also write the signature row with ffs_insign filled.
            Assert.False(IsDBNull(saved("ffs_insign")))
            ' Kept so the reopened form can pick this same record from its history.
            Dim auto = CInt(saved("ff_auto"))

            main = Open(user, tab, chart)
            PickHistory(main, auto)
            Assert.Contains(shown, main.Controls.Find(label, True).Single().Text)
            main.btnSave.PerformClick()
            ' The second save must update the record, not add one: there is still a single live
            ' row, with the same ff_auto.
            Dim again = Rows(chart, code).Rows.Cast(Of DataRow).Single()
            Assert.Equal(auto, CInt(again("ff_auto")))
            ' Compares all 98 field columns, not just the listed ones, so the reload must restore
            ' every value the first save wrote.
            For i = 1 To 98
                Assert.True(saved("ff_field" & i) & "" = again("ff_field" & i) & "", "ff_field" & i & " reloaded as " & again("ff_field" & i))
            Next
            Assert.Equal(score, again("ff_score") & "")

            main.Controls.Find("btnDelete", True).Cast(Of Button)().Single().PerformClick()
            ' A delete also clears the score label on the open form.
            Assert.Equal("", main.Controls.Find(label, True).Single().Text)
            main.Close()
            ' Deleting sets ff_dc to '1' instead of removing the row: the live query finds none,
            ' and the full query still returns it.
            Assert.Equal(0, Rows(chart, code).Rows.Count)
            Assert.Equal("1", Rows(chart, code, False).Rows(0)("ff_dc") & "")
        Finally
            ' Runs even when an assertion fails, so the D2 texts and test rows don't leak into
            ' other tests.
            If code = "D2" Then D2Texts(False)
            Clean(chart, code)
        End Try
    End Sub

    ' Unticking the only ticked FLACC row leaves a score of 0, on the main screen and in the record.
    <Fact>
    Public Sub C1_FlaccUntickedScoresZero()
        Dim user = TestHost.Start()
        If Not TableExist(myCon, "", WSREC.DBDir, "fixedformsign") Then TableCreate(myCon, "", WSREC.DBDir, "fixedformsign")
        Clean("10000002", "C1")
        Try
            Dim main = Open(user, "통증", "10000002")
            ' Clicking row 1, column 3 twice ticks it and then unticks it, so no FLACC row stays
            ' ticked.
            Answer(main, "chk:chkPainEx01|chk:chkFLACC|spr:sprFLACC:1,3|spr:sprFLACC:1,3")
            Assert.Equal("FLACC 경도 (0) ", main.lblScoreFLACC.Text)
            main.btnSave.PerformClick()
            main.Close()
            ' Rows(0) rather than Single: the test only needs the saved score.
            Assert.Equal("0", Rows("10000002", "C1").Rows(0)("ff_score") & "")
        Finally
            Clean("10000002", "C1")
        End Try
    End Sub

    ' A settings list shorter than the rows its tab reads (D2 without its label row, G1 with only
    ' the 24 child texts) leaves the designed texts, and the tab opens without an error (an error in
    ' its Load goes to Application.ThreadException, as on the host).
    <Theory>
    <InlineData("tci5", "D2", 0, 42, "sprMMSE2")>
    <InlineData("폐렴", "G1", 1, 24, "ScoreSpread")>
    Public Sub ShortSettingsList_TabOpens(tab As String, code As String, first As Integer, count As Integer, spread As String)
        Dim user = TestHost.Start()
        ' Writes count rows numbered first to first+count-1. For D2 that is 0 to 41, one short of
        ' the 43 that D2Texts adds; for G1 it is 1 to 24.
        My_EXECUTE(myCon, String.Format("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1) SELECT 'CF', CONCAT('{0}_', seq), '{0}', 'SAVECG', CONCAT('항목', seq) FROM seq_{1}_to_{2}", code, first, first + count - 1), WSREC.DBDir)
        Dim errors As New List(Of Exception)
        ' An exception raised in the form's Load does not reach the test directly, so it is
        ' collected here through Application.ThreadException.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, onError
        Try
            Dim main = Open(user, tab, "10000001")
            Assert.Single(main.Controls.Find(spread, True))
            main.Close()
            Assert.Empty(errors)
        Finally
            ' The handler is removed in Finally, so later tests don't add to this list.
            RemoveHandler Application.ThreadException, onError
            My_EXECUTE(myCon, "DELETE FROM baselist WHERE bl_myung = '" & code & "' AND bl_user = 'SAVECG'", WSREC.DBDir)
        End Try
    End Sub

    ' A doctor (a user whose room is in the doctor table) saving D1 signs as the doctor: ff_text5 and
    ' ffs_sign5. The record shows both again, and a nurse's update keeps them.
    <Fact>
    Public Sub D1_DoctorSignature()
        Dim user = TestHost.Start()
        If Not TableExist(myCon, "", WSREC.DBDir, "fixedformsign") Then TableCreate(myCon, "", WSREC.DBDir, "fixedformsign")
        Clean("10000002", "D1")
        Try
            Dim doctor = user
            ' Room 10 is a room in the doctor table, so this user saves as a doctor.
            doctor.Jinchal = "10"
            Dim main = Open(doctor, "tci5", "10000002")
            ' Ticks column 4 for all 30 rows, which fills every answer.
            Answer(main, "spr:SprMMSE:1-30,4")
            main.btnSave.PerformClick()
            main.Close()
            Dim saved = Rows("10000002", "D1").Rows(0)
            Assert.Equal("김내과", saved("ff_text5") & "")
            ' ffs_sign5 holds GZip-compressed image bytes, so they must decompress into an image
            ' that loads.
            Assert.NotNull(ImgLoad(ConvenientLib.Compressions.Utils.GZipUtils.Decompress(CType(saved("ffs_sign5"), Byte()))))

            ' Reopened as the original user, so the second save is a nurse's update of the
            ' doctor's record.
            main = Open(user, "tci5", "10000002")
            PickHistory(main, CInt(saved("ff_auto")))
            ' The doctor's name and signature cells are found by their tags, not by position.
            Dim sv = main.Controls.Find("SprMMSE", True).Cast(Of FpSpread)().Single().Sheets(0)
            Assert.Equal("김내과", sv.GetCellFromTag(Nothing, "의사").Value & "")
            Assert.IsAssignableFrom(Of Image)(sv.GetCellFromTag(Nothing, "의사서명").Value)
            main.btnSave.PerformClick()
            main.Close()
            Dim again = Rows("10000002", "D1").Rows(0)
            Assert.Equal("김내과", again("ff_text5") & "")
            ' After the update, the stored signature bytes must be identical to the first save's
            ' bytes.
            Assert.Equal(CType(saved("ffs_sign5"), Byte()), CType(again("ffs_sign5"), Byte()))
        Finally
            Clean("10000002", "D1")
        End Try
    End Sub

End Class
