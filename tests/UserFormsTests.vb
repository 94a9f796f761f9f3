' User-defined forms, defined in frmFixFormCreate (makefixform, mffcombo) and filled in
' frmAdd through clsCform.AddFormFlow (fixedform, fixedformsign).
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread

Public Class UserFormsTests

    Private Const Chart As String = "10000002"
    Private Const Ymd As String = "20310115"

    ' Private handlers and fields of the forms, reached as the events would reach them.
    Private Shared Sub Raise(frm As Object, handler As String, Optional e As Object = Nothing)
        frm.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Ctl(frm As Form, name As String) As Object
        Return frm.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cmd As New MySqlCommand(sql, modCommon.myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Defines a one-time ("O") form, or the type of the time box given, with a text, a check and a
    ' combo row through frmFixFormCreate and returns its code.
    Private Shared Function DefineForm(user As pelnodexVarSetup.clsVarSetup.userRecord, name As String, Optional timeBox As String = "chkTime03") As String
        Dim frm As New frmFixFormCreate With {.mUsrR = user}
        frm.Show()
        For Each item In {"명료", "기면"}
            Ctl(frm, "txtCombox").Text = item
            Raise(frm, "txtCombox_KeyDown", New KeyEventArgs(Keys.Enter))
        Next
        Raise(frm, "btnCombSave_Click")
        Dim mcNum As String = Scalar("SELECT MAX(CAST(mc_num AS UNSIGNED)) FROM mffcombo") & ""

        Dim sv As SheetView = DirectCast(Ctl(frm, "spr"), FpSpread).Sheets(0)
        Raise(frm, "btnAdd_Click")
        Raise(frm, "btnAdd_Click")
        CellX(sv, 0, "대항목").Value = "체온" : CellX(sv, 0, "셀타입").Value = "텍스트박스"
        CellX(sv, 1, "대항목").Value = "낙상주의"
        CellX(sv, 2, "대항목").Value = "의식" : CellX(sv, 2, "셀타입").Value = "콤보박스" : CellX(sv, 2, "콤보").Value = mcNum
        Ctl(frm, "txtSsName").Text = name
        DirectCast(Ctl(frm, timeBox), CheckBox).Checked = True
        Raise(frm, "btnSSave_Click")
        frm.Close()
        Return Scalar("SELECT mff_code FROM makefixform WHERE mff_name = @p0 LIMIT 1", name) & ""
    End Function

    ' Opens frmAdd as the host does (clsCform.AddFormFlow) on the write date Ymd, the user holding
    ' all rights on the form unless granted is False.
    Private Shared Function OpenAdd(user As pelnodexVarSetup.clsVarSetup.userRecord, name As String, code As String, Optional granted As Boolean = True) As frmAdd
        If granted Then Scalar("REPLACE INTO fixedformauth (ffa_id, ffa_formcode, ffa_auth) VALUES (@p0, @p1, '1')", user.ID, code)
        Call New clsCform().AddFormFlow(user, Chart, name, code, "", Ymd)
        Return Application.OpenForms.OfType(Of frmAdd)().Single()
    End Function

    ' Ticks the column to save (row 1 of column Scol, as a click does) and fills the three rows.
    Private Shared Sub Fill(frm As frmAdd, sv As SheetView, scol As Integer)
        CellX(sv, 1, scol).Value = True
        Raise(frm, "spr_ButtonClicked", New EditorNotifyEventArgs(Nothing, Nothing, 1, scol))
        CellX(sv, 2, scol).Value = "36.5"
        CellX(sv, 3, scol).Value = True
        CellX(sv, 4, scol).Value = "기면"
    End Sub

    Private Shared Sub Drop(code As String)
        Scalar("DELETE FROM fixedformsign WHERE ffs_ffauto IN (SELECT ff_auto FROM fixedform WHERE ff_gubun = @p0);
                DELETE FROM fixedform WHERE ff_gubun = @p0; DELETE FROM mffcombo WHERE mc_num IN (SELECT mff_combolist FROM makefixform WHERE mff_code = @p0);
                DELETE FROM makefixform WHERE mff_code = @p0; DELETE FROM fixedformauth WHERE ffa_formcode = @p0", code)
    End Sub

    <Fact>
    Public Sub DefineFillSaveReload()
        Dim user = TestHost.Start()
        Dim name As String = "UF" & DateTime.Now.Ticks
        Dim code As String = DefineForm(user, name)
        Try
            Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM makefixform WHERE mff_code = @p0", code)))
            Dim frm As frmAdd = OpenAdd(user, name, code)
            Dim scol As Integer = frm.GetType().GetField("Scol", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
            Fill(frm, DirectCast(Ctl(frm, "spr"), FpSpread).Sheets(0), scol)
            frm.btnSave.PerformClick()
            frm.Close()

            Dim auto As Integer = Scalar("SELECT ff_auto FROM fixedform WHERE ff_gubun = @p0 AND ff_chart = @p1 AND ff_ymd = @p2 AND ff_field1 = '36.5' AND ff_field2 = '1' AND ff_field3 = '기면'", code, Chart, Ymd)
            Assert.NotNull(Scalar("SELECT ffs_insign FROM fixedformsign WHERE ffs_ffauto = @p0", auto))

            frm = OpenAdd(user, name, code)
            Dim sv As SheetView = DirectCast(Ctl(frm, "spr"), FpSpread).Sheets(0)
            Assert.Equal({"36.5", "True", "기면"}, {CellX(sv, 2, scol).Value & "", CellX(sv, 3, scol).Value & "", CellX(sv, 4, scol).Value & ""})
            frm.Close()

            ' The next day a one-time form lists the record in a column tagged with its ff_auto (right-click → 삭제).
            Call New clsCform().AddFormFlow(user, Chart, name, code, "", "20310116")
            frm = Application.OpenForms.OfType(Of frmAdd)().Single()
            sv = DirectCast(Ctl(frm, "spr"), FpSpread).Sheets(0)
            sv.SetActiveCell(1, Enumerable.Range(0, sv.ColumnCount).Single(Function(c) CellX(sv, 1, c).Tag?.ToString() = auto.ToString()))
            Raise(frm, "삭제ToolStripMenuItem2_Click")
            frm.Close()
            Assert.Equal(user.Name, Scalar("SELECT ff_dcuser FROM fixedform WHERE ff_auto = @p0 AND ff_dc = '1'", auto))
        Finally
            Drop(code)
        End Try
    End Sub

    ' On a daily (D/E/N) form a click on the row-1 box of the separator after the first block,
    ' whose item cells have no cell type, leaves the preview and the entry form working.
    <Fact>
    Public Sub SeparatorBoxClick()
        Dim user = TestHost.Start()
        Dim name As String = "UF" & DateTime.Now.Ticks
        Dim code As String = DefineForm(user, name, "chkTime01")
        Try
            Dim def As New frmFixFormCreate With {.mUsrR = user}
            def.Show()
            Ctl(def, "cmbPsSearch").Text = name & " / " & code
            def.btnPreview.PerformClick()
            Dim pre As frmFFCpreview = TestHost.OpenForm(Of frmFFCpreview)()
            TestHost.ClickCheck(DirectCast(Ctl(pre, "spr"), FpSpread), 1, pre.Scol + 3)
            pre.Close()
            def.Close()

            Dim frm As frmAdd = OpenAdd(user, name, code)
            Dim scol As Integer = frm.GetType().GetField("Scol", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
            TestHost.ClickCheck(DirectCast(Ctl(frm, "spr"), FpSpread), 1, scol + 3)
            frm.Close()
        Finally
            Drop(code)
        End Try
    End Sub

    ' Saving needs the insert right on the form, as on the main screen, and a signature: nurse1
    ' has none in member.user_sign, so frmAdd gets no SignImg.
    <Theory>
    <InlineData("admin", False, "저장 권한이 없습니다.")>
    <InlineData("nurse1", True, "사인이 입력되지 않았습니다!!")>
    Public Sub SaveIsRefused(userId As String, granted As Boolean, refusal As String)
        Dim user = TestHost.Start(userId)
        Dim name As String = "UF" & DateTime.Now.Ticks
        Dim code As String = DefineForm(user, name)
        Try
            Dim frm As frmAdd = OpenAdd(user, name, code, granted)
            Dim scol As Integer = frm.GetType().GetField("Scol", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
            Fill(frm, DirectCast(Ctl(frm, "spr"), FpSpread).Sheets(0), scol)
            frm.btnSave.PerformClick()
            frm.Close()
            Assert.Contains(refusal, TestHost.Messages)
            Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM fixedform WHERE ff_gubun = @p0", code)))
        Finally
            Drop(code)
        End Try
    End Sub

End Class
