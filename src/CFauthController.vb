' Manages which users may use which fixed forms, stored in the fixedformauth table and shown in
' FarPoint Spread sheets. UseFormSet fills the shared _CfAuthModelCommon lists of form codes and
' names, which FormsLoad, GiveAuthToBD and GiveAuthToJin then read, so it needs to run before
' them. Users and forms are picked into sheets through UserAdd, FormAdd and FormBatchAdd, and
' SelectedAllVisible only hides removed rows. UserSave turns visible rows into UPDATE or REPLACE
' statements and hidden ones into soft deletes, mirroring each change into authnew and an auth log
' through the repositories. Deletion sets ffa_dc to '1' instead of removing rows, and every query
' that reads fixedformauth except CFAuthDataExistchk and CFAuthChk filters those rows out;
' CFAuthChk reads them and reports them as "0".
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexVarSetup.clsVarSetup
Imports FarPoint.Win.Spread

''' <summary>
''' Implements ICFAuth; the fields below are public and shared by every method, so calls made on one
''' instance see each other's changes.
''' </summary>
Public Class CFauthController : Implements ICFAuth
    ''' <summary>
    ''' Scratch model: UsersLoad creates one per member and stores it in that row's Tag, UserSave
    ''' creates one per row, and UserFormsLoad writes into whatever instance is current without
    ''' creating one.
    ''' </summary>
    Public _CFAuthModel As New CFAuthModel
    ''' <summary>
    ''' Holds the form lists: CfUseForm and CfUseFormName are parallel, so the same index names the
    ''' same form, and CFUseFormGibon holds only the built-in codes in the same order as they open
    ''' CfUseForm; UseFormSet sets all three.
    ''' </summary>
    Public _CfAuthModelCommon As New CFAuthModelCommon
    ''' <summary>
    ''' The ID of this record becomes InUser of every UserAuthModel built by spreadToType, so it
    ''' must be set before UserSave runs; the uUsrR argument of the save methods fills the
    ''' fixedformauth user columns and DeleteUserType instead.
    ''' </summary>
    Public _uUsrR As userRecord
#Region "Spread ListLoad"
    ''' <summary>
    ''' Dispatches by tab index: 0 lists users already holding forms, 1 lists all active members, 2
    ''' lists the configured forms; any other index leaves the sheet untouched.
    ''' </summary>
    Public Sub ListLoad(sv As SheetView, TabIndex As Integer) Implements ICFAuth.ListLoad
        Select Case TabIndex
            Case 0
                UserListLoad(sv)

            Case 1
                UsersLoad(sv)
            Case 2
                FormsLoad(sv)

        End Select
    End Sub
#End Region
    ''' <summary>
    ''' Grants every form in CfUseForm with full rights ('1' for auth, read, insert, delete and
    ''' print, dc '0') to each member whose user_bu is '99' or '11' and whose stop date lies after
    ''' today. It runs one REPLACE per member and form, so 10 members and 12 forms run 120
    ''' statements, and REPLACE removes any row clashing on a unique key before inserting.
    ''' </summary>
    Public Sub GiveAuthToBD(uUser As userRecord) Implements ICFAuth.GiveAuthToBD
        ' user_jungji is compared as a yyyyMMdd string, which sorts in date order, and the test is
        ' strict, so a member whose stop date equals today's string is left out.
        Dim Sql = $" SELECT user_id FROM member 
             WHERE (user_bu = '99' or user_bu = '11') 
             AND user_jungji > '{DateTime.Now.ToString("yyyyMMdd")}' "
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                For I As Integer = 0 To _CfAuthModelCommon.CfUseForm.Count - 1

                    Sql = $" REPLACE INTO fixedformauth 
                (ffa_id, ffa_formcode, ffa_formname, ffa_auth, ffa_read, ffa_insert, ffa_delete, ffa_print, ffa_dc,
                 ffa_inuser, ffa_upuser, ffa_dcuser, ffa_indate, ffa_update, ffa_dcdate, 
                 ffa_etc1, ffa_etc2, ffa_etc3, ffa_etc4, ffa_etc5) VALUES 
                ('{SqlStr(dr("user_id"))}',  '{SqlStr(_CfAuthModelCommon.CfUseForm(I))}', '{SqlStr(_CfAuthModelCommon.CfUseFormName(I))}', '1', '1', '1', '1', '1', '0',
                '{SqlStr(uUser.ID)}', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', 
                '', '', '', '', '') "
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Gives the same full grant as GiveAuthToBD to members with user_bu '06', but only for the
    ''' built-in codes in CFUseFormGibon.
    ''' </summary>
    Public Sub GiveAuthToJin(uUser As userRecord) Implements ICFAuth.GiveAuthToJin
        Dim Sql = $" SELECT user_id FROM member
             WHERE user_bu = '06' AND user_jungji > '{DateTime.Now.ToString("yyyyMMdd")}' "
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                ' Indexing CfUseFormName with the CFUseFormGibon counter works because UseFormSet
                ' adds each built-in code to both lists in the same order before appending any
                ' baselist form, so the first CFUseFormGibon.Count names belong to the built-in
                ' codes.
                For I As Integer = 0 To _CfAuthModelCommon.CFUseFormGibon.Count - 1

                    Sql = $" REPLACE INTO fixedformauth 
                (ffa_id, ffa_formcode, ffa_formname, ffa_auth, ffa_read, ffa_insert, ffa_delete, ffa_print, ffa_dc,
                 ffa_inuser, ffa_upuser, ffa_dcuser, ffa_indate, ffa_update, ffa_dcdate, 
                 ffa_etc1, ffa_etc2, ffa_etc3, ffa_etc4, ffa_etc5) VALUES 
                ('{SqlStr(dr("user_id"))}',  '{SqlStr(_CfAuthModelCommon.CFUseFormGibon(I))}', '{SqlStr(_CfAuthModelCommon.CfUseFormName(I))}', '1', '1', '1', '1', '1', '0',
                '{SqlStr(uUser.ID)}', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', 
                '', '', '', '', '') "
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                Next
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the user has at least one non-deleted row or, when Form is given, a
    ''' non-deleted row for that form code; an empty Form means any form. It is private but
    ''' reachable through ICFAuth.
    ''' </summary>
    Private Function CFAuthExistChk(id As String, Optional Form As String = "") As Boolean Implements ICFAuth.CFAuthExistChk
        Dim Sql = $" SELECT * FROM fixedformauth WHERE ffa_id = '{SqlStr(id)}' "
        If Form <> "" Then
            Sql += $" And ffa_formcode = '{SqlStr(Form)}' "
        End If
        ' Rows soft-deleted with ffa_dc = '1' don't count, so UserSave takes its REPLACE branch
        ' for a form the user held before it was removed.
        Sql += $" And ffa_dc <> '1' LIMIT 1"
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#Region "User List (TabPage 1)"
    ''' <summary>
    ''' Fills the tab-0 sheet with each distinct ffa_id that still has a non-deleted row, then looks
    ''' up name, department, sub-department and stop date through UserNameSeek, one extra query per
    ''' id.
    ''' </summary>
    Private Sub UserListLoad(sv As SheetView)
        Dim Sql As String
        Dim DT As DataTable
        Dim id As String
        Dim Name As String
        Dim UserSebu As String = ""
        Dim UserBu As String = ""
        Dim UserJungji As String = ""
        Dim FRow = 0
        Dim UserBuName As String = ""

        sv.RowCount = 0
        ' With the LEFT JOIN, an id that has no member row gets a NULL user_jungji, which fails
        ' both the date test and the empty-string test. Only ids with a member row whose stop date
        ' is after today or empty are listed.
        Sql = $" SELECT DISTINCT ffa_id FROM fixedformauth
             LEFT JOIN member ON ffa_id = user_id
             WHERE ffa_dc <> '1' AND (user_jungji > '{Format(System.DateTime.Now, "yyyyMMdd")}' or user_jungji = '') 
             ORDER BY ffa_id ASC "
        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count <> 0 Then
            With sv
                .RowCount = DT.Rows.Count

                For Each DRR As DataRow In DT.Rows
                    id = DRR("ffa_id")
                    ' UserJungji, UserBu and UserSebu are filled ByRef by UserNameSeek.
                    Name = UserNameSeek(id, UserJungji, UserBu, UserSebu)
                    ' Compares the first four characters as strings: a stop date whose year part
                    ' is 9999 gives "9999" > "3000" and is shown blank.
                    If Left(UserJungji, 4) > "3000" Then
                        UserJungji = ""
                    End If
                    CellX(sv, FRow, "아이디").Value = id
                    CellX(sv, FRow, "사용자명").Value = Name
                    ' The department cell shows the code followed by the ktMyungSeek result for
                    ' "18" plus the code; for example, code "06" looks up "1806".
                    CellX(sv, FRow, "부서").Value = UserBu & " " & ktMyungSeek("18" & UserBu)
                    ' An empty name from SebuCodeNameSeek leaves the sub-department cell blank
                    ' instead of showing a bare code.
                    UserBuName = SebuCodeNameSeek(UserBu, UserSebu)
                    If UserBuName = "" Then
                        CellX(sv, FRow, "세부부서").Value = ""
                    Else
                        CellX(sv, FRow, "세부부서").Value = UserSebu & " " & UserBuName
                    End If

                    CellX(sv, FRow, "중지일자").Value = UserJungji
                    FRow += 1
                Next
            End With
        Else
            DT = Nothing
            Exit Sub
        End If
        DT = Nothing
    End Sub
    ''' <summary>
    ''' Fills the member sheet with every member whose stop date is after today. When the sheet is
    ''' named "부서별", it groups members by user_bu under a header row per department; otherwise it
    ''' writes one plain row per member. Column 0 of each row keeps its CFAuthModel in the Tag, and
    ''' members already holding any active form are drawn in blue.
    ''' </summary>
    Private Sub UsersLoad(sv As SheetView)
        Dim Sql As String
        Dim DT As DataTable
        Dim 현재년월 As String = System.DateTime.Now.ToString("yyyyMMdd")
        ' The layout is chosen by the sheet's name alone, so a sheet with any other name gets the
        ' ungrouped layout.
        Dim 부서별 As Boolean = (sv.SheetName = "부서별")
        Dim UserBu As String = ""
        Dim UserBuName As String = ""

        sv.RowCount = 0
        Sql = $" SELECT * FROM member
            WHERE user_jungji > '{현재년월}' "
        ' Grouping relies on this ORDER BY user_bu, because a header is emitted whenever the code
        ' differs from the previous member's code.
        If 부서별 Then
            Sql += " ORDER BY user_bu, user_id ASC "
        Else
            Sql += " ORDER BY user_id ASC "
        End If
        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count <> 0 Then
            With sv
                ' Turns a cell into a checkbox captioned with the given text and left-aligns it;
                ' chkRed1 is used for the checked states and chkRed0 for the unchecked and
                ' indeterminate ones.
                Dim SetGroup As Action(Of Integer, Integer, String) = Sub(tRow, tCol, Caption)
                                                                          Dim checkboxButton As New FarPoint.Win.Spread.CellType.CheckBoxCellType
                                                                          checkboxButton.Caption = Caption
                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.Checked) = My.Resources.chkRed1
                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.IndeterminateChecked) = My.Resources.chkRed1
                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.Hot_IndeterminateChecked) = My.Resources.chkRed1

                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.Unchecked) = My.Resources.chkRed0
                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.Indeterminate) = My.Resources.chkRed0
                                                                          checkboxButton.Picture(FarPoint.Win.CheckBoxPictureIndex.Hot_Indeterminate) = My.Resources.chkRed0
                                                                          CellX(sv, tRow, tCol).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
                                                                          CellX(sv, tRow, tCol).CellType = checkboxButton
                                                                      End Sub
                ' ICnt is the last sheet row written; it starts at -1 so that the first increment
                ' writes row 0.
                Dim ICnt As Integer = -1

                ' Starts with one row per member; header rows in the grouped layout can push past
                ' this, which the growth checks below and the trim after the loop handle.
                .RowCount = DT.Rows.Count

                For Each DRR As DataRow In DT.Rows
                    _CFAuthModel = New CFAuthModel
                    _CFAuthModel.ID = Trim(DRR("user_id") & "")
                    _CFAuthModel.Name = Trim(DRR("user_name") & "")
                    _CFAuthModel.Bu = Trim(DRR("user_bu") & "")
                    _CFAuthModel.BuName = ktMyungSeek("18" & _CFAuthModel.Bu)
                    _CFAuthModel.Jinchal = Trim(DRR("user_jinchal") & "")
                    _CFAuthModel.Jungji = Trim(DRR("user_jungji") & "")
                    If Left(_CFAuthModel.Jungji, 4) > "3000" Then
                        _CFAuthModel.Jungji = ""
                    End If

                    If 부서별 Then
                        ' UserBu starts empty, so the first member opens a group unless their own
                        ' user_bu is empty.
                        If UserBu <> _CFAuthModel.Bu Then
                            ICnt += 1
                            ' The sheet grows by 100 rows at a time and is trimmed at the end.
                            ' Example: 3 members in one department and 2 in another give RowCount
                            ' 5, with headers at rows 0 and 4 and members at 1–3, 5 and 6. Writing
                            ' row 5 grows the sheet to 105 rows, and the final trim sets it to 7.
                            If ICnt >= .RowCount Then
                                .RowCount += 100
                            End If

                            SetGroup(ICnt, .Columns("C").Index, _CFAuthModel.BuName)
                            ' The header cell spans one row and ColumnCount columns, starting at
                            ' column C.
                            .AddSpanCell(ICnt, .Columns("C").Index, 1, .ColumnCount)
                        End If

                        ICnt += 1
                        If ICnt >= .RowCount Then
                            .RowCount += 100
                        End If

                        ' In the grouped layout the member's ID becomes a checkbox caption in
                        ' column 아이디, and no department text is written because the header row
                        ' carries it.
                        SetGroup(ICnt, .Columns("아이디").Index, _CFAuthModel.ID)
                        UserBu = _CFAuthModel.Bu
                    Else
                        ICnt += 1
                        If ICnt >= .RowCount Then
                            .RowCount += 100
                        End If

                        CellX(sv, ICnt, "아이디").Value = _CFAuthModel.ID
                        CellX(sv, ICnt, "부서").Value = _CFAuthModel.Bu & " " & _CFAuthModel.BuName
                    End If

                    CellX(sv, ICnt, "사용자명").Value = _CFAuthModel.Name
                    CellX(sv, ICnt, "사용자명").VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

                    ' The user_jinchal value serves as the sub-department code here and is also
                    ' stored as Sebu in the model.
                    UserBuName = SebuCodeNameSeek(_CFAuthModel.Bu, _CFAuthModel.Jinchal)
                    _CFAuthModel.Sebu = _CFAuthModel.Jinchal
                    If UserBuName = "" Then
                        CellX(sv, ICnt, "세부부서").Value = ""
                    Else
                        CellX(sv, ICnt, "세부부서").Value = _CFAuthModel.Jinchal & " " & UserBuName
                        CellX(sv, ICnt, "세부부서").VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                    End If

                    CellX(sv, ICnt, "중지일자").Value = _CFAuthModel.Jungji
                    CellX(sv, ICnt, "중지일자").VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

                    ' CFAuthExistChk with an empty form costs one query per member; any
                    ' non-deleted form colours the whole row blue.
                    If CFAuthExistChk(_CFAuthModel.ID, "") Then
                        CellX(sv, ICnt, 0, ICnt, .ColumnCount - 1).ForeColor = Color.Blue
                    End If

                    ' Because the model is renewed per member, each row's Tag holds its own
                    ' instance with that member's fields.
                    CellX(sv, ICnt, 0).Tag = _CFAuthModel
                Next

                ' GetLastNonEmptyRow finds the last row holding data, which cuts off the spare
                ' rows left by the 100-row growth.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            DT = Nothing
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Writes the CfUseForm codes and names one per row by index, so the sheet reflects current
    ''' settings only after UseFormSet has run.
    ''' </summary>
    Private Sub FormsLoad(sv As SheetView)
        With sv
            .RowCount = _CfAuthModelCommon.CfUseForm.Count

            For I As Integer = 0 To _CfAuthModelCommon.CfUseForm.Count - 1
                CellX(sv, I, "서식명").Value = _CfAuthModelCommon.CfUseFormName(I)
                CellX(sv, I, "서식코드").Value = _CfAuthModelCommon.CfUseForm(I)
            Next
        End With
    End Sub
#End Region
#Region "Used Function"
    ''' <summary>
    ''' Resolves a sub-department name by department. For "06" it uses jinchalMyungSeek with today's
    ''' yyyyMMdd. For "11", "00" maps to a fixed label and any other code goes to
    ''' bsBaseNameSeek("1", code). For any other department, "99" maps to a fixed label and any
    ''' other code is looked up with ktMyungSeek as "19" plus the code. BuCode is trimmed first;
    ''' SebuCode is not.
    ''' </summary>
    Private Function SebuCodeNameSeek(BuCode As String, SebuCode As String) As String
        Dim 현재년월 As String = Format(System.DateTime.Now, "yyyyMMdd")
        Dim UserBu As String

        UserBu = Trim(BuCode)
        Select Case UserBu
            Case "06"
                Return jinchalMyungSeek(SebuCode, 현재년월, "")
            Case "11"
                If SebuCode = "00" Then
                    Return "전 병동"
                End If
                Return bsBaseNameSeek("1", SebuCode)
            Case Else
                If SebuCode = "99" Then
                    Return "전 부서"
                End If
                Return ktMyungSeek("19" & SebuCode)
        End Select
    End Function
    ''' <summary>
    ''' Returns the trimmed user_name for the id and hands back the stop date, department and
    ''' user_jinchal through the ByRef arguments. When no member matches, it returns "" and clears
    ''' UserJungji only, leaving the other two ByRef values as the caller passed them.
    ''' </summary>
    Private Function UserNameSeek(User As String, Optional ByRef UserJungji As String = "",
                              Optional ByRef UserBu As String = "",
                              Optional ByRef UserSebu As String = "") As String
        Dim Sql As String = ""
        Dim DT As DataTable = Nothing
        Dim DRR As DataRow

        Try
            Sql = " SELECT user_name, user_jinchal, user_bu, user_jungji FROM member "
            Sql = Sql & " WHERE user_id = '" & SqlStr(User, 0) & "' "
            DT = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
        End Try

        If DT.Rows.Count = 0 Then
            UserJungji = ""
            Return ""
        Else
            DRR = DT.Rows(0)
            UserJungji = Trim(DRR("user_jungji") & "")
            UserBu = Trim(DRR("user_bu") & "")
            UserSebu = Trim(DRR("user_jinchal") & "")
            Return Trim(DRR("user_name") & "")
        End If
    End Function
#End Region
#Region "User Forms (TabPage 2)"
    ''' <summary>
    ''' Loads one user's non-deleted forms into the form sheet, ordered by form code, one row per
    ''' form with a checkbox per right.
    ''' </summary>
    Public Sub UserFormsLoad(sv As SheetView, UserID As String) Implements ICFAuth.UserFormsLoad
        Dim Sql As String
        Dim DT As DataTable
        Dim FRow As Integer

        sv.RowCount = 0
        Sql = $" SELECT * FROM fixedformauth WHERE ffa_id = '{SqlStr(UserID)}' AND ffa_dc <> '1' ORDER BY ffa_formcode "
        DT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If DT.Rows.Count <> 0 Then
            With sv
                .RowCount = DT.Rows.Count

                For Each DRR As DataRow In DT.Rows
                    _CFAuthModel.Form = DRR("ffa_formcode")
                    _CFAuthModel.FormName = DRR("ffa_formname")
                    _CFAuthModel.AllAuth = DRR("ffa_auth")
                    _CFAuthModel.Read = DRR("ffa_read")
                    _CFAuthModel.Insert = DRR("ffa_insert")
                    _CFAuthModel.Delete = DRR("ffa_delete")
                    _CFAuthModel.Print = DRR("ffa_print")

                    CellX(sv, FRow, "서식명칭").Value = _CFAuthModel.FormName
                    CellX(sv, FRow, "서식코드").Value = _CFAuthModel.Form
                    ' An ffa_auth of '1' ticks every right, whatever the individual flags hold;
                    ' otherwise each right follows its own column being '1'.
                    If _CFAuthModel.AllAuth = "1" Then
                        CellX(sv, FRow, "전체").Value = True
                        CellX(sv, FRow, "조회").Value = True
                        CellX(sv, FRow, "저장").Value = True
                        CellX(sv, FRow, "삭제").Value = True
                        CellX(sv, FRow, "인쇄").Value = True
                    Else
                        CellX(sv, FRow, "전체").Value = False
                        If _CFAuthModel.Read = "1" Then
                            CellX(sv, FRow, "조회").Value = "True"
                        Else
                            CellX(sv, FRow, "조회").Value = "False"
                        End If
                        If _CFAuthModel.Insert = "1" Then
                            CellX(sv, FRow, "저장").Value = "True"
                        Else
                            CellX(sv, FRow, "저장").Value = "False"
                        End If
                        If _CFAuthModel.Delete = "1" Then
                            CellX(sv, FRow, "삭제").Value = "True"
                        Else
                            CellX(sv, FRow, "삭제").Value = "False"
                        End If
                        If _CFAuthModel.Print = "1" Then
                            CellX(sv, FRow, "인쇄").Value = "True"
                        Else
                            CellX(sv, FRow, "인쇄").Value = "False"
                        End If
                    End If

                    FRow += 1
                Next
                .SetActiveCell(0, .ColumnCount)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the three form lists in _CfAuthModelCommon from settings: up to eight built-in
    ''' forms, each enabled by a flag in BaseListR.공통서식사용여부, followed by any extra forms from
    ''' baselist. Built-ins go into both CfUseForm and CFUseFormGibon, while extras go into
    ''' CfUseForm only. Names go into CfUseFormName in the same order as CfUseForm.
    ''' </summary>
    Public Sub UseFormSet(Optional Gibon As Boolean = False) Implements ICFAuth.UseFormSet
        Dim CFuseAdd = BaseListR.공통서식사용여부
        Dim TCFuseFrom As New List(Of String)
        Dim TCFuseFromName As New List(Of String)
        Dim TCFUseFormGibon As New List(Of String)

        ' Built-ins are added in the fixed order A1, A2, B1, C1, D1, E1, F1, G1, skipping disabled
        ' ones; with A2 and C1 disabled, the lists start A1, B1, D1.
        If CFuseAdd.Use낙상위험도평가도구 Then
            TCFuseFrom.Add("A1")
            TCFUseFormGibon.Add("A1")
            TCFuseFromName.Add("낙상위험도평가")
        End If
        If CFuseAdd.Use낙상사고발생보고서 Then
            TCFuseFrom.Add("A2")
            TCFUseFormGibon.Add("A2")
            TCFuseFromName.Add("낙상사고발생보고서")
        End If
        If CFuseAdd.Use욕창위험도평가기록지 Then
            TCFuseFrom.Add("B1")
            TCFUseFormGibon.Add("B1")
            TCFuseFromName.Add("욕창위험도평가")
        End If
        If CFuseAdd.Use통증평가기록지 Then
            TCFuseFrom.Add("C1")
            TCFUseFormGibon.Add("C1")
            TCFuseFromName.Add("통증정도평가")
        End If
        If CFuseAdd.UseMMSE Then
            TCFuseFrom.Add("D1")
            TCFUseFormGibon.Add("D1")
            TCFuseFromName.Add("MMSE")
        End If
        If CFuseAdd.UseGDS Then
            TCFuseFrom.Add("E1")
            TCFUseFormGibon.Add("E1")
            TCFuseFromName.Add("GDS")
        End If
        If CFuseAdd.UseCDR Then
            TCFuseFrom.Add("F1")
            TCFUseFormGibon.Add("F1")
            TCFuseFromName.Add("CDR")
        End If
        If CFuseAdd.Use중증도판정도구 Then
            TCFuseFrom.Add("G1")
            TCFUseFormGibon.Add("G1")
            TCFuseFromName.Add("중증도판정도구")
        End If

        ' Takes baselist rows of group CFuseAdd with bl_etc2 = '1' and orders them numerically by
        ' whatever follows the last 'P' in bl_code. substring_index gives "10" for P10 and +0
        ' turns it into a number, so P2 sorts before P10 rather than after it as text would.
        Dim Sql As String = " SELECT * FROM baselist where bl_gubun = 'CFuseAdd' and bl_etc2 = '1' " _
            & "order by substring_index(bl_code, 'P', -1) + 0 "
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                ' bl_code becomes the form code and bl_etc1 its display name.
                TCFuseFrom.Add(Trim(dr("bl_code") & ""))
                TCFuseFromName.Add(Trim(dr("bl_etc1") & ""))
            Next
        End If


        ' The lists are assigned whole at the end, replacing any earlier contents.
        _CfAuthModelCommon.CfUseForm = TCFuseFrom
        _CfAuthModelCommon.CfUseFormName = TCFuseFromName
        _CfAuthModelCommon.CFUseFormGibon = TCFUseFormGibon
    End Sub
    ''' <summary>
    ''' Appends one user row to the pick sheet unless the ID is already there; the values are
    ''' written as given, with no lookup.
    ''' </summary>
    Public Sub UserAdd(sv As SheetView, UserID As String, UserName As String,
                       UserBu As String, UserSebu As String, UserJungji As String) Implements ICFAuth.UserAdd
        If Not UserSpreadExist(sv, UserID) Then
            With sv
                Dim FRow = .RowCount
                .RowCount += 1
                CellX(sv, FRow, "아이디").Value = UserID
                CellX(sv, FRow, "사용자명").Value = UserName
                CellX(sv, FRow, "부서").Value = UserBu
                CellX(sv, FRow, "세부부서").Value = UserSebu
                CellX(sv, FRow, "중지일자").Value = UserJungji
            End With
        End If
    End Sub
    ''' <summary>
    ''' Compares column 0 of every row, hidden rows included, case-insensitively through UCase, so
    ''' "abc" matches "ABC".
    ''' </summary>
    Private Function UserSpreadExist(sv As SheetView, UserID As String) As Boolean
        With sv
            For I As Integer = 0 To .RowCount - 1
                If UCase(CellX(sv, I, 0).Value) = UCase(UserID) Then
                    Return True
                End If
            Next
            Return False
        End With
    End Function
    ''' <summary>
    ''' Copies forms from sv0, with the name in column 1 and the code in column 2, into sv1. Gubun
    ''' "0" copies only rows whose C checkbox is ticked; any other value copies every row. A form is
    ''' skipped when a visible sv1 row already holds its code.
    ''' </summary>
    Public Sub FormBatchAdd(sv0 As SheetView, sv1 As SheetView, Gubun As String) Implements ICFAuth.FormBatchAdd
        Dim Form, FormName As String
        With sv0
            For I As Integer = 0 To .RowCount - 1
                If Gubun = "0" Then
                    If CellX(sv0, I, "C").Value = True Then
                        FormName = .GetText(I, 1)
                        Form = .GetText(I, 2)
                        For K As Integer = 0 To sv1.RowCount - 1
                            ' Hidden sv1 rows are ignored here, so a form removed with
                            ' SelectedAllVisible but not yet saved can be added again. UserSave's
                            ' DataChk then sees the visible copy and does not delete that form.
                            If sv1.GetRowVisible(K) Then
                                ' The duplicate check runs only while column 1 of sv1 is visible;
                                ' with it hidden, every chosen form is copied.
                                If sv1.GetColumnVisible(1) = True Then
                                    If CellX(sv1, K, "서식코드").Value = Form Then
                                        ' GoTo NextI jumps to the end of the loop, moving on to
                                        ' the next source row.
                                        GoTo NextI
                                    End If
                                End If
                            End If
                        Next
                        ' InserRow receives the source row index, but it appends at the end of sv1
                        ' either way.
                        Call InserRow(sv1, I, Form, FormName)
                    End If
                Else
                    FormName = .GetText(I, 1)
                    Form = .GetText(I, 2)
                    For K As Integer = 0 To sv1.RowCount - 1
                        If sv1.GetRowVisible(K) Then
                            If sv1.GetColumnVisible(1) = True Then
                                If CellX(sv1, K, "서식코드").Value = Form Then
                                    GoTo NextI
                                End If
                            End If
                        End If
                    Next
                    Call InserRow(sv1, I, Form, FormName)
                End If
