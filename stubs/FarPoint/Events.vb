' Stand-in for FarPoint Spread (commercial, not available here): event arguments and handler
' types of the FpSpread events the calviNo forms handle (ButtonClicked, ComboCloseUp, CellClick,
' CellDoubleClick).
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread

    ''' <summary>The view (workbook) of an FpSpread, as passed to event arguments.</summary>
    Public Class SpreadView
        Public ReadOnly Property Owner As FpSpread

        Friend Sub New(owner As FpSpread)
            Me.Owner = owner
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs

        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer

        Public Sub New(view As SpreadView, editingControl As Control, row As Integer, column As Integer)
            Me.View = view
            Me.EditingControl = editingControl
            Me.Row = row
            Me.Column = column
        End Sub
    End Class

    Public Delegate Sub EditorNotifyEventHandler(sender As Object, e As EditorNotifyEventArgs)

    ''' <summary>
    ''' Unlike the library's CellClickEventArgs, which also has a settable Cancel that stops the
    ''' control's own handling of the click, this stub has no Cancel, so a handler here cannot
    ''' cancel a click.
    ''' </summary>
    Public Class CellClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean

        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer,
                       button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view
            Me.Row = row
            Me.Column = column
            Me.X = x
            Me.Y = y
            Me.Button = button
            Me.ColumnHeader = columnHeader
            Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)

End Namespace
