Partial Class AssessmentForm
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chkNSYuhyung01_C As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung01_B As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNSYuhyung01_A As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtNSYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkNSYuhyung05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSYuhyung01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnl16 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnl15 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNSplace01 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkNSplace02 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSplace03 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSplace04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSplace05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtNSplace As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkNSplace08 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSplace07 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNSplace06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtbdInjury As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkbdInjury08 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkbdInjury07 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkbdInjury06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtNaksangjj As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNSsituation As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTreatment As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkTreatment06 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTreatment05 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTreatment04 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTreatment03 As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
