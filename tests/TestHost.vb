' Test helper: does the host's part for the tests, as stubs/EmrHost does, from the same settings
' file (EmrHost.exe.config): opens myCon, fills WSREC and reads the user from member. Every Msg
' is answered (Yes/OK unless a test sets its own MsgAnswer) and its text kept in Messages.
Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestHost

    Public ReadOnly Messages As New List(Of String)

    Public Function Start(Optional userId As String = "admin") As userRecord
        Messages.Clear()
        modCommon.MsgAnswer = Function(text, buttons)
                                  Messages.Add(text)
                                  Return If(buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
                              End Function
        Dim isNew As Boolean = modCommon.myCon Is Nothing OrElse modCommon.myCon.State <> ConnectionState.Open
        If isNew Then
            Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = Path.Combine(Path.GetDirectoryName(New Uri(GetType(TestHost).Assembly.CodeBase).LocalPath), "EmrHost.exe.config")}
            Dim cfg = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None).AppSettings.Settings
            Dim db As String = cfg("database").Value
            modCommon.myCon = New MySqlConnection(String.Format("Server={0};Port={1};Uid={2};Pwd={3};Database={4};SslMode=None;CharSet=utf8mb4",
                                                                cfg("server").Value, cfg("port").Value, cfg("user").Value, cfg("password").Value, db))
            modCommon.myCon.Open()
            modCommon.WSREC.DBDir = db
            modCommon.WSREC.JinryoDir = db
            modCommon.WSREC.MisDir = db
        End If
        modCommon.myCon.ChangeDatabase(WSREC.DBDir)
        Dim user As userRecord
        Using cmd As New MySqlCommand("SELECT user_id, user_name, user_bu, user_jinchal FROM member WHERE user_id = @id", modCommon.myCon)
            cmd.Parameters.AddWithValue("@id", userId)
            Using r = cmd.ExecuteReader()
                r.Read()
                user = New userRecord With {.ID = r("user_id") & "", .Name = r("user_name") & "", .Bu = r("user_bu") & "", .Jinchal = r("user_jinchal") & ""}
            End Using
        End Using
        If isNew Then
            ' On a new database the main screen's entry makes the module's tables, and the host's
            ' signature conversion makes fixedformsign, as in a session of the host.
            If Not TableExist(modCommon.myCon, "", WSREC.DBDir, "fixedform", False) Then
                Dim cf As New calviNo.clsCform()
                cf.CommonFormOpen(user)
                OpenForm(Of calviNo.frmCommonForm)().Close()
            End If
            If Not TableExist(modCommon.myCon, "", WSREC.DBDir, "fixedformsign", False) Then calviNo.clsCform.Conv()
        End If
        Return user
    End Function

    ''' <summary>A click on a check box cell as the FarPoint stand-in takes it: toggle, then ButtonClicked.</summary>
    Public Sub ClickCheck(spr As FarPoint.Win.Spread.FpSpread, row As Integer, col As Integer)
        GetType(FarPoint.Win.Spread.FpSpread).GetMethod("ToggleCheck", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(spr, {spr.ActiveSheet, row, col})
    End Sub

    ''' <summary>The open form of type T (the last one opened).</summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>The main screen opened as the host does on tab, chart and date, with the whole history listed.</summary>
    Public Function OpenMain(user As userRecord, tab As String, chart As String, ymd As String) As calviNo.frmCommonForm
        Assert.True(New calviNo.clsCform().CommonFormOpen(user, tab, chart, "", ymd))
        Dim main = OpenForm(Of calviNo.frmCommonForm)()
        main.Controls.Find("chkPformAll", True).Cast(Of CheckBox)().Single().Checked = True
        main.GetType().GetMethod("btnPForm_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {Nothing, EventArgs.Empty})
        Return main
    End Function

    ''' <summary>Picks the history row of record auto, as a double-click does.</summary>
    Public Sub PickHistory(main As calviNo.frmCommonForm, auto As Integer)
        Dim sv = main.Controls.Find("sprHistory", True).Cast(Of FarPoint.Win.Spread.FpSpread)().Single().Sheets(0)
        Dim row = Enumerable.Range(0, sv.RowCount).Single(Function(r) CInt(sv.Cells(r, sv.Columns("auto").Index).Value) = auto)
        main.GetType().GetMethod("SprHistoryChoiceForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {row, 1, 0})
    End Sub

End Module
