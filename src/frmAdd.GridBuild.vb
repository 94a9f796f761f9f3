' Builds the single-sheet entry grid of a form from its element rows. TableToSpreadNew reads the
' element table and sizes the sheet by form type. It then hands the element rows to HangmokSpr,
' which writes names, colours, header and footer captions, then calls AddSpanCellRow and
' AddSpanCellCol to merge blank label cells. The sheet is always header rows, one row per element
' from Srow onward, then two footer rows for the writer's name and signature. Scol, Srow, Lcol and
' Lrow are kept in fields rather than returned, and SignInput and SignInputDel address the footer
' rows by counting back from RowCount.
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.CalculateProtocol
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup
Imports FarPoint.Win.Spread
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

#Region "변수선언"

#End Region

#Region "테이블명 스프레드 세팅(최초 1회)"
    ''' <summary>
    ''' Rebuilds the sheet; the first element row supplies the form-wide settings, so the element
    ''' table must hold at least one row. When Period is blank it is taken from that row, or set to
    ''' 0 when that is blank too, and echoed into txtPeriod; a Period passed in leaves txtPeriod as
    ''' it is.
    ''' </summary>
    Private Sub TableToSpreadNew(Optional Period As String = "")

        Dim DtbList As DataTable = clsFixFormController.Query.GetElementData(FormCode, "")
        Dim MMV As New MffModel
        Spread.Sheets(0).RowCount = 0

        If Trim(Period) = "" Then
            Period = DtbList.Rows(0)!mff_period
            If Trim(Period) = "" Then
                Period = 0
            End If
            txtPeriod.Text = Period
        End If

        With MMV
            .Code = DtbList.Rows(0)!mff_code
            .FormName = DtbList.Rows(0)!mff_name
            .TypeCode = DtbList.Rows(0)!mff_typecode
            .TypeSebucode = DtbList.Rows(0)!mff_typesebucode
            .ComboList = DtbList.Rows(0)!mff_combolist
            .Gubun = DtbList.Rows(0)!mff_sayonggubun
            .CellSu = DtbList.Rows(0)!mff_cell
        End With


        ' Scol is the number of label columns, so the data columns start at index Scol.
        Scol = MMV.CellSu
        With Spread.Sheets(0)
            ' Each branch sets RowCount to header rows + elements + 2 footer rows, with Srow the
            ' first element row. D has 3 header rows, or 4 when TypeSebucode is "Y"; T has 3; O
            ' has 2; M has 2, or 3 with "Y". For example, D without "Y" and 10 elements gives 3 +
            ' 10 + 2 = 15 rows, with elements in rows 3..12.
            Select Case MMV.TypeCode
                Case "D"
                    If MMV.TypeSebucode = "Y" Then
                        .RowCount = DtbList.Rows.Count + 6
                        Srow = 4

                        Tg1Sets(Scol, Srow, Period, True, DtbList, MMV)

                    Else
                        .RowCount = DtbList.Rows.Count + 5
                        Srow = 3
                        Tg1Sets(Scol, Srow, Period, False, DtbList, MMV)
                    End If
                    ' D has three data columns after the labels; Lcol is the exclusive end of the
                    ' data columns and becomes HangmokSpr's ecol.
                    Lcol = Scol + 3

                    HangmokSpr(DtbList, MMV, Srow, Scol, Lcol)

                Case "T"
                    .RowCount = DtbList.Rows.Count + 5

                    ' For T forms TypeSebucode is an hour interval. Any value outside this list
                    ' shows the message and returns, leaving the row count set but no labels or
                    ' columns.
                    Dim T2Chk As List(Of String) = New List(Of String) From {"1", "2", "3", "4", "6", "8"}

                    For Each K1 In T2Chk
                        If Not T2Chk.Contains(MMV.TypeSebucode) Then
                            Msg("간격으로 지정한 시간이 잘못되었습니다.", MessageBoxButtons.OK, 1, "")
                            Return
                        End If
                    Next

                    ' Lcol - Scol is the number of time columns, 24 divided by the interval:
                    ' interval 3 gives 24 / 3 = 8 columns, interval 8 gives 3. ColumnCount is
                    ' fixed separately for each interval and is not derived from Lcol.
                    Select Case MMV.TypeSebucode
                        Case "1"
                            .ColumnCount = MMV.CellSu + 25
                            Lcol = Scol + 24
                        Case "2"
                            .ColumnCount = MMV.CellSu + 26
                            Lcol = Scol + 12
                        Case "3"
                            .ColumnCount = MMV.CellSu + 27
                            Lcol = Scol + 8
                        Case "4"
                            .ColumnCount = MMV.CellSu + 21
                            Lcol = Scol + 6
                        Case "6"
                            .ColumnCount = MMV.CellSu + 15
                            Lcol = Scol + 4
                        Case "8"
                            .ColumnCount = MMV.CellSu + 12
                            Lcol = Scol + 3
                    End Select

                    Srow = 3
                    Tg2Sets(Scol, Srow, Period, MMV.TypeSebucode, Lcol, DtbList, MMV)
                    HangmokSpr(DtbList, MMV, Srow, Scol, Lcol)
                Case "O"
                    .RowCount = DtbList.Rows.Count + 4
                    ' O and M forms have a single data column after the labels.
                    Lcol = Scol + 1
                    Srow = 2
                    Tg3Sets(Scol, Srow, Period, DtbList, MMV)
                    HangmokSpr(DtbList, MMV, Srow, Scol, Lcol)

                Case "M"
                    If MMV.TypeSebucode = "Y" Then
                        .RowCount = DtbList.Rows.Count + 5
                        Srow = 3
                    Else
                        .RowCount = DtbList.Rows.Count + 4
                        Srow = 2
                    End If
                    Lcol = Scol + 1

                    ' Period is a String compared with a number through VB conversion. A Period of
                    ' "0", including the fallback set above, is replaced by what GetCount returns
                    ' for this form code, WriteDate and txtChart's text.
                    If Period = 0 Then
                        Period = clsFixFormController.FFquery.GetCount(MMV.Code, WriteDate, txtChart.Text)
                    End If

                    Tg3Sets(Scol, Srow, Period, DtbList, MMV)
                    HangmokSpr(DtbList, MMV, Srow, Scol, Lcol)
            End Select

            ' Widths touch only label columns: with 3 each gets 80, with 2 both get 120, otherwise
            ' only column 0 is widened to 240.
            For i = 0 To Scol - 1
                If MMV.CellSu = 3 Then
                    .Columns(i).Width = 80
                ElseIf MMV.CellSu = 2 Then
                    If i <= 1 Then
                        .Columns(i).Width = 120
                    End If
                Else
                    If i = 0 Then
                        .Columns(i).Width = 240
                    End If
                End If
            Next

            ' Lrow is the last element row, just above the two footer rows; with 15 rows it is 12.
            Lrow = .RowCount - 3

        End With

    End Sub

    ''' <summary>
    ''' Writes each element's names and colours into consecutive rows from Srow, then formats
    ''' header, element and footer rows, writes their captions and merges blank label cells. MM
    ''' serves as a scratch record that every element overwrites. After the loop MM.CellSu therefore
    ''' holds the last element's value, and that value drives the header spans, multiline cells and
    ''' merges below.
    ''' </summary>
    Private Sub HangmokSpr(DT As DataTable, MM As MffModel, Srow As Integer, scol As Integer, ecol As Integer)
        Dim I1 As Integer = Srow
        Dim CTy As New CellType.TextCellType
        With Spread.Sheets(0)
            For Each MRow As DataRow In DT.Rows
                With MM
                    .Num = MRow!mff_num
                    .BigCode = MRow!mff_bigcode
                    .BigName = MRow!mff_bigname
                    .MidCode = MRow!mff_midcode
                    .MidName = MRow!mff_midname
                    .SmlCode = MRow!mff_smlcode
                    .SmlName = MRow!mff_smlname
                    .CellType = MRow!mff_celltype
                    .BackColor = MRow!mff_backcolor
                    .FontColor = MRow!mff_fontcolor
                    .CellSu = MRow!mff_cell

                    ' A blank font colour falls back to black before conversion; the back colour
                    ' gets no such default.
                    If .FontColor = "" Then .FontColor = "0,0,0"
                    .ChkExcept = MRow!mff_chkexcept

                    ' Each non-empty name lands in its own column (top 0, middle 1, lower 2),
                    ' whatever the levels above it hold; a lower name beside a top name needs the
                    ' third label column. The blanks left behind are what the merges below join.
                    If .BigName <> "" Then
                        CellX(Spread.Sheets(0), I1, 0).Value = .BigName

                        If .MidName <> "" Then
                            Spread.Sheets(0).Cells(I1, 1).Value = .MidName

                            If .SmlName <> "" Then
                                CellX(Spread.Sheets(0), I1, 2).Value = .SmlName
                            End If
                        ElseIf .SmlName <> "" And .CellSu = "3" Then
                            CellX(Spread.Sheets(0), I1, 2).Value = .SmlName
                        End If
                    Else
                        If .MidName <> "" Then
                            Spread.Sheets(0).Cells(I1, 1).Value = .MidName

                            If .SmlName <> "" Then
                                CellX(Spread.Sheets(0), I1, 2).Value = .SmlName
                            End If
                        Else
                            If .SmlName <> "" Then
                                CellX(Spread.Sheets(0), I1, 2).Value = .SmlName
                            End If
                        End If
                    End If

                    ' Colouring covers the label columns given by this element's own CellSu plus
                    ' data columns scol..ecol-1; any other CellSu value leaves the row uncoloured.
                    Select Case .CellSu

                        Case "1"
                            CellX(Spread.Sheets(0), I1, 0).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 0).ForeColor = ColorFromArgb_Str(.FontColor)
                            For j = scol To ecol - 1
                                CellX(Spread.Sheets(0), I1, j).BackColor = ColorFromArgb_Str(.BackColor)
                                CellX(Spread.Sheets(0), I1, j).ForeColor = ColorFromArgb_Str(.FontColor)
                            Next
                        Case "2"
                            CellX(Spread.Sheets(0), I1, 0).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 1).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 0).ForeColor = ColorFromArgb_Str(.FontColor)
                            CellX(Spread.Sheets(0), I1, 1).ForeColor = ColorFromArgb_Str(.FontColor)
                            For j = scol To ecol - 1
                                CellX(Spread.Sheets(0), I1, j).BackColor = ColorFromArgb_Str(.BackColor)
                                CellX(Spread.Sheets(0), I1, j).ForeColor = ColorFromArgb_Str(.FontColor)
                            Next
                        Case "3"
                            CellX(Spread.Sheets(0), I1, 0).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 1).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 2).BackColor = ColorFromArgb_Str(.BackColor)
                            CellX(Spread.Sheets(0), I1, 0).ForeColor = ColorFromArgb_Str(.FontColor)
                            CellX(Spread.Sheets(0), I1, 1).ForeColor = ColorFromArgb_Str(.FontColor)
                            CellX(Spread.Sheets(0), I1, 2).ForeColor = ColorFromArgb_Str(.FontColor)
                            For j = scol To ecol - 1
                                CellX(Spread.Sheets(0), I1, j).BackColor = ColorFromArgb_Str(.BackColor)
                                CellX(Spread.Sheets(0), I1, j).ForeColor = ColorFromArgb_Str(.FontColor)
                            Next
                    End Select
                End With
                I1 = I1 + 1
            Next

            ' Header rows (k < Srow) and the two footer rows (k > RowCount - 3) get column 0
            ' spanned across all label columns and centred. Element rows get a multiline text type
            ' in each label column so long names wrap, and the preferred height taken next already
            ' reflects that wrapping.
            For k = 0 To .RowCount - 1

                If k < Srow Or k > .RowCount - 3 Then
                    Spread.Sheets(0).AddSpanCell(k, 0, 1, MM.CellSu)
                    CellX(Spread.Sheets(0), k, 0).HorizontalAlignment = CellHorizontalAlignment.Center
                    CellX(Spread.Sheets(0), k, 0).VerticalAlignment = CellVerticalAlignment.Center
                Else
                    ' Val turns the string CellSu into a count, and one CTy instance is shared by
                    ' every label cell.
                    For m1 As Integer = 0 To Val(MM.CellSu) - 1
                        CTy.Multiline = True

                        CellX(Spread.Sheets(0), k, m1).CellType = CTy
                    Next
                End If


                .Rows(k).Height = .GetPreferredRowHeight(k) + 10
            Next

            ' Row 0 is captioned as the date row and row 1, in red, as the row for choosing which
            ' column to save. Both get height 40 and bold 11-point Gulim, replacing the preferred
            ' height set in the loop.
            CellX(Spread.Sheets(0), 0, 0).Value = "날짜"
            CellX(Spread.Sheets(0), 1, 0).Value = "저장할 열 선택"
            CellX(Spread.Sheets(0), 1, 0).ForeColor = Color.Red
            .Rows(0).Height = 40
            .Rows(0).Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
            .Rows(1).Height = 40
            .Rows(1).Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)

            ' These captions fill the remaining header rows to match the header counts chosen in
            ' TableToSpreadNew: the "Y" variants add a time-input row, D adds a same-day-division
            ' row and T a time row; O gets none.
            Select Case MM.TypeCode
                Case "D"
                    If MM.TypeSebucode = "Y" Then
                        CellX(Spread.Sheets(0), 2, 0).Value = "시간입력"
                        CellX(Spread.Sheets(0), 3, 0).Value = "당일구분"
                    Else
                        CellX(Spread.Sheets(0), 2, 0).Value = "당일구분"
                    End If
                Case "T"
                    CellX(Spread.Sheets(0), 2, 0).Value = "시간"
                Case "M"
                    If MM.TypeSebucode = "Y" Then
                        CellX(Spread.Sheets(0), 2, 0).Value = "시간입력"
                    End If
            End Select

            ' The last two rows hold the writer's name and signature captions in column 0.
            CellX(Spread.Sheets(0), .RowCount - 2, 0).Value = "작성자 이름"
            CellX(Spread.Sheets(0), .RowCount - 1, 0).Value = "작성자 서명"

            ' Outer label columns are merged vertically and the innermost label column
            ' horizontally; a CellSu of 1 gets no merging.
            Select Case MM.CellSu
                Case "2"
                    AddSpanCellRow(0, Srow)
                    AddSpanCellCol(1, Srow)
                Case "3"
                    AddSpanCellRow(0, Srow)
                    AddSpanCellRow(1, Srow)
                    AddSpanCellCol(2, Srow)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes UserRecord.Name into the writer-name row of the given column; the signature row is
    ''' not written here.
    ''' </summary>
    Private Sub SignInput(SignImg As Image, UserCol As Integer)
        CellX(Spread.Sheets(0), Spread.Sheets(0).RowCount - 2, UserCol).Value = UserRecord.Name
    End Sub
    ''' <summary>
    ''' Clears both footer rows of one column, removing the name and any signature value.
    ''' </summary>
    Private Sub SignInputDel(Col As Integer)
        CellX(Spread.Sheets(0), Spread.Sheets(0).RowCount - 2, Col).Value = ""
        CellX(Spread.Sheets(0), Spread.Sheets(0).RowCount - 1, Col).Value = ""
    End Sub

    ''' <summary>
    ''' Merges vertical runs of blank cells in column Gubun into the non-blank cell above them,
    ''' scanning rows iiChk through RowCount - 2. The writer-name row's column 0 caption is never
    ''' blank, so it ends any run still open in column 0. SC counts rows in the current run and IC
    ''' is the run's first row, with 0 meaning no run; iiChk is at least 2 in every call here, so a
    ''' real run never starts at row 0.
    ''' </summary>
    Private Sub AddSpanCellRow(Gubun As Integer, iiChk As Integer)
        Dim SC As Integer = 1
        Dim IC As Integer

        With Spread.Sheets(0)
            For i = iiChk To .RowCount - 2
                If Gubun = 0 Then
                    ' Example in column 0: rows 3 "A", 4 blank, 5 blank, 6 "B" give IC = 3 and SC
                    ' = 3 by row 5, and row 6 spans rows 3..5. An unset cell compares equal to ""
                    ' here, so it counts as blank.
                    If CellX(Spread.Sheets(0), i, Gubun).Value = "" Then
                        If IC = 0 Then IC = i - 1
                        SC = SC + 1
                    Else
                        If SC > 1 Then
                            Spread.Sheets(0).AddSpanCell(IC, Gubun, SC, 1)
                            SC = 1
                            IC = 0

                        End If
                    End If
                ElseIf Gubun = 1 Then
                    ' A non-blank column 0 starts a new top-level group, so it closes the current
                    ' run even when column 1 is blank there; column 1 runs never cross a top-level
                    ' boundary.
                    If CellX(Spread.Sheets(0), i, 0).Value = "" Then
                        If CellX(Spread.Sheets(0), i, Gubun).Value = "" Then
                            If IC = 0 Then IC = i - 1
                            SC = SC + 1
                        Else
                            If SC > 1 Then
                                Spread.Sheets(0).AddSpanCell(IC, Gubun, SC, 1)
                                SC = 1
                                IC = 0
                            End If
                        End If
                    Else
                        If SC > 1 Then
                            Spread.Sheets(0).AddSpanCell(IC, Gubun, SC, 1)
                            SC = 1
                            IC = 0
                        End If
                    End If
                ElseIf Gubun = 2 Then
                    ' For column 2 only rows with a blank column 1 count; a row with a non-blank
                    ' column 1 neither extends nor closes a run.
                    If CellX(Spread.Sheets(0), i, 1).Value = "" Then
                        If CellX(Spread.Sheets(0), i, Gubun).Value = "" Then
                            If IC = 0 Then IC = i - 1
                            SC = SC + 1
                        Else
                            If SC > 1 Then
                                Spread.Sheets(0).AddSpanCell(IC, Gubun, SC, 1)
                                SC = 1
                                IC = 0
                            End If
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Only item rows are visited. For Gubun 1, a blank column 1 joins columns 0 and 1. For Gubun
    ''' 2, a blank column 1 joins columns 0 to 2 (0 and 1 when column 2 holds a name), and a blank
    ''' column 2 joins columns 1 and 2.
    ''' </summary>
    Private Sub AddSpanCellCol(Gubun As Integer, iiChk As Integer)
        With Spread.Sheets(0)
            ' Rows stop at RowCount - 3, the last element row, so footer rows are never spanned
            ' here. Example with Gubun 2: a row holding only a top name has column 2 blank, so the
            ' j = 1 check spans columns 0..2 as one cell.
            For i = iiChk To .RowCount - 3
                For j = 1 To Gubun
                    If CellX(Spread.Sheets(0), i, j).Value = "" Then
                        If Gubun = 2 Then
                            If j = 2 Then
                                Spread.Sheets(0).AddSpanCell(i, j - 1, 1, 2)
                            Else
                                Spread.Sheets(0).AddSpanCell(i, j - 1, 1, If(CStr(CellX(Spread.Sheets(0), i, 2).Value) = "", 3, 2))
                            End If
                        Else
                            If Gubun = 1 Then
                                Spread.Sheets(0).AddSpanCell(i, j - 1, 1, 2)
                            End If
                        End If
                    End If
                Next
            Next

        End With
    End Sub

    ''' <summary>
    ''' Builds a new checkbox cell type whose pressed and disabled pictures match the normal ones,
    ''' so only the checked state changes its look; each call returns a fresh instance.
    ''' </summary>
    Private Function GetCheckCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim cbcType As New FarPoint.Win.Spread.CellType.CheckBoxCellType
        With cbcType
            .Picture.True = My.Resources.chkBlackMini01
            .Picture.TrueDisabled = My.Resources.chkBlackMini01
            .Picture.TruePressed = My.Resources.chkBlackMini01
            .Picture.False = My.Resources.chkBlackMini00
            .Picture.FalseDisabled = My.Resources.chkBlackMini00
            .Picture.FalsePressed = My.Resources.chkBlackMini00
        End With
        Return cbcType
    End Function

    ''' <summary>
    ''' Same pattern with the red pair: rdchkRed1 when checked, rdchkRed when unchecked.
    ''' </summary>
    Private Function GetCheckSaveCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType

        Dim cbcType As New FarPoint.Win.Spread.CellType.CheckBoxCellType
        With cbcType
            .Picture.True = My.Resources.rdchkRed1
            .Picture.TrueDisabled = My.Resources.rdchkRed1
            .Picture.TruePressed = My.Resources.rdchkRed1
            .Picture.False = My.Resources.rdchkRed
            .Picture.FalseDisabled = My.Resources.rdchkRed
            .Picture.FalsePressed = My.Resources.rdchkRed
        End With
        Return cbcType

    End Function


    ''' <summary>
    ''' Same pattern: chkW02 when checked, chkW01 when unchecked.
    ''' </summary>
    Private Function GetChkSavedCellType() As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim cbcType As New FarPoint.Win.Spread.CellType.CheckBoxCellType
        With cbcType
            .Picture.True = My.Resources.chkW02
            .Picture.TrueDisabled = My.Resources.chkW02
            .Picture.TruePressed = My.Resources.chkW02
            .Picture.False = My.Resources.chkW01
            .Picture.FalseDisabled = My.Resources.chkW01
            .Picture.FalsePressed = My.Resources.chkW01
        End With
        Return cbcType
    End Function

    ''' <summary>
    ''' Uses chkW01 for the checked state, the picture GetChkSavedCellType shows when unchecked, and
    ''' chkW03 when unchecked.
    ''' </summary>
    Private Function GetChkSavedCellType2() As FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim cbcType As New FarPoint.Win.Spread.CellType.CheckBoxCellType
        With cbcType
            .Picture.True = My.Resources.chkW01
            .Picture.TrueDisabled = My.Resources.chkW01
            .Picture.TruePressed = My.Resources.chkW01
            .Picture.False = My.Resources.chkW03
            .Picture.FalseDisabled = My.Resources.chkW03
            .Picture.FalsePressed = My.Resources.chkW03
        End With
        Return cbcType
    End Function

#End Region

End Class
