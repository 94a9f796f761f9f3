' Designer-side part of a user control that holds a spreadsheet grid with one sheet and two text
' boxes, and frees the designer's component container on disposal.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports ConvenientLib.Delegate

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MmseD1Form
    Inherits System.Windows.Forms.UserControl

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in this partial class bind to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents SprMMSE As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprMMSE_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents D1YMD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents D1auto As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' MMSE用Delegate
    ''' </summary>
    ''' <remarks></remarks>
    Private MMSECell As modCommonForm.MMSEKCell

    Public public_Main As Object

    Public MuhakChk As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields stay Nothing until it creates
    ''' them.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose, not during finalization, and
            ' is skipped when no components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base control is disposed even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
