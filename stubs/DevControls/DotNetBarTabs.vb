' Stand-in for the DevComponents DotNetBar tab control (commercial, not available here): TabControl,
' TabItem, TabsCollection, TabControlPanel and TabStripTabChangedEventArgs as the calviNo designers
' and forms use them. The control draws a strip of its visible tabs along the top, shows the panel
' of the selected tab and hides the others, and raises SelectedTabChanged when the selection moves.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Enum eEventSource
        Code = 0
        Mouse = 1
    End Enum

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly OldTab As TabItem
        Public ReadOnly NewTab As TabItem
        Public ReadOnly EventSource As eEventSource

        Public Sub New(oldTab As TabItem, newTab As TabItem, eventSource As eEventSource)
            Me.OldTab = oldTab
            Me.NewTab = newTab
            Me.EventSource = eventSource
        End Sub
    End Class

    ''' <summary>One tab: its caption, its visibility and the panel it shows.</summary>
    Public Class TabItem
        Inherits Component

        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mAttachedControl As TabControlPanel
        Friend Owner As TabControl

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property AttachedControl As TabControlPanel
            Get
                Return mAttachedControl
            End Get
            Set(value As TabControlPanel)
                mAttachedControl = value
                If value IsNot Nothing AndAlso value.TabItem IsNot Me Then value.TabItem = Me
                If Owner IsNot Nothing Then Owner.ShowSelectedPanel()
            End Set
        End Property

        ''' <summary>Hiding the selected tab moves the selection to another visible tab.</summary>
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                If mVisible = value Then Return
                mVisible = value
                If Owner IsNot Nothing Then Owner.TabVisibilityChanged(Me)
            End Set
        End Property
    End Class

    ''' <summary>The panel a tab shows; it holds the tab's controls.</summary>
    Public Class TabControlPanel
        Inherits PanelEx

        Private mTabItem As TabItem

        Public Property TabItem As TabItem
            Get
                Return mTabItem
            End Get
            Set(value As TabItem)
                mTabItem = value
                If value IsNot Nothing AndAlso value.AttachedControl IsNot Me Then value.AttachedControl = Me
                Dim tc As TabControl = TryCast(Parent, TabControl)
                If tc IsNot Nothing Then tc.ShowSelectedPanel()
            End Set
        End Property
    End Class

    ''' <summary>The tabs of a TabControl, by position or by tab name.</summary>
    Public Class TabsCollection
        Implements IEnumerable

        Private ReadOnly mOwner As TabControl
        Private ReadOnly mList As New List(Of TabItem)

        Friend Sub New(owner As TabControl)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TabItem
            Get
                Return mList(index)
            End Get
        End Property

        ''' <summary>The tab with this name, or Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(name As String) As TabItem
            Get
                For Each t As TabItem In mList
                    If t.Name = name Then Return t
                Next
                Return Nothing
            End Get
        End Property

        Public Function IndexOf(tab As TabItem) As Integer
            Return mList.IndexOf(tab)
        End Function

        ''' <summary>
        ''' Add is the only member here that changes the list; there is no Remove, Insert or Clear
        ''' as in DotNetBar's TabsCollection, so a tab once added stays.
        ''' </summary>
        Public Function Add(tab As TabItem) As Integer
            mList.Add(tab)
            tab.Owner = mOwner
            mOwner.TabAdded()
            Return mList.Count - 1
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 26
        Private mSelected As TabItem
        Private mPendingIndex As Integer = -1
        Private mInitializing As Boolean
        Private mSelectedTabFont As Font

        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)

        Public Sub New()
            Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
        ''' <summary>
        ''' CanReorderTabs, Style and TabLayoutType are only stored: tabs cannot be dragged to a new
        ''' place and OnPaint always draws the same plain strip, whereas DotNetBar uses them for
        ''' drag reordering, the strip's look and its layout.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType

        Public Property SelectedTabFont As Font
            Get
                If mSelectedTabFont Is Nothing Then mSelectedTabFont = New Font(Font, FontStyle.Bold)
                Return mSelectedTabFont
            End Get
            Set(value As Font)
                mSelectedTabFont = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return mSelected
            End Get
            Set(value As TabItem)
                SelectTab(value, eEventSource.Code)
            End Set
        End Property

        ''' <summary>Position of the selected tab in Tabs; set before the tabs are added, it applies once they are.</summary>
        Public Property SelectedTabIndex As Integer
            Get
                If mSelected Is Nothing Then Return mPendingIndex
                Return Tabs.IndexOf(mSelected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    mPendingIndex = -1
                    SelectTab(Tabs(value), eEventSource.Code)
                Else
                    mPendingIndex = value
                End If
            End Set
        End Property

        ''' <summary>The tab panels fill the area below the tab strip.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = ClientRectangle
                Return New Rectangle(r.X, r.Y + StripHeight, r.Width, Math.Max(0, r.Height - StripHeight))
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInitializing = False
            If mSelected Is Nothing Then
                If mPendingIndex >= 0 AndAlso mPendingIndex < Tabs.Count Then
                    mSelected = Tabs(mPendingIndex)
                    mPendingIndex = -1
                Else
                    mSelected = FirstVisible()
                End If
            End If
            ShowSelectedPanel()
        End Sub

        Friend Sub TabAdded()
            If mPendingIndex >= 0 AndAlso mPendingIndex < Tabs.Count Then
                Dim i As Integer = mPendingIndex
                mPendingIndex = -1
                SelectTab(Tabs(i), eEventSource.Code)
            ElseIf mSelected Is Nothing AndAlso mPendingIndex < 0 AndAlso Not mInitializing Then
                SelectTab(FirstVisible(), eEventSource.Code)
            End If
            ShowSelectedPanel()
            Invalidate()
        End Sub

        Friend Sub TabVisibilityChanged(tab As TabItem)
            If tab Is mSelected AndAlso Not tab.Visible Then
                Dim other As TabItem = NeighbourVisible(tab)
                If other IsNot Nothing Then SelectTab(other, eEventSource.Code)
            ElseIf mSelected Is Nothing AndAlso tab.Visible Then
                SelectTab(tab, eEventSource.Code)
            End If
            ShowSelectedPanel()
            Invalidate()
        End Sub

        ''' <summary>Selects a tab, shows its panel and, outside initialization, raises SelectedTabChanged.</summary>
        Private Sub SelectTab(tab As TabItem, source As eEventSource)
            If tab Is mSelected Then Return
            Dim old As TabItem = mSelected
            mSelected = tab
            ShowSelectedPanel()
            Invalidate()
            If Not mInitializing Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, tab, source))
        End Sub

        Friend Sub ShowSelectedPanel()
            For Each c As Control In Controls
                Dim p As TabControlPanel = TryCast(c, TabControlPanel)
                If p Is Nothing Then Continue For
                Dim show As Boolean = mSelected IsNot Nothing AndAlso p.TabItem Is mSelected AndAlso mSelected.Visible
                p.Visible = show
                If show Then p.BringToFront()
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is TabControlPanel Then ShowSelectedPanel()
        End Sub

        Private Function FirstVisible() As TabItem
            For Each t As TabItem In Tabs
                If t.Visible Then Return t
            Next
            Return Nothing
        End Function

        ''' <summary>The next visible tab after this one, else the nearest visible one before it.</summary>
        Private Function NeighbourVisible(tab As TabItem) As TabItem
            Dim i As Integer = Tabs.IndexOf(tab)
            For j As Integer = i + 1 To Tabs.Count - 1
                If Tabs(j).Visible Then Return Tabs(j)
            Next
            For j As Integer = i - 1 To 0 Step -1
                If Tabs(j).Visible Then Return Tabs(j)
            Next
            Return Nothing
        End Function

        ''' <summary>Header rectangles of the visible tabs, left to right.</summary>
        Private Function TabBounds() As List(Of KeyValuePair(Of TabItem, Rectangle))
            Dim result As New List(Of KeyValuePair(Of TabItem, Rectangle))
            Dim x As Integer = 2
            For Each t As TabItem In Tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(t.Text, SelectedTabFont).Width + 16
                result.Add(New KeyValuePair(Of TabItem, Rectangle)(t, New Rectangle(x, 2, w, StripHeight - 2)))
                x += w + 1
            Next
            Return result
        End Function

        ''' <summary>
        ''' This strip is drawn with system colors only and has no navigation box, unlike
        ''' DotNetBar's styled tab strip, so tabs that do not fit run past the right edge.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Using b As New SolidBrush(If(BackColor = Color.Transparent, SystemColors.Control, BackColor))
                g.FillRectangle(b, New Rectangle(0, 0, Width, StripHeight))
            End Using
            For Each kv As KeyValuePair(Of TabItem, Rectangle) In TabBounds()
                Dim sel As Boolean = kv.Key Is mSelected
                g.FillRectangle(If(sel, Brushes.White, SystemBrushes.ControlLight), kv.Value)
                g.DrawRectangle(SystemPens.ControlDark, kv.Value)
                TextRenderer.DrawText(g, kv.Key.Text, If(sel, SelectedTabFont, Font), kv.Value, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            g.DrawLine(SystemPens.ControlDark, 0, StripHeight - 1, Width, StripHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each kv As KeyValuePair(Of TabItem, Rectangle) In TabBounds()
                If kv.Value.Contains(e.Location) Then
                    SelectTab(kv.Key, eEventSource.Mouse)
                    Exit For
                End If
            Next
        End Sub
    End Class

End Namespace
