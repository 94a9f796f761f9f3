' A user control holding a one-sheet spread grid and two text boxes; the controls are built at
' construction and released in Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmF1
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SprCDR As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprCDR_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents F1YMD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents F1auto As DevComponents.DotNetBar.Controls.TextBoxX

    Public public_Main As Object
#Region "定数 & 変数"
    Private CDRcell As CDRcellchg
#End Region

    ''' <summary>
    ''' Without InitializeComponent the WithEvents control fields would stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, not on a finalizer call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base dispose runs even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
