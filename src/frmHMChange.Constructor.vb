' Runs designer setup, then gathers the ten lblA2 labels into one array.
Partial Public Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents btnA2Origin As DevComponents.DotNetBar.ButtonX

    Public Sub New()
        InitializeComponent()
        ' Element n is lblA2_n, so labels are reachable by index.
        lblA2 = {lblA2_0, lblA2_1, lblA2_2, lblA2_3, lblA2_4, lblA2_5, lblA2_6, lblA2_7, lblA2_8, lblA2_9}
    End Sub
End Class
