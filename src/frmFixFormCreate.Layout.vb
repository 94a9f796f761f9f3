' Builds the item layout of a fixed form in a FarPoint Spread sheet, where each row carries 대항목
' and 중항목 heading cells, a cell type and a font colour. The constructor makes sure the mffcombo
' and makefixform tables exist and fills the saved-form search combo. The buttons then add,
' delete, move and merge rows, and the "C" checkbox column marks the row each action applies to.
' Merging spans columns 2 and 3 vertically first, then spans cells sideways, then refits row
' heights. Saving either creates a new form or modifies the one chosen in cmbPsSearch, and then
' reinitialises the screen.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmFixFormCreate
   Inherits System.Windows.Forms.Form

   Public WithEvents btnCombSave As DevComponents.DotNetBar.ButtonX
   Public WithEvents btnTimeListReset As DevComponents.DotNetBar.ButtonX

   ''' <summary>
   ''' Cell type choices: index 0 is blank, and index 1 (the checkbox type) is the default written
   ''' into each new or reset row.
   ''' </summary>
   Public CellTypeList As New List(Of String)

   Public Sub New()

      ' 이 호출은 디자이너에 필요합니다.
      InitializeComponent()

      ' Runs after InitializeComponent because it reads spr and the combo controls that the
      ' designer creates.
      FirstSet()

      ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

   End Sub

   ''' <summary>
   ''' Returns the active sheet, while most handlers here read spr.Sheets(0) directly; SetUpDown and
   ''' both CellMove overloads go through this property, so they act on whichever sheet is active.
   ''' </summary>
   Public ReadOnly Property sv As SheetView
      Get
         Return spr.ActiveSheet
      End Get
   End Property

   Private Sub FirstSet()

      '스프레드 커서설정
      modComSpread.SpreadSetCursor(Me)

      ' Each table is created only when TableExist reports it missing, so opening the form again
      ' leaves existing data in place.
      If Not TableExist(myCon, "", WSREC.DBDir, "mffcombo", False) Then
         mffComboCreate(myCon)
      End If
      If Not TableExist(myCon, "", WSREC.DBDir, "makefixform", False) Then
         TableCreate(myCon, "", WSREC.DBDir, "makefixform")
      End If

      '체크박스, 텍스트박스, 콤보박스
      CellTypeList.Add("")
      CellTypeList.Add("체크박스")
      CellTypeList.Add("텍스트박스")
      CellTypeList.Add("콤보박스")

      ' Gives the starting row 0 the default checkbox cell type.
      modComSpread.CellX(spr.Sheets(0), 0, "셀타입").Value = CellTypeList(1)

      ComboSet_Form()
      cmbMCnumReset()

   End Sub


   '전체 양식 콤보박스에 불러오기
   Private Sub ComboSet_Form()
      ' Forms are ordered by the numeric part of mff_code after its first character, so a code
      ' ending in 10 sorts after one ending in 9 instead of before it.
      Dim dt As DataTable = clsFixFormController.Query.GetFormData("", "cast(mid(mff_code, 2) as signed) ")

      cmbPsSearch.Properties.Items.Clear()
      ' The leading blank item lets the user clear the choice, and btnSSave_Click treats a blank
      ' choice as a new form.
      cmbPsSearch.Properties.Items.Add("")
      For Each dr As DataRow In dt.Rows
         cmbPsSearch.Properties.Items.Add(dr("mff_name") & " / " & dr("mff_code"))
      Next
   End Sub

   '항목 추가
   Private Sub btnAdd_Click(sender As System.Object, e As EventArgs) Handles btnBigAdd.Click
      '행추가
      Dim sv As SheetView = spr.Sheets(0)
      Dim acRowIndex As Integer
      ' bool stays True when no row has its C box ticked; then the new row goes to the end,
      ' otherwise it is inserted directly below the first ticked row.
      Dim bool As Boolean = True
      For i As Integer = 0 To sv.RowCount - 1
         If modComSpread.CellX(sv, i, "C").Value = True Then
            acRowIndex = i
            bool = False
            Exit For
         End If
      Next

      If bool = True Then
         sv.RowCount += 1
         modComSpread.CellX(sv, sv.RowCount - 1, "셀타입").Value = CellTypeList(1)
         modComSpread.CellX(sv, sv.RowCount - 1, "폰트색").Value = System.Drawing.Color.Black
         sv.SetActiveCell(sv.RowCount - 1, sv.Columns("대항목").Index)
      Else
         sv.AddRows(acRowIndex + 1, 1)
         modComSpread.CellX(sv, acRowIndex + 1, "셀타입").Value = CellTypeList(1)
         modComSpread.CellX(sv, acRowIndex + 1, "폰트색").Value = System.Drawing.Color.Black
         sv.SetActiveCell(acRowIndex + 1, sv.Columns("대항목").Index)
      End If

   End Sub

   ' 클릭 시 한 줄 선택
   Private Sub spr_CellClick(sender As Object, e As CellClickEventArgs) Handles spr.CellClick
      Dim sv As SheetView = spr.Sheets(0)
      Dim rCnt As Integer
      For rCnt = 0 To sv.RowCount - 1
         ' The clicked row's own C cell is left alone and every other row is unticked, so add,
         ' delete and move find a single ticked row.
         If e.Row <> rCnt Then
            modComSpread.CellX(sv, rCnt, "C").Value = False
         End If
      Next
   End Sub


   '셀 합치기, 풀기
   Private Sub 셀합치기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 셀합치기ToolStripMenuItem.Click
      Dim sel As CellRange = spr.Sheets(0).GetSelection(0)
      Dim sheet As SheetView = spr.Sheets(0)
      ' Only the first selection is used, and any span already anchored at its top-left cell is
      ' removed first, so merging the same corner again replaces the old span with the new size.
      sheet.RemoveSpanCell(sel.Row, sel.Column)
      sheet.AddSpanCell(sel.Row, sel.Column, sel.RowCount, sel.ColumnCount)
   End Sub
   Private Sub 셀병합풀기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 셀병합풀기ToolStripMenuItem.Click
      Dim sel As CellRange = spr.Sheets(0).GetSelection(0)
      Dim sheet As SheetView = spr.Sheets(0)
      sheet.RemoveSpanCell(sel.Row, sel.Column)
   End Sub

   '항목 삭제
   Private Sub btnCellDel_Click(sender As Object, e As EventArgs) Handles btnCellDel.Click
      Dim sv As SheetView = spr.Sheets(0)

      ' Only the first ticked row is removed; the loop exits right after RemoveRows, so it never
      ' walks indexes that the removal shifted.
      For i As Integer = 0 To sv.RowCount - 1
         If modComSpread.CellX(sv, i, "C").Value = True Then
            sv.RemoveRows(i, 1)
            Exit For
         End If
      Next
   End Sub

   '초기화
   Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click
      Dim sv As SheetView = spr.Sheets(0)

      ' Setting RowCount to 0 discards every row and its contents; one empty row is then recreated
      ' with the default cell type.
      sv.RowCount = 0
      sv.RowCount = 1
      modComSpread.CellX(sv, 0, "셀타입").Value = CellTypeList(1)
      chkTime01.Checked = False
      chkTimeInput.Checked = False
      chkTimeInput2.Checked = False
      cmbTIntervalTime.Text = ""
      chkTime02.Checked = False
      chkTime03.Checked = False
      chkTime04.Checked = False

      cmbPsSearch.Text = ""
      txtSsName.Text = ""
      cmbMCnum.Text = ""
      txtTimeChoice.Text = ""
      LBC_cmbT.Items.Clear()
      txtCombox.Text = ""

   End Sub

   '셀합치기
   Private Sub btnCellMerge_Click(sender As System.Object, e As System.EventArgs) Handles btnCellMerge.Click


      '대항목, 중항목, 소항목, 항목 합치기
      AddSpanCellRow(2)
      ' Column 2 is spanned before column 3, and both before AddSpanCellCol widens the remaining
      ' cells sideways.
      AddSpanCellRow(3)

      AddSpanCellCol()

      '사이즈 조절
      Dim sv As SheetView = spr.Sheets(0)
      For i As Integer = 0 To sv.RowCount - 1
         ' Each row is refitted to its content once the spans are in place.
         sv.Rows(i).Height = sv.GetPreferredRowHeight(i)
      Next


   End Sub

   Private Sub AddSpanCellCol()
      Dim sv As SheetView = spr.Sheets(0)

      ' An empty column-3 cell lets column 2 cover columns 2 to 4 (2 and 3 when column 4 holds a
      ' name). An empty column-4 cell lets column 3 cover columns 3 and 4.
      For i As Integer = 0 To sv.RowCount - 1
         For j As Integer = 3 To 4
            If modComSpread.CellX(sv, i, j).Value = "" Then
               If j = 3 Then
                  sv.AddSpanCell(i, j - 1, 1, If(CStr(modComSpread.CellX(sv, i, 4).Value) = "", 3, 2))
               ElseIf j = 4 Then
                  sv.AddSpanCell(i, j - 1, 1, 2)
               End If
            End If
         Next
      Next
   End Sub

   ''' <summary>
   ''' Merges empty cells in column Gubun into the nearest non-empty cell above them. rowspanCnt
   ''' counts the rows of the open run including its anchor, and rowIndex is the anchor row, with 0
   ''' doubling as "not set" until bool records that a span has been made.
   ''' </summary>
   Private Sub AddSpanCellRow(ByVal Gubun As Integer)
      Dim sv As SheetView = spr.Sheets(0)

      Dim rowspanCnt As Integer = 1
      Dim rowIndex As Integer
      Dim bool As Boolean
      For i As Integer = 0 To sv.RowCount - 1
         If Gubun = 2 Then
            If i = sv.RowCount - 1 Then
               ' On the last row an empty cell closes the run through itself: with A, empty, empty
               ' in rows 0 to 2, rowspanCnt is 2 on reaching row 2, so the span starts at 2 - 2 =
               ' 0 and covers 3 rows.
               If modComSpread.CellX(sv, i, Gubun).Value = "" Then
                  sv.AddSpanCell(i - rowspanCnt, Gubun, rowspanCnt + 1, 1)
               Else
                  sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
               End If
            Else

               If modComSpread.CellX(sv, i, Gubun).Value = "" Then
                  If rowIndex = 0 Then
                     ' Before any span exists a zero rowIndex really means row 0; afterwards it
                     ' means unset, and the anchor becomes the row above.
                     If Not bool Then
                        rowIndex = 0
                     Else
                        rowIndex = i - 1
                     End If
                  End If

                  rowspanCnt = rowspanCnt + 1
               Else
                  ' A non-empty cell becomes the next anchor only when no run is open; with
                  ' rowspanCnt above 1 it first closes the run above it.
                  If i = 0 Then
                     rowIndex = 0
                  ElseIf i > 0 And rowspanCnt = 1 Then
                     rowIndex = i
                  End If

                  If rowspanCnt > 1 Then
                     sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
                     rowspanCnt = 1
                     rowIndex = 0
                     bool = True
                  End If

               End If

            End If
         ElseIf Gubun = 3 Then
            ' For column 3 a run grows only while column 2 is empty, so a filled 대항목 cell in a
            ' middle row closes the column-3 merge and keeps it inside the column-2 block.
            If i = sv.RowCount - 1 Then
               If modComSpread.CellX(sv, i, 2).Value = "" Then
                  If modComSpread.CellX(sv, i, 3).Value = "" Then
                     sv.AddSpanCell(i - rowspanCnt, Gubun, rowspanCnt + 1, 1)
                  ElseIf rowspanCnt > 1 Then
                     sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
                  End If
               Else
                  sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
               End If
            Else
               ' Lets the form repaint and handle input while the sheet is scanned.
               Application.DoEvents()

               If modComSpread.CellX(sv, i, 2).Value = "" Then
                  If modComSpread.CellX(sv, i, Gubun).Value = "" Then
                     If rowspanCnt = 1 Then
                        ' The anchor is the row above the first empty cell of the run.
                        rowIndex = i - 1
                     End If

                     rowspanCnt = rowspanCnt + 1
                  Else
                     If rowspanCnt > 1 Then
                        sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
                        rowspanCnt = 1
                        rowIndex = 0
                     End If

                  End If

               Else
                  If rowspanCnt > 1 Then
                     sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
                     rowspanCnt = 1
                     rowIndex = 0
                  End If

               End If
            End If
         ElseIf Gubun = 4 Then
            ' Column 4 follows the same pattern, counting a run only while column 3 is empty.
            If modComSpread.CellX(sv, i, 3).Value = "" Then
               If modComSpread.CellX(sv, i, Gubun).Value = "" Then
                  If rowIndex = 0 Then
                     rowIndex = i - 1
                  End If

                  rowspanCnt = rowspanCnt + 1
               Else
                  If rowspanCnt > 1 Then
                     sv.AddSpanCell(rowIndex, Gubun, rowspanCnt, 1)
                     rowspanCnt = 1
                     rowIndex = 0
                  End If

               End If
            End If
         End If
      Next
   End Sub

   '저장
   Private Sub btnSSave_Click(sender As System.Object, e As EventArgs) Handles btnSSave.Click
      ' A blank search combo or a ticked copy-as-new box saves a new form; otherwise the selected
      ' form is modified.
      If cmbPsSearch.Text = "" Or chkCopyNew.Checked = True Then
         If FormSave() = True Then
            Msg("서식이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
         End If
      Else
         If FormModiFy() = True Then
            Msg("서식이 수정되었습니다.", MessageBoxButtons.OK, 1, "")
         End If
      End If
      ' initall runs whether or not the save or modify succeeded.
      initall()
   End Sub

   Private Sub chkTime01_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime01.CheckedChanged
      ' chkTimeInput is usable only while chkTime01 is ticked, and unticking also clears it so no
      ' hidden choice is kept.
      If chkTime01.Checked = True Then
         chkTimeInput.Enabled = True
      Else
         chkTimeInput.Checked = False
         chkTimeInput.Enabled = False
      End If
   End Sub

   Private Sub chkTime02_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime02.CheckedChanged
      ' Same rule for the interval combo: it is cleared and disabled whenever chkTime02 is
      ' unticked.
      If chkTime02.Checked = True Then
         cmbTIntervalTime.Enabled = True
      Else
         cmbTIntervalTime.Text = ""
         cmbTIntervalTime.Enabled = False
      End If
   End Sub

   Private Sub chkTime04_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime04.CheckedChanged
      ' Ticking forces chkTimeInput2 and chkH01 on and disables chkTimeInput2, txtPeriod and
      ' chkH02; unticking clears chkTimeInput2, which stays disabled, re-enables txtPeriod and
      ' chkH02, and leaves chkH01 ticked.
      If chkTime04.Checked = True Then
         chkTimeInput2.Enabled = False
         chkTimeInput2.Checked = True
         txtPeriod.Text = ""
         txtPeriod.Enabled = False
         chkH01.Checked = True
         chkH02.Enabled = False
      Else
         chkTimeInput2.Checked = False
         chkTimeInput2.Enabled = False
         txtPeriod.Enabled = True
         chkH02.Enabled = True
      End If
   End Sub

   Private Sub btnListReset_Click(sender As Object, e As EventArgs) Handles btnListReset.Click
      txtCombox.Text = ""
      cmbMCnum.Text = ""
      LBC_cmbT.Items.Clear()
   End Sub

   Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
      ' A ticked row is required before anything is unmerged or moved.
      If chkBoolchk() = True Then
         UnMerge()
         SetUpDown(False)
      End If
   End Sub
   Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
      If chkBoolchk() = True Then
         UnMerge()
         SetUpDown(True)
      End If
   End Sub

   ''' <summary>
   ''' Moves the selected block of rows one row down or up and reselects it. The new selection's
   ''' width depends on the active row: 4 columns when 대항목 and 중항목 are empty, 3 when only 대항목 is
   ''' empty, otherwise the selection's own column count; FirstRow carries that width to CellMove.
   ''' </summary>
   Private Sub SetUpDown(ByVal Down As Boolean)
      Dim acRowIndex As Integer = sv.ActiveRowIndex
      Dim selRange() As CellRange = sv.GetSelections

      Dim RowCount As Integer
      Dim FirstRow As Integer
      Dim ColStart As Integer

      ' An empty selection array has Length 0, which equals Nothing for an Integer, so nothing
      ' moves.
      If selRange.Length = Nothing Then
      Else

         If modComSpread.CellX(sv, sv.ActiveRowIndex, "대항목").Value = "" Then
            If modComSpread.CellX(sv, sv.ActiveRowIndex, "중항목").Value = "" Then
               ColStart = selRange(0).Column
               FirstRow = 4
               RowCount = If(selRange.Length = 0, 1, selRange(0).RowCount)
            Else
               ColStart = selRange(0).Column
               FirstRow = 3
               RowCount = If(selRange.Length = 0, 1, selRange(0).RowCount)

            End If
         Else
            ColStart = selRange(0).Column
            FirstRow = If(selRange.Length = 0, 0, selRange(0).ColumnCount)
            RowCount = If(selRange.Length = 0, 1, selRange(0).RowCount)
         End If


         ' M_UpPt and M_DownPt decide which end of the selection the active row sits at. Example:
         ' active row 5, 3 selected rows, M_UpPt.Y less than M_DownPt.Y: y = 3, so ActRow is 3 and
         ' ActRow2 is 6.
         Dim y = If(M_UpPt.Y < M_DownPt.Y, acRowIndex - (RowCount - 1), acRowIndex + (RowCount - 1))

         Dim ActRow As Integer = If(y < acRowIndex, acRowIndex - (RowCount - 1), acRowIndex)
         Dim ActRow2 As Integer = ActRow + RowCount

         If Down = True Then
            ' Moving down needs ActRow2 to be a valid row index below the block; moving up needs
            ' ActRow above 0.
            If ActRow2 <= sv.RowCount - 1 And ActRow >= 0 Then
               CellMove(ActRow, ActRow2, RowCount, ActRow + 1, ColStart, FirstRow)
            End If
         Else
            If ActRow > 0 Then
               CellMove(ActRow, ActRow - 1, RowCount, ActRow - 1, ColStart, FirstRow)
            End If
         End If
      End If

   End Sub
   Private Sub CellMove(ByVal FromIndex As Integer, toIndex As Integer, ByVal rowCount As Integer, ByVal IndexUpDown As Integer, ByVal colIndex As Integer, ByVal colCount As Integer)
      ' After the move, the active cell goes to 대항목 at IndexUpDown and a selection of rowCount
      ' rows by colCount columns is added there.
      sv.MoveRow(FromIndex, toIndex, rowCount, True)
      sv.SetActiveCell(IndexUpDown, sv.Columns("대항목").Index, True)
      sv.AddSelection(IndexUpDown, colIndex, rowCount, colCount)
   End Sub

   ''' <summary>
   ''' Single-row overload: moves one row and keeps the current active column.
   ''' </summary>
   Private Sub CellMove(ByVal Row As Integer, ByVal Moverow As Integer)
      sv.MoveRow(Row, Moverow, True)
      sv.SetActiveCell(Moverow, sv.ActiveColumnIndex)
   End Sub
   ''' <summary>
   ''' True when any row's C box is ticked; otherwise the user is asked to tick the row to move and
   ''' False is returned.
   ''' </summary>
   Private Function chkBoolchk() As Boolean
      Dim sv As SheetView = spr.Sheets(0)
      Dim KeySave As Boolean
      For i As Integer = 0 To sv.RowCount - 1
         If modComSpread.CellX(sv, i, "C").Value = True Then
            KeySave = True
            Exit For
         End If
      Next

      If KeySave = False Then
         Msg("이동할 행을 체크해 주세요!!", MessageBoxButtons.OK, 1, "")
         Return False
      Else
         Return True
      End If
   End Function
   Private Sub btnUnmerge_Click(sender As Object, e As EventArgs) Handles btnUnmerge.Click
      UnMerge()
   End Sub

   Private Sub txtCombox_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCombox.KeyDown
      If e.KeyCode = Keys.Enter Then
         Dim text = txtCombox.Text
         ' Enter appends the typed text, blank included, to LBC_cmbT and empties the box for the
         ' next entry.
         LBC_cmbT.Items.Add(text)
         txtCombox.Text = ""
      End If
   End Sub

End Class
