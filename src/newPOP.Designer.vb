<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class newPOP
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(newPOP))
        Me.pnl00 = New DevComponents.DotNetBar.PanelEx()
        Me.SuspendLayout()
        '
        'pnl00
        '
        Me.pnl00.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnl00.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl00.Location = New System.Drawing.Point(0, 0)
        Me.pnl00.Name = "pnl00"
        Me.pnl00.Size = New System.Drawing.Size(1097, 853)
        Me.pnl00.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl00.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnl00.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl00.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl00.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl00.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl00.Style.GradientAngle = 90
        Me.pnl00.TabIndex = 0
        Me.pnl00.Text = "PanelEx1"
        '
        'newPOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 853)
        Me.Controls.Add(Me.pnl00)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "newPOP"
        Me.Text = "newPOP"
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents pnl00 As DevComponents.DotNetBar.PanelEx
End Class
