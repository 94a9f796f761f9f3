' Designer half of a user control that declares a spread grid with its sheet view and two text
' boxes, and releases the designer's component container when disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RiskScoreControl
    Inherits System.Windows.Forms.UserControl

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SprYokchang2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprYokchang2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents B2auto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents B2YMD As DevComponents.DotNetBar.Controls.TextBoxX

    Dim YkCell As YokchangCell02 'modCommonForm의 YokchangCell02
    ''' <summary>
    ''' Typed as Object, so member calls on it are late-bound and checked only at run time.
    ''' </summary>
    Public public_Main As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skips the container when finalizing or when no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so base disposal happens even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
