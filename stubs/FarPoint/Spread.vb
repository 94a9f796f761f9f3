' Stand-in for FarPoint Spread (commercial, not available here): FpSpread, the control. It holds
' the sheets, paints the active sheet as a plain grid (headers, text, check marks, images,
' spans, borders, selection, sheet tabs), toggles a check box cell on click and then raises
' ButtonClicked, raises CellClick/CellDoubleClick, lets a text cell be typed into and drops the
' list of a combo cell (ComboCloseUp).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Public Class SheetViewCollection
        Private ReadOnly _owner As FpSpread
        Private ReadOnly _list As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function Add(sheet As SheetView) As Integer
            sheet.Owner = _owner
            _list.Add(sheet)
            _owner.SheetChanged(sheet)
            Return _list.Count - 1
        End Function

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub

        Friend Function IndexOf(sheet As SheetView) As Integer
            Return _list.IndexOf(sheet)
        End Function
    End Class

    ''' <summary>Pixel positions of the rows and columns of a sheet in view.</summary>
    Friend Class SheetLayout
        Public ReadOnly Sheet As SheetView
        Public ReadOnly HeaderRows As New List(Of Integer())   ' {index, y, h} of column header rows
        Public ReadOnly HeaderCols As New List(Of Integer())   ' {index, x, w} of row header columns
        Public ReadOnly Cols As New List(Of Integer())         ' {index, x, w}
        Public ReadOnly RowsInView As New List(Of Integer())   ' {index, y, h}
        Public X0 As Integer
        Public Y0 As Integer
        Public Right As Integer
        Public Bottom As Integer
        Public ReadOnly TopRow As Integer
        Public ReadOnly LeftCol As Integer
        Private ReadOnly _frozen As Integer
        Private ReadOnly _frozenWidth As Integer

        Public Sub New(sheet As SheetView, showColHeader As Boolean, showRowHeader As Boolean, topRow As Integer, leftCol As Integer,
                       maxWidth As Integer, maxHeight As Integer, lastRow As Integer)
            Me.Sheet = sheet
            Me.TopRow = topRow
            Dim x = 0
            If showRowHeader Then
                For i = 0 To sheet.RowHeader.ColumnCountValue - 1
                    Dim w = Px(sheet.RowHeader.Model.ColStore.SizeOf(i))
                    If w > 0 Then HeaderCols.Add({i, x, w})
                    x += w
                Next
            End If
            X0 = x
            Dim y = 0
            If showColHeader Then
                For i = 0 To sheet.ColumnHeader.RowCountValue - 1
                    Dim h = Px(sheet.ColumnHeader.Model.RowStore.SizeOf(i))
                    If h > 0 Then HeaderRows.Add({i, y, h})
                    y += h
                Next
            End If
            Y0 = y
            _frozen = Math.Min(Math.Max(0, sheet.FrozenColumnCount), sheet.ColumnCount)
            For c = 0 To _frozen - 1
                Dim w = Px(sheet.Data.ColStore.SizeOf(c))
                If w > 0 Then Cols.Add({c, x, w})
                x += w
            Next
            _frozenWidth = x - X0
            Me.LeftCol = Math.Max(leftCol, _frozen)
            For c = Me.LeftCol To sheet.ColumnCount - 1
                If x > maxWidth Then Exit For
                Dim w = Px(sheet.Data.ColStore.SizeOf(c))
                If w > 0 Then Cols.Add({c, x, w})
                x += w
            Next
            Right = x
            For r = topRow To Math.Min(lastRow, sheet.RowCount - 1)
                If y > maxHeight Then Exit For
                Dim h = Px(sheet.Data.RowStore.SizeOf(r))
                If h > 0 Then RowsInView.Add({r, y, h})
                y += h
            Next
            Bottom = y
        End Sub

        Public Shared Function Px(size As Single) As Integer
            Return CInt(Math.Round(size))
        End Function

        Public Function ColX(c As Integer) As Integer
            If c < _frozen Then
                Dim x = X0
                For k = 0 To c - 1
                    x += Px(Sheet.Data.ColStore.SizeOf(k))
                Next
                Return x
            End If
            Dim xs = X0 + _frozenWidth
            If c >= LeftCol Then
                For k = LeftCol To c - 1
                    xs += Px(Sheet.Data.ColStore.SizeOf(k))
                Next
            Else
                For k = c To LeftCol - 1
                    xs -= Px(Sheet.Data.ColStore.SizeOf(k))
                Next
            End If
            Return xs
        End Function

        Public Function RowY(r As Integer) As Integer
            Dim y = Y0
            If r >= TopRow Then
                For k = TopRow To r - 1
                    y += Px(Sheet.Data.RowStore.SizeOf(k))
                Next
            Else
                For k = r To TopRow - 1
                    y -= Px(Sheet.Data.RowStore.SizeOf(k))
                Next
            End If
            Return y
        End Function

        Public Function CellRect(r As Integer, c As Integer) As Rectangle
            Dim span = Sheet.Data.SpanAt(r, c)
            If span IsNot Nothing Then Return SpanRect(span)
            Return New Rectangle(ColX(c), RowY(r), Px(Sheet.Data.ColStore.SizeOf(c)), Px(Sheet.Data.RowStore.SizeOf(r)))
        End Function

        Public Function SpanRect(s As SpanData) As Rectangle
            Dim w = 0, h = 0
            For k = s.Column To s.Column + s.ColumnCount - 1
                w += Px(Sheet.Data.ColStore.SizeOf(k))
            Next
            For k = s.Row To s.Row + s.RowCount - 1
                h += Px(Sheet.Data.RowStore.SizeOf(k))
            Next
            Return New Rectangle(ColX(s.Column), RowY(s.Row), w, h)
        End Function
    End Class

    <ToolboxItem(True)>
    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event ButtonClicked As EditorNotifyEventHandler
        Public Event ComboCloseUp As EditorNotifyEventHandler
        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler
        Public Event ActiveSheetChanged As EventHandler
        ''' <summary>The top row in view changed (vertical scroll).</summary>
        Public Event TopChange As EventHandler

        Private ReadOnly _sheets As SheetViewCollection
        Private ReadOnly _view As SpreadView
        Private _activeIndex As Integer
        Private _topRow As Integer
        Private _leftCol As Integer
        Private ReadOnly _vbar As New VScrollBar
        Private ReadOnly _hbar As New HScrollBar
        Private _layout As SheetLayout
        Private _editor As TextBox
        Private _editRow As Integer
        Private _editCol As Integer
        Private _comboMenu As ContextMenuStrip
        Private _dragging As Boolean
        Private _dragRow As Integer
        Private _dragCol As Integer
        Private _updatingBars As Boolean
        Private _printing As Boolean
        Private _lastClickTime As DateTime
        Private _lastClickRow As Integer = -1
        Private _lastClickCol As Integer = -1
        Private Const TabHeight As Integer = 22

        Public Sub New()
            _sheets = New SheetViewCollection(Me)
            _view = New SpreadView(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Control
            _vbar.Visible = False
            _hbar.Visible = False
            Controls.Add(_vbar)
            Controls.Add(_hbar)
            AddHandler _vbar.ValueChanged, Sub()
                                               If _updatingBars Then Return
                                               CommitEdit()
                                               _topRow = _vbar.Value
                                               Invalidate()
                                               RaiseEvent TopChange(Me, EventArgs.Empty)
                                           End Sub
            AddHandler _hbar.ValueChanged, Sub()
                                               If _updatingBars Then Return
                                               CommitEdit()
                                               _leftCol = _hbar.Value
                                               Invalidate()
                                           End Sub
        End Sub

        ''' <summary>
        ''' This stub ignores the legacyBehaviors argument, whereas Spread uses it to keep the
        ''' chosen older behaviors of the control.
        ''' </summary>
        Public Sub New(legacyBehaviors As LegacyBehaviors)
            Me.New()
        End Sub

        ''' <summary>The resource argument (the designer's saved sheets) is not read.</summary>
        Public Sub New(legacyBehaviors As LegacyBehaviors, resource As Object)
            Me.New()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' ---- sheets ----

        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _sheets
            End Get
        End Property

        ''' <summary>The sheet at index, adding empty sheets up to it.</summary>
        Public Function GetSheet(index As Integer) As SheetView
            While _sheets.Count <= index
                _sheets.Add(New SheetView)
            End While
            Return _sheets(index)
        End Function

        Public Property ActiveSheetIndex As Integer
            Get
                Return _activeIndex
            End Get
            Set(value As Integer)
                If value = _activeIndex Then Return
                CommitEdit()
                _activeIndex = value
                _topRow = 0
                _leftCol = 0
                Invalidate()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                If _activeIndex < 0 OrElse _activeIndex >= _sheets.Count Then Return Nothing
                Return _sheets(_activeIndex)
            End Get
            Set(value As SheetView)
                Dim i = _sheets.IndexOf(value)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property

        Public Function GetRootWorkbook() As SpreadView
            Return _view
        End Function

        Friend Sub SheetChanged(sheet As SheetView)
            If sheet Is ActiveSheet Then Invalidate()
        End Sub

        ' ---- appearance settings ----

        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        ''' <summary>
        ''' This stub only stores FocusRenderer, Skin, RetainSelectionBlock, TabStripInsertTab and
        ''' TabStripRatio, so setting them changes neither painting nor selection, whereas in Spread
        ''' each of them alters how the control looks or behaves.
        ''' </summary>
        Public Property FocusRenderer As EnhancedFocusIndicatorRenderer
        Public Property Skin As SpreadSkin
        Public Property RetainSelectionBlock As Boolean
        Public Property TabStripInsertTab As Boolean
        Public Property TabStripRatio As Double
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        ''' <summary>
        ''' This stub returns new objects that are not tied to the scroll bars the control actually
        ''' shows, so settings made on them have no effect, whereas Spread hands out the control's
        ''' own scroll bars.
        ''' </summary>
        Public ReadOnly Property HorizontalScrollBar As New HorizontalScrollBar
        Public ReadOnly Property VerticalScrollBar As New VerticalScrollBar

        ' ---- viewport ----

        Public Function GetViewportTopRow(rowViewportIndex As Integer) As Integer
            Dim lay = CurrentLayout()
            If lay Is Nothing OrElse lay.RowsInView.Count = 0 Then Return -1
            Return lay.RowsInView(0)(0)
        End Function

        Public Function GetViewportBottomRow(rowViewportIndex As Integer) As Integer
            Dim lay = CurrentLayout()
            If lay Is Nothing OrElse lay.RowsInView.Count = 0 Then Return -1
            Dim area = DataArea()
            Dim last = lay.RowsInView(0)(0)
            For Each r In lay.RowsInView
                If r(1) < area.Bottom Then last = r(0)
            Next
            Return last
        End Function

        ''' <summary>
        ''' This stub ignores both viewport indices because it has only one viewport; the row is
        ''' also clamped to the row count only at the next paint, and TopChange is not raised from
        ''' this call.
        ''' </summary>
        Public Sub SetViewportTopRow(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer)
            _topRow = Math.Max(0, row)
            Invalidate()
        End Sub

        ''' <summary>Scrolls so that the active cell of the sheet is in view.</summary>
        Friend Sub ShowActiveCell(sheet As SheetView)
            If sheet IsNot ActiveSheet Then Return
            Dim r = sheet.ActiveRowIndex
            If r < _topRow Then
                _topRow = Math.Max(0, r)
            Else
                Dim area = DataArea()
                Dim lay = New SheetLayout(sheet, sheet.ColumnHeader.Visible, sheet.RowHeader.Visible, _topRow, _leftCol, Integer.MaxValue, Integer.MaxValue, r)
                If lay.Bottom > area.Height Then
                    Dim y = lay.Bottom
                    Dim top = _topRow
                    While top < r AndAlso y > area.Height
                        y -= SheetLayout.Px(sheet.Data.RowStore.SizeOf(top))
                        top += 1
                    End While
                    _topRow = top
                End If
            End If
            Invalidate()
        End Sub

        Private Function DataArea() As Rectangle
            Dim w = ClientSize.Width - If(_vbar.Visible, _vbar.Width, 0)
            Dim h = ClientSize.Height - If(_hbar.Visible OrElse HasTabs(), Math.Max(_hbar.Height, TabHeight), 0)
            Return New Rectangle(0, 0, Math.Max(0, w), Math.Max(0, h))
        End Function

        Private Function VisibleSheets() As List(Of Integer)
            Dim list As New List(Of Integer)
            For i = 0 To _sheets.Count - 1
                If _sheets(i).Visible Then list.Add(i)
            Next
            Return list
        End Function

        Private Function HasTabs() As Boolean
            Return VisibleSheets().Count > 1
        End Function

        Private Function CurrentLayout() As SheetLayout
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return Nothing
            Dim area = DataArea()
            _topRow = Math.Max(0, Math.Min(_topRow, Math.Max(0, sv.RowCount - 1)))
            _leftCol = Math.Max(0, Math.Min(_leftCol, Math.Max(0, sv.ColumnCount - 1)))
            _layout = New SheetLayout(sv, sv.ColumnHeader.Visible, sv.RowHeader.Visible, _topRow, _leftCol, area.Width, area.Height, sv.RowCount - 1)
            Return _layout
        End Function

        Private Sub UpdateScrollBars(sv As SheetView)
            _updatingBars = True
            Try
                Dim lay0 = New SheetLayout(sv, sv.ColumnHeader.Visible, sv.RowHeader.Visible, 0, 0, 0, 0, -1)
                Dim totalH = lay0.Y0, totalW = lay0.X0
                For r = 0 To sv.RowCount - 1
                    totalH += SheetLayout.Px(sv.Data.RowStore.SizeOf(r))
                    If totalH > ClientSize.Height Then Exit For
                Next
                For c = 0 To sv.ColumnCount - 1
                    totalW += SheetLayout.Px(sv.Data.ColStore.SizeOf(c))
                    If totalW > ClientSize.Width Then Exit For
                Next
                Dim needV = VerticalScrollBarPolicy = ScrollBarPolicy.Always OrElse
                            (VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalH > ClientSize.Height - If(HasTabs(), TabHeight, 0))
                Dim needH = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse
                            (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso totalW > ClientSize.Width - If(needV, _vbar.Width, 0))
                needV = needV OrElse _topRow > 0
                needH = needH OrElse _leftCol > 0
                Dim bottomBand = If(needH OrElse HasTabs(), Math.Max(_hbar.Height, TabHeight), 0)
                _vbar.Visible = needV
                If needV Then
                    _vbar.SetBounds(ClientSize.Width - _vbar.Width, 0, _vbar.Width, Math.Max(0, ClientSize.Height - bottomBand))
                    _vbar.Minimum = 0
                    _vbar.Maximum = Math.Max(0, sv.RowCount - 1)
                    _vbar.LargeChange = 1
                    _vbar.Value = Math.Min(_topRow, _vbar.Maximum)
                End If
                _hbar.Visible = needH
                If needH Then
                    Dim tabsWidth = If(HasTabs(), Math.Min(ClientSize.Width \ 2, VisibleSheets().Count * 90), 0)
                    _hbar.SetBounds(tabsWidth, ClientSize.Height - bottomBand, Math.Max(0, ClientSize.Width - tabsWidth - If(needV, _vbar.Width, 0)), bottomBand)
                    _hbar.Minimum = 0
                    _hbar.Maximum = Math.Max(0, sv.ColumnCount - 1)
                    _hbar.LargeChange = 1
                    _hbar.Value = Math.Min(_leftCol, _hbar.Maximum)
                End If
            Finally
                _updatingBars = False
            End Try
        End Sub

        ' ---- painting ----

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim sv = ActiveSheet
            g.Clear(If(sv Is Nothing, SystemColors.AppWorkspace, sv.GrayAreaBackColor))
            If sv IsNot Nothing Then
                UpdateScrollBars(sv)
                Dim lay = CurrentLayout()
                Dim area = DataArea()
                g.SetClip(area)
                PaintSheet(g, sv, lay, True)
                g.ResetClip()
                If HasTabs() Then PaintTabs(g)
            End If
            If BorderStyle <> BorderStyle.None Then
                ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
            MyBase.OnPaint(e)
        End Sub

        Private Function TabRects() As List(Of KeyValuePair(Of Integer, Rectangle))
            Dim list As New List(Of KeyValuePair(Of Integer, Rectangle))
            Dim x = 2
            For Each i In VisibleSheets()
                list.Add(New KeyValuePair(Of Integer, Rectangle)(i, New Rectangle(x, ClientSize.Height - TabHeight, 88, TabHeight - 2)))
                x += 90
            Next
            Return list
        End Function

        Private Sub PaintTabs(g As Graphics)
            For Each kv In TabRects()
                Dim sv = _sheets(kv.Key)
                Dim active = kv.Key = _activeIndex
                g.FillRectangle(If(active, Brushes.White, SystemBrushes.Control), kv.Value)
                g.DrawRectangle(SystemPens.ControlDark, kv.Value)
                Dim name = If(String.IsNullOrEmpty(sv.SheetName), "Sheet" & (kv.Key + 1), sv.SheetName)
                Using f As New Font(Font, If(active, FontStyle.Bold, FontStyle.Regular))
                    TextRenderer.DrawText(g, name, f, kv.Value, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End Using
            Next
        End Sub

        ''' <summary>Draws headers, cells, spans and (on screen) selection and active cell.</summary>
        Friend Sub PaintSheet(g As Graphics, sv As SheetView, lay As SheetLayout, onScreen As Boolean)
            Dim dataRect = New Rectangle(lay.X0, lay.Y0, Math.Max(0, lay.Right - lay.X0), Math.Max(0, lay.Bottom - lay.Y0))
            Dim gridH = sv.HorizontalGridLine Is Nothing OrElse sv.HorizontalGridLine.Type <> GridLineType.None
            Dim gridV = sv.VerticalGridLine Is Nothing OrElse sv.VerticalGridLine.Type <> GridLineType.None
            _printing = Not onScreen
            If Not onScreen Then
                gridH = gridH AndAlso sv.PrintInfo.ShowBorder
                gridV = gridV AndAlso sv.PrintInfo.ShowBorder
            End If

            ' data cells
            Dim saved = g.Clip
            g.SetClip(dataRect, Drawing2D.CombineMode.Intersect)
            Dim drawn As New HashSet(Of SpanData)
            For Each r In lay.RowsInView
                For Each c In lay.Cols
                    Dim span = sv.Data.SpanAt(r(0), c(0))
                    If span IsNot Nothing Then
                        If drawn.Contains(span) Then Continue For
                        drawn.Add(span)
                        Dim sr = lay.SpanRect(span)
                        DrawCell(g, sv, sv.Data, span.Row, span.Column, sr, False, gridH, gridV)
                        ' the right and bottom sides come from the cells on the span's right and bottom edges
                        For k = span.Row To span.Row + span.RowCount - 1
                            Dim b = TryCast(sv.Data.BorderOf(k, span.Column + span.ColumnCount - 1), FarPoint.Win.ComplexBorder)
                            If b IsNot Nothing Then DrawSide(g, b.Right, sr.Right - 1, lay.RowY(k), sr.Right - 1, lay.RowY(k + 1) - 1)
                        Next
                        For k = span.Column To span.Column + span.ColumnCount - 1
                            Dim b = TryCast(sv.Data.BorderOf(span.Row + span.RowCount - 1, k), FarPoint.Win.ComplexBorder)
                            If b IsNot Nothing Then DrawSide(g, b.Bottom, lay.ColX(k), sr.Bottom - 1, lay.ColX(k + 1) - 1, sr.Bottom - 1)
                        Next
                    Else
                        DrawCell(g, sv, sv.Data, r(0), c(0), New Rectangle(c(1), r(1), c(2), r(2)), False, gridH, gridV)
                    End If
                Next
            Next
            If onScreen Then
                For Each s In sv.Selections
                    If s.RowCount * s.ColumnCount = 1 AndAlso s.Row = sv.ActiveRowIndex AndAlso s.Column = sv.ActiveColumnIndex Then Continue For
                    Using b As New SolidBrush(Color.FromArgb(60, 51, 153, 255))
                        For Each r In lay.RowsInView
                            For Each c In lay.Cols
                                If s.Contains(r(0), c(0)) Then g.FillRectangle(b, c(1), r(1), c(2), r(2))
                            Next
                        Next
                    End Using
                Next
                If sv.ActiveRowIndex >= 0 AndAlso sv.ActiveColumnIndex >= 0 AndAlso sv.ActiveRowIndex < sv.RowCount AndAlso sv.ActiveColumnIndex < sv.ColumnCount Then
                    Dim ar = lay.CellRect(sv.ActiveRowIndex, sv.ActiveColumnIndex)
                    Using p As New Pen(Color.FromArgb(0, 80, 200), 2)
                        g.DrawRectangle(p, ar.X + 1, ar.Y + 1, ar.Width - 2, ar.Height - 2)
                    End Using
                End If
            End If
            g.Clip = saved

            ' column header
            If lay.HeaderRows.Count > 0 Then
                saved = g.Clip
                g.SetClip(New Rectangle(lay.X0, 0, Math.Max(0, lay.Right - lay.X0), lay.Y0), Drawing2D.CombineMode.Intersect)
                Dim hm = sv.ColumnHeader.Model
                Dim hdrawn As New HashSet(Of SpanData)
                For Each r In lay.HeaderRows
                    For Each c In lay.Cols
                        Dim span = hm.SpanAt(r(0), c(0))
                        Dim rect As Rectangle
                        Dim rr = r(0), cc = c(0)
                        If span IsNot Nothing Then
                            If hdrawn.Contains(span) Then Continue For
                            hdrawn.Add(span)
                            rr = span.Row : cc = span.Column
                            Dim y = 0
                            For Each hr In lay.HeaderRows
                                If hr(0) = span.Row Then y = hr(1)
                            Next
                            Dim w = 0, h = 0
                            For k = span.Column To span.Column + span.ColumnCount - 1
                                w += SheetLayout.Px(sv.Data.ColStore.SizeOf(k))
                            Next
                            For k = span.Row To span.Row + span.RowCount - 1
                                h += SheetLayout.Px(hm.RowStore.SizeOf(k))
                            Next
                            rect = New Rectangle(lay.ColX(span.Column), y, w, h)
                        Else
                            rect = New Rectangle(c(1), r(1), c(2), r(2))
                        End If
                        DrawCell(g, sv, hm, rr, cc, rect, True, True, True)
                    Next
                Next
                g.Clip = saved
            End If

            ' row header
            If lay.HeaderCols.Count > 0 Then
                saved = g.Clip
                g.SetClip(New Rectangle(0, lay.Y0, lay.X0, Math.Max(0, lay.Bottom - lay.Y0)), Drawing2D.CombineMode.Intersect)
                For Each r In lay.RowsInView
                    For Each c In lay.HeaderCols
                        DrawCell(g, sv, sv.RowHeader.Model, r(0), c(0), New Rectangle(c(1), r(1), c(2), r(2)), True, True, True)
                    Next
                Next
                g.Clip = saved
            End If

            ' corner
            If lay.X0 > 0 AndAlso lay.Y0 > 0 Then
                g.FillRectangle(SystemBrushes.Control, 0, 0, lay.X0, lay.Y0)
                g.DrawRectangle(SystemPens.ControlDark, 0, 0, lay.X0 - 1, lay.Y0 - 1)
            End If
        End Sub

        Private Sub DrawCell(g As Graphics, sv As SheetView, model As GridModel, r As Integer, c As Integer, rect As Rectangle,
                             isHeader As Boolean, gridH As Boolean, gridV As Boolean)
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return
            Dim back = model.BackColorOf(r, c)
            If back.IsEmpty Then back = If(isHeader, SystemColors.Control, Color.White)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            Dim type = If(isHeader, Nothing, model.CellTypeOf(r, c))   ' a header cell draws its own text, not its column's type
            Dim d = model.Peek(r, c)
            Dim value = If(d Is Nothing, Nothing, d.Value)
            Dim font = If(model.FontOf(r, c), Me.Font)
            Dim fore = model.ForeColorOf(r, c)
            If fore.IsEmpty Then fore = Color.Black
            If Not isHeader AndAlso sv.Protect AndAlso Not sv.LockForeColor.IsEmpty AndAlso model.LockedOf(r, c) Then fore = sv.LockForeColor
            Dim halign = model.HAlignOf(r, c)
            Dim valign = model.VAlignOf(r, c)

            If Not isHeader AndAlso TypeOf type Is CheckBoxCellType Then
                Dim chk = DirectCast(type, CheckBoxCellType)
                Dim box = 13
                Dim caption = If(chk.Caption, "")
                Dim bx As Integer
                Select Case halign
                    Case CellHorizontalAlignment.Left : bx = rect.X + 3
                    Case CellHorizontalAlignment.Right : bx = rect.Right - box - 3
                    Case Else
                        bx = If(caption = "", rect.X + (rect.Width - box) \ 2, rect.X + 3)
                End Select
                Dim by = rect.Y + (rect.Height - box) \ 2
                g.FillRectangle(Brushes.White, bx, by, box, box)
                g.DrawRectangle(Pens.DimGray, bx, by, box - 1, box - 1)
                If SheetView.IsTrue(value) Then
                    Using p As New Pen(Color.Black, 2)
                        g.DrawLines(p, {New Point(bx + 3, by + 6), New Point(bx + 5, by + 9), New Point(bx + 10, by + 3)})
                    End Using
                End If
                If caption <> "" Then
                    TextRenderer.DrawText(g, caption, font, New Rectangle(bx + box + 3, rect.Y, rect.Right - bx - box - 3, rect.Height), fore,
                                          TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            ElseIf Not isHeader AndAlso TypeOf type Is ImageCellType Then
                Dim img = TryCast(value, Image)
                If img IsNot Nothing Then
                    Select Case DirectCast(type, ImageCellType).Style
                        Case FarPoint.Win.RenderStyle.Stretch
                            g.DrawImage(img, rect)
                        Case FarPoint.Win.RenderStyle.StretchAndScale
                            Dim scale = Math.Min(rect.Width / img.Width, rect.Height / img.Height)
                            Dim w = CInt(img.Width * scale), h = CInt(img.Height * scale)
                            g.DrawImage(img, rect.X + (rect.Width - w) \ 2, rect.Y + (rect.Height - h) \ 2, w, h)
                        Case FarPoint.Win.RenderStyle.Tile
                            Using tb As New TextureBrush(img)
                                g.FillRectangle(tb, rect)
                            End Using
                        Case Else
                            g.DrawImage(img, rect.X + (rect.Width - img.Width) \ 2, rect.Y + (rect.Height - img.Height) \ 2, img.Width, img.Height)
                    End Select
                End If
            Else
                Dim text As String
                If isHeader AndAlso value Is Nothing Then
                    text = HeaderText(sv, model, r, c)
                Else
                    text = SheetView.FormatValue(value, type)
                End If
                Dim textRect = Rectangle.Inflate(rect, -2, -1)
                If Not isHeader AndAlso Not _printing AndAlso TypeOf type Is ComboBoxCellType AndAlso Not (sv.Protect AndAlso model.LockedOf(r, c)) Then
                    Dim arrow = New Rectangle(rect.Right - 14, rect.Y + 1, 13, rect.Height - 2)
                    g.FillRectangle(SystemBrushes.Control, arrow)
                    Dim cx = arrow.X + arrow.Width \ 2, cy = arrow.Y + arrow.Height \ 2
                    g.FillPolygon(Brushes.Black, {New Point(cx - 3, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
                    textRect.Width -= 14
                End If
                If text <> "" Then
                    Dim flags = TextFormatFlags.NoPrefix
                    Select Case halign
                        Case CellHorizontalAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                        Case CellHorizontalAlignment.Right : flags = flags Or TextFormatFlags.Right
                        Case CellHorizontalAlignment.General, CellHorizontalAlignment.Default
                            Dim num As Double
                            If isHeader Then
                                flags = flags Or TextFormatFlags.HorizontalCenter
                            ElseIf Double.TryParse(text, num) Then
                                flags = flags Or TextFormatFlags.Right
                            End If
                    End Select
                    Dim wrap = isHeader OrElse text.Contains(vbLf) OrElse
                               (TypeOf type Is EditBaseCellType AndAlso DirectCast(type, EditBaseCellType).WordWrap) OrElse
                               (TypeOf type Is TextCellType AndAlso DirectCast(type, TextCellType).Multiline)
                    If wrap Then
                        flags = flags Or TextFormatFlags.WordBreak
                        Dim sz = TextRenderer.MeasureText(g, text, font, New Size(textRect.Width, Integer.MaxValue), flags)
                        Select Case valign
                            Case CellVerticalAlignment.Top
                            Case CellVerticalAlignment.Bottom
                                textRect.Y = Math.Max(textRect.Y, textRect.Bottom - sz.Height) : textRect.Height = Math.Min(textRect.Height, sz.Height)
                            Case Else
                                If sz.Height < textRect.Height Then
                                    textRect.Y += (textRect.Height - sz.Height) \ 2 : textRect.Height = sz.Height
                                End If
                        End Select
                    Else
                        flags = flags Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
                        Select Case valign
                            Case CellVerticalAlignment.Top : flags = flags Or TextFormatFlags.Top
                            Case CellVerticalAlignment.Bottom : flags = flags Or TextFormatFlags.Bottom
                            Case Else : flags = flags Or TextFormatFlags.VerticalCenter
                        End Select
                    End If
                    TextRenderer.DrawText(g, text, font, textRect, fore, flags)
                End If
            End If

            ' grid lines and borders
            Dim gridColor = If(isHeader, SystemColors.ControlDark, Color.FromArgb(208, 215, 229))
            Using p As New Pen(gridColor)
                If gridV Then g.DrawLine(p, rect.Right - 1, rect.Y, rect.Right - 1, rect.Bottom - 1)
                If gridH Then g.DrawLine(p, rect.X, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            End Using
            Dim border = TryCast(model.BorderOf(r, c), FarPoint.Win.ComplexBorder)
            If border IsNot Nothing Then
                DrawSide(g, border.Left, rect.X, rect.Y, rect.X, rect.Bottom - 1)
                DrawSide(g, border.Top, rect.X, rect.Y, rect.Right - 1, rect.Y)
                DrawSide(g, border.Right, rect.Right - 1, rect.Y, rect.Right - 1, rect.Bottom - 1)
                DrawSide(g, border.Bottom, rect.X, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            End If
        End Sub

        Private Shared Sub DrawSide(g As Graphics, side As FarPoint.Win.ComplexBorderSide, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If side Is Nothing OrElse side.Style = FarPoint.Win.ComplexBorderSideStyle.None Then Return
            Dim w As Single = 1
            Select Case side.Style
                Case FarPoint.Win.ComplexBorderSideStyle.Medium, FarPoint.Win.ComplexBorderSideStyle.MediumDashDotDot, FarPoint.Win.ComplexBorderSideStyle.MediumLine
                    w = 2
                Case FarPoint.Win.ComplexBorderSideStyle.ThickLine
                    w = 3
            End Select
            Using p As New Pen(If(side.Color.IsEmpty, Color.Black, side.Color), w)
                If side.Style = FarPoint.Win.ComplexBorderSideStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
                If side.Style = FarPoint.Win.ComplexBorderSideStyle.Dashed Then p.DashStyle = Drawing2D.DashStyle.Dash
                If side.Style = FarPoint.Win.ComplexBorderSideStyle.MediumDashDotDot Then p.DashStyle = Drawing2D.DashStyle.DashDotDot
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub

        ''' <summary>Default header text: the column's Label or letter, the row's Label or number.</summary>
        Private Shared Function HeaderText(sv As SheetView, model As GridModel, r As Integer, c As Integer) As String
            If model Is sv.ColumnHeader.Model Then
                If r <> sv.ColumnHeader.RowCountValue - 1 Then Return ""
                Dim l = sv.Data.ColStore.Peek(c)
                If l IsNot Nothing AndAlso l.Label IsNot Nothing Then Return l.Label
                Dim s = ""
                Dim n = c
                Do
                    s = ChrW(AscW("A"c) + n Mod 26) & s
                    n = n \ 26 - 1
                Loop While n >= 0
                Return s
            End If
            If c <> sv.RowHeader.ColumnCountValue - 1 Then Return ""
            Dim rl = sv.Data.RowStore.Peek(r)
            If rl IsNot Nothing AndAlso rl.Label IsNot Nothing Then Return rl.Label
            Return (r + 1).ToString()
        End Function

        ' ---- mouse ----

        Private Enum HitKind
            None
            Cell
            ColumnHeader
            RowHeader
            Tab
        End Enum

        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As HitKind
            row = -1 : col = -1
            If HasTabs() Then
                For Each kv In TabRects()
                    If kv.Value.Contains(p) Then
                        row = kv.Key
                        Return HitKind.Tab
                    End If
                Next
            End If
            Dim lay = If(_layout, CurrentLayout())
            If lay Is Nothing OrElse Not DataArea().Contains(p) Then Return HitKind.None
            For Each c In lay.Cols
                If p.X >= c(1) AndAlso p.X < c(1) + c(2) Then col = c(0)
            Next
            For Each r In lay.RowsInView
                If p.Y >= r(1) AndAlso p.Y < r(1) + r(2) Then row = r(0)
            Next
            If p.Y < lay.Y0 Then
                For Each r In lay.HeaderRows
                    If p.Y >= r(1) AndAlso p.Y < r(1) + r(2) Then row = r(0)
                Next
                Return If(col >= 0, HitKind.ColumnHeader, HitKind.None)
            End If
            If p.X < lay.X0 Then
                For Each c In lay.HeaderCols
                    If p.X >= c(1) AndAlso p.X < c(1) + c(2) Then col = c(0)
                Next
                Return If(row >= 0, HitKind.RowHeader, HitKind.None)
            End If
            If row < 0 OrElse col < 0 Then Return HitKind.None
            Dim span = lay.Sheet.Data.SpanAt(row, col)
            If span IsNot Nothing Then row = span.Row : col = span.Column
            Return HitKind.Cell
        End Function

        ''' <summary>
        ''' OperationMode is not consulted here, so a sheet in ReadOnly operation mode can still be
        ''' edited in this stub, whereas Spread blocks editing in that mode.
        ''' </summary>
        Private Function IsEditable(sv As SheetView, r As Integer, c As Integer) As Boolean
            Return Enabled AndAlso Not (sv.Protect AndAlso sv.Data.LockedOf(r, c))
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            CommitEdit()
            If Not Focused Then Focus()
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r, c As Integer
            Dim kind = HitTest(e.Location, r, c)
            Select Case kind
                Case HitKind.Tab
                    ActiveSheetIndex = r
                Case HitKind.ColumnHeader
                    ' In this stub a column header click only raises the events, whereas Spread
                    ' also selects the column, as the row header branch below selects the clicked
                    ' row.
                    Dim args = New CellClickEventArgs(_view, r, c, e.X, e.Y, e.Button, True, False)
                    If e.Clicks >= 2 Then RaiseEvent CellDoubleClick(Me, args) Else RaiseEvent CellClick(Me, args)
                Case HitKind.RowHeader
                    If e.Button = MouseButtons.Left Then
                        sv.SetActiveCell(r, sv.ActiveColumnIndex, True)
                        sv.Selections.Add(New CellRange(r, -1, 1, -1))
                    End If
                    Dim args = New CellClickEventArgs(_view, r, c, e.X, e.Y, e.Button, False, True)
                    If e.Clicks >= 2 Then RaiseEvent CellDoubleClick(Me, args) Else RaiseEvent CellClick(Me, args)
                Case HitKind.Cell
                    Dim args = New CellClickEventArgs(_view, r, c, e.X, e.Y, e.Button, False, False)
                    Dim isDouble = e.Clicks >= 2 OrElse
                        (e.Button = MouseButtons.Left AndAlso r = _lastClickRow AndAlso c = _lastClickCol AndAlso
                         (DateTime.Now - _lastClickTime).TotalMilliseconds <= SystemInformation.DoubleClickTime)
                    If isDouble Then
                        _lastClickTime = DateTime.MinValue
                        RaiseEvent CellDoubleClick(Me, args)
                        If e.Button <> MouseButtons.Left OrElse sv IsNot ActiveSheet Then Return
                        If TypeOf sv.Data.CellTypeOf(r, c) Is CheckBoxCellType Then
                            If IsEditable(sv, r, c) Then ToggleCheck(sv, r, c)
                        Else
                            BeginEdit(Nothing)
                        End If
                        Return
                    End If
                    If e.Button = MouseButtons.Left Then
                        _lastClickTime = DateTime.Now : _lastClickRow = r : _lastClickCol = c
                        SelectOnClick(sv, r, c)
                    End If
                    RaiseEvent CellClick(Me, args)
                    If e.Button <> MouseButtons.Left OrElse sv IsNot ActiveSheet Then Return
                    _dragging = True
                    _dragRow = r : _dragCol = c
                    Dim type = sv.Data.CellTypeOf(r, c)
                    If TypeOf type Is CheckBoxCellType AndAlso IsEditable(sv, r, c) Then
                        ToggleCheck(sv, r, c)
                    ElseIf TypeOf type Is ComboBoxCellType AndAlso IsEditable(sv, r, c) Then
                        _dragging = False
                        ShowCombo(sv, r, c)
                    End If
            End Select
        End Sub

        Private Sub SelectOnClick(sv As SheetView, r As Integer, c As Integer)
            Dim byRow = sv.SelectionUnit = SelectionUnit.Row
            Dim range = If(byRow, New CellRange(r, -1, 1, -1), New CellRange(r, c, 1, 1))
            If (ModifierKeys And Keys.Shift) = Keys.Shift AndAlso sv.OperationMode <> OperationMode.SingleSelect Then
                Dim r0 = Math.Min(r, sv.ActiveRowIndex), r1 = Math.Max(r, sv.ActiveRowIndex)
                Dim c0 = Math.Min(c, sv.ActiveColumnIndex), c1 = Math.Max(c, sv.ActiveColumnIndex)
                sv.Selections.Clear()
                sv.Selections.Add(If(byRow, New CellRange(r0, -1, r1 - r0 + 1, -1), New CellRange(r0, c0, r1 - r0 + 1, c1 - c0 + 1)))
                Invalidate()
                Return
            End If
            Dim keep = (ModifierKeys And Keys.Control) = Keys.Control AndAlso sv.SelectionPolicy = SelectionPolicy.MultiRange
            sv.SetActiveCell(r, c, Not keep)
            sv.Selections.Add(range)
        End Sub

        Private Sub ToggleCheck(sv As SheetView, r As Integer, c As Integer)
            Dim cell = sv.Cells(r, c)
            cell.Value = Not SheetView.IsTrue(cell.Value)
            Invalidate()
            RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(_view, Nothing, r, c))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not _dragging OrElse e.Button <> MouseButtons.Left Then Return
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r, c As Integer
            If HitTest(e.Location, r, c) <> HitKind.Cell Then Return
            If r = _dragRow AndAlso c = _dragCol AndAlso sv.Selections.Count > 0 AndAlso sv.Selections(sv.Selections.Count - 1).RowCount = 1 Then Return
            Dim r0 = Math.Min(r, _dragRow), r1 = Math.Max(r, _dragRow)
            Dim c0 = Math.Min(c, _dragCol), c1 = Math.Max(c, _dragCol)
            If sv.Selections.Count > 0 Then sv.Selections.RemoveAt(sv.Selections.Count - 1)
            If sv.SelectionUnit = SelectionUnit.Row Then
                sv.Selections.Add(New CellRange(r0, -1, r1 - r0 + 1, -1))
            Else
                sv.Selections.Add(New CellRange(r0, c0, r1 - r0 + 1, c1 - c0 + 1))
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _dragging = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            CommitEdit()
            ' Although the top row moves here, this stub raises TopChange only from the vertical
            ' scroll bar, whereas Spread raises it whenever the top row of the view changes.
            _topRow = Math.Max(0, Math.Min(sv.RowCount - 1, _topRow - Math.Sign(e.Delta) * 3))
            Invalidate()
        End Sub

        ' ---- keyboard ----

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            ' This stub handles only the arrows, Enter, F2 and Space, so PageUp, PageDown, Home
            ' and End leave the active cell where it is, whereas Spread moves the active cell with
            ' those keys.
            Select Case e.KeyCode
                Case Keys.Up : MoveActive(sv, r, c, -1, 0)
                Case Keys.Down, Keys.Enter : MoveActive(sv, r, c, 1, 0)
                Case Keys.Left : MoveActive(sv, r, c, 0, -1)
                Case Keys.Right : MoveActive(sv, r, c, 0, 1)
                Case Keys.F2 : BeginEdit(Nothing)
                Case Keys.Space
                    If TypeOf sv.Data.CellTypeOf(r, c) Is CheckBoxCellType AndAlso IsEditable(sv, r, c) Then
                        ToggleCheck(sv, r, c)
                        e.Handled = True
                    End If
            End Select
        End Sub

        Private Sub MoveActive(sv As SheetView, r As Integer, c As Integer, dr As Integer, dc As Integer)
            Dim span = sv.Data.SpanAt(r, c)
            If span IsNot Nothing Then
                If dr > 0 Then r = span.Row + span.RowCount - 1
                If dc > 0 Then c = span.Column + span.ColumnCount - 1
            End If
            Do
                r += dr : c += dc
            Loop While r >= 0 AndAlso r < sv.RowCount AndAlso c >= 0 AndAlso c < sv.ColumnCount AndAlso
                       (Not sv.Data.RowStore.IsVisible(r) OrElse Not sv.Data.ColStore.IsVisible(c))
            If r < 0 OrElse r >= sv.RowCount OrElse c < 0 OrElse c >= sv.ColumnCount Then Return
            Dim s = sv.Data.SpanAt(r, c)
            If s IsNot Nothing Then r = s.Row : c = s.Column
            sv.SetActiveCell(r, c, True)
            sv.Selections.Add(If(sv.SelectionUnit = SelectionUnit.Row, New CellRange(r, -1, 1, -1), New CellRange(r, c, 1, 1)))
            If c < _leftCol Then _leftCol = c
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = " "c AndAlso IsCheckCell() Then Return
            If BeginEdit(e.KeyChar.ToString()) Then e.Handled = True
        End Sub

        Private Function IsCheckCell() As Boolean
            Dim sv = ActiveSheet
            Return sv IsNot Nothing AndAlso TypeOf sv.Data.CellTypeOf(sv.ActiveRowIndex, sv.ActiveColumnIndex) Is CheckBoxCellType
        End Function

        ' ---- editing ----

        ''' <summary>Opens a text box over the active cell when its type takes typing.</summary>
        Private Function BeginEdit(initial As String) As Boolean
            Dim sv = ActiveSheet
            If sv Is Nothing OrElse _editor IsNot Nothing Then Return False
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            If r < 0 OrElse c < 0 OrElse r >= sv.RowCount OrElse c >= sv.ColumnCount Then Return False
            If Not IsEditable(sv, r, c) Then Return False
            Dim type = sv.Data.CellTypeOf(r, c)
            Dim combo = TryCast(type, ComboBoxCellType)
            If combo IsNot Nothing Then
                If Not combo.Editable Then
                    ShowCombo(sv, r, c)
                    Return True
                End If
            ElseIf type IsNot Nothing AndAlso Not TypeOf type Is EditBaseCellType Then
                Return False
            End If
            Dim eb = TryCast(type, EditBaseCellType)
            If eb IsNot Nothing AndAlso eb.ReadOnly Then Return False
            Dim lay = If(_layout, CurrentLayout())
            Dim rect = Rectangle.Intersect(lay.CellRect(r, c), DataArea())
            If rect.Width <= 0 OrElse rect.Height <= 0 Then Return False
            Dim tb As New TextBox With {
                .BorderStyle = Windows.Forms.BorderStyle.None,
                .Font = If(sv.Data.FontOf(r, c), Font),
                .Multiline = TypeOf type Is TextCellType AndAlso (DirectCast(type, TextCellType).Multiline OrElse DirectCast(type, TextCellType).WordWrap),
                .BackColor = Color.White
            }
            If eb IsNot Nothing AndAlso eb.MaxLength > 0 Then tb.MaxLength = eb.MaxLength
            tb.Bounds = Rectangle.Inflate(rect, -2, -2)
            tb.Text = If(initial, sv.Cells(r, c).Text)
            _editor = tb
            _editRow = r
            _editCol = c
            AddHandler tb.KeyDown, AddressOf EditorKeyDown
            AddHandler tb.LostFocus, Sub() CommitEdit()
            Controls.Add(tb)
            tb.Focus()
            tb.SelectionStart = tb.Text.Length
            Return True
        End Function

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Escape
                    e.Handled = True
                    EndEdit(False)
                Case Keys.Enter
                    If _editor IsNot Nothing AndAlso _editor.Multiline AndAlso (e.Alt OrElse e.Shift) Then Return
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EndEdit(True)
                Case Keys.Tab
                    e.Handled = True
                    EndEdit(True)
            End Select
        End Sub

        Private Sub CommitEdit()
            EndEdit(True)
        End Sub

        Private Sub EndEdit(commit As Boolean)
            Dim tb = _editor
            If tb Is Nothing Then Return
            _editor = Nothing
            Dim sv = ActiveSheet
            If commit AndAlso sv IsNot Nothing Then
                Dim text = tb.Text
                Dim mask = TryCast(sv.Data.CellTypeOf(_editRow, _editCol), MaskCellType)
                ' This stub applies the mask only here, once the edit is committed, so the text
                ' box accepts any typing, whereas Spread's mask cell keeps the typed text to the
                ' mask while the user types.
                If mask IsNot Nothing Then text = ApplyMask(mask.Mask, text)
                If text <> sv.Cells(_editRow, _editCol).Text Then sv.Cells(_editRow, _editCol).Text = text
            End If
            Controls.Remove(tb)
            tb.Dispose()
            If Not IsDisposed AndAlso Visible Then Focus()
            Invalidate()
        End Sub

        ''' <summary>Fits typed text into a mask: '#' and '0' take a digit, '?' a letter, 'A' either,
        ''' other mask characters are literals.</summary>
        Private Shared Function ApplyMask(mask As String, text As String) As String
            If String.IsNullOrEmpty(mask) OrElse text = "" Then Return text
            Dim chars = text.Where(Function(ch) Char.IsLetterOrDigit(ch)).ToList()
            Dim sb As New System.Text.StringBuilder
            Dim i = 0
            For Each m In mask
                If i >= chars.Count Then Exit For
                Select Case m
                    Case "#"c, "0"c, "9"c, "?"c, "A"c, "a"c, "L"c
                        sb.Append(chars(i))
                        i += 1
                    Case Else
                        sb.Append(m)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Drops the item list of a combo cell; the picked item text becomes the value,
        ''' then ComboCloseUp is raised.</summary>
        Private Sub ShowCombo(sv As SheetView, r As Integer, c As Integer)
            Dim combo = TryCast(sv.Data.CellTypeOf(r, c), ComboBoxCellType)
            If combo Is Nothing Then Return
            Dim lay = If(_layout, CurrentLayout())
            Dim rect = lay.CellRect(r, c)
            If _comboMenu IsNot Nothing Then _comboMenu.Dispose()
            Dim menu As New ContextMenuStrip With {.ShowImageMargin = False, .ShowCheckMargin = False}
            _comboMenu = menu
            Dim current = sv.Cells(r, c).Text
            Dim picked = False
            For Each it In If(combo.Items, New String() {})
                Dim mi = New ToolStripMenuItem(it) With {.Checked = (it = current)}
                AddHandler mi.Click, Sub(s, ev)
                                         If picked Then Return
                                         picked = True
                                         sv.Cells(r, c).Value = DirectCast(s, ToolStripItem).Text
                                         Invalidate()
                                         RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(_view, Nothing, r, c))
                                     End Sub
                menu.Items.Add(mi)
            Next
            ' Closing without a pick still ends the drop-down; checked after a pending item click.
            AddHandler menu.Closed, Sub(s, ev)
                                        BeginInvoke(New MethodInvoker(Sub()
                                                                          If picked Then Return
                                                                          picked = True
                                                                          RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(_view, Nothing, r, c))
                                                                      End Sub))
                                    End Sub
            menu.MinimumSize = New Size(Math.Max(rect.Width, 40), 0)
            menu.Show(Me, New Point(rect.X, rect.Bottom))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _comboMenu IsNot Nothing Then _comboMenu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
