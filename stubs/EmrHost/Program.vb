' Stand-in for the EMR host program: it does the host's part and no more. It reads its settings
' (EmrHost.exe.config), opens the shared connection, fills WSREC and the user record from member,
' calls the one clsCform entry named on the command line and runs until the last form closes.
Imports System.Configuration
Imports MySql.Data.MySqlClient
Imports calviNo
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup

Module Program

    Private Const Usage As String = "EmrHost.exe CommonFormOpen <userId> [tab] [chart] [yyyyMMdd]" & vbLf &
        "           AddFormFlow <userId> <chart> <formCode>" & vbLf &
        "           FixFormCreateOpen <userId>" & vbLf &
        "           PyoCreateOpen" & vbLf &
        "           NsYcListOpen <station>" & vbLf &
        "           FixedFormAuthOpen <userId>" & vbLf &
        "           CFormLoad <ff_auto>" & vbLf &
        "           Conv"

    <STAThread>
    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine(Usage)
            Return 2
        End If
        Dim entry As String = args(0)
        Dim arg = Function(i As Integer) If(args.Length > i, args(i), "")
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim cfg = ConfigurationManager.AppSettings
        Dim db As String = cfg("database")
        modCommon.myCon = New MySqlConnection(String.Format("Server={0};Port={1};Uid={2};Pwd={3};Database={4};SslMode=None;CharSet=utf8mb4",
                                                            cfg("server"), cfg("port"), cfg("user"), cfg("password"), db))
        modCommon.myCon.Open()
        modCommon.WSREC.DBDir = db
        modCommon.WSREC.JinryoDir = db
        modCommon.WSREC.MisDir = db

        ' A host with the module installed has the user-form table (frmFixFormCreate makes it), which
        ' the write list and the permissions read.
        If Not modCommon.TableExist(modCommon.myCon, "", db, "makefixform", False) Then modCommon.TableCreate(modCommon.myCon, "", db, "makefixform")
        ' The host runs the signature conversion once where it can: fixedform there, fixedformsign
        ' (which saving and printing use) not yet. It checks again after the entry, which may have
        ' made the module's tables on a new database.
        Dim convNeeded = Function() entry <> "Conv" AndAlso modCommon.TableExist(modCommon.myCon, "", db, "fixedform", False) AndAlso
                                    Not modCommon.TableExist(modCommon.myCon, "", db, "fixedformsign", False)
        If convNeeded() Then clsCform.Conv()

        Dim cf As New clsCform
        Select Case entry
            Case "CommonFormOpen"
                cf.CommonFormOpen(ReadUser(arg(1)), arg(2), arg(3), "", arg(4))
            Case "AddFormFlow"
                cf.AddFormFlow(ReadUser(arg(1)), arg(2), FormName(arg(3)), arg(3))
            Case "FixFormCreateOpen"
                cf.FixFormCreateOpen(ReadUser(arg(1)))
            Case "PyoCreateOpen"
                cf.PyoCreateOpen()
            Case "NsYcListOpen"
                cf.NsYcListOpen(arg(1))
            Case "FixedFormAuthOpen"
                cf.FixedFormAuthOpen(ReadUser(arg(1)))
            Case "CFormLoad"
                If Not ShowRecord(cf, CInt(Val(arg(1)))) Then
                    Console.Error.WriteLine("CFormLoad: no fixedform row " & arg(1))
                    Return 1
                End If
            Case "Conv"
                Console.WriteLine("Conv: " & clsCform.Conv())
            Case Else
                Console.Error.WriteLine(Usage)
                Return 2
        End Select
        If convNeeded() Then clsCform.Conv()

        If Application.OpenForms.Count > 0 Then Application.Run(New UntilFormsClose())
        modCommon.myCon.Close()
        Return 0
    End Function

    ''' <summary>The logged-in user: the member row of id.</summary>
    Private Function ReadUser(id As String) As userRecord
        Using cmd As New MySqlCommand("SELECT user_id, user_name, user_bu, user_jinchal FROM member WHERE user_id = @id", modCommon.myCon)
            cmd.Parameters.AddWithValue("@id", id)
            Using r = cmd.ExecuteReader()
                If Not r.Read() Then Throw New ArgumentException("no member row for user '" & id & "'")
                Return New userRecord With {.ID = r("user_id") & "", .Name = r("user_name") & "", .Bu = r("user_bu") & "", .Jinchal = r("user_jinchal") & ""}
            End Using
        End Using
    End Function

    ''' <summary>Name of a user-defined form (makefixform), "" when there is none.</summary>
    Private Function FormName(code As String) As String
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "makefixform") Then Return ""
        Using cmd As New MySqlCommand("SELECT mff_name FROM makefixform WHERE mff_code = @code LIMIT 1", modCommon.myCon)
            cmd.Parameters.AddWithValue("@code", code)
            Return cmd.ExecuteScalar() & ""
        End Using
    End Function

    ''' <summary>Renders the saved record ff_auto through CFormLoad and shows the spread in a window; False when there is no such record.</summary>
    Private Function ShowRecord(cf As clsCform, auto As Integer) As Boolean
        Dim dt As New DataTable
        Using cmd As New MySqlCommand("SELECT fixedform.*, wj_suname, wj_sex, wj_birthday FROM fixedform LEFT JOIN wj ON wj_chart = ff_chart WHERE ff_auto = @auto", modCommon.myCon)
            cmd.Parameters.AddWithValue("@auto", auto)
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        If dt.Rows.Count = 0 Then Return False

        Dim dr As DataRow = dt.Rows(0)
        ' cfDataReadFromDR leaves a signature Nothing only when its column is absent.
        For Each col In {"ff_insign", "ff_sign5"}
            If IsDBNull(dr(col)) Then dt.Columns.Remove(col)
        Next
        Dim rec = cf.cfDataReadFromDR(dr)
        rec.weibgu = dr("ff_weibgu") & ""
        rec.SuName = dr("wj_suname") & ""
        rec.Sex = dr("wj_sex") & ""
        rec.Age = modCommon.AgeCalculate2(Format(Now, "yyyyMMdd"), dr("wj_birthday") & "")

        Dim spr As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
        spr.Sheets.Add(New FarPoint.Win.Spread.SheetView())
        cf.CFormLoad(spr, 0, rec, rec.gubun)

        Dim frm As New Form With {.Text = String.Format("{0} {1} {2} ({3})", rec.gubun, rec.Chart, rec.SuName, rec.WriteYmd), .Width = 900, .Height = 1000}
        frm.Controls.Add(spr)
        frm.Show()
        Return True
    End Function

    ''' <summary>Message loop that ends when no form of the application is open any more.</summary>
    Private Class UntilFormsClose
        Inherits ApplicationContext

        Private WithEvents Tick As New Timer With {.Interval = 300, .Enabled = True}

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            If Application.OpenForms.Count = 0 Then ExitThread()
        End Sub
    End Class

End Module
