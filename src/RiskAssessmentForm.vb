' A user control for a risk assessment screen that holds a Spread grid with its sheet, two
' DotNetBar text boxes, a YokchangCell field and a public object reference; the constructor builds
' the controls through InitializeComponent.
Imports calviNo.modCommonForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RiskAssessmentForm
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not when disposing is
            ' False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SprYokchang As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprYokchang_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents YmdTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents B1auto As DevComponents.DotNetBar.Controls.TextBoxX

    Dim YkCell As modCommonForm.YokchangCell
    Public public_Main As Object

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
