' Builds and edits a three-level item tree for a form definition stored in the makefixedform
' table, and lets the user reload a saved definition. On load, NodeLoads fills the search combo
' with each stored name and code. Choosing an entry runs TableToSpread and then SetNodeSelect,
' which rebuilds the tree level by level from GetNodeElementData queries and restores the
' time-type checkboxes from the code. Choosing the blank first entry clears the tree and the sheet
' and re-enables manual editing, where the user types a root count, adds children down to the
' third level, renames nodes and previews the sheet with SprCreate.
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports System.IO.File
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports cspCalculateStructure
Imports cspModCommon.modCommon
Imports cspModCommon
Imports cspModComSpread
Imports System.Security


Partial Public Class frmPyoCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the tree for one stored definition. Code is split on "/": element 1 picks the time
    ''' type (D, T or O) and element 2 carries its option, so "X/T/30" checks chkTime02 and selects
    ''' "30" in cmbTIntervalTime. For D or T, the code must have at least three slash-separated
    ''' parts.
    ''' </summary>
    Private Sub SetNodeSelect(ByVal Code As String)
        Dim NodeCount As Integer
        Dim Name() As String
        Dim Text() As String
        Dim Value() As String
        Dim strQuery As String

        Dim SSTable As DataTable
        Dim MidTable As DataTable
        Dim SmlTable As DataTable

        Dim SSNodeStr As String
        Dim MidNodeStr As String

        Dim CodeVal() As String
        CodeVal = Split(Code, "/")

        If CodeVal(1) = "D" Then

            chkTime01.Checked = True
            If CodeVal(2) = "Y" Then

                chkTimeInput.Checked = True
            Else
                chkTimeInput.Checked = False
            End If

        ElseIf CodeVal(1) = "T" Then

            chkTime02.Checked = True
            cmbTIntervalTime.SelectedItem = CodeVal(2)


        ElseIf CodeVal(1) = "O" Then

            chkTime03.Checked = True

        End If

        With TreeView

            Dim i, j, k As Integer
            ' Top-level rows are grouped by big code, one per root node. SetNodeCreate first fills
            ' the tree with that many placeholder roots, and the loop below renames each one.
            ' Rows(0) is read unconditionally, so this query must return at least one row.
            strQuery = " GROUP BY mff_bigcode "
            SSTable = clsNodeController.Query.GetNodeElementData(Code, strQuery)
            NodeCount = SSTable.Rows.Count

            ReDim Preserve Name(NodeCount - 1)
            SetNodeCreate(NodeCount)
            ' The combo list is read only from the first top-level row and split on " / ", so "A /
            ' B" fills LBC_cmbT with A and B.
            Dim Smytop() As String = Split(SSTable.Rows(0).Item("mff_combolist"), " / ")
            LBC_cmbT.Items.Clear()

            For ii As Integer = 0 To Smytop.Count - 1
                LBC_cmbT.Items.Add(Smytop(ii))
            Next

            ' i, j and k index the current root, child and grandchild. j and k are reset after
            ' each parent so every Nodes(...) lookup points at the node just added.
            For Each SSrow As DataRow In SSTable.Rows

                Name(i) = SSrow.Item("mff_bigname")
                SSNodeStr = SSrow.Item("mff_bigcode")
                .Nodes(i).Text = Name(i)
                .Nodes(i).BackColor = modCommon.ColorFromArgb_Str(SSrow.Item("mff_backcolor"))

                ' Cell type maps to an image: chk 0, txt 1, cmb 2. Any other value leaves the
                ' node's default image.
                Select Case SSrow.Item("mff_celltype")

                    Case "chk"

                        .Nodes(i).ImageIndex = 0

                    Case "txt"

                        .Nodes(i).ImageIndex = 1

                    Case "cmb"

                        .Nodes(i).ImageIndex = 2

                End Select

                ' Second-level rows are those under this big code whose big name is empty, one per
                ' mid code.
                strQuery = String.Format(" AND mff_bigCode = '{0}' AND mff_bigname = '' GROUP BY mff_midcode ", SSNodeStr)

                MidTable = clsNodeController.Query.GetNodeElementData(Code, strQuery)
                ' Value and Text are resized to each query's row count, so they only hold the
                ' current parent's children.
                ReDim Preserve Value(MidTable.Rows.Count - 1)

                For Each Midrow As DataRow In MidTable.Rows

                    Value(j) = Midrow.Item("mff_midname") '노드 이름 배열에 담기
                    MidNodeStr = Midrow.Item("mff_midcode")
                    TreeView.Nodes(i).Nodes.Add(Value(j)) '해당 노드에 이름 추가

                    .Nodes(i).Nodes(j).BackColor = modCommon.ColorFromArgb_Str(Midrow.Item("mff_backcolor"))

                    Select Case Midrow.Item("mff_celltype")

                        Case "chk"

                            .Nodes(i).Nodes(j).ImageIndex = 0

                        Case "txt"

                            .Nodes(i).Nodes(j).ImageIndex = 1

                        Case "cmb"

                            .Nodes(i).Nodes(j).ImageIndex = 2

                    End Select

                    TreeView.ExpandAll()

                    ' Third-level rows match both the big and the mid code and have empty big and
                    ' mid names.
                    strQuery = String.Format(" AND mff_bigCode = '{0}' AND mff_bigname = ''
                                  AND mff_midcode = '{1}' AND mff_midname = '' ", SSNodeStr, MidNodeStr)

                    SmlTable = clsNodeController.Query.GetNodeElementData(Code, strQuery)
                    ReDim Preserve Text(SmlTable.Rows.Count - 1)

                    For Each Smlrow As DataRow In SmlTable.Rows

                        '소항목
                        Text(k) = Smlrow.Item("mff_smlname")
                        TreeView.Nodes(i).Nodes(j).Nodes.Add(Text(k))

                        .Nodes(i).Nodes(j).Nodes(k).BackColor = modCommon.ColorFromArgb_Str(Smlrow.Item("mff_backcolor"))

                        Select Case Smlrow.Item("mff_celltype")

                            Case "chk"

                                .Nodes(i).Nodes(j).Nodes(k).ImageIndex = 0

                            Case "txt"

                                .Nodes(i).Nodes(j).Nodes(k).ImageIndex = 1

                            Case "cmb"

                                .Nodes(i).Nodes(j).Nodes(k).ImageIndex = 2

                        End Select

                        TreeView.ExpandAll()

                        k = k + 1

                    Next

                    j = j + 1
                    k = 0

                Next

                i = i + 1
                j = 0
                k = 0

            Next

        End With

    End Sub

    ''' <summary>
    ''' Sets the spread cursor, then fills the search combo.
    ''' </summary>
    Private Sub frmPyoCreate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        NodeLoads()

    End Sub

    Private Sub NodeLoads()

        Dim TableExists As Boolean
        Dim strQuery As String

        ' Creates the makefixedform table when it is absent so the following query has a table to
        ' read.
        TableExists = TableExist(myCon, "", WSREC.DBDir, "makefixedform", False)
        If TableExists = False Then

            TableCreate(myCon, "", WSREC.DBDir, "makefixedform")

        End If

        strQuery = " SELECT mff_name, mff_code FROM makefixedform
                 GROUP BY mff_code "

        With My_SELECT(myCon, strQuery, WSREC.DBDir)
            ' The blank first entry is added only when definitions exist. Each item is "name -
            ' code", which the selection handler splits apart again on " - ".
            If .Rows.Count <> 0 Then
                cmbPsSearch.Properties.Items.Add("")
                For Each row As DataRow In .Rows
                    cmbPsSearch.Properties.Items.Add(row.Item("mff_name") & " - " & row.Item("mff_code"))
                Next
            End If

        End With

    End Sub

    ''' <summary>
    ''' Any index other than 0, including -1, locks the manual editing controls. Index 0 clears the
    ''' tree and sheet, restores column widths to 80 and re-enables editing. After that,
    ''' TableToSpread runs for any non-blank item, and for a saved entry the time checkboxes are
    ''' cleared before SetNodeSelect sets them from the code.
    ''' </summary>
    Private Sub cmbPsSearch_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPsSearch.SelectedIndexChanged


        If cmbPsSearch.SelectedIndex <> 0 Then

            txtNum.Enabled = False
            btnAdd.Enabled = False
            btnDel.Enabled = False

            chkTime01.Enabled = False
            chkTime02.Enabled = False
            chkTime03.Enabled = False
            chkTime04.Enabled = False


        Else

            Dim i As Integer
            Dim Count As Integer
            'treeView전체 삭제 
            Count = TreeView.Nodes.Count

            With TreeView

                ' Removes roots from the last index down so each removal does not shift the
                ' indexes still to visit.
                For i = Count - 1 To 0 Step -1

                    .Nodes(i).Remove()

                Next

            End With

            Dim s As Integer
            With SpreadSheet.Sheets(0)
                For s = 0 To .ColumnCount - 1
                    .Columns(s).Width = 80
                Next
            End With
            SpreadSheet.Sheets(0).RowCount = 0

            cmbPsSearch.SelectedIndex = 0

            chkTime01.Checked = False
            chkTime02.Checked = False
            chkTime03.Checked = False
            chkTime04.Checked = False

            txtNum.Enabled = True
            btnAdd.Enabled = True
            btnDel.Enabled = True

            chkTimeInput.Checked = False
            cmbTIntervalTime.Text = ""

            AllCounts = 0
            AddCounts = 0

        End If

        If cmbPsSearch.SelectedItem <> "" Then

            TableToSpread()

        End If


        If cmbPsSearch.SelectedIndex > 0 Then

            chkTime01.Checked = False
            chkTime02.Checked = False
            chkTime03.Checked = False
            chkTime04.Checked = False
            chkTimeInput.Checked = False
            cmbTIntervalTime.Text = ""

            Dim pyotem() As String
            ' For example "Sheet - X/T/30" gives "Sheet" for txtSsName and "X/T/30" for
            ' SetNodeSelect.
            pyotem = Split(cmbPsSearch.SelectedItem, " - ")

            SetNodeSelect(pyotem(1))
            txtSsName.Text = pyotem(0)

            Activate()

        End If

    End Sub

    ''' <summary>
    ''' Replaces the whole tree with Num placeholder root nodes. A Num of zero or less leaves the
    ''' tree empty, and the item text box is shown once at least one root is made.
    ''' </summary>
    Private Sub SetNodeCreate(ByVal Num As Integer)

        Dim ii As Integer
        Dim noden As TreeNode
        Dim Nodename As String

        TreeView.ShowPlusMinus = True
        TreeView.Nodes.Clear()

        Nodename = My.Resources.P01

        For ii = 0 To Num - 1 Step 1
            txtHangmok.Visible = True
            noden = New TreeNode("내용입력:")
            TreeView.Nodes.Add(noden)

        Next

    End Sub

    ''' <summary>
    ''' Renames the selected node to the item text and clears the box.
    ''' </summary>
    Private Sub btnPCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim name As String = txtHangmok.Text

        TreeView.SelectedNode.Text = name
        txtHangmok.Text = ""

    End Sub

    Private Sub txtNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNum.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' Val reads the leading number, so "3abc" gives 3 roots, while non-numeric text gives
            ' 0 and clears the tree.
            Dim Num As Integer = Val(txtNum.Text)
            SetNodeCreate(Num)
            txtNum.Text = ""

        End If

    End Sub

    Private Sub TreeView_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView.NodeMouseClick

        ' A right-click selects the node so the add, delete and rename actions target it. It also
        ' resets the node's colour to white and the colour picker to an empty colour.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            TreeView.SelectedNode = e.Node
            e.Node.BackColor = Color.White
            ColorPicker.Color = New Color

        End If

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If TreeView.Nodes.Count = 0 Then

            Msg("만들 서식의 항목을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub

        Else

            TreeView.Focus()
            Dim noden As New TreeNode("내용입력:")

            ' FullPath depth counts levels: a root gives 1, its child 2 and a grandchild 3.
            ' Children are added only at depths 1 and 2, keeping the tree to the three levels
            ' SetNodeSelect loads.
            Select Case Split(TreeView.SelectedNode.FullPath, "\").Count

                Case Is <> 3
                    TreeView.SelectedNode.Nodes.Add(noden)
                    TreeView.ExpandAll()

            End Select


        End If

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If TreeView.SelectedNode Is Nothing Then
            Return
        Else
            TreeView.SelectedNode.Nodes.Remove(TreeView.SelectedNode)
        End If

    End Sub

    Private Sub txtHangmok_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHangmok.KeyDown

        ' Enter renames the selected node to the typed text. The box is cleared even when nothing
        ' is selected.
        If e.KeyCode = Keys.Enter Then

            Dim name As String = txtHangmok.Text

            If TreeView.SelectedNode IsNot Nothing Then TreeView.SelectedNode.Text = name
            txtHangmok.Text = ""

        End If

    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click


        ' A preview needs at least one time type checked before SprCreate builds the sheet.
        If chkTime01.Checked = False And chkTime02.Checked = False And chkTime03.Checked = False And chkTime04.Checked = False Then

            Msg("시간 구분을 먼저 체크하세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub

        End If

        SprCreate()

    End Sub

End Class
