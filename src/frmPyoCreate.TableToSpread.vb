' Builds the layout of sheet 0 of SpreadSheet from the node element definitions of the table
' picked in cmbPsSearch. The selected entry is parsed into a sheet kind (D, T or O), which fixes
' the number of header rows, the data column count and which of Tg1Set, Tg2Set or Tg3Set lays out
' the columns. Element rows from clsNodeController.Query are flattened into "code; name; color"
' strings plus cell type codes. A shared cursor k then walks those strings so each sheet row takes
' a chain of up to three nested labels, with cells typed as text or combo. Afterwards body rows
' left without a label are removed, label columns are spanned and sized to a 240-wide total, and
' the writer name and signature footer rows are filled.
Imports GrapeCity.Spreadsheet
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports System.Linq
Imports System.Data.SqlClient

Partial Public Class frmPyoCreate
    Inherits Form

#Region "Table Settings"
    ''' <summary>
    ''' Rebuilds sheet 0 on each call: it clears rows, then sizes, fills, prunes, spans and formats
    ''' the sheet in that order. TxtName and CellType are parallel arrays in element order. j fills
    ''' them and k later consumes them in the same order, so both must stay aligned.
    ''' </summary>
    Private Sub TableToSpread()
        Dim k As Integer
        Dim tblcol As Integer
        Dim TxtName() As String
        Dim CellType() As String
        Dim chkGu As Boolean
        Dim label1 As Boolean

        ' tableName(1) is both the query key and, split on "/", the source of the sheet kind in
        ' element 1 and a sub-option in element 2. For example, a key "X/D/Y" gives kind D with
        ' the time row.
        Dim tableName() As String = Split(cmbPsSearch.SelectedItem, " - ")
        Dim subTableName() As String = Split(tableName(1), "/")
        Dim rowcount As Integer
        Dim elemHeight As Integer
        Dim timeset As Boolean = False
        Dim timecol As Integer
        Dim tblGu As DataTable

        '시트 행의 개수와 elemheight 설정 
        If subTableName(1) = "D" Then
            If subTableName(2) = "Y" Then
                rowcount = 5
                elemHeight = 3
                timeset = True
            Else
                rowcount = 4
                elemHeight = 2
            End If
        ElseIf subTableName(1) = "T" Then
            rowcount = 4
            elemHeight = 2
        ElseIf subTableName(1) = "O" Then
            rowcount = 3
            elemHeight = 1
        End If
        ' Each element matched by the H filter on mff_gubun adds one body row. For example, D with
        ' Y and 6 such elements gives 5 + 6 = 11 rows.
        tblGu = clsNodeController.Query.GetNodeElementData(tableName(1), " AND substring(mff_gubun, 2) = 'H' ")
        rowcount = rowcount + tblGu.Rows.Count
        With SpreadSheet.Sheets(0)
            ' Setting RowCount to 0 first discards rows left from an earlier selection before the
            ' new count is applied.
            .RowCount = 0
            .RowCount = rowcount
        End With
        Dim tbl As DataTable
        Dim i As Integer = 0
        Dim j As Integer = 0 '입력 위치

        ' Every element, not only the H ones, becomes a label entry. Several entries can share one
        ' sheet row, so the H count only sets the row budget and unused rows are pruned later.
        tbl = clsNodeController.Query.GetNodeElementData(tableName(1), "")
        ' ReDim with upper bound Rows.Count leaves one slot past the last element, so the
        ' look-ahead after the final entry reads an unset slot instead of indexing past the array.
        ReDim Preserve TxtName(tbl.Rows.Count)
        ReDim Preserve CellType(tbl.Rows.Count)

        ' Combo choices come from the first H element's mff_combolist, separated by " / ". The
        ' same item list is shared by every combo cell on the sheet.
        Dim comboChar() As String = Split(tblGu.Rows(0)("mff_combolist"), " / ")

        For Each row As DataRow In tbl.Rows
            ' The most specific non-empty level wins: small code, else middle, else big. chkGu and
            ' label1 record whether any small or middle level exists at all.
            If row("mff_smlcode") <> "" Then
                TxtName(j) = row("mff_smlcode") & "; " & row("mff_smlname") & "; " & row("mff_backcolor")
                chkGu = True
            ElseIf row("mff_midcode") <> "" Then
                TxtName(j) = row("mff_midcode") & "; " & row("mff_midname") & "; " & row("mff_backcolor")
                label1 = True
            Else
                TxtName(j) = row("mff_bigcode") & "; " & row("mff_bigname") & "; " & row("mff_backcolor")
            End If
            ' mff_celltype is later compared with "txt" and "cmb"; any other value leaves that
            ' row's data cells without a type from this method.
            CellType(j) = row("mff_celltype")
            j += 1
        Next

        ' tblcol is the number of label columns, 3, 2 or 1 by the deepest level present. timecol
        ' starts at the same value and later grows by the kind's number of combo columns.
        If chkGu = True Then
            tblcol = 3
            timecol = 3
        ElseIf label1 = True Then
            tblcol = 2
            timecol = 2
        Else
            tblcol = 1
            timecol = 1
        End If
        With SpreadSheet.Sheets(0)
            ' This provisional count is replaced below for D and O; the T branch sets no count
            ' itself and calls Tg2Set.
            .ColumnCount = tblcol + 1
        End With

        Dim chkboxCs As New CheckBoxCellType
        ' dateCs is one text cell type instance shared by all plain text cells.
        Dim dateCs As New TextCellType
        Dim comboCs As New ComboBoxCellType
        Dim dataDic As New List(Of String)
        For r As Integer = 0 To comboChar.Count() - 1
            dataDic.Add(comboChar(r))
        Next
        comboCs.Clear()
        comboCs.Items = dataDic.ToArray
        Dim colWidth As String = ""
        Dim n As Integer = 0

        ' The first code containing C sets "80" and stops the scan. A code containing B sets
        ' "120", but scanning goes on in case a C follows. With neither, colWidth stays empty and
        ' the one-column layout is used. The values match the label widths set at the end: 3 x 80
        ' = 2 x 120 = 240.
        For Each txtItem As String In TxtName
            Dim data() As String = Split(TxtName(n), "; ")
            If data(0).Contains("C") Then
                colWidth = "80"
                Exit For
            ElseIf data(0).Contains("B") Then
                colWidth = "120"
            End If
            n += 1
        Next

        ' D sheets have 31 columns after the labels, giving 34, 33 or 32 in total. Tg1Set receives
        ' the label count and whether the time row exists.
        If subTableName(1) = "D" Then
            If colWidth = "80" Then
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 34

                    Tg1Set(3, timeset)
                End With
            ElseIf colWidth = "120" Then
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 33
                    Tg1Set(2, timeset)
                End With
            Else
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 32
                    Tg1Set(1, timeset)
                End With
            End If
            ' For D, combo cells reach 3 columns past the label count. For example, two label
            ' columns give timecol 2 + 3 = 5.
            timecol += 3
        ElseIf subTableName(1) = "T" Then
            ' For T, the second sub-option is an hour step, and timecol grows by 24 divided by it.
            ' For example, "3" adds 8; a step other than the six listed adds nothing.
            Dim timeSheet As String = subTableName(2)
            If colWidth = "80" Then
                Tg2Set(3, timeSheet)
            ElseIf colWidth = "120" Then
                Tg2Set(2, timeSheet)
            Else
                Tg2Set(1, timeSheet)
            End If


            Select Case timeSheet
                Case "1"
                    timecol += 24
                Case "2"
                    timecol += 12
                Case "3"
                    timecol += 8
                Case "4"
                    timecol += 6
                Case "6"
                    timecol += 4
                Case "8"
                    timecol += 3
            End Select
        ElseIf subTableName(1) = "O" Then
            ' O sheets have 9 columns after the labels and one extra combo column.
            If colWidth = "80" Then
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 12
                    Tg3Set(3)
                End With
            ElseIf colWidth = "120" Then
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 11
                    Tg3Set(2)
                End With
            Else
                With SpreadSheet.Sheets(0)
                    .ColumnCount = 10
                    Tg3Set(1)
                End With

            End If
            timecol += 1
        End If
        ' Single pass over all rows. Header rows are only centered, body rows consume entries
        ' through the shared cursor k, and the RowCount - 3 check leaves the last two rows
        ' untouched.
        For i = 0 To SpreadSheet.Sheets(0).RowCount - 1
            If i < elemHeight Then
                CellX(SpreadSheet.Sheets(0), i, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                CellX(SpreadSheet.Sheets(0), i, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            Else
                ' The code part has one, two or three "/"-separated parts, and that fixes its
                ' column: one part goes to column 0, two to column 1, three to column 2.
                Dim y() As String = SplitEntry(TxtName(k), "; ")
                Dim x() As String = Split(y(0), "/")

                If i <= SpreadSheet.Sheets(0).RowCount - 3 Then
                    ' When the code is empty, k does not move, so every later body row reads the
                    ' same entry and stays blank until pruning.
                    If Not y(0) = "" Then
                        If x.Count = 1 Then
                            CellX(SpreadSheet.Sheets(0), i, 0).Value = y(1)
                            ' A color string of "0,0,0" is treated as no color and leaves the
                            ' default background.
                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 0).BackColor = ColorFromArgb_Str(y(2))
                            ' For a txt entry, every column right of the label becomes a text
                            ' cell. For cmb, columns up to timecol become combo cells and the rest
                            ' text cells.
                            If CellType(k) = "txt" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                For c As Integer = 1 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                    If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 0).BackColor = ColorFromArgb_Str(y(2))
                                Next
                            ElseIf CellType(k) = "cmb" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                For c As Integer = 1 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    ' Worked case: T with step "2" and three label columns gives
                                    ' timecol 3 + 12 = 15, so columns 1 to 15 get the combo list
                                    ' and column 16 onward gets plain text.
                                    If c <= timecol Then
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 0).BackColor = ColorFromArgb_Str(y(2))
                                    Else
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 0).BackColor = ColorFromArgb_Str(y(2))
                                    End If
                                Next
                            End If
                            ' After a level-1 label, the cursor looks ahead. A following two-part
                            ' code goes into column 1 of the same row, and a three-part code after
                            ' that into column 2, so a big/middle/small chain shares one row.
                            k += 1

                            y = SplitEntry(TxtName(k), "; ")
                            x = Split(y(0), "/")
                            If x.Count = 2 Then
                                CellX(SpreadSheet.Sheets(0), i, 1).Value = y(1)
                                If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                If CellType(k) = "txt" Then
                                    SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                    For c As Integer = 2 To SpreadSheet.Sheets(0).ColumnCount - 1
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                    Next
                                ElseIf CellType(k) = "cmb" Then
                                    SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                    For c As Integer = 2 To SpreadSheet.Sheets(0).ColumnCount - 1
                                        If c <= timecol Then
                                            CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                        Else
                                            CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                        End If
                                    Next
                                End If
                                k += 1
                                y = Split(TxtName(k), "; ")
                                x = Split(y(0), "/")
                                ' If the next entry is not one level deeper, it is left for the
                                ' next sheet row, where it starts in its own column.
                                If x.Count = 3 Then
                                    y = SplitEntry(TxtName(k), "; ")
                                    CellX(SpreadSheet.Sheets(0), i, 2).Value = y(1)
                                    If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                    If CellType(k) = "txt" Then
                                        SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                        For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                            CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                        Next
                                    ElseIf CellType(k) = "cmb" Then
                                        SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                        For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                            If c <= timecol Then
                                                CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                                If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                            Else
                                                CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                                If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                            End If
                                        Next
                                    End If
                                    k += 1
                                End If
                            End If
                        ElseIf x.Count = 2 Then
                            CellX(SpreadSheet.Sheets(0), i, 1).Value = y(1)
                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                            If CellType(k) = "txt" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                For c As Integer = 2 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                    If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                Next
                            ElseIf CellType(k) = "cmb" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                For c As Integer = 2 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    If c <= timecol Then
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                    Else
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 1).BackColor = ColorFromArgb_Str(y(2))
                                    End If
                                Next
                            End If
                            k += 1

                            y = Split(TxtName(k), "; ")
                            x = Split(y(0), "/")
                            If x.Count = 3 Then
                                y = SplitEntry(TxtName(k), "; ")
                                CellX(SpreadSheet.Sheets(0), i, 2).Value = y(1)
                                If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                If CellType(k) = "txt" Then
                                    SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                    For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                    Next
                                ElseIf CellType(k) = "cmb" Then
                                    SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                    For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                        If c <= timecol Then
                                            CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                        Else
                                            CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                        End If
                                    Next
                                End If
                                k += 1
                            End If
                        ElseIf x.Count = 3 Then
                            y = SplitEntry(TxtName(k), "; ")
                            CellX(SpreadSheet.Sheets(0), i, 2).Value = y(1)
                            If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                            If CellType(k) = "txt" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = dateCs
                                For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                    If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                Next
                            ElseIf CellType(k) = "cmb" Then
                                SpreadSheet.Sheets(0).Rows(i).CellType = comboCs
                                For c As Integer = 3 To SpreadSheet.Sheets(0).ColumnCount - 1
                                    If c <= timecol Then
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = comboCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                    Else
                                        CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                                        If y(2) <> "0,0,0" Then CellX(SpreadSheet.Sheets(0), i, 2).BackColor = ColorFromArgb_Str(y(2))
                                    End If
                                Next
                            End If
                            k += 1
                        End If
                    End If
                End If
            End If
        Next
        ' Pruning pass: label cells become text cells, and body rows whose label columns are all
        ' empty are removed. VB evaluates the For limit once, so the live RowCount - 3 check is
        ' what stops the loop before the footer rows after rows have been removed.
        For i = elemHeight To SpreadSheet.Sheets(0).RowCount - 3
            If colWidth = "80" Then
                If i > SpreadSheet.Sheets(0).RowCount - 3 Then
                    Exit For
                Else
                    CellX(SpreadSheet.Sheets(0), i, 0).CellType = dateCs
                    CellX(SpreadSheet.Sheets(0), i, 1).CellType = dateCs
                    CellX(SpreadSheet.Sheets(0), i, 2).CellType = dateCs
                    If CellX(SpreadSheet.Sheets(0), i, 0).Value = "" And CellX(SpreadSheet.Sheets(0), i, 1).Value = "" And CellX(SpreadSheet.Sheets(0), i, 2).Value = "" Then

                        SpreadSheet.Sheets(0).RemoveRows(i, 1)
                        ' Stepping back re-examines the row that moved up into index i after the
                        ' removal.
                        i -= 1
                    End If
                End If
            ElseIf colWidth = "120" Then
                If i > SpreadSheet.Sheets(0).RowCount - 3 Then
                    Exit For
                Else
                    CellX(SpreadSheet.Sheets(0), i, 0).CellType = dateCs
                    CellX(SpreadSheet.Sheets(0), i, 1).CellType = dateCs
                    If CellX(SpreadSheet.Sheets(0), i, 0).Value = "" And CellX(SpreadSheet.Sheets(0), i, 1).Value = "" Then
                        SpreadSheet.Sheets(0).RemoveRows(i, 1)
                        i -= 1
                    End If
                End If
            Else
                If i > SpreadSheet.Sheets(0).RowCount - 3 Then
                    Exit For
                Else
                    CellX(SpreadSheet.Sheets(0), i, 0).CellType = dateCs
                    If CellX(SpreadSheet.Sheets(0), i, 0).Value = "" Then
                        SpreadSheet.Sheets(0).RemoveRows(i, 1)
                        i -= 1
                    End If
                End If
            End If
        Next
        ' Any column narrowed to width 5 is made plain text in every body row, replacing a combo
        ' type given above.
        For i = elemHeight To SpreadSheet.Sheets(0).RowCount - 3
            For c As Integer = 0 To SpreadSheet.Sheets(0).ColumnCount - 1
                If SpreadSheet.Sheets(0).Columns(c).Width = 5 Then
                    CellX(SpreadSheet.Sheets(0), i, c).CellType = dateCs
                End If

            Next
        Next

        ' Header labels: the date row is row 0 for every kind, followed by the time-input and
        ' same-day rows for D, or the time row for T. The rows used match elemHeight set at the
        ' start.
        If subTableName(1) = "D" Then
            CellX(SpreadSheet.Sheets(0), 0, 0).Value = "작성일자"
            If subTableName(2) = "Y" Then
                CellX(SpreadSheet.Sheets(0), 1, 0).Value = "시간입력"
                CellX(SpreadSheet.Sheets(0), 2, 0).Value = "당일구분"
            Else
                CellX(SpreadSheet.Sheets(0), 1, 0).Value = "당일구분"
            End If
        ElseIf subTableName(1) = "T" Then
            CellX(SpreadSheet.Sheets(0), 0, 0).Value = "작성일자"
            CellX(SpreadSheet.Sheets(0), 1, 0).Value = "시간"
        ElseIf subTableName(1) = "O" Then
            CellX(SpreadSheet.Sheets(0), 0, 0).Value = "작성일자" '작성일자
        End If
        ' Footer rows are addressed from the end, so they land correctly after pruning has shrunk
        ' the sheet.
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 2, 0).Value = "작성자 이름"
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 1, 0).Value = "작성자 서명"
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellX(SpreadSheet.Sheets(0), SpreadSheet.Sheets(0).RowCount - 1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

        ' Label columns share 240 width units in total. With more than one label column, header
        ' and footer rows are spanned across all of them.
        Select Case tblcol
            Case 1
                SpreadSheet.Sheets(0).Columns(0).Width = 240
            Case 2
                SpreadSheet.Sheets(0).Columns(0).Width = 120
                SpreadSheet.Sheets(0).Columns(1).Width = 120
                With SpreadSheet.Sheets(0)
                    .AddSpanCell(0, 0, 1, 2)
                    ' O sheets have only one header row, so row 1 is a body row there and is not
                    ' spanned.
                    If Not subTableName(1) = "O" Then
                        .AddSpanCell(1, 0, 1, 2)
                    End If
                    ' The third header row exists only for D with Y.
                    If timeset = True Then
                        .AddSpanCell(2, 0, 1, 2)
                    End If
                    .AddSpanCell(.RowCount - 1, 0, 1, 2)
                    .AddSpanCell(.RowCount - 2, 0, 1, 2)
                End With
                ' AddSpanCellRow and AddSpanCellCol receive a label column and elemHeight, the
                ' index of the first body row.
                AddSpanCellRow(0, elemHeight)
                AddSpanCellCol(1, elemHeight)
            Case 3
                SpreadSheet.Sheets(0).Columns(0).Width = 80
                SpreadSheet.Sheets(0).Columns(1).Width = 80
                SpreadSheet.Sheets(0).Columns(2).Width = 80
                With SpreadSheet.Sheets(0)
                    .AddSpanCell(0, 0, 1, 3)
                    If Not subTableName(1) = "O" Then
                        .AddSpanCell(1, 0, 1, 3)
                    End If
                    If timeset = True Then
                        .AddSpanCell(2, 0, 1, 3)
                    End If
                    .AddSpanCell(.RowCount - 1, 0, 1, 3)
                    .AddSpanCell(.RowCount - 2, 0, 1, 3)
                End With
                AddSpanCellRow(0, elemHeight)
                AddSpanCellRow(1, elemHeight)
                AddSpanCellCol(2, elemHeight)
        End Select


        ' Each row gets its own word-wrapping text type, and its height is then fitted with
        ' GetPreferredRowHeight.
        For i = 0 To SpreadSheet.Sheets(0).RowCount - 1
            Dim tblcs As New TextCellType
            SpreadSheet.Sheets(0).Rows(i).CellType = tblcs
            tblcs.WordWrap = True
            SpreadSheet.Sheets(0).Rows(i).Height = SpreadSheet.Sheets(0).GetPreferredRowHeight(i)
        Next

        ' Row 0 is set after the fitting loop so its fixed height of 40 and bold 11-point font are
        ' not overwritten.
        SpreadSheet.Sheets(0).Rows(0).Height = 40
        SpreadSheet.Sheets(0).Rows(0).Font = New Font("굴림", 11, FontStyle.Bold)
        ' Row headers are hidden so the sheet starts at the first label column.
        SpreadSheet.Sheets(0).RowHeaderVisible = False
    End Sub
#End Region

End Class
