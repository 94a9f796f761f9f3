' Fills an entry form with the current patient's details, taken from shared values, and then
' prepares its spreadsheet grid. On load the cursor is set first. SetPatientData then copies
' chart, doctor, ward, age and dates into the controls and empties the first sheet. Only after
' that do the sheet-loading calls run, with an empty string and the write date. Disposing the form
' resets a flag in Public_Main.
Imports cspCalculateStructure.clsCalculateStructure
Imports cspVarSetup
Imports DevComponents.DotNetBar

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

    Public WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtByungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtDoctor As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents dtpIbymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents txtAge As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents btnReset As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtPeriod As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents btnPeriodSave As DevComponents.DotNetBar.ButtonX
    Public WithEvents btnNewSign As DevComponents.DotNetBar.ButtonX
    Public WithEvents dtpWrYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput




    ''' <summary>
    ''' Plain wrapper over _SignImg with no checks, so a Nothing image is stored as given.
    ''' </summary>
    Friend Property SignImg As Image
        Get
            Return _SignImg
        End Get
        Set(ByVal Value As Image)
            _SignImg = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs on disposal rather than on closing, so the flag is cleared whichever way the form goes
    ''' away.
    ''' </summary>
    Private Sub frmadd_exit(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Public_Main.AddFormFlowing = False
    End Sub

    Private Sub frmAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cspModComSpread.modComSpread.SpreadSetCursor(Me)
        Call SetPatientData()
        Call TableToSpreadNew("")
        ' Order matters: SetPatientData leaves sheet 0 with no rows before these two calls run.
        Call DataInputSpread(WriteDate, 0)

    End Sub

    Private Sub SetPatientData()
        txtChart.Text = CommonForm.Chart
        txtDoctor.Text = Doctor & " / " & Yuhyung
        txtSex.Text = CommonForm.Sex
        txtSuname.Text = CommonForm.SuName
        txtByungsil.Text = Byungsil
        txtAge.Text = CommonForm.Age

        ' IbDate and WriteDate are read as yyyyMMdd and the times as HHmm, so "0930" becomes
        ' "09:30"; a value in another form makes Convert.ToDateTime throw.
        Dim tempDate As String = Mid(IbDate, 1, 4) & "-" & Mid(IbDate, 5, 2) & "-" & Mid(IbDate, 7, 2)
        Dim tempTime As String = Mid(IbTime, 1, 2) & ":" & Mid(IbTime, 3, 2)

        Dim tempWriteDate As String = Mid(WriteDate, 1, 4) & "-" & Mid(WriteDate, 5, 2) & "-" & Mid(WriteDate, 7, 2)
        Dim tempWriteTime As String = Mid(WriteTime, 1, 2) & ":" & Mid(WriteTime, 3, 2)

        dtpIbymd.Value = Convert.ToDateTime(tempDate)
        ' A time-only string converts to that time on the current date.
        dtpIbTime.Value = Convert.ToDateTime(tempTime)
        dtpWrYmd.Value = Convert.ToDateTime(tempWriteDate)
        dtpWrTime.Value = Convert.ToDateTime(tempWriteTime)

        ' This only ever checks the box; any other value leaves it as it already is.
        If CommonForm.weibgu = "2" Then IbweCheckBox.Checked = True


        Spread.Sheets(0).RowCount = 0
    End Sub


End Class
