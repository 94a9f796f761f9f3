' Stand-in for the maker's spread helper library pelnodexModComSpread (modComSpread) over
' FarPoint Spread: cell access by index or column label, range borders, cursors, header-click
' sorting, block-selection test, safe printing, and the column search box of modCommon.
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Namespace pelnodexModComSpread

    Public Module modComSpread

        ''' <summary>
        ''' The cell at (row, col); col is a column index or a column label/tag. With row2 and
        ''' col2, the cell range (row, col)-(row2, col2).
        ''' </summary>
        <Extension>
        Public Function CellX(sv As SheetView, row As Integer, col As Object, Optional row2 As Integer = -1, Optional col2 As Integer = -1) As Cell
            Dim c As Integer
            If TypeOf col Is String Then
                c = sv.Columns(CStr(col)).Index
            Else
                c = CInt(col)
            End If
            If row2 >= 0 AndAlso col2 >= 0 Then
                ' Range cell of the FarPoint stand-in: Cells(row, column, row2, column2).
                Dim cells As Object = sv.Cells
                Return CType(cells(row, c, row2, col2), Cell)
            End If
            Return sv.Cells(row, c)
        End Function

        ''' <summary>
        ''' Draws thin lines (lineColor, black by default) on the chosen outer sides of the range
        ''' (row1, col1)-(row2, col2), keeping the other sides of each cell's border.
        ''' </summary>
        Public Sub BorderSet(sv As SheetView, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer,
                             Optional lineColor As Object = Nothing, Optional left As Boolean = False, Optional top As Boolean = False,
                             Optional right As Boolean = False, Optional bottom As Boolean = False)
            Dim color As Drawing.Color = If(TypeOf lineColor Is Drawing.Color, CType(lineColor, Drawing.Color), Drawing.Color.Black)
            For r As Integer = row1 To row2
                For c As Integer = col1 To col2
                    Dim isLeft = left AndAlso c = col1
                    Dim isTop = top AndAlso r = row1
                    Dim isRight = right AndAlso c = col2
                    Dim isBottom = bottom AndAlso r = row2
                    If Not (isLeft OrElse isTop OrElse isRight OrElse isBottom) Then Continue For
                    Dim cell = sv.Cells(r, c)
                    Dim old = TryCast(cell.Border, ComplexBorder)
                    cell.Border = New ComplexBorder(
                        SideOf(isLeft, color, old?.Left),
                        SideOf(isTop, color, old?.Top),
                        SideOf(isRight, color, old?.Right),
                        SideOf(isBottom, color, old?.Bottom))
                Next
            Next
        End Sub

        Private Function SideOf(draw As Boolean, color As Drawing.Color, old As ComplexBorderSide) As ComplexBorderSide
            If draw Then Return New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, color)
            Return If(old, New ComplexBorderSide(ComplexBorderSideStyle.None))
        End Function

        ''' <summary>Gives every spread inside owner (searched recursively) the arrow cursor.</summary>
        Public Sub SpreadSetCursor(owner As Control, Optional flag As Boolean = False)
            For Each ctl As Control In owner.Controls
                If TypeOf ctl Is FpSpread Then ctl.Cursor = Cursors.Arrow
                SpreadSetCursor(ctl, flag)
            Next
        End Sub

        Private ReadOnly sortState As New ConditionalWeakTable(Of SheetView, Tuple(Of Integer, Boolean))

        ''' <summary>Left click on a column header: sorts the active sheet by that column, toggling the order.</summary>
        Public Sub SpreadSort(spr As FpSpread, e As CellClickEventArgs)
            If Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left Then Return
            Dim sv = spr.ActiveSheet
            Dim last As Tuple(Of Integer, Boolean) = Nothing
            Dim ascending As Boolean = True
            If sortState.TryGetValue(sv, last) Then
                If last.Item1 = e.Column Then ascending = Not last.Item2
                sortState.Remove(sv)
            End If
            sortState.Add(sv, Tuple.Create(e.Column, ascending))
            sv.SortRows(e.Column, ascending, True)
        End Sub

        ''' <summary>True when the sheet has a selection of more than one cell.</summary>
        Public Function IsBlockedSpread(spr As FpSpread, sheetIndex As Integer) As Boolean
            For Each range In spr.Sheets(sheetIndex).GetSelections()
                If range.RowCount <> 1 OrElse range.ColumnCount <> 1 Then Return True
            Next
            Return False
        End Function

        ''' <summary>Prints sheet sheetIndex of target; a failure is shown as a message, not thrown.</summary>
        <Extension>
        Public Sub SafePrint(spr As FpSpread, target As FpSpread, sheetIndex As Integer)
            Try
                target.PrintSheet(sheetIndex)
            Catch ex As Exception
                pelnodexModCommon.modCommon.Msg("출력 중 오류가 발생했습니다." & vbCrLf & ex.Message)
            End Try
        End Sub

    End Module

End Namespace

Namespace pelnodexModCommon

    Partial Public Module modCommon

        ''' <summary>
        ''' Asks for a text and selects the next row below the active one whose cell in col
        ''' contains it (wrapping to the top).
        ''' </summary>
        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, col As Integer, headerText As String)
            Dim find As String = Trim(InputBox(headerText & " 검색", headerText))
            If find = "" Then Return
            Dim sv = spr.Sheets(sheetIndex)
            Dim n As Integer = sv.RowCount
            For i As Integer = 1 To n
                Dim r As Integer = (Math.Max(sv.ActiveRowIndex, 0) + i) Mod n
                If sv.GetText(r, col).IndexOf(find, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    sv.SetActiveCell(r, col)
                    spr.SetViewportTopRow(0, 0, r)
                    Return
                End If
            Next
            Msg("'" & find & "' 을(를) 찾을 수 없습니다.")
        End Sub

    End Module

End Namespace
