Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports calviNo

' Form permissions: frmCFAuth driven through its own handlers, CFauthController's
' CFAuthChk answers and the default grants CommonFormOpen seeds, on MariaDB.
Public Class AuthTests

    ''' <summary>
    ''' Ids lists every member id these tests create, in SQL IN-list form. authT6 and authTx are
    ''' inserted only by DefaultGrantsByDepartment, but every Cleanup removes them too.
    ''' </summary>
    Private Const Ids As String = "'authT1','authT2','authT3','authT6','authTx'"

    ''' <summary>Own member rows (department 77 = a group of their own); no rights yet.</summary>
    Private Shared Function Seed() As pelnodexVarSetup.clsVarSetup.userRecord
        ' TestHost.Start returns the user record that the form and the controller receive.
        Dim u = TestHost.Start()
        ' The table must exist before Cleanup runs, because Cleanup issues a DELETE against
        ' fixedformauth.
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedformauth", False) Then
            modCommon.TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "fixedformauth")
        End If
        ' Clearing first removes rows left by an earlier run. The seeded members therefore start
        ' with no rows in fixedformauth, authnew or authlog.
        Cleanup()
        ' All three users share department 77 and no one else does. BatchSaveAndDelete relies on
        ' this when it checks the department row.
        Sql("REPLACE INTO member (user_id, user_name, user_bu, user_jinchal, user_jungji) VALUES " &
            "('authT1','권일','77','01','99991231'), ('authT2','권이','77','01','99991231'), ('authT3','권삼','77','01','99991231')")
        Return u
    End Function

    Private Shared Sub Cleanup()
        Sql($"DELETE FROM fixedformauth WHERE ffa_id IN ({Ids})")
        Sql($"DELETE FROM authnew WHERE auth_user IN ({Ids})")
        Sql($"DELETE FROM authlog WHERE auth_user IN ({Ids})")
        Sql($"DELETE FROM member WHERE user_id IN ({Ids})")
    End Sub

    ''' <summary>
    ''' Runs a statement on the shared connection against the main database named in WSREC.DBDir.
    ''' </summary>
    Private Shared Sub Sql(text As String)
        modCommon.My_EXECUTE(modCommon.myCon, text, modCommon.WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Returns column 0 of each result row as text, in the order the query gives. Tests that
    ''' compare whole lists therefore add ORDER BY wherever row order matters.
    ''' </summary>
    Private Shared Function Rows(text As String) As List(Of String)
        Return modCommon.My_SELECT(modCommon.myCon, text, modCommon.WSREC.DBDir).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
    End Function

    ''' <summary>
    ''' The form's controls are not public, so they are read by property name through reflection. If
    ''' the name is wrong, GetProperty returns Nothing and the GetValue call throws.
    ''' </summary>
    Private Shared Function Ctl(Of T)(frm As frmCFAuth, name As String) As T
        Return CType(GetType(frmCFAuth).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    ''' <summary>
    ''' Invokes a non-public handler by name with the given sender and args. The test runs the same
    ''' code a click or key press would, with no message loop. Exceptions from the handler arrive
    ''' wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Sub Fire(frm As frmCFAuth, handler As String, ParamArray args As Object())
        GetType(frmCFAuth).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
    End Sub

    ''' <summary>
    ''' Compares the cell text in column col, where &amp; "" turns an empty cell into "". It returns
    ''' the first matching row, or -1 when nothing matches.
    ''' </summary>
    Private Shared Function RowOf(sv As SheetView, col As Integer, value As String) As Integer
        For r = 0 To sv.RowCount - 1
            If sv.Cells(r, col).Value & "" = value Then Return r
        Next
        Return -1
    End Function

    Private Shared Function Click(spr As FpSpread, row As Integer, col As Integer) As CellClickEventArgs
        ' Builds a left-button click at (row, col) with zero mouse coordinates, which is enough
        ' for the handlers driven here.
        Return New CellClickEventArgs(spr.GetRootWorkbook, row, col, 0, 0, MouseButtons.Left, False, False)
    End Function

    Private Shared Function Opened(u As pelnodexVarSetup.clsVarSetup.userRecord) As frmCFAuth
        Dim frm As New frmCFAuth
        ' The user is assigned before Show, so it is already set when the form's load code runs.
        frm.uUsrR = u
        frm.Show()
        Return frm
    End Function

    ''' <summary>Adds forms to the list by double-clicking them on the 서식조회 tab.</summary>
    Private Shared Sub AddForms(frm As frmCFAuth, ParamArray codes As String())
        ' Index 2 is the 서식조회 tab. Each code is found in column 2 of sprForms and made the active
        ' cell, then the double-click handler fires for the active row with column 1.
        Ctl(Of DevComponents.DotNetBar.TabControl)(frm, "tabUser").SelectedTabIndex = 2
        Dim sprForms = Ctl(Of FpSpread)(frm, "sprForms")
        For Each code In codes
            sprForms.ActiveSheet.SetActiveCell(RowOf(sprForms.ActiveSheet, 2, code), 0)
            Fire(frm, "sprForms_CellDoubleClick", sprForms, Click(sprForms, sprForms.ActiveSheet.ActiveRowIndex, 1))
        Next
    End Sub

    <Fact>
    Public Sub GrantSaveReloadDelete()
        Dim u = Seed()
        Dim frm = Opened(u)
        Try
            Dim tabUser = Ctl(Of DevComponents.DotNetBar.TabControl)(frm, "tabUser")
            Dim sprSUser = Ctl(Of FpSpread)(frm, "sprSUser")
            Dim sprList = Ctl(Of FpSpread)(frm, "sprList")
            Dim list = sprList.ActiveSheet

            ' pick the user on 사용자조회, add A1 and C1, make A1 read-only
            tabUser.SelectedTabIndex = 1
            ' Double-clicking the user's row on 사용자조회 selects that user, and the next line checks
            ' this through txtUsID.
            Fire(frm, "sprSUser_CellDoubleClick", sprSUser, Click(sprSUser, RowOf(sprSUser.ActiveSheet, 0, "authT1"), 0))
            Assert.Equal("authT1", Ctl(Of TextBox)(frm, "txtUsID").Text)
            AddForms(frm, "A1", "C1")
            Assert.Equal(2, list.RowCount)
            ' Columns 2 and 3 are the auth and read check boxes. Each change is followed by
            ' ButtonClicked, as a real click would be. Together they leave A1 with read only:
            ' 010000 below, against the full 11111 that C1 keeps from when it was added.
            list.Cells(0, 2).Value = False
            Fire(frm, "sprList_ButtonClicked", sprList, New EditorNotifyEventArgs(sprList.GetRootWorkbook, Nothing, 0, 2))
            list.Cells(0, 3).Value = True
            Fire(frm, "sprList_ButtonClicked", sprList, New EditorNotifyEventArgs(sprList.GetRootWorkbook, Nothing, 0, 3))
            Fire(frm, "cmdSave_Click", Nothing, EventArgs.Empty)

            ' The flags are concatenated in the order auth, read, insert, delete, print, dc.
            Assert.Equal({"A1 010000", "C1 111110"}, Rows("SELECT CONCAT(ffa_formcode,' ',ffa_auth,ffa_read,ffa_insert,ffa_delete,ffa_print,ffa_dc) FROM fixedformauth WHERE ffa_id='authT1' ORDER BY 1"))
            ' authnew stores the same rights in other columns. ffa_delete and ffa_print land in
            ' auth_delete and auth_print, and auth_update stays 0, so C1's 111110 reads as 111011.
            Assert.Equal({"A1 010000", "C1 111011"}, Rows("SELECT CONCAT(auth_procode,' ',auth_auth,auth_select,auth_insert,auth_update,auth_delete,auth_print) FROM authnew WHERE auth_user='authT1' AND auth_gubun='F' ORDER BY 1"))
            ' Each granted form also writes one authlog row with gubun A.
            Assert.Equal({"A1 A", "C1 A"}, Rows("SELECT CONCAT(auth_pro,' ',auth_gubun) FROM authlog WHERE auth_user='authT1' ORDER BY 1"))
            Dim c As New CFauthController
            ' CFAuthChk answers "2" for the read-only grant and "1" for the full one.
            Assert.Equal("2", c.CFAuthChk("authT1", "A1"))
            Assert.Equal("1", c.CFAuthChk("authT1", "C1"))

            ' reopen from 등록사용자: the same state comes back
            Dim sprRUser = Ctl(Of FpSpread)(frm, "sprRUser")
            ' After saving, the form is back on tab 0 (등록사용자), and the reload starts from there.
            Assert.Equal(0, tabUser.SelectedTabIndex)
            Fire(frm, "sprRUser_CellDoubleClick", sprRUser, Click(sprRUser, RowOf(sprRUser.ActiveSheet, 0, "authT1"), 0))
            Assert.Equal({"A1", "C1"}, {CStr(list.Cells(0, 1).Value), CStr(list.Cells(1, 1).Value)})
            ' Columns 2 to 6 are auth, read, insert, delete and print. The reloaded flags match
            ' what was saved: A1 is 01000 and C1 is 11111.
            Assert.Equal({False, True, False, False, False}, Enumerable.Range(2, 5).Select(Function(k) CBool(list.Cells(0, k).Value)).ToArray())
            Assert.Equal({True, True, True, True, True}, Enumerable.Range(2, 5).Select(Function(k) CBool(list.Cells(1, k).Value)).ToArray())

            ' remove A1 from the list (Delete key) and save: A1 is revoked, C1 stays
            list.SetActiveCell(0, 0)
            ' The Delete key only hides the list row. Saving then revokes A1 by setting ffa_dc to
            ' 1 in fixedformauth, deleting it from authnew, and logging gubun D. C1 is untouched.
            Fire(frm, "sprList_KeyDown", sprList, New KeyEventArgs(Keys.Delete))
            Assert.False(list.Rows(0).Visible)
            Fire(frm, "cmdSave_Click", Nothing, EventArgs.Empty)
            Assert.Equal({"A1 1", "C1 0"}, Rows("SELECT CONCAT(ffa_formcode,' ',ffa_dc) FROM fixedformauth WHERE ffa_id='authT1' ORDER BY 1"))
            Assert.Equal({"C1"}, Rows("SELECT auth_procode FROM authnew WHERE auth_user='authT1'"))
            Assert.Contains("A1 D", Rows("SELECT CONCAT(auth_pro,' ',auth_gubun) FROM authlog WHERE auth_user='authT1'"))
            Assert.Equal("0", c.CFAuthChk("authT1", "A1"))
            Assert.Equal("1", c.CFAuthChk("authT1", "C1"))
        Finally
            frm.Close()
            Cleanup()
        End Try
    End Sub

    ''' <summary>
    ''' 일괄추가: a department checked on 부서별 adds its users; the forms go to all of them; the
    ''' batch delete revokes only the listed forms, in fixedformauth and in authnew.
    ''' </summary>
    <Fact>
    Public Sub BatchSaveAndDelete()
        Dim u = Seed()
        Dim frm = Opened(u)
        Try
            Dim tabUser = Ctl(Of DevComponents.DotNetBar.TabControl)(frm, "tabUser")
            Dim tabList = Ctl(Of DevComponents.DotNetBar.TabControl)(frm, "tabList")
            Dim sprSUser = Ctl(Of FpSpread)(frm, "sprSUser")
            Dim users = Ctl(Of FpSpread)(frm, "sprUserList").ActiveSheet
            Dim addUsers = Sub()
                               ' Sheet 1 of sprSUser lists users by department, and user rows
                               ' carry a CFAuthModel in their Tag. The row just above authT1's
                               ' first row is checked here, and btnChkAdd then adds all three
                               ' department-77 users.
                               tabUser.SelectedTabIndex = 1
                               tabList.SelectedTabIndex = 1
                               sprSUser.ActiveSheetIndex = 1
                               Dim sv = sprSUser.ActiveSheet
                               Dim first = Enumerable.Range(0, sv.RowCount).First(Function(r) TypeOf sv.Cells(r, 0).Tag Is CFAuthModel AndAlso CType(sv.Cells(r, 0).Tag, CFAuthModel).ID = "authT1")
                               sv.Cells(first - 1, 0).Value = True
                               Fire(frm, "sprSUser_ButtonClicked", sprSUser, New EditorNotifyEventArgs(sprSUser.GetRootWorkbook, Nothing, first - 1, 0))
                               Fire(frm, "btnChkAdd_Click", Nothing, EventArgs.Empty)
                           End Sub

            addUsers()
            Assert.Equal({"authT1", "authT2", "authT3"}, Enumerable.Range(0, users.RowCount).Select(Function(r) CStr(users.Cells(r, 0).Value)).ToArray())
            AddForms(frm, "A1", "B1")
            Fire(frm, "cmdSave_Click", Nothing, EventArgs.Empty)
            ' Three users times two forms gives six active grants in fixedformauth and six rows in
            ' authnew.
            Assert.Equal(6, Rows($"SELECT ffa_id FROM fixedformauth WHERE ffa_id IN ({Ids}) AND ffa_dc <> '1'").Count)
            Assert.Equal(6, Rows($"SELECT auth_user FROM authnew WHERE auth_user IN ({Ids})").Count)

            ' The second batch lists only A1, so cmdDelete revokes A1 for all three users and
            ' leaves their B1 grants. This yields three B1 rows and three D log rows for A1.
            addUsers()
            AddForms(frm, "A1")
            Fire(frm, "cmdDelete_Click", Nothing, EventArgs.Empty)
            Assert.Equal({"B1", "B1", "B1"}, Rows($"SELECT ffa_formcode FROM fixedformauth WHERE ffa_id IN ({Ids}) AND ffa_dc <> '1'"))
            Assert.Equal({"B1", "B1", "B1"}, Rows($"SELECT auth_procode FROM authnew WHERE auth_user IN ({Ids})"))
            Assert.Equal({"A1", "A1", "A1"}, Rows($"SELECT auth_pro FROM authlog WHERE auth_user IN ({Ids}) AND auth_gubun = 'D'"))
        Finally
            frm.Close()
            Cleanup()
        End Try
    End Sub

    ''' <summary>CFAuthChk codes, the B*/D* mapping, a revoked row and no row.</summary>
    <Fact>
    Public Sub CFAuthChkAnswers()
        Seed()
        Try
            ' code: auth, read, insert, delete, print, dc
            For Each r In {"B1 010010", "D1 011100", "E1 011010", "F1 001110", "G1 111111"}
                Dim f = r.Substring(3)
                Sql($"REPLACE INTO fixedformauth (ffa_id, ffa_formcode, ffa_formname, ffa_auth, ffa_read, ffa_insert, ffa_delete, ffa_print, ffa_dc) VALUES ('authT3', '{r.Substring(0, 2)}', '', '{f(0)}', '{f(1)}', '{f(2)}', '{f(3)}', '{f(4)}', '{f(5)}')")
            Next
            Dim c As New CFauthController
            ' B2 and D2 have no rows of their own. Their answers, "3" and "4", come from the B1
            ' and D1 rows, and E1 answers "5". F1 has read 0, G1 has dc 1 (revoked), and A1 has no
            ' row at all, so each of these three answers "0".
            Assert.Equal({"3", "4", "5", "0", "0", "0"}, {"B2", "D2", "E1", "F1", "G1", "A1"}.Select(Function(code) c.CFAuthChk("authT3", code)).ToArray())
        Finally
            Cleanup()
        End Try
    End Sub

    ''' <summary>
    ''' The defaults CommonFormOpen seeds: departments 99/11 get every form in use, the user forms
    ''' (CFuseAdd) included; department 06 only the basic forms; stopped users nothing.
    ''' </summary>
    <Fact>
    Public Sub DefaultGrantsByDepartment()
        Dim u = Seed()
        Try
            ' authT2 moves to department 11 and authT6 joins 06. authTx is also in 11 but is set
            ' apart by its user_jungji value, which makes it the stopped user of the summary.
            Sql("REPLACE INTO member (user_id, user_name, user_bu, user_jinchal, user_jungji) VALUES " &
                "('authT6','권육','06','10','99991231'), ('authTx','권퇴','11','01','20200101'), ('authT2','권이','11','01','99991231')")
            ' Registers P901 as a user form (CFuseAdd) with use flag '1', so it counts as a form
            ' in use.
            Sql("REPLACE INTO baselist (bl_gubun, bl_code, bl_myung, bl_user, bl_etc1, bl_etc2) VALUES ('CFuseAdd', 'P901', '', '', '권한시험서식', '1')")
            Dim c As New CFauthController
            ' The test calls the same three steps the summary attributes to CommonFormOpen, in
            ' this order.
            c.UseFormSet(False)
            c.GiveAuthToBD(u)
            c.GiveAuthToJin(u)
            Dim basic = {"A1", "A2", "B1", "C1", "D1", "E1", "F1", "G1"}
            ' Department 11 receives the eight basic forms plus P901, all with ffa_auth 1.
            ' Department 06 receives only the eight basic forms. authT1, in department 77, and the
            ' stopped authTx receive nothing.
            Assert.Equal(basic.Concat({"P901"}).ToArray(), Rows("SELECT ffa_formcode FROM fixedformauth WHERE ffa_id='authT2' AND ffa_auth='1' ORDER BY 1"))
            Assert.Equal(basic, Rows("SELECT ffa_formcode FROM fixedformauth WHERE ffa_id='authT6' ORDER BY 1"))
            Assert.Empty(Rows("SELECT ffa_formcode FROM fixedformauth WHERE ffa_id IN ('authTx','authT1')"))
            Assert.Equal("1", c.CFAuthChk("authT2", "P901"))
        Finally
            Sql("DELETE FROM baselist WHERE bl_gubun='CFuseAdd' AND bl_code='P901'")
            ' The grants reach every matching member in the database, not only the test ids.
            ' Removing P901 by form code catches grants given to those other members as well.
            Sql("DELETE FROM fixedformauth WHERE ffa_formcode='P901'")
            Cleanup()
        End Try
    End Sub

End Class