NextI:
            Next
        End With
    End Sub
    ''' <summary>
    ''' Appends a form row with every right ticked and makes it the active cell. The Row argument is
    ''' overwritten with RowCount before use, so placement never depends on the caller's index.
    ''' </summary>
    Private Sub InserRow(sv As SheetView, Row As Integer, Form As String, FormName As String)
        With sv
            Row = .RowCount
            .RowCount += 1
            ' The new last row's 서식코드 cell is normally empty; if it already holds a code, one more
            ' row is inserted after it and the form is written there instead.
            If CellX(sv, Row, "서식코드").Value <> "" Then
                Row += 1
                .AddRows(Row, 1)
            End If
            CellX(sv, Row, "서식명칭").Value = FormName
            CellX(sv, Row, "서식코드").Value = Form
            CellX(sv, Row, "전체").Value = True
            CellX(sv, Row, "조회").Value = True
            CellX(sv, Row, "저장").Value = True
            CellX(sv, Row, "삭제").Value = True
            CellX(sv, Row, "인쇄").Value = True

            .SetActiveCell(Row, 0)
        End With
    End Sub
    ''' <summary>
    ''' Takes the active or selected rows out of view by hiding rather than deleting them, then
    ''' moves the active cell onto a visible row. The hidden rows stay in the sheet so that UserSave
    ''' can find them and soft-delete the matching fixedformauth rows. Nothing happens when the
    ''' active row is already hidden.
    ''' </summary>
    Public Sub SelectedAllVisible(sv As SheetView) Implements ICFAuth.SelectedAllVisible
        ' 선택된 행의 Row Index 가져온다.
        With sv
            If .Rows(.ActiveRowIndex).Visible Then
                Dim chkList As List(Of Integer) = GetSelectedRows(sv)    ' 선택된 행 번호 목록 얻는다.
                Dim nCnt As Integer = .ActiveRowIndex + 1

                ' chkList is in descending row order, so rows are hidden from the bottom up.
                For Each rNum As Integer In chkList
                    Dim oldlastData As Integer = GetTrueLastData(sv)
                    .Rows(rNum).Visible = False

                    Dim rowVisible As Integer = Rowvisisbile(sv)
                    Dim nextVisibleRow As Integer = ActiveRow(sv)
                    Dim newLastData As Integer = GetTrueLastData(sv)

                    ' With several rows selected, the active cell goes to each hidden row's index
                    ' plus the selection size; rows 5 and 3 selected put it on row 7, then on row
                    ' 5.
                    If chkList.Count > 1 Then
                        .SetActiveCell(rNum + chkList.Count, .ActiveColumnIndex)
                    Else
                        ' Loops until the active row is visible. If the hidden row was the last
                        ' visible one, the cursor moves to the new last visible row. Otherwise it
                        ' moves to the next visible row at or after the active one, or to the
                        ' first visible row when the loop index equals that row's index.
                        For j As Integer = nextVisibleRow To .RowCount - 1
                            If .Rows(.ActiveRowIndex).Visible Then
                                Exit For
                            Else

                                If .ActiveRowIndex = oldlastData Then
                                    .SetActiveCell(newLastData, .ActiveColumnIndex)

                                Else
                                    If j = rowVisible Then
                                        .SetActiveCell(rowVisible, .ActiveColumnIndex)
                                    Else
                                        .SetActiveCell(nextVisibleRow, .ActiveColumnIndex)
                                    End If
                                End If

                            End If
                        Next
                    End If
                Next

                ' With nothing selected in the active column, only the active row is hidden and
                ' the cursor is repositioned the same way.
                If chkList.Count = 0 Then
                    Dim oldlastData As Integer = GetTrueLastData(sv)
                    .ActiveRow.Visible = False

                    Dim rowVisible As Integer = Rowvisisbile(sv)
                    Dim nextVisibleRow As Integer = ActiveRow(sv)
                    Dim newLastData As Integer = GetTrueLastData(sv)

                    For j As Integer = nextVisibleRow To .RowCount - 1
                        If .Rows(.ActiveRowIndex).Visible Then
                            Exit For
                        Else

                            If .ActiveRowIndex = oldlastData Then
                                .SetActiveCell(newLastData, .ActiveColumnIndex)

                            Else
                                If j = rowVisible Then
                                    .SetActiveCell(rowVisible, .ActiveColumnIndex)
                                Else
                                    .SetActiveCell(nextVisibleRow, .ActiveColumnIndex)
                                End If
                            End If

                        End If
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the indexes of rows selected in the active column, scanned from the bottom so the
    ''' highest comes first; an empty list means no selection in that column.
    ''' </summary>
    Private Function GetSelectedRows(sv As SheetView) As List(Of Integer)
        Dim chkList As New List(Of Integer)

        With sv
            For i As Integer = .RowCount - 1 To 0 Step -1
                If .IsSelected(i, .ActiveColumnIndex) Then
                    chkList.Add(i)
                End If
            Next
        End With

        Return chkList
    End Function
    ''' <summary>
    ''' Returns the index of the first visible row, or 0 when none is visible, which looks the same
    ''' as row 0 being visible.
    ''' </summary>
    Private Function Rowvisisbile(sv As SheetView)
        With sv
            For j As Integer = 0 To .RowCount - 1
                If .Rows(j).Visible Then
                    Return j
                End If
            Next j
        End With

        Return 0
    End Function
    ''' <summary>
    ''' Returns the index of the last visible row, or 0 when no row is visible.
    ''' </summary>
    Private Function GetTrueLastData(sv As SheetView)
        With sv
            For i As Integer = .RowCount - 1 To 0 Step -1
                If .Rows(i).Visible Then
                    Return i
                End If
            Next
        End With
        Return 0
    End Function
    ''' <summary>
    ''' Returns the first visible row at or after the active row, or 0 when no visible row follows
    ''' it.
    ''' </summary>
    Private Function ActiveRow(sv As SheetView)
        With sv
            Dim startRow As Integer = .ActiveRowIndex
            For j As Integer = startRow To .RowCount - 1
                If .Rows(j).Visible Then
                    Return j
                End If
            Next
        End With

        Return 0
    End Function
    ''' <summary>
    ''' Adds the form in sv0 row Row (name in column 1, code in column 2) to sv1 with every right
    ''' ticked. A blank code does nothing, and so does a code already on a visible sv1 row while
    ''' column 1 is shown.
    ''' </summary>
    Public Sub FormAdd(sv0 As SheetView, sv1 As SheetView, Row As Integer) Implements ICFAuth.FormAdd
        Dim Form, FormName As String
        With sv0
            FormName = .GetText(Row, 1)
            Form = .GetText(Row, 2)
            If Trim(Form) = "" Then
                Exit Sub
            End If
            With sv1
                For I As Integer = 0 To .RowCount - 1
                    If UCase(Form) = UCase(CellX(sv1, I, "조회").Value) Then
                        GoTo NextI
                    End If
                Next

                Dim CurRow = sv1.ActiveRowIndex
                For K As Integer = 0 To sv1.RowCount - 1
                    If sv1.GetRowVisible(K) Then
                        If sv1.GetColumnVisible(1) = True Then
                            If CellX(sv1, K, "서식코드").Value = Form Then
                                Exit Sub
                            End If
                        End If
                    End If
                Next
                Call InserRow(sv1, CurRow, Form, FormName)
            End With
