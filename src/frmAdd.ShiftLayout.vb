' Builds the shift-entry grid layout on the first sheet of Spread. Tg1Sets lays out repeated
' four-column blocks, each three D/E/N columns plus a narrow separator, one block per period. It
' makes one sheet row per record in the passed DataTable and picks each cell's type from that
' record's mff_celltype, with ComboListSet loading combo items from the mffcombo table. Tg3Set
' lays out a simpler grid: one wide check column, a separator and one locked check column per
' search period. Both write the dtpWrYmd date into row 0 and use row 1 for header check boxes.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports calviNo.modCommonForm
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the sheet from column Scol for Period repeated blocks. Example Scol=3, Period=2:
    ''' ColumnCount = 3+4+8 = 15, so columns 3-5 are the first D/E/N block, 6 is its separator, then
    ''' come 7-9/10 and 11-13/14. Record k of dT fills sheet row Srow+k. Srow must be at least 1
    ''' because labels go in row Srow-1. When chkTinput is True, dT needs at least one row because
    ''' row 0's mff_etc1 is read.
    ''' </summary>
    Private Sub Tg1Sets(ByVal Scol As Integer, ByVal Srow As Integer, ByVal Period As Integer, ByVal chkTinput As Boolean, ByVal dT As DataTable, ByVal MM As MffModel)
        ' The names here differ from Tg3Set's. chkR is the check-cell type for data cells, chkS is
        ' the save type for row 1 of the first block, and chkP is the saved type for the rest of
        ' row 1.
        Dim chkR As CheckBoxCellType = GetCheckCellType()
        Dim chkS As CheckBoxCellType = GetCheckSaveCellType()
        Dim chkP As CheckBoxCellType = GetChkSavedCellType2()
        Dim TextC As New TextCellType

        Dim maskC As New MaskCellType
        ' One combo instance and one mask instance are reused for every row-2 cell, so all those
        ' cells share the same item list or mask.
        Dim combo As New ComboBoxCellType

        Dim srow2 As Integer = Srow
        ' TimeScol is the first column after the first block and its separator; the loop that
        ' sizes and locks period columns starts here.
        Dim TimeScol As Integer = Scol + 4

        With Spread.Sheets(0)
            .ColumnCount = Scol + 4 + 4 * Period

            CellX(Spread.Sheets(0), 0, Scol).Value = dtpWrYmd.Value.ToString("yyyy-MM-dd")

            If chkTinput = True Then
                ' A non-empty mff_etc1 holds ", "-separated time choices shown as a combo.
                ' Otherwise row 2 takes HH:MM input tagged "Time". Only the first record decides
                ' this.
                If dT.Rows(0).Item("mff_etc1") <> "" Then

                    CellX(Spread.Sheets(0), 2, Scol).CellType = combo
                    Dim arr() As String = Split(dT.Rows(0).Item("mff_etc1"), ", ")
                    For i As Integer = 0 To arr.Count - 1
                        combo.Items = arr.ToArray
                    Next
                Else

                    maskC.Mask = "##:##"
                    CellX(Spread.Sheets(0), 2, Scol).CellType = maskC
                    CellX(Spread.Sheets(0), 2, Scol).Tag = "Time"
                End If
                ' With time input, row 2 holds the time, so the D/E/N labels move down to row 3.
                CellX(Spread.Sheets(0), 3, Scol).Value = "D"
                CellX(Spread.Sheets(0), 3, Scol + 1).Value = "E"
                CellX(Spread.Sheets(0), 3, Scol + 2).Value = "N"
            Else
                CellX(Spread.Sheets(0), 2, Scol).Value = "D"
                CellX(Spread.Sheets(0), 2, Scol + 1).Value = "E"
                CellX(Spread.Sheets(0), 2, Scol + 2).Value = "N"
            End If

            ' The date cell in row 0 spans the three D/E/N columns of the first block.
            .AddSpanCell(0, Scol, 1, 3)

            For Each row As DataRow In dT.Rows
                ' MM is overwritten for each record, so after the loop it holds the last record's
                ' values.
                MM.CellType = row.Item("mff_celltype")
                MM.ChkExcept = row.Item("mff_chkexcept")
                MM.ComboList = row.Item("mff_combolist")


                For i As Integer = Scol To .ColumnCount - 1
                    ' Row 1 of the first block's three columns gets the save check boxes tagged
                    ' "chkR"; every other column in row 1 gets chkP.
                    If i <= Scol + 2 Then
                        CellX(Spread.Sheets(0), 1, i).CellType = chkS
                        CellX(Spread.Sheets(0), 1, i).Tag = "chkR"
                    Else
                        CellX(Spread.Sheets(0), 1, i).CellType = chkP
                    End If

                    If chkTinput = True Then
                        If dT.Rows(0).Item("mff_etc1") <> "" Then

                            CellX(Spread.Sheets(0), 2, i).CellType = combo
                            Dim arr() As String = Split(dT.Rows(0).Item("mff_etc1"), ", ")
                            For j As Integer = 0 To arr.Count - 1
                                combo.Items = arr.ToArray
                            Next
                        Else

                            maskC.Mask = "##:##"
                            CellX(Spread.Sheets(0), 2, i).CellType = maskC
                            CellX(Spread.Sheets(0), 2, i).Tag = "Time"
                        End If
                    End If

                    .Columns(i).VerticalAlignment = CellVerticalAlignment.Center
                    .Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
                    ' These are the columns past the first block. Separators sit at Scol+3+4n, so
                    ' the test is i Mod 4 = 2 for Scol 3, 1 for Scol 2 and 0 for Scol 1 (e.g. Scol
                    ' 2 gives columns 5, 9, 13). A Scol outside 1-3 leaves these cells untouched.
                    If i > Scol + 3 Then
                        Select Case Scol
                            Case 3
                                If i Mod (Scol + 1) = 2 Then
                                    CellX(Spread.Sheets(0), srow2, i).CellType = Nothing
                                Else
                                    ' In repeated periods, "cmb" records get a text cell rather
                                    ' than a combo.
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = chkR
                                        Case "txt"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case "cmb"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case Else
                                    End Select
                                End If
                            Case 2
                                If i Mod (Scol + 2) = 1 Then
                                    CellX(Spread.Sheets(0), srow2, i).CellType = Nothing
                                Else
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = chkR
                                        Case "txt"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case "cmb"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case Else
                                    End Select
                                End If
                            Case 1
                                If i Mod (Scol + 3) = 0 Then
                                    CellX(Spread.Sheets(0), srow2, i).CellType = Nothing
                                Else
                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = chkR
                                        Case "txt"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case "cmb"
                                            CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                        Case Else
                                    End Select
                                End If
                        End Select
                    Else
                        If i = Scol + 3 Then
                            ' This is the narrow separator after the first block. Only the first
                            ' block gets per-cell combo items and the ChkExcept tag.
                            .Columns(Scol + 3).Width = 5
                        Else
                            Select Case MM.CellType
                                Case "chk"
                                    ' The tag records whether this check row is marked as excepted
                                    ' ("Y") or not ("N").
                                    If MM.ChkExcept = "Y" Then
                                        CellX(Spread.Sheets(0), srow2, i).Tag = "Y"
                                    Else
                                        CellX(Spread.Sheets(0), srow2, i).Tag = "N"
                                    End If
                                    CellX(Spread.Sheets(0), srow2, i).CellType = chkR
                                Case "txt"
                                    CellX(Spread.Sheets(0), srow2, i).CellType = TextC
                                Case "cmb"
                                    Dim comboType As New ComboBoxCellType
                                    ' ComboListSet returns Nothing when no list is stored, so the
                                    ' ?. leaves Items as Nothing instead of throwing.
                                    comboType.Items = ComboListSet(MM.ComboList)?.ToArray()
                                    CellX(Spread.Sheets(0), srow2, i).CellType = comboType
                                Case Else
                            End Select
                        End If
                    End If

                Next
                ' Moves to the next sheet row for the next record.
                srow2 = srow2 + 1
            Next

            ' Only period columns are sized and locked here; the first block (Scol to Scol+3)
            ' stays editable. Separators are blanked in row Srow only, using the same modulus rule
            ' as above.
            For i As Integer = TimeScol To .ColumnCount - 1
                If Scol = 3 Then
                    If i Mod (Scol + 1) = 2 Then
                        CellX(Spread.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                ElseIf Scol = 2 Then
                    If i Mod (Scol + 2) = 1 Then
                        CellX(Spread.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                ElseIf Scol = 1 Then
                    If i Mod (Scol + 3) = 0 Then
                        CellX(Spread.Sheets(0), Srow, i).Value = ""
                        .Columns(i).Width = 5
                    Else
                        .Columns(i).Width = 42
                    End If
                End If
                .Columns(i).Locked = True
            Next

            ' Writes D/E/N into row Srow-1 at the start of each block, including the first. The
            ' last k is Scol+4*Period, so k+2 stays below ColumnCount.
            For k As Integer = Scol To .ColumnCount - 1 Step 4
                CellX(Spread.Sheets(0), Srow - 1, k).Value = "D"
                CellX(Spread.Sheets(0), Srow - 1, k + 1).Value = "E"
                CellX(Spread.Sheets(0), Srow - 1, k + 2).Value = "N"
            Next

            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

            ' Scol is reused as a running block start. Each pass spans row 0 over the first three
            ' columns of the next block, e.g. columns 7 and 11 for Scol 3, Period 2.
            For p As Integer = 1 To Period
                Scol = Scol + 4
                .AddSpanCell(0, Scol, 1, 3)
            Next

        End With
    End Sub

    ''' <summary>
    ''' Looks up the stored combo items for key num in mffcombo, one item per matching row, in query
    ''' order. A num of Nothing is treated as an empty key, and the value is escaped before going
    ''' into the SQL text. When no row matches, it shows a message asking the user to save combo
    ''' values and returns Nothing.
    ''' </summary>
    Private Function ComboListSet(num As String) As List(Of String)

        Dim comboList As New List(Of String)

        Dim sqlText As String = $" SELECT mc_combolist FROM mffcombo WHERE mc_num = '{MySqlHelper.EscapeString(If(num, ""))}' "
        Dim dT As DataTable = My_SELECT(myCon, sqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each row As DataRow In dT.Rows
                comboList.Add(row.Item("mc_combolist"))
            Next
            Return comboList
        Else
            Msg("저장된 콤보값이 없습니다. 콤보박스를 저장해주세요", MessageBoxButtons.OK, 1, "")
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Column chkColumn is a wide check column, chkColumn+1 is a separator, and one locked column
    ''' per period follows. ColumnCount is chkColumn+2+SearchPeriod, e.g. chkColumn 2 with "5" gives
    ''' 9. An empty SearchPeriod gives 10, 11 or 12, which is seven period columns. A non-numeric
    ''' SearchPeriod makes CDbl throw, and a chkColumn outside 1-3 keeps the current count.
    ''' </summary>
    Private Sub Tg3Set(ByVal chkColumn As Integer, Optional SearchPeriod As String = "")

        Dim chkP As CheckBoxCellType = GetCheckCellType()
        Dim chkR As CheckBoxCellType = GetCheckSaveCellType()
        Dim chkS As CheckBoxCellType = GetChkSavedCellType2()

        With Spread.Sheets(0)
            CellX(Spread.Sheets(0), 0, chkColumn).Value = dtpWrYmd.Value.ToString("yyyy-MM-dd")
            .Columns(chkColumn).Width = 200
            CellX(Spread.Sheets(0), 1, chkColumn).CellType = chkR
            CellX(Spread.Sheets(0), 1, chkColumn).Tag = "chkR"

            Select Case chkColumn
                Case 1 ' Time
                    If SearchPeriod <> "" Then
                        .ColumnCount = CInt(3 + CDbl(SearchPeriod)) ' 4=Time+작업X+Period)
                    Else
                        .ColumnCount = 10
                    End If

                Case 2 ' Time
                    If SearchPeriod <> "" Then
                        .ColumnCount = CInt(4 + CDbl(SearchPeriod))
                    Else
                        .ColumnCount = 11
                    End If

                Case 3 ' Time
                    If SearchPeriod <> "" Then
                        .ColumnCount = CInt(5 + CDbl(SearchPeriod)) ' 4=Time+작업X+Period)
                    Else
                        .ColumnCount = 12
                    End If
            End Select

            ' 기존값 + 변환필요한 3 (시작, 끝나는지점, 포함되는 지점 -1)

            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(i).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

            ' Body rows run from 2 to RowCount-3, so the last two rows keep their own cell types.
            For i As Integer = 2 To .RowCount - 3
                CellX(Spread.Sheets(0), i, chkColumn).CellType = chkP
            Next i

            .Columns(chkColumn + 1).Width = 5

            For i As Integer = chkColumn + 2 To .ColumnCount - 1
                .Columns(i).Width = 100
                For j As Integer = 2 To .RowCount - 3
                    CellX(Spread.Sheets(0), j, i).CellType = chkP
                Next j
                .Columns(i).Locked = True
            Next i

            ' Row 1 of each period column shows a checked saved-style box.
            For i As Integer = chkColumn + 2 To .ColumnCount - 1
                CellX(Spread.Sheets(0), 1, i).CellType = chkS
                CellX(Spread.Sheets(0), 1, i).Value = True
            Next

        End With
    End Sub

End Class
