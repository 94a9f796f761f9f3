<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPainConversion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPainConversion))
        Me.lbltxt = New DevComponents.DotNetBar.LabelX()
        Me.Bar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lbltxt
        '
        '
        '
        '
        Me.lbltxt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbltxt.Location = New System.Drawing.Point(13, 12)
        Me.lbltxt.Name = "lbltxt"
        Me.lbltxt.Size = New System.Drawing.Size(259, 23)
        Me.lbltxt.TabIndex = 0
        '
        'Bar
        '
        Me.Bar.Location = New System.Drawing.Point(12, 45)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(260, 23)
        Me.Bar.TabIndex = 1
        '
        'frmPainConversion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 80)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.lbltxt)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPainConversion"
        Me.Text = "통증서식데이터변환"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbltxt As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar As ProgressBar
End Class
