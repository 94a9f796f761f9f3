' Checklist/record templates built as a tree in frmPyoCreate (clsCform.PyoCreateOpen),
' previewed, saved, reopened, modified and deleted in makefixedform.
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread

Public Class PyoTests

    ' Private handlers of the form, reached as the events would reach them.
    Private Shared Sub Raise(frm As Object, handler As String, Optional e As Object = Nothing)
        frm.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Ctl(frm As Form, name As String) As Object
        Return frm.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Rows(name As String) As DataTable
        Dim dt As New DataTable
        Using cmd As New MySqlCommand("SELECT * FROM makefixedform WHERE mff_name = @p0 ORDER BY mff_code, mff_num", modCommon.myCon)
            cmd.Parameters.AddWithValue("@p0", name)
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private Shared Sub Exec(sql As String, ParamArray values() As Object)
        Using cmd As New MySqlCommand(sql, modCommon.myCon)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Opens the form as clsCform.PyoCreateOpen does (its Load makes the table and lists the templates).
    Private Shared Function Open() As frmPyoCreate
        Call New clsCform().PyoCreateOpen()
        Return Application.OpenForms.OfType(Of frmPyoCreate)().Last()
    End Function

    ' Selects node and gives it text, as typing into txtHangmok and Enter does.
    Private Shared Sub Item(frm As frmPyoCreate, node As TreeNode, text As String)
        DirectCast(Ctl(frm, "TreeView"), TreeView).SelectedNode = node
        Ctl(frm, "txtHangmok").Text = text
        Raise(frm, "txtHangmok_KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Tree Vital (BP: text, Pulse: combo Y/N) and Care (yellow), daily D/E/N with a time row,
    ' previewed; the template is saved only when name is given.
    Private Shared Function Build(Optional name As String = Nothing) As frmPyoCreate
        Dim frm = Open()
        Dim tree As TreeView = Ctl(frm, "TreeView")
        Ctl(frm, "txtNum").Text = "2"
        Raise(frm, "txtNum_KeyDown", New KeyEventArgs(Keys.Enter))
        Item(frm, tree.Nodes(0), "Vital")
        Item(frm, tree.Nodes(1), "Care")
        DirectCast(Ctl(frm, "ColorPicker"), DevExpress.XtraEditors.ColorEdit).Color = Color.FromArgb(255, 255, 128)
        tree.SelectedNode = tree.Nodes(0)
        Raise(frm, "btnAdd_Click")
        Raise(frm, "btnAdd_Click")
        Item(frm, tree.Nodes(0).Nodes(0), "BP")
        Raise(frm, "btnCTtxt_Click")
        Item(frm, tree.Nodes(0).Nodes(1), "Pulse")
        Raise(frm, "btnCTcomb_Click")
        For Each s In {"Y", "N"}
            Ctl(frm, "txtCombox").Text = s
            Raise(frm, "txtCombox_KeyDown", New KeyEventArgs(Keys.Enter))
        Next
        DirectCast(Ctl(frm, "chkTime01"), CheckBox).Checked = True
        DirectCast(Ctl(frm, "chkTimeInput"), CheckBox).Checked = True
        Raise(frm, "btnPreview_Click")
        If name IsNot Nothing Then
            Ctl(frm, "txtSsName").Text = name
            Raise(frm, "btnSSave_Click")
        End If
        Return frm
    End Function

    ' Picks the saved template in the search box, as the user does.
    Private Shared Function Reopen(name As String) As frmPyoCreate
        Dim frm = Open()
        Dim cmb As ComboBox = Ctl(frm, "cmbPsSearch")
        cmb.SelectedItem = cmb.Items.Cast(Of String)().Single(Function(s) s.StartsWith(name & " - "))
        Return frm
    End Function

    ' The label cells of the sheet, row by row.
    Private Shared Function Labels(frm As frmPyoCreate) As List(Of String)
        Dim sv As SheetView = DirectCast(Ctl(frm, "SpreadSheet"), FpSpread).Sheets(0)
        Return Enumerable.Range(0, sv.RowCount).Select(Function(r) String.Join("|", Enumerable.Range(0, 3).Select(Function(c) CStr(CellX(sv, r, c).Value & "")))).ToList()
    End Function

    <Fact>
    Public Sub SaveThenReopen_RebuildsTreeAndSheet()
        TestHost.Start()
        Dim name As String = "PyoT" & DateTime.Now.Ticks
        Try
            Dim frm = Build(name)
            Dim preview = Labels(frm)
            frm.Close()
            Assert.Contains("서식이 저장되었습니다.", TestHost.Messages)

            Dim dt = Rows(name)
            Assert.Matches("^P\d+/D/Y$", dt.Rows(0)("mff_code"))
            Assert.Equal({"Vital|", "|BP", "|Pulse", "Care|"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) r("mff_bigname") & "|" & r("mff_midname")))
            Assert.Equal({"chk", "txt", "cmb", "chk"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("mff_celltype"))))
            Assert.Equal("255,255,128", dt.Rows(3)("mff_backcolor"))
            Assert.Equal("Y / N", dt.Rows(1)("mff_combolist"))

            frm = Reopen(name)
            Dim tree As TreeView = Ctl(frm, "TreeView")
            Assert.Equal(name, Ctl(frm, "txtSsName").Text)
            Assert.True(DirectCast(Ctl(frm, "chkTime01"), CheckBox).Checked AndAlso DirectCast(Ctl(frm, "chkTimeInput"), CheckBox).Checked)
            Assert.Equal({"Vital", "Care"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Equal({"BP", "Pulse"}, tree.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Equal({1, 2}, tree.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.ImageIndex))
            Assert.Equal(Color.FromArgb(255, 255, 128).ToArgb(), tree.Nodes(1).BackColor.ToArgb())
            Assert.Equal({"Y", "N"}, DirectCast(Ctl(frm, "LBC_cmbT"), ListBox).Items.Cast(Of String)())
            Assert.Equal(preview, Labels(frm))
            frm.Close()
        Finally
            Exec("DELETE FROM makefixedform WHERE mff_name = @p0", name)
        End Try
    End Sub

    <Fact>
    Public Sub ModifyThenDelete_ReopenedTemplate()
        TestHost.Start()
        Dim name As String = "PyoM" & DateTime.Now.Ticks
        Try
            Build(name).Close()
            Dim code As String = Rows(name).Rows(0)("mff_code")

            Dim frm = Reopen(name)
            Dim tree As TreeView = Ctl(frm, "TreeView")
            Item(frm, tree.Nodes(1), "Care2")
            tree.SelectedNode = tree.Nodes(0).Nodes(1)
            Raise(frm, "btnCTtxt_Click")
            Raise(frm, "btnPreview_Click")
            Raise(frm, "btnSSave_Click")
            Assert.Contains("서식 수정이 완료되었습니다.", TestHost.Messages)
            Dim dt = Rows(name)
            Assert.Equal(4, dt.Rows.Count)
            Assert.All(dt.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(code, r("mff_code")))
            Assert.Equal("Care2", dt.Rows(3)("mff_bigname"))
            Assert.Equal("txt", dt.Rows(2)("mff_celltype"))

            Raise(frm, "btnSdel_Click")
            frm.Close()
            Assert.Equal(0, Rows(name).Rows.Count)
        Finally
            Exec("DELETE FROM makefixedform WHERE mff_name = @p0", name)
        End Try
    End Sub

    ' A later child with several children of its own: every item gets its row, and a coloured
    ' second-level item that starts its own row is coloured in its own label cell.
    <Fact>
    Public Sub Preview_LaterChildWithChildren_ShowsEveryItem_AndColoursItsLabel()
        TestHost.Start()
        Dim frm = Open()
        Dim tree As TreeView = Ctl(frm, "TreeView")
        Ctl(frm, "txtNum").Text = "1"
        Raise(frm, "txtNum_KeyDown", New KeyEventArgs(Keys.Enter))
        Item(frm, tree.Nodes(0), "Skin")
        ' Three children under Skin, then, with the last one selected, three under it.
        For Each level In {"B", "C"}
            Dim parent = tree.SelectedNode
            For i = 0 To 2
                Raise(frm, "btnAdd_Click")
            Next
            For i = 0 To 2
                Item(frm, parent.Nodes(i), level & i + 1)
            Next
        Next
        tree.SelectedNode = tree.Nodes(0).Nodes(1)
        DirectCast(Ctl(frm, "ColorPicker"), DevExpress.XtraEditors.ColorEdit).Color = Color.FromArgb(255, 255, 128)
        DirectCast(Ctl(frm, "chkTime03"), CheckBox).Checked = True
        Raise(frm, "btnPreview_Click")
        Assert.Equal({"작성일자||", "Skin|B1|", "|B2|", "|B3|C1", "||C2", "||C3", "작성자 이름||", "작성자 서명||"}, Labels(frm))
        Dim sv As SheetView = DirectCast(Ctl(frm, "SpreadSheet"), FpSpread).Sheets(0)
        Assert.Equal(Color.FromArgb(255, 255, 128).ToArgb(), CellX(sv, 2, 1).BackColor.ToArgb())
        frm.Close()
    End Sub

    ' Item texts holding a semicolon are saved, reopened and modified whole.
    <Fact>
    Public Sub SaveReopenModify_KeepItemTextsWithSemicolon()
        TestHost.Start()
        Dim name As String = "PyoS" & DateTime.Now.Ticks
        Try
            Dim frm = Build()
            Item(frm, DirectCast(Ctl(frm, "TreeView"), TreeView).Nodes(0).Nodes(0), "BP; mmHg")
            Raise(frm, "btnPreview_Click")
            Ctl(frm, "txtSsName").Text = name
            Raise(frm, "btnSSave_Click")
            frm.Close()
            Dim r = Rows(name).Rows(1)
            Assert.Equal("BP; mmHg|255,255,255|3,1", r("mff_midname") & "|" & r("mff_backcolor") & "|" & r("mff_cell"))

            frm = Reopen(name)
            Assert.Equal("Vital|BP; mmHg|", Labels(frm)(3))
            Item(frm, DirectCast(Ctl(frm, "TreeView"), TreeView).Nodes(0).Nodes(1), "Pulse;bpm")
            Raise(frm, "btnPreview_Click")
            Raise(frm, "btnSSave_Click")
            frm.Close()
            r = Rows(name).Rows(2)
            Assert.Equal("Pulse;bpm|255,255,255|4,1", r("mff_midname") & "|" & r("mff_backcolor") & "|" & r("mff_cell"))
        Finally
            Exec("DELETE FROM makefixedform WHERE mff_name = @p0", name)
        End Try
    End Sub

    <Fact>
    Public Sub Save_RefusesTakenNameAndUnnamedItem_AndNumbersAfterTheHighestCode()
        TestHost.Start()
        Dim name As String = "PyoR" & DateTime.Now.Ticks
        Open().Close()
        Try
            ' P999 sorts after P1000 as text; the new code must follow P1000.
            Exec("REPLACE INTO makefixedform (mff_code, mff_num, mff_name) VALUES ('P999/O/N', 1, @p0), ('P1000/O/N', 1, @p0)", name & "x")
            Build(name).Close()
            Assert.Equal("P1001/D/Y", Rows(name).Rows(0)("mff_code"))

            Build(name).Close()
            Assert.Contains("같은 서식명이 존재합니다. 다른 이름으로 저장해주세요!!", TestHost.Messages)

            Dim frm = Build()
            Dim tree As TreeView = Ctl(frm, "TreeView")
            tree.SelectedNode = tree.Nodes(1)
            Raise(frm, "btnAdd_Click")
            Raise(frm, "btnPreview_Click")
            Ctl(frm, "txtSsName").Text = name & "y"
            Raise(frm, "btnSSave_Click")
            frm.Close()
            Assert.Contains("스프레드 항목을 입력 후 저장해주세요!!", TestHost.Messages)
            Assert.Equal(4, Rows(name).Rows.Count)
            Assert.Equal(0, Rows(name & "y").Rows.Count)
        Finally
            Exec("DELETE FROM makefixedform WHERE mff_name IN (@p0, @p1, @p2)", name, name & "x", name & "y")
        End Try
    End Sub

End Class
