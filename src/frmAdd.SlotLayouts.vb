' Builds the columns and per-row cell editors on the first sheet of the form's Spread grid, in two
' layouts. Tg3Sets makes one entry column followed by Period locked history columns. Tg2Sets makes
' a block of time-slot columns that repeats as Period locked history blocks, and it calls
' Tg2SetOption first to size the sheet and merge the row-0 header over each block. Both walk a
' DataTable in which each row describes one grid row through mff_celltype, mff_chkexcept and
' mff_combolist, placing rows downward from Srow. Row 0 at Scol gets the date picker value, and
' row 1 gets checkbox cells that mark editable columns apart from saved ones.
Imports FarPoint.Win.Spread
Imports cspModComSpread

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out one entry column at Scol, a 5-wide spacer at Scol+1 and Period locked history
    ''' columns after it. For example, Scol=2 and Period=3 give 7 columns: entry at 2, spacer at 3
    ''' and history at 4 to 6.
    ''' </summary>
    Private Sub Tg3Sets(Scol As Integer, Srow As Integer, Period As Integer, dT As DataTable, MM As modCommonForm.MffModel)

        ' The check types and the text type are each one instance shared by every cell that uses
        ' them. Data-row combos get a new instance per row, because each row's item list differs.
        Dim ChkSaveCell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkReadOnlySaveCell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSaved2Cell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim txtCell As New FarPoint.Win.Spread.CellType.TextCellType
        Dim mskCell As New FarPoint.Win.Spread.CellType.MaskCellType
        Dim cmbCell As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim r As Integer = Srow
        With Spread.Sheets(0)

            ' In effect ColumnCount = Scol + 2 + Period. A Scol outside 1 to 3 leaves the current
            ' column count unchanged.
            Select Case Scol
                Case 1
                    .ColumnCount = 3 + Period
                Case 2
                    .ColumnCount = 4 + Period
                Case 3
                    .ColumnCount = 5 + Period
            End Select

            CellX(Spread.Sheets(0), 0, Scol).Value = dtpWrYmd.Value.ToString("yyyy-MM-dd")

            ' Only when TypeSebucode is "Y" does row 2 at Scol get an editor, chosen from the
            ' first data row's mff_etc1. This path reads Rows(0), so dT needs at least one row
            ' here.
            If MM.TypeSebucode = "Y" Then

                If dT.Rows(0)("mff_etc1") <> "" Then

                    CellX(Spread.Sheets(0), 2, Scol).CellType = cmbCell
                    ' Splits on a comma followed by a space, so "A, B, C" gives three items. Each
                    ' pass of the loop assigns the whole array, so Items ends up holding every
                    ' piece.
                    Dim an() As String = Split(dT.Rows(0)("mff_etc1"), ", ")

                    For k = 0 To an.Count - 1

                        cmbCell.Items = an.ToArray

                    Next
                Else
                    ' With no mff_etc1 list, the cell takes a four-digit mask split by a colon and
                    ' is tagged "Time".
                    mskCell.Mask = "##:##"
                    CellX(Spread.Sheets(0), 2, Scol).CellType = mskCell
                    CellX(Spread.Sheets(0), 2, Scol).Tag = "Time"

                End If

            End If

            ' Centring is set on whole columns, so it also covers the cells typed in the loop
            ' below.
            For Col = 0 To .ColumnCount - 1
                .Columns(Col).VerticalAlignment = CellVerticalAlignment.Center
                .Columns(Col).HorizontalAlignment = CellHorizontalAlignment.Center
            Next

            ' Each DataRow maps to sheet row r, beginning at Srow and moving down one row per data
            ' row.
            For Each dr As DataRow In dT.Rows
                ' MM's fields are overwritten for every data row and are read by the Select Case
                ' blocks below. After the loop they hold the last row's values.
                MM.CellType = dr("mff_celltype")
                MM.ChkExcept = dr("mff_chkexcept")
                MM.ComboList = dr("mff_combolist")

                For Col As Integer = Scol To .ColumnCount - 1

                    If Col = Scol Then
                        Spread.Sheets(0).Columns(Scol).Width = 200
                        ' Row 1 of the entry column gets the same read-only check type and the
                        ' "chkR" tag on every data row. If dT has no rows, it is never set.
                        CellX(Spread.Sheets(0), 1, Scol).CellType = ChkReadOnlySaveCell
                        CellX(Spread.Sheets(0), 1, Scol).Tag = "chkR"
                        Select Case MM.CellType

                            Case "chk"
                                ' The tag stores the exclusion flag, and any value other than "Y"
                                ' is stored as "N".
                                If MM.ChkExcept = "Y" Then
                                    CellX(Spread.Sheets(0), r, Col).Tag = "Y"
                                Else
                                    CellX(Spread.Sheets(0), r, Col).Tag = "N"
                                End If
                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell

                            Case "txt"
                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                            Case "cmb"
                                ' A fresh combo type per row keeps one row's item list from
                                ' replacing another's.
                                Dim cdmC As New FarPoint.Win.Spread.CellType.ComboBoxCellType
                                ' Because of the null-conditional, a Nothing from ComboListSet
                                ' sets Items to Nothing instead of throwing.
                                cdmC.Items = ComboListSet(MM.ComboList)?.ToArray
                                CellX(Spread.Sheets(0), r, Col).CellType = cdmC
                        End Select
                    ElseIf Col = Scol + 1 Then
                        Spread.Sheets(0).Columns(Scol + 1).Width = 5
                    ElseIf Col > Scol + 1 Then
                        Spread.Sheets(0).Columns(Col).Width = 100
                        ' History columns are locked. Row 1 there uses the saved-check type, and a
                        ' "cmb" row is shown as a plain text cell rather than a combo.
                        Spread.Sheets(0).Columns(Col).Locked = True
                        CellX(Spread.Sheets(0), 1, Col).CellType = ChkSaved2Cell
                        Select Case MM.CellType

                            Case "chk"
                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                            Case "txt"
                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                            Case "cmb"
                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell

                        End Select

                    End If

                Next
                r = r + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sets the column count for a time-slot layout and merges row 0 over each block of colCount
    ''' columns. It reads the form's own Scol member, not any argument, so the spans match Tg2Sets
    ''' only when that member equals the Scol passed there.
    ''' </summary>
    Private Sub Tg2SetOption(colCount As Integer, Period As Integer)
        Dim k As Integer = 1

        With Spread.Sheets(0)
            ' Each block is colCount columns plus a spacer. For example, Scol=1, colCount=24 and
            ' Period=2 give 1+24+25*2 = 75 columns.
            .ColumnCount = Scol + colCount + (colCount + 1) * Period
            ' The three start formulas all reduce to Scol + (k-1)*(colCount+1). With Scol=1 and
            ' colCount=24, blocks start at 1, 26 and 51, so they span 1-24, 26-49 and 51-74, with
            ' spacers at 25 and 50.
            For k = 1 To Period + 1

                If Scol = 1 Then
                    .AddSpanCell(0, Scol * k + ((k - 1) * colCount), 1, CInt(colCount))
                ElseIf Scol = 2 Then
                    .AddSpanCell(0, Scol * k + ((k - 1) * (colCount - 1)), 1, CInt(colCount))
                ElseIf Scol = 3 Then
                    .AddSpanCell(0, Scol * k + ((k - 1) * (colCount - 2)), 1, CInt(colCount))
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Lays out the current block of time-slot columns from Scol to LastCol, a spacer at Ecol, and
    ''' locked history blocks after it. Ecol is a String that is compared as a number.
    ''' </summary>
    Private Sub Tg2Sets(Scol As Integer, Srow As Integer, Period As Integer, TimeGubun As String,
                        Ecol As String, dT As DataTable, MM As modCommonForm.MffModel)

        Dim ChkSaveCell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckCellType()
        Dim ChkReadOnlySaveCell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetCheckSaveCellType()
        Dim ChkSaved2Cell As FarPoint.Win.Spread.CellType.CheckBoxCellType = GetChkSavedCellType2()
        Dim txtCell As New FarPoint.Win.Spread.CellType.TextCellType
        Dim cmbCell As FarPoint.Win.Spread.CellType.ComboBoxCellType

        Dim r As Integer = Srow

        Dim LastCol As Integer
        Dim EndCol As Integer = Ecol + 1
        Dim sp, sp2 As Integer

        With Spread.Sheets(0)
            ' Each TimeGubun sets colCount to 24 divided by its value (1→24, 2→12, 3→8, 4→6, 6→4,
            ' 8→3). LastCol is Scol+colCount-1, sp is the current-block column width, and sp2 =
            ' colCount+1 is the stride from one block to the next. Any other TimeGubun leaves all
            ' of these at zero and skips Tg2SetOption.
            Select Case TimeGubun
                Case "1"
                    LastCol = 24 + (Scol - 1)
                    sp = 37
                    sp2 = 25
                    Tg2SetOption(24, Period)
                Case "2"
                    LastCol = 12 + (Scol - 1)
                    sp = 48
                    sp2 = 13
                    Tg2SetOption(12, Period)
                Case "3"
                    LastCol = 8 + (Scol - 1)
                    sp = 52
                    sp2 = 9
                    Tg2SetOption(8, Period)
                Case "4"
                    LastCol = 6 + (Scol - 1)
                    sp = 55
                    sp2 = 7
                    Tg2SetOption(6, Period)
                Case "6"
                    LastCol = 4 + (Scol - 1)
                    sp = 60
                    sp2 = 5
                    Tg2SetOption(4, Period)
                Case "8"
                    LastCol = 3 + (Scol - 1)
                    sp = 60
                    sp2 = 4
                    Tg2SetOption(3, Period)
            End Select

            ' Row 0 at Scol holds the chosen date, formatted yyyy-MM-dd.
            CellX(Spread.Sheets(0), 0, Scol).Value = dtpWrYmd.Value.ToString("yyyy-MM-dd")

            'set time text
            For c As Integer = Scol To LastCol
                Spread.Sheets(0).Columns(c).Width = sp
                If c = Scol Then
                    ' Header labels sit in the row above Srow. The first adds TimeGubun to what
                    ' that cell already holds, and each later one adds TimeGubun to its left
                    ' neighbour. For example, with TimeGubun "2" and a first cell of 0, the labels
                    ' run 02, 04, … up to 24.
                    CellX(Spread.Sheets(0), Srow - 1, c).Value = Format(Val(CellX(Spread.Sheets(0), Srow - 1, c).Value) + TimeGubun, "00")
                Else
                    CellX(Spread.Sheets(0), Srow - 1, c).Value = Format(Val(CellX(Spread.Sheets(0), Srow - 1, c - 1).Value) + TimeGubun, "00")
                End If
            Next

            For Each dr As DataRow In dT.Rows
                MM.CellType = dr("mff_celltype")
                MM.ChkExcept = dr("mff_chkexcept")
                MM.ComboList = dr("mff_combolist")

                ' The column loop runs over every column from Scol to the end, current block and
                ' history alike.
                For Col As Integer = Scol To Spread.Sheets(0).ColumnCount - 1

                    'timegubun 이하
                    If Col < Ecol Then
                        ' Row 1 is the read-only check type tagged "chkR" in the current block.
                        ' From Ecol onward it is the saved-check type, spacer included.
                        CellX(Spread.Sheets(0), 1, Col).CellType = ChkReadOnlySaveCell
                        CellX(Spread.Sheets(0), 1, Col).Tag = "chkR"
                    Else
                        CellX(Spread.Sheets(0), 1, Col).CellType = ChkSaved2Cell
                    End If

                    If Col = Ecol Then
                        Spread.Sheets(0).Columns(Col).Width = 5
                    End If

                    ' Everything past the spacer is a history block: locked, with combos shown as
                    ' text cells.
                    If Col >= Ecol + 1 Then
                        Spread.Sheets(0).Columns(Col).Locked = True

                        ' Across the three Scol cases, the spacer is the column where Col Mod sp2
                        ' = Scol-1 and a block starts where Col Mod sp2 = Scol. For Scol=1 and
                        ' sp2=25, that puts spacers at 50 and block starts at 26 and 51.
                        Select Case Scol
                            Case 1
                                If Col Mod sp2 = 0 Then
                                    Spread.Sheets(0).Columns(Col).Width = 5
                                ElseIf Col Mod sp2 = 1 Then

                                    ' A block's first label in row 2 is advanced, and its width
                                    ' set, only on the first data row. This keeps later data rows
                                    ' from adding TimeGubun to it again.
                                    If r = Srow Then
                                        CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col).Value) + TimeGubun, "00")
                                        If TimeGubun = 1 Then
                                            Spread.Sheets(0).Columns(Col).Width = 37
                                        Else
                                            Spread.Sheets(0).Columns(Col).Width = 42
                                        End If
                                    End If

                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                        Case "txt"
                                            CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                        Case "cmb"
                                            CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                    End Select
                                ElseIf Col > LastCol Then
                                    ' The other history labels are rebuilt from the column to
                                    ' their left on every data row. This gives the same result
                                    ' each time, because the block's start label changes only
                                    ' once. Width is 37 when TimeGubun is 1 and 42 otherwise.
                                    CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col - 1).Value) + TimeGubun, "00")
                                    If TimeGubun = 1 Then
                                        Spread.Sheets(0).Columns(Col).Width = 37
                                    Else
                                        Spread.Sheets(0).Columns(Col).Width = 42
                                    End If

                                    Select Case MM.CellType
                                        Case "chk"
                                            CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                        Case "txt"
                                            CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                        Case "cmb"
                                            CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                    End Select
                                End If

                            ' Same logic as the Scol=1 case with residues moved by one: spacer at
                            ' Mod 1 and block start at Mod 2. Here the follow-on labels are also
                            ' limited to the first data row.
                            Case 2
                                If Col Mod sp2 = 1 Then
                                    Spread.Sheets(0).Columns(Col).Width = 5
                                Else

                                    If Col Mod sp2 = 2 Then
                                        If r = Srow Then
                                            CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col).Value) + TimeGubun, "00")
                                            If TimeGubun = 1 Then
                                                Spread.Sheets(0).Columns(Col).Width = 37
                                            Else
                                                Spread.Sheets(0).Columns(Col).Width = 42
                                            End If
                                        End If

                                        Select Case MM.CellType
                                            Case "chk"
                                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                            Case "txt"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                            Case "cmb"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                        End Select

                                    ElseIf Col > LastCol Then
                                        If r = Srow Then
                                            CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col - 1).Value) + TimeGubun, "00")
                                            If TimeGubun = 1 Then
                                                Spread.Sheets(0).Columns(Col).Width = 37
                                            Else
                                                Spread.Sheets(0).Columns(Col).Width = 42
                                            End If
                                        End If

                                        Select Case MM.CellType
                                            Case "chk"
                                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                            Case "txt"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                            Case "cmb"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                        End Select
                                    End If

                                End If
                            ' Same logic again with residues moved by two: spacer at Mod 2 and
                            ' block start at Mod 3.
                            Case 3
                                If Col Mod sp2 = 2 Then
                                    Spread.Sheets(0).Columns(Col).Width = 5
                                Else

                                    If Col Mod sp2 = 3 Then

                                        If r = Srow Then
                                            CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col).Value) + TimeGubun, "00")
                                            If TimeGubun = 1 Then
                                                Spread.Sheets(0).Columns(Col).Width = 37
                                            Else
                                                Spread.Sheets(0).Columns(Col).Width = 42
                                            End If
                                        End If

                                        Select Case MM.CellType
                                            Case "chk"
                                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                            Case "txt"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                            Case "cmb"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell

                                        End Select

                                    ElseIf Col > LastCol Then

                                        If r = Srow Then
                                            CellX(Spread.Sheets(0), 2, Col).Value = Format(Val(CellX(Spread.Sheets(0), 2, Col - 1).Value) + TimeGubun, "00")
                                            If TimeGubun = 1 Then
                                                Spread.Sheets(0).Columns(Col).Width = 37
                                            Else
                                                Spread.Sheets(0).Columns(Col).Width = 42
                                            End If
                                        End If

                                        Select Case MM.CellType
                                            Case "chk"
                                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell
                                            Case "txt"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                                            Case "cmb"
                                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell

                                        End Select
                                    End If
                                End If

                        End Select
                    End If

                    'timegubun 이하
                    If Col < Ecol Then
                        ' Editable current-block cells get the full editor. A "chk" row also
                        ' stores the "Y"/"N" exclusion tag, and a "cmb" row gets its own combo
                        ' whose items come from ComboListSet.
                        Select Case MM.CellType

                            Case "chk"
                                If MM.ChkExcept = "Y" Then
                                    CellX(Spread.Sheets(0), r, Col).Tag = "Y"
                                Else
                                    CellX(Spread.Sheets(0), r, Col).Tag = "N"
                                End If
                                CellX(Spread.Sheets(0), r, Col).CellType = ChkSaveCell

                            Case "txt"
                                CellX(Spread.Sheets(0), r, Col).CellType = txtCell
                            Case "cmb"
                                ' A new combo instance per data row keeps one row's item list
                                ' separate from another's.
                                cmbCell = New FarPoint.Win.Spread.CellType.ComboBoxCellType
                                cmbCell.Items = ComboListSet(MM.ComboList)?.ToArray
                                CellX(Spread.Sheets(0), r, Col).CellType = cmbCell
                        End Select

                    End If
                Next

                r = r + 1
            Next
        End With

        ' Centring is applied after Tg2SetOption has changed the column count, so it covers every
        ' column, including spacers.
        For Col = 0 To Spread.Sheets(0).ColumnCount - 1
            Spread.Sheets(0).Columns(Col).VerticalAlignment = CellVerticalAlignment.Center
            Spread.Sheets(0).Columns(Col).HorizontalAlignment = CellHorizontalAlignment.Center
        Next
    End Sub


End Class
