' A designer-made user control holding two TextBoxX fields, a panel and a Spread grid with its
' sheet, all exposed as Friend WithEvents fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GdsSheetControl
    Inherits System.Windows.Forms.UserControl

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ymdTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprGds As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprGDS_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents E1auto As DevComponents.DotNetBar.Controls.TextBoxX

    Private GDSCell As modCommonForm.GDSCell
    Public public_Main As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, and
            ' only if a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base control is still disposed if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
