<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCaption = New DevComponents.DotNetBar.LabelX()
        Me.lblCaption2 = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'lblCaption
        '
        '
        '
        '
        Me.lblCaption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCaption.Location = New System.Drawing.Point(13, 12)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(259, 23)
        Me.lblCaption.TabIndex = 0
        Me.lblCaption.Text = "서명 데이터를 변환하고 있습니다."
        '
        'lblCaption2
        '
        '
        '
        '
        Me.lblCaption2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCaption2.Location = New System.Drawing.Point(13, 45)
        Me.lblCaption2.Name = "lblCaption2"
        Me.lblCaption2.Size = New System.Drawing.Size(259, 23)
        Me.lblCaption2.TabIndex = 1
        '
        'frmConvProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 80)
        Me.Controls.Add(Me.lblCaption2)
        Me.Controls.Add(Me.lblCaption)
        Me.DoubleBuffered = True
        Me.Name = "frmConvProgress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "서명데이터변환"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCaption As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCaption2 As DevComponents.DotNetBar.LabelX
End Class
