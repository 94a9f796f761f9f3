' Builds the form's spreadsheet layout from a TreeView of up to three levels of items. A counting
' pass sizes the arrays and estimates the item rows. A flattening pass turns every node into a
' level-tagged text entry, with a matching cell-type tag kept in a second array. A fill pass then
' walks those entries in order and writes labels and cell types row by row. The checked time
' option decides the header rows, the column count and how far the combo cells reach; the tree
' depth decides the label columns and their widths. Surplus empty rows are then removed, and
' captions, merges and row heights are applied last.
Imports ConvenientLib.clsMySql
Imports ConvenientLib.clsString
Imports ConvenientLib.clsTime
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Partial Public Class frmPyoCreate
    Inherits System.Windows.Forms.Form

    '셀 합치기
    Private Sub SprCreate()
        ' iSet holds each top node's child count. NodeSET(i, j) holds the grandchild count of
        ' child j under top node i.
        Dim iSet() As Integer
        Dim NodeSET(,) As Integer
        ' bFirstSet becomes True once any top node has children, and bSecondSet once any child has
        ' children. bTimeSet records whether the extra time-input header row exists.
        Dim bSecondSet As Boolean = False, bFirstSet As Boolean = False, bTimeSet As Boolean
        ' Highest column index that gets a combo cell in a "cmb" row. It starts as the label depth
        ' (1 to 3) and is then raised by the number of time columns for the chosen option.
        Dim iTimeInputOffset As Integer
        ' Number of header rows above the first item row, which is also the index of the first
        ' item row.
        Dim DateOffset As Integer

        ' These counters are form-level and are reset here so that repeated calls don't
        ' accumulate.
        AllCounts = 0
        AddCounts = 0
        Dim NCount As Integer = 0
        Dim iSecondCount As Integer = 0, iThirdCount As Integer = 0
        Dim bspr() As String, bsprSt() As String

        Dim i As Integer, j As Integer
        With TreeView
            Dim Node_0Count As Integer = .Nodes.Count

            AllCounts = Node_0Count

            ReDim Preserve iSet(Node_0Count - 1)
            For i = 0 To Node_0Count - 1
                ' An Integer used as a condition is True when nonzero, so top nodes with no
                ' children skip the inner count.
                If .Nodes.Item(i).Nodes.Count Then
                    iSecondCount = iSecondCount + 1
                    iSet(i) = .Nodes.Item(i).Nodes.Count
                    AllCounts = AllCounts + iSet(i)

                    bFirstSet = True
                    ' j runs over this node's children, and each child is checked for
                    ' grandchildren.
                    For j = 0 To .Nodes.Item(i).Nodes.Count - 1
                        If .Nodes.Item(i).Nodes.Count > j Then
                            If .Nodes.Item(i).Nodes.Item(j).Nodes.Count Then
                                iThirdCount = iThirdCount + 1
                                AllCounts = AllCounts + .Nodes.Item(i).Nodes.Item(j).Nodes.Count
                                bSecondSet = True
                            End If
                        End If
                    Next
                End If
            Next

            ' The label depth is 3 when any grandchild exists, 2 when only children exist, and 1
            ' for a flat list.
            If bSecondSet Then
                iTimeInputOffset = 3
            ElseIf bFirstSet Then
                iTimeInputOffset = 2
            Else
                iTimeInputOffset = 1
            End If

            ' The second bound is AllCounts, which is at least any node's child count, so the
            ' bound test below keeps NodeSET writes in range.
            ReDim Preserve NodeSET(Node_0Count - 1, AllCounts)

            ' Second pass: AddCounts becomes the estimate of item rows. Example: top node A with
            ' children B1 (two grandchildren) and B2 (none) gives 2 for the children plus 2 for
            ' B1's grandchildren, so 4 rows. The fill places A, B1 and the first grandchild on one
            ' row, then the second grandchild, then B2, using 3 rows; the removal loop trims the
            ' extra one.
            For i = 0 To Node_0Count - 1
                If .Nodes.Item(i).Nodes.Count Then
                    iSet(i) = .Nodes.Item(i).Nodes.Count
                    AddCounts = AddCounts + iSet(i)

                    For j = 0 To iSet(i) - 1
                        If .Nodes.Item(i).Nodes.Count >= 1 Then
                            If j < iSet(i) Then
                                If j <= NodeSET.GetUpperBound(1) Then
                                    NodeSET(i, j) = .Nodes.Item(i).Nodes.Item(j).Nodes.Count
                                    ' A single grandchild shares its parent's row, so only counts
                                    ' above 1 add rows.
                                    If NodeSET(i, j) > 1 Then
                                        AddCounts = AddCounts + NodeSET(i, j)
                                    End If
                                    ' Grandchild counts are added to AllCounts a second time here,
                                    ' so AllCounts exceeds the node total and the trailing bspr
                                    ' slots are never written.
                                    AllCounts = AllCounts + NodeSET(i, j)
                                End If
                            End If
                        End If
                    Next
                Else
                    ' A top node without children fills a row of its own.
                    AddCounts = AddCounts + 1
                End If
            Next
        End With

        AllCounts = AllCounts + 1
        ' bspr and bsprSt are parallel: bsprSt(k) is the cell-type tag for entry bspr(k). Each
        ' array has AllCounts + 1 slots, with indexes 0 to AllCounts.
        ReDim bspr(AllCounts), bsprSt(AllCounts)

        ' iFirsts is the next free slot. iSeconds is the 1-based position of the current top node
        ' and is stamped into every entry beneath it.
        Dim iFirsts As Integer = 0, iSeconds As Integer = 1, iThirds As Integer = 0
        ' Entries are written in pre-order: each top node, then each child followed directly by
        ' that child's own children. The fill loop depends on this order to put a child on its
        ' parent's row.
        For Each nd As TreeNode In TreeView.Nodes
            ' ImageIndex 0, 1 and 2 map to the checkbox, text and combo tags.
            Select Case nd.ImageIndex
                Case Is = 0
                    bsprSt(iFirsts) = "chk"
                Case Is = 1
                    bsprSt(iFirsts) = "txt"
                Case Is = 2
                    bsprSt(iFirsts) = "cmb"
            End Select

            ' Each entry has the form "<level letter><top index>; <text>; R,G,B", e.g. "B2;
            ' Pressure; 255,0,0". It is split on "; " below, and a "; " in the text is joined back.
            ' An ImageIndex other than 0, 1 or 2 leaves this entry's bsprSt slot Nothing.
            bspr(iFirsts) = "A" & iSeconds & "; " & nd.Text & "; " & nd.BackColor.R & "," & nd.BackColor.G & "," & nd.BackColor.B : iFirsts += 1 '1
            ' Each child is tagged "B" and gets the top node's iSeconds value, so all of the third
            ' top node's descendants carry 3.
            For Each ndIn As TreeNode In nd.Nodes
                Select Case ndIn.ImageIndex
                    Case Is = 0
                        bsprSt(iFirsts) = "chk"
                    Case Is = 1
                        bsprSt(iFirsts) = "txt"
                    Case Is = 2
                        bsprSt(iFirsts) = "cmb"
                End Select

                bspr(iFirsts) = "B" & iSeconds & "; " & ndIn.Text & "; " & ndIn.BackColor.R & "," & ndIn.BackColor.G & "," & ndIn.BackColor.B : iFirsts += 1 '2
                ' Each grandchild is tagged "C" and follows its parent's entry directly.
                For Each ndInIn As TreeNode In ndIn.Nodes
                    Select Case ndInIn.ImageIndex
                        Case Is = 0
                            bsprSt(iFirsts) = "chk"
                        Case Is = 1
                            bsprSt(iFirsts) = "txt"
                        Case Is = 2
                            bsprSt(iFirsts) = "cmb"
                    End Select

                    bspr(iFirsts) = "C" & iSeconds & "; " & ndInIn.Text & "; " & ndInIn.BackColor.R & "," & ndInIn.BackColor.G & "," & ndInIn.BackColor.B : iFirsts += 1 '3
                Next
            Next
            ' Moves to the next top node's position tag after its whole subtree is written.
            iSeconds += 1
        Next

        Dim sheet As SheetView = SpreadSheet.Sheets(0)
        With sheet
            .RowCount = 0
            ' Rows = estimated item rows + header rows + 2 footer rows. The header rows number 3
            ' with time input, 2 for chkTime01 without it or for chkTime02, and 1 for chkTime03.
            ' If none of the three options is checked, the sheet keeps zero rows.
            If chkTime01.Checked And chkTimeInput.Checked Then
                .RowCount = AddCounts + 5
                bTimeSet = True
            ElseIf chkTime01.Checked And Not chkTimeInput.Checked Then
                .RowCount = AddCounts + 4
                bTimeSet = False
            ElseIf chkTime02.Checked Then
                .RowCount = AddCounts + 4
                bTimeSet = False
            ElseIf chkTime03.Checked Then
                .RowCount = AddCounts + 3
            End If

            ' A single instance of each cell type is assigned to every cell of that kind. The
            ' combo items come from the LBC_cmbT list.
            Dim chk As CheckBoxCellType = New CheckBoxCellType
            Dim txt As TextCellType = New TextCellType
            Dim cmb As ComboBoxCellType = New ComboBoxCellType
            Dim sItems As New List(Of String)

            For i = 0 To LBC_cmbT.Items.Count - 1
                sItems.Add(LBC_cmbT.Items(i))
            Next
            cmb.Clear()
            cmb.Items = sItems.ToArray
            Dim sIN As String = ""
            ' sIN becomes "120" once a child entry is seen, and "80" at the first grandchild
            ' entry, where the scan stops. It stays empty for a flat list. The values match the
            ' per-column widths used later.
            For Each str As String In bspr
                Select Case Strings.Left(str, 1)
                    Case Is = "B"
                        sIN = "120"
                    Case Is = "C"
                        sIN = "80"
                        Exit For
                End Select
            Next

            ' For chkTime01 the column count is the number of label columns plus 31. Tg1Set gets
            ' the label depth and the time-input flag.
            If chkTime01.Checked Then
                If sIN = "80" Then
                    .ColumnCount = 34
                    ' With three label columns, today's date goes into column 3, the first column
                    ' to the right of the merged label cells in row 0.
                    CellX(sheet, 0, 3).Value = Date.Now.ToString("yyyy-MM-dd")
                    Tg1Set(3, bTimeSet)
                ElseIf sIN = "120" Then
                    .ColumnCount = 33
                    Tg1Set(2, bTimeSet)
                Else
                    .ColumnCount = 32
                    Tg1Set(1, bTimeSet)
                End If

                ' Three columns are added to the combo limit for this option.
                iTimeInputOffset = iTimeInputOffset + 3
            ElseIf chkTime02.Checked Then
                ' The selected interval is read as a string and then matched as a number and as
                ' text below.
                Dim timeInterval As String = CType(cmbTIntervalTime.SelectedItem, String)
                Dim setT As List(Of Integer) = New List(Of Integer)({1, 2, 3, 4, 6, 8})
                ' The test doesn't depend on st, so the first pass decides it. Any interval
                ' outside 1, 2, 3, 4, 6 and 8 shows "the interval time is wrong" and returns. The
                ' sheet then keeps its counted rows, which are never filled.
                For Each st In setT
                    If Not setT.Contains(CInt(timeInterval)) Then
                        Msg("간격으로 지정할 시간이 잘못되었습니다.", MessageBoxButtons.OK, 1, "")
                        Return
                    End If
                Next

                ' This branch leaves ColumnCount as it is; Tg2Set gets the label depth and the
                ' interval.
                If sIN = "80" Then
                    Tg2Set(3, timeInterval)
                ElseIf sIN = "120" Then
                    Tg2Set(2, timeInterval)
                Else
                    Tg2Set(1, timeInterval)
                End If

                ' The combo limit grows by 24 divided by the interval. For example, with two label
                ' levels and a 4-hour interval it becomes 2 + 6 = 8, so columns up to index 8 get
                ' combos and later ones get text.
                Select Case timeInterval
                    Case Is = "1"
                        iTimeInputOffset = iTimeInputOffset + 24
                    Case Is = "2"
                        iTimeInputOffset = iTimeInputOffset + 12
                    Case Is = "3"
                        iTimeInputOffset = iTimeInputOffset + 8
                    Case Is = "4"
                        iTimeInputOffset = iTimeInputOffset + 6
                    Case Is = "6"
                        iTimeInputOffset = iTimeInputOffset + 4
                    Case Is = "8"
                        iTimeInputOffset = iTimeInputOffset + 3
                End Select
            ElseIf chkTime03.Checked Then
                ' For chkTime03 the column count is the number of label columns plus 9, and the
                ' combo limit grows by 1.
                If sIN = "80" Then
                    .ColumnCount = 12
                    Tg3Set(3)
                ElseIf sIN = "120" Then
                    .ColumnCount = 11
                    Tg3Set(2)
                Else
                    .ColumnCount = 10
                    Tg3Set(1)
                End If
                iTimeInputOffset = iTimeInputOffset + 1
            End If

            ' OK walks the sheet rows. bsprCont walks the entries and advances only when an entry
            ' is placed, so one row can take up to three entries.
            Dim OK As Integer = 0, bsprCont As Integer = 0
            ' DateOffset is recomputed on every pass but always comes out the same, because the
            ' option checks don't change inside the loop.
            For OK = 0 To .RowCount - 1
                If chkTime01.Checked And chkTimeInput.Checked Then
                    DateOffset = 3
                ElseIf chkTime01.Checked And Not chkTimeInput.Checked Then
                    DateOffset = 2
                ElseIf chkTime02.Checked Then
                    DateOffset = 2
                ElseIf chkTime03.Checked Then
                    DateOffset = 1
                End If

                ' Header rows only get column 0 centered here; their captions are written after
                ' the fill.
                If OK < DateOffset Then
                    CellX(sheet, OK, 0).VerticalAlignment = CellVerticalAlignment.Center
                    CellX(sheet, OK, 0).HorizontalAlignment = CellHorizontalAlignment.Center
                ElseIf OK <= .RowCount - 3 Then
                    ' splite1(1) is the node text and splite1(2) is its "R,G,B" color. Each level
                    ' branch below reads them.
                    Dim splite1() As String = SplitEntry(bspr(bsprCont), "; ")

                    ' A top-level entry starts a new row in column 0.
                    If Strings.Mid(bspr(bsprCont), 1, 1) = "A" Then
                        CellX(sheet, OK, 0).Value = splite1(1)
                        ' A TreeNode with no BackColor set reports Color.Empty, whose R, G and B
                        ' are all 0. So "0,0,0" keeps the default cell background, and a node
                        ' colored pure black looks the same.
                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 0).BackColor = ColorFromArgb_Str(splite1(2))
                        ' A "txt" row gets the text type as the row default and on each column to
                        ' the right of its label.
                        If bsprSt(bsprCont) = "txt" Then
                            .Rows(OK).CellType = txt
                            For j = 1 To .ColumnCount - 1
                                CellX(sheet, OK, j).CellType = txt
                                If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 0).BackColor = ColorFromArgb_Str(splite1(2))
                            Next
                        ElseIf bsprSt(bsprCont) = "cmb" Then
                            ' A "cmb" row gets combos up to iTimeInputOffset and text beyond it. A
                            ' "chk" tag sets no cell type in any branch.
                            .Rows(OK).CellType = cmb
                            For j = 1 To .ColumnCount - 1
                                If j <= iTimeInputOffset Then
                                    CellX(sheet, OK, j).CellType = cmb
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 0).BackColor = ColorFromArgb_Str(splite1(2))
                                Else
                                    CellX(sheet, OK, j).CellType = txt
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 0).BackColor = ColorFromArgb_Str(splite1(2))

                                End If
                            Next
                        End If
                        ' After the top entry, the next entry is checked so that a first child
                        ' lands on the same row.
                        bsprCont = bsprCont + 1

                        ' A child on its parent's row goes in column 1. It overwrites the cell
                        ' types from column 2 on, so the deepest label on a row decides the type
                        ' of that row's data columns.
                        If Strings.Mid(bspr(bsprCont), 1, 1) = "B" Then
                            splite1 = SplitEntry(bspr(bsprCont), "; ")
                            CellX(sheet, OK, 1).Value = splite1(1)
                            If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                            If bsprSt(bsprCont) = "txt" Then
                                .Rows(OK).CellType = txt
                                For j = 2 To .ColumnCount - 1
                                    CellX(sheet, OK, j).CellType = txt
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                                Next
                            ElseIf bsprSt(bsprCont) = "cmb" Then
                                .Rows(OK).CellType = cmb
                                For j = 2 To .ColumnCount - 1
                                    If j <= iTimeInputOffset Then
                                        CellX(sheet, OK, j).CellType = cmb
                                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                                    Else
                                        CellX(sheet, OK, j).CellType = txt
                                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                                    End If
                                Next
                            End If
                            bsprCont = bsprCont + 1

                            ' A first grandchild shares the row too, in column 2, and overwrites
                            ' the types from column 3 on.
                            If Strings.Mid(bspr(bsprCont), 1, 1) = "C" Then
                                splite1 = SplitEntry(bspr(bsprCont), "; ")
                                CellX(sheet, OK, 2).Value = splite1(1)
                                If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                If bsprSt(bsprCont) = "txt" Then
                                    .Rows(OK).CellType = txt
                                    For j = 3 To .ColumnCount - 1
                                        CellX(sheet, OK, j).CellType = txt
                                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                    Next
                                ElseIf bsprSt(bsprCont) = "cmb" Then
                                    .Rows(OK).CellType = cmb
                                    For j = 3 To .ColumnCount - 1
                                        If j <= iTimeInputOffset Then
                                            CellX(sheet, OK, j).CellType = cmb
                                            If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                        Else
                                            CellX(sheet, OK, j).CellType = txt
                                            If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                        End If
                                    Next
                                End If
                                bsprCont = bsprCont + 1
                            End If
                        End If
                    ElseIf Strings.Mid(bspr(bsprCont), 1, 1) = "B" Then
                        ' Reached when a row begins with a later child. Column 0 stays empty, and
                        ' splite1 already holds this entry from the split at the top of the row.
                        CellX(sheet, OK, 1).Value = splite1(1)
                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                        If bsprSt(bsprCont) = "txt" Then
                            .Rows(OK).CellType = txt
                            For j = 2 To .ColumnCount - 1
                                CellX(sheet, OK, j).CellType = txt
                                If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                            Next
                        ElseIf bsprSt(bsprCont) = "cmb" Then
                            .Rows(OK).CellType = cmb
                            For j = 2 To .ColumnCount - 1
                                If j <= iTimeInputOffset Then
                                    CellX(sheet, OK, j).CellType = cmb
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                                Else
                                    CellX(sheet, OK, j).CellType = txt
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 1).BackColor = ColorFromArgb_Str(splite1(2))
                                End If
                            Next
                        End If
                        bsprCont = bsprCont + 1

                        ' The child's first grandchild joins this row in column 2.
                        If Strings.Mid(bspr(bsprCont), 1, 1) = "C" Then
                            splite1 = SplitEntry(bspr(bsprCont), "; ")
                            CellX(sheet, OK, 2).Value = splite1(1)
                            If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                            If bsprSt(bsprCont) = "txt" Then
                                .Rows(OK).CellType = txt
                                For j = 3 To .ColumnCount - 1
                                    CellX(sheet, OK, j).CellType = txt
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                Next
                            ElseIf bsprSt(bsprCont) = "cmb" Then
                                .Rows(OK).CellType = cmb
                                For j = 3 To .ColumnCount - 1
                                    If j <= iTimeInputOffset Then
                                        CellX(sheet, OK, j).CellType = cmb
                                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                    Else
                                        CellX(sheet, OK, j).CellType = txt
                                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                    End If
                                Next
                            End If
                            bsprCont = bsprCont + 1
                        End If
                    ElseIf Strings.Mid(bspr(bsprCont), 1, 1) = "C" Then
                        ' A row that begins with a later grandchild has only column 2 filled. The
                        ' cell types from column 3 on follow this grandchild's tag.
                        CellX(sheet, OK, 2).Value = splite1(1)
                        If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                        If bsprSt(bsprCont) = "txt" Then
                            .Rows(OK).CellType = txt
                            For j = 3 To .ColumnCount - 1
                                CellX(sheet, OK, j).CellType = txt
                                If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                            Next
                        ElseIf bsprSt(bsprCont) = "cmb" Then
                            .Rows(OK).CellType = cmb
                            For j = 3 To .ColumnCount - 1
                                If j <= iTimeInputOffset Then
                                    CellX(sheet, OK, j).CellType = cmb
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                Else
                                    CellX(sheet, OK, j).CellType = txt
                                    If splite1(2) <> "0,0,0" Then CellX(sheet, OK, 2).BackColor = ColorFromArgb_Str(splite1(2))
                                End If
                            Next
                        End If
                        bsprCont = bsprCont + 1
                    End If
                End If
            Next

            ' Rows whose label cells are all empty are removed here, which trims the rows
            ' AddCounts overestimated. The loop's start is evaluated once, and it runs upward
            ' from the last item row, so removals never shift rows still to be checked.
            For OK = .RowCount - 3 To DateOffset Step -1
                ' Label cells are forced to text, so a row default of combo doesn't put combos in
                ' the label columns. Only the label columns for the current depth are checked.
                If sIN = "80" Then
                    CellX(sheet, OK, 0).CellType = txt
                    CellX(sheet, OK, 1).CellType = txt
                    CellX(sheet, OK, 2).CellType = txt

                    ' An unset cell's Value is Nothing. VB's late-bound = treats Nothing as equal
                    ' to "", so rows that were never filled match and are removed.
                    If CellX(sheet, OK, 0).Value = "" And
                        CellX(sheet, OK, 1).Value = "" And
                        CellX(sheet, OK, 2).Value = "" Then

                        ' Removing a row shifts later rows up, so the two footer rows stay last.
                        .RemoveRows(OK, 1)
                    End If
                ElseIf sIN = "120" Then
                    CellX(sheet, OK, 0).CellType = txt
                    CellX(sheet, OK, 1).CellType = txt

                    If CellX(sheet, OK, 0).Value = "" And
                        CellX(sheet, OK, 1).Value = "" Then

                        .RemoveRows(OK, 1)
                    End If
                Else
                    CellX(sheet, OK, 0).CellType = txt

                    If CellX(sheet, OK, 0).Value = "" Then
                        .RemoveRows(OK, 1)
                    End If
                End If

                '셀폭 5 예외 처리
                For i = 0 To .ColumnCount - 1
                    ' Any column exactly 5 wide is given a text cell on each row the loop visits.
                    If .Columns.Item(i).Width = 5 Then CellX(sheet, OK, i).CellType = txt
                Next
            Next

            ' The captions fill exactly the DateOffset header rows: the creation date first, then
            ' time input and same-day division for chkTime01, or the time row for chkTime02.
            If chkTime01.Checked Then
                CellX(sheet, 0, 0).Value = "작성일자"
                If bTimeSet Then
                    CellX(sheet, 1, 0).Value = "시간입력"
                    CellX(sheet, 2, 0).Value = "당일구분"
                Else
                    CellX(sheet, 1, 0).Value = "당일구분"
                End If
            ElseIf chkTime02.Checked Then
                CellX(sheet, 0, 0).Value = "작성일자"
                CellX(sheet, 1, 0).Value = "시간"
            ElseIf chkTime03.Checked Then
                CellX(sheet, 0, 0).Value = "작성일자"
            End If
            ' The footers for the writer's name and signature go in the last two rows as they
            ' stand after the removals.
            CellX(sheet, .RowCount - 2, 0).Value = "작성자 이름"
            CellX(sheet, .RowCount - 2, 0).VerticalAlignment = CellVerticalAlignment.Center
            CellX(sheet, .RowCount - 2, 0).HorizontalAlignment = CellHorizontalAlignment.Center

            CellX(sheet, .RowCount - 1, 0).Value = "작성자 서명"
            CellX(sheet, .RowCount - 1, 0).VerticalAlignment = CellVerticalAlignment.Center
            CellX(sheet, .RowCount - 1, 0).HorizontalAlignment = CellHorizontalAlignment.Center

            ' The label columns total 240 in every layout: 240, 2 × 120 or 3 × 80. A grandchild
            ' requires a child, so these three branches cover every tree.
            If iThirdCount = 0 And iSecondCount = 0 Then
                .Columns(0).Width = 240

            ElseIf iThirdCount = 0 And iSecondCount <> 0 Then
                .Columns(0).Width = 120
                .Columns(1).Width = 120

                ' Each header row's caption is merged across all the label columns. The arguments
                ' are row, column, row count and column count.
                .AddSpanCell(0, 0, 1, 2)

                ' Row 1 is a header only when the option isn't chkTime03, and row 2 only when the
                ' time-input row exists.
                If Not chkTime03.Checked Then .AddSpanCell(1, 0, 1, 2)
                If bTimeSet Then .AddSpanCell(2, 0, 1, 2)

                ' The footer captions are merged across the label columns in the same way.
                .AddSpanCell(.RowCount - 1, 0, 1, 2)
                .AddSpanCell(.RowCount - 2, 0, 1, 2)

                AddSpanCellRow(0, DateOffset)
                AddSpanCellCol(1, DateOffset)
            ElseIf iThirdCount <> 0 And iSecondCount <> 0 Then
                .Columns(0).Width = 80
                .Columns(1).Width = 80
                .Columns(2).Width = 80

                .AddSpanCell(0, 0, 1, 3)

                If Not chkTime03.Checked Then .AddSpanCell(1, 0, 1, 3)
                If bTimeSet Then .AddSpanCell(2, 0, 1, 3)

                .AddSpanCell(.RowCount - 1, 0, 1, 3)
                .AddSpanCell(.RowCount - 2, 0, 1, 3)

                AddSpanCellRow(0, DateOffset)
                AddSpanCellRow(1, DateOffset)
                AddSpanCellCol(2, DateOffset)
            End If

            ' Each row gets a fresh word-wrapping text type as its default and is then sized to
            ' its content.
            For i = 0 To .RowCount - 1
                Dim txtXalinS As New TextCellType
                .Rows(i).CellType = txtXalinS
                txtXalinS.WordWrap = True
                .Rows(i).Height = .GetPreferredRowHeight(i)
            Next
            ' Row 0 is then fixed at a height of 40 with a bold 11-point font. This replaces the
            ' content-based height it just received.
            .Rows(0).Height = 40
            .Rows(0).Font = New Font("굴림", 11, FontStyle.Bold)
            .RowHeaderVisible = False

        End With
    End Sub

End Class