NextI:
        End With
    End Sub
    ''' <summary>
    ''' Saves one user's form sheet. A visible row with a code becomes an UPDATE when a non-deleted
    ''' row already exists and a REPLACE otherwise. Hidden rows are collected and soft-deleted
    ''' afterwards, together with their authnew entries. Each write is logged through
    ''' AuthLogRepository with gubun "F", and an empty sheet shows a message and writes nothing.
    ''' </summary>
    Public Sub UserSave(uUsrR As userRecord, sv As SheetView, UserID As String, UserName As String) Implements ICFAuth.UserSave
        Dim Sql As String
        Dim Seq As Integer

        With sv
            If .RowCount = 0 Then
                Msg("추가된 서식이 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim deleteRowIdxs As New List(Of Integer)
            Dim DeleteSeq As Integer
            For Row As Integer = 0 To .RowCount - 1

                ' Hidden rows are those SelectedAllVisible removed; the second loop handles them.
                If .Rows(Row).Visible = False Then
                    deleteRowIdxs.Add(Row)
                    Continue For
                End If

                _CFAuthModel = New CFAuthModel
                _CFAuthModel.FormName = .GetText(Row, 0)
                _CFAuthModel.Form = .GetText(Row, 1)
                ' Rows without a form code are skipped and don't use up a sequence number.
                If Trim(_CFAuthModel.Form) = "" Then
                    Continue For
                End If
                ' Seq starts at 0 and counts saved rows only, so the third saved form gets ProSeq
                ' 2.
                Dim userAuth As UserAuthModel = spreadToType(sv, UserID, Row, Seq)
                Seq += 1

                If CFAuthExistChk(UserID, _CFAuthModel.Form) Then
                    Sql = $" UPDATE fixedformauth SET
                     ffa_auth = '{userAuth.Auth}',
                     ffa_read = '{userAuth.Search}',
                     ffa_insert = '{userAuth.Insert}',
                     ffa_delete = '{userAuth.Delete}',
                     ffa_print = '{userAuth.Printed}',
                     ffa_upuser = '{SqlStr(uUsrR.ID)}',
                     ffa_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
                     WHERE ffa_id = '{SqlStr(UserID)}'
                     AND ffa_formcode = '{SqlStr(_CFAuthModel.Form)}'
                     AND ffa_dc <> '1' "
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                    ' authnew and the log are touched only when userAuthExist or progAuthChecked
                    ' returns True for this row; otherwise only fixedformauth changes.
                    If userAuthExist(userAuth.User, userAuth.ProCode, userAuth.oldAuth) Or progAuthChecked(userAuth.proAuth) Then
                        ' authNew에 insert
                        AuthNewRepository.authTableInsert(userAuth, "F")

                        ' The log action is "A" when the previous rights string equals the new one
                        ' after trimming, and "U" when they differ.
                        If Trim(userAuth.oldAuth) = Trim(userAuth.newAuth) Then

                            AuthLogRepository.authLogTableInsert(userAuth, "A", "", "F")
                        Else
                            AuthLogRepository.authLogTableInsert(userAuth, "U", "", "F")
                        End If



                    End If
                Else
                    ' Reached for new forms and for forms whose only row was soft-deleted, since
                    ' CFAuthExistChk skips those. ffa_dc is written as '0', and REPLACE removes
                    ' any row clashing on a unique key before inserting.
                    Sql = $" REPLACE INTO fixedformauth
                   (ffa_id, ffa_formcode, ffa_formname, ffa_auth, ffa_read, ffa_insert, ffa_delete, ffa_print, ffa_dc,
                   ffa_inuser, ffa_upuser, ffa_dcuser, ffa_indate, ffa_update, ffa_dcdate, 
                   ffa_etc1, ffa_etc2, ffa_etc3, ffa_etc4, ffa_etc5) VALUES 
                   ('{SqlStr(UserID)}', '{SqlStr(_CFAuthModel.Form)}', '{SqlStr(_CFAuthModel.FormName)}', '{userAuth.Auth}', '{userAuth.Search}', '{userAuth.Insert}', '{userAuth.Delete}', '{userAuth.Printed}', '0',
                   '{SqlStr(uUsrR.ID)}', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', 
                   '', '', '', '', '') "
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                    AuthNewRepository.authTableInsert(userAuth, "F")
                    AuthLogRepository.authLogTableInsert(userAuth, "A", "", "F")

                End If
            Next
            ' Runs only after every visible row has been saved.
            For i As Integer = 0 To deleteRowIdxs.Count - 1
                _CFAuthModel = New CFAuthModel
                _CFAuthModel.Form = CellX(sv, deleteRowIdxs(i), "서식코드").Value
                ' A hidden row whose code also sits on a visible row was removed and then
                ' re-added, so it is kept; only codes with no visible row left are deleted.
                If DataChk(sv, _CFAuthModel.Form) Then Continue For ' 저장시 해당행의 서식코드 존재하면

                ' 저장 후 spread 에서 행 취소한 경우
                Dim _ProMyung As String = Trim(CellX(sv, deleteRowIdxs(i), "서식명칭").Value)
                Dim _ProCode As String = _CFAuthModel.Form
                DeleteSeq += 1
                ' DeleteSeq counts only the rows actually deleted, starting at 1.
                Dim userAuth As UserAuthModel = DeleteUserType(UserID, uUsrR.ID, _ProCode, _ProMyung, DeleteSeq)
                ' Soft delete: the row stays, marked with ffa_dc '1' plus who deleted it and when.
                ' A form that was added and hidden before it was ever saved matches no row, so
                ' nothing changes here.
                Sql = $" UPDATE fixedformauth SET
                 ffa_dc = '1',
                 ffa_dcuser = '{SqlStr(uUsrR.ID)}',
                 ffa_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
                 WHERE ffa_id = '{SqlStr(UserID)}'
                 AND ffa_formcode = '{SqlStr(_CFAuthModel.Form)}' "
                My_EXECUTE(myCon, Sql, WSREC.DBDir)

                ' Unlike the fixedformauth row, the authnew entry is removed outright, limited to
                ' auth_index '1' and gubun 'F'.
                Sql = $" DELETE FROM authnew 
		    WHERE auth_index = '1' 
        AND auth_user = '{SqlStr(UserID)}'
        AND auth_procode = '{SqlStr(_CFAuthModel.Form)}'
	      And auth_gubun = 'F'"
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
                AuthLogRepository.authLogTableInsert(userAuth, "D", "", "F")

            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns True when any visible row holds the form code; hidden rows don't count.
    ''' </summary>
    Private Function DataChk(sv As SheetView, form As String) As Boolean
        For i As Integer = 0 To sv.RowCount - 1
            If sv.Rows(i).Visible Then
                If form = CellX(sv, i, "서식코드").Value Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Builds a UserAuthModel from one sheet row: each right is "1" when its checkbox value is True
    ''' and "0" otherwise, and Update is always "0".
    ''' </summary>
    Private Function spreadToType(sv As FarPoint.Win.Spread.SheetView, usid As String, Row As Integer, seq As Integer) As UserAuthModel
        Dim _userAuth = New UserAuthModel()
        With sv
            _userAuth.ProMyung = Trim(CellX(sv, Row, "서식명칭").Text)
            _userAuth.ProCode = Trim(CellX(sv, Row, "서식코드").Text)
            _userAuth.Auth = "0"
            If CellX(sv, Row, "전체").Value = True Then
                _userAuth.Auth = "1"
            End If
            _userAuth.Search = "0"
            If CellX(sv, Row, "조회").Value = True Then
                _userAuth.Search = "1"
            End If
            _userAuth.Insert = "0"
            If CellX(sv, Row, "저장").Value = True Then
                _userAuth.Insert = "1"
            End If
            _userAuth.Update = "0"
            _userAuth.Delete = "0"
            If CellX(sv, Row, "삭제").Value = True Then
                _userAuth.Delete = "1"
            End If
            _userAuth.Printed = "0"
            If CellX(sv, Row, "인쇄").Value = True Then
                _userAuth.Printed = "1"
            End If

            With _userAuth
                .ProSeq = seq
                ' InUser comes from the _uUsrR field, not from the user record passed to UserSave.
                .InUser = _uUsrR.ID
                .User = usid
                .proAuth(1) = .Auth
                .proAuth(2) = .Search
                .proAuth(3) = .Insert
                .proAuth(4) = .Update
                .proAuth(5) = .Delete
                .proAuth(6) = .Printed

                ' proAuth slots 1 to 6 take Auth, Search, Insert, Update, Delete and Printed in
                ' that order, joined with no separator. With 전체 off, 조회 on, 저장 on, 삭제 off and 인쇄
                ' on, the slots read 0,1,1,0,0,1.
                .newAuth = Join(.proAuth, "")
            End With
        End With
        Return _userAuth
    End Function
    ''' <summary>
    ''' Applies the same form sheet sv1 to every user listed in sv0 by calling UserSave once per
    ''' non-blank ID, so hidden rows in sv1 are soft-deleted for each of those users too. If either
    ''' sheet is empty, a message is shown and nothing is saved.
    ''' </summary>
    Public Sub UserSaveBatch(uUsrR As userRecord, sv0 As SheetView, sv1 As SheetView) Implements ICFAuth.UserSaveBatch
        With sv0
            If .RowCount = 0 Then
                Msg("추가된 사용자가 없습니다!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With
        With sv1
            If .RowCount = 0 Then
                Msg("추가된 서식이 없습니다!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With
        Dim UserID As String
        Dim UserName As String
        With sv0
            For I As Integer = 0 To .RowCount - 1
                UserID = .GetText(I, 0)
                If Trim(UserID) = "" Then
                    Continue For
                End If
                UserName = .GetText(I, 1)
                Call UserSave(uUsrR, sv1, UserID, UserName)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Returns True when a member row with that user_id exists, whatever its stop date.
    ''' </summary>
    Public Function UserExist(UserID As String) As Boolean Implements ICFAuth.UserExist
        Dim Sql = $" SELECT user_id FROM member WHERE user_id = '{SqlStr(UserID)}' "
        If My_SELECT(myCon, Sql, WSREC.DBDir).Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' After a Yes confirmation, soft-deletes every fixedformauth row of the user. It then removes
    ''' each authnew entry that GetauthNewDelete returns for the user with gubun "F" and logs a "D"
    ''' for it. Answering No changes nothing.
    ''' </summary>
    Public Sub UserDelete(uUsrR As userRecord, UserID As String, UserName As String) Implements ICFAuth.UserDelete
        Dim Sql As String
        If Msg($"{UserID}({UserName})의 권한을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then

            Sql = $" UPDATE fixedformauth SET
               ffa_dc = '1',
               ffa_dcuser = '{SqlStr(uUsrR.ID)}',
               ffa_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
               WHERE 
               ffa_id = '{SqlStr(UserID)}' "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Dim userAuthListDelete As List(Of UserAuthModel) = AuthNewRepository.GetauthNewDelete(UserID, "F")


            For Each item As UserAuthModel In userAuthListDelete
                Sql = $"DELETE FROM authnew 
      WHERE auth_index = '1' 
      AND auth_user = '{SqlStr(UserID)}'
      AND auth_procode = '{SqlStr(item.ProCode)}'
      AND auth_gubun = 'F'"
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
                AuthLogRepository.authLogTableInsert(item, "D", "", "F")
            Next
        End If
    End Sub
    ''' <summary>
    ''' After confirmation, removes the forms listed on sv1 for every user on sv0, as a cross
    ''' product. Users come from non-empty 아이디 cells and forms from visible rows with a code; an
    ''' empty user or form list shows a message and stops.
    ''' </summary>
    Public Sub UserDelBatch(uUsrR As userRecord, sv0 As SheetView, sv1 As SheetView) Implements ICFAuth.UserDelBatch
        Dim UserList As New List(Of String)
        Dim FormList As New List(Of String)
        Dim FormNameList As New List(Of String)
        Dim UserID, FormCode, FormName, Sql As String
        With sv0
            For R As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                UserID = CellX(sv0, R, "아이디").Value
                If UserID <> "" Then
                    UserList.Add(UserID)
                End If
            Next
        End With
        If UserList.Count = 0 Then
            Msg("사용자가 등록되지 않았습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With sv1
            For R As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Rows(R).Visible Then
                    FormCode = CellX(sv1, R, "서식코드").Value
                    If FormCode <> "" Then
                        FormName = CellX(sv1, R, "서식명칭").Value

                        FormList.Add(FormCode)
                        FormNameList.Add(FormName)
                    End If
                End If
            Next
        End With
        If FormList.Count = 0 Then
            Msg("서식이 등록되지 않았습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The confirmation lists the chosen form names, one per line.
        If Msg("선택된 서식들의 권한을 삭제하시겠습니까?" & vbCrLf & vbCrLf &
            $"(삭제할 서식리스트) : {vbCrLf}{Join(FormNameList.ToArray(), vbCrLf)}",
            MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then

            ' Joining with "', '" inside the outer quotes builds the IN lists. Users A and B with
            ' forms A1 and C1 give ffa_id IN ('A', 'B') AND ffa_formcode IN ('A1', 'C1'), which
            ' soft-deletes all four pairs.
            Sql = $" UPDATE fixedformauth SET
               ffa_dc = '1',
               ffa_dcuser = '{SqlStr(uUsrR.ID)}',
               ffa_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
               WHERE ffa_id IN ('{Join(UserList.Select(Function(u) SqlStr(u)).ToArray(), "', '")}') 
               AND ffa_formcode IN ('{Join(FormList.Select(Function(f) SqlStr(f)).ToArray(), "', '")}') "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)
            For i As Integer = 0 To UserList.Count - 1
                Dim userAuthListDelete As List(Of UserAuthModel) = AuthNewRepository.GetauthNewDelete(UserList(i), "F")
                For Each item As UserAuthModel In userAuthListDelete
                    ' GetauthNewDelete returns all of the user's "F" entries, so entries for forms
                    ' not on the list are kept.
                    If Not FormList.Contains(item.ProCode) Then Continue For
                    AuthNewRepository.authTableDelete(item, "F")
                    AuthLogRepository.authLogTableInsert(item, "D", "", "F")
                Next
            Next
        End If
    End Sub
#End Region
#Region "기초코드 - 사용자 권한 (TabPage 3)"
    ''' <summary>
    ''' Returns True when fixedformauth holds any row at all, soft-deleted rows included.
    ''' </summary>
    Public Function CFAuthDataExistchk() As Boolean Implements ICFAuth.CFAuthDataExistchk
        Dim Sql As String = " SELECT * FROM fixedformauth "
        If My_SELECT(myCon, Sql, WSREC.DBDir).Rows.Count <> 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns a one-character level for a user's form. "0" means none (no row, a soft-deleted row,
    ''' or read off) and "1" means full authority. With read on, "2" is read only, "3" read plus
    ''' print, "4" read, insert and delete without print, and "5" any other mix.
    ''' </summary>
    Public Function CFAuthChk(id As String, Form As String) As String Implements ICFAuth.CFAuthChk
        ' Codes starting with B or D are checked against the B1 or D1 row, so a call for D3 reads
        ' the D1 row.
        If Left(Form, 1) = "B" Then
            Form = "B1"
        End If
        If Left(Form, 1) = "D" Then
            Form = "D1"
        End If

        Dim Sql As String
        Sql = $" SELECT ffa_formcode, ffa_auth, ffa_read, ffa_insert, ffa_delete, ffa_print, ffa_dc FROM fixedformauth 
             WHERE ffa_id = '{SqlStr(id)}' 
             AND ffa_formcode = '{SqlStr(Form)}' "
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        ' When several rows match, only the first is read.
        If dt.Rows.Count <> 0 Then
            Dim ffa_auth As String = dt.Rows(0)("ffa_auth")
            Dim ffa_read As String = dt.Rows(0)("ffa_read")
            Dim ffa_insert As String = dt.Rows(0)("ffa_insert")
            Dim ffa_delete As String = dt.Rows(0)("ffa_delete")
            Dim ffa_print As String = dt.Rows(0)("ffa_print")

            If CStr(dt.Rows(0)("ffa_dc")) = "1" Then
                Return "0"
            Else
                If ffa_auth = "1" Then
                    Return "1"
                Else
                    If ffa_read = "1" Then
                        ' Example: auth '0', read '1', insert '1', delete '0' and print '1' match
                        ' none of the three patterns, so the result is "5".
                        If ffa_insert = "0" And ffa_delete = "0" And ffa_print = "0" Then
                            Return "2"
                        ElseIf ffa_insert = "0" And ffa_delete = "0" And ffa_print = "1" Then
                            Return "3"
                        ElseIf ffa_insert = "1" And ffa_delete = "1" And ffa_print = "0" Then
                            Return "4"
                        Else
                            Return "5"
                        End If
                    Else
                        Return "0"
                    End If
                End If
            End If
        Else
            Return "0"
        End If
    End Function
#End Region
End Class
