' Provides the user side of the form-authorization screen, where grid events are turned into calls
' on _CFAuthController and _CFAuthModel. Loading centers the form, creates the fixedformauth table
' if it is absent, passes uUsrR to the controller and fills the first user sheet. FormLoadChk is
' set only after that, so tab-change reloads start once the form has loaded. Switching tabs
' reloads the sheet that matches the tab. Double-clicking a user row stores it in the model and
' loads that user's forms into the list grid.
Imports pelnodexModComSpread
Imports pelnodexModCommon

Partial Public Class frmCFAuth
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each Sv accessor returns its spread's active sheet at call time, so the caller always works
    ''' on whichever sheet is showing.
    ''' </summary>
    Private ReadOnly Property SvRu() As FarPoint.Win.Spread.SheetView
        Get
            Return sprRUser.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property SvSu() As FarPoint.Win.Spread.SheetView
        Get
            Return sprSUser.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property SvForm() As FarPoint.Win.Spread.SheetView
        Get
            Return sprForms.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property SvList() As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property SvUserList() As FarPoint.Win.Spread.SheetView
        Get
            Return sprUserList.ActiveSheet
        End Get
    End Property

    '폼 가운데로 이동
    Private Sub frmCFAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers on the first screen's working area; for example, a height of 1040 and a form
        ' height of 600 gives Top = 220.
        Me.Top = (Screen.AllScreens(0).WorkingArea.Height - Me.Height) / 2
        Me.Left = (Screen.AllScreens(0).WorkingArea.Width - Me.Width) / 2

        modComSpread.SpreadSetCursor(Me)

        tabUser.SelectedTabIndex = 0
        tabList.SelectedTabIndex = 0

        ' Opened straight from the host, before CommonFormOpen has ever created the table.
        If TableExist(myCon, "", WSREC.DBDir, "fixedformauth", False) = False Then
            TableCreate(myCon, "", WSREC.DBDir, "fixedformauth")
        End If

        ' The user value is handed over before the controller's first ListLoad below.
        _CFAuthController._uUsrR = uUsrR
        _CFAuthController.UseFormSet(False)

        '사용자 목록 표시
        _CFAuthController.ListLoad(SvRu, 0)
        ' Set last, so that setting SelectedTabIndex during load does not trigger
        ' tabUser_SelectedTabChanged and reload a sheet early.
        FormLoadChk = True
    End Sub

    'Form 종료
    Private Sub frmCFAuth_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    '종료버튼
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    '취소
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        UsersClear()
    End Sub

    '사용자 정보 클리어
    Private Sub UsersClear()
        Me.txtUsID.Text = ""
        Me.txtUsName.Text = ""
        ' All four grids are emptied before the first user sheet is filled again.
        sprRUser.ActiveSheet.RowCount = 0
        sprSUser.ActiveSheet.RowCount = 0
        sprUserList.ActiveSheet.RowCount = 0
        sprList.ActiveSheet.RowCount = 0
        If tabUser.SelectedTabIndex = 0 Then
            _CFAuthController.ListLoad(SvRu, 0)
        Else
            ' Changing the tab here raises SelectedTabChanged, which loads sheet 0 once before the
            ' explicit call below.
            tabUser.SelectedTabIndex = 0
            _CFAuthController.ListLoad(SvRu, 0)
        End If
    End Sub

    'User Tab 변경시
    Private Sub tabUser_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabUser.SelectedTabChanged
        If FormLoadChk Then
            btnChkAddShown()
            ' The tab index is also the mode argument to ListLoad; any index above 2 loads
            ' nothing.
            Select Case tabUser.SelectedTabIndex
                Case 0
                    _CFAuthController.ListLoad(SvRu, 0)
                Case 1
                    _CFAuthController.ListLoad(SvSu, 1)
                Case 2
                    _CFAuthController.ListLoad(SvForm, 2)
                Case Else
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shared by both user spreads. A left click sorts, and a right click on a header opens a
    ''' search using that column's header text. A right click in the body opens the batch-add menu
    ''' only on sprSUser's 사용자별 sheet.
    ''' </summary>
    Private Sub sprRUser_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprRUser.CellClick, sprSUser.CellClick
        Dim Spr As FarPoint.Win.Spread.FpSpread = sender
        If e.Button = Windows.Forms.MouseButtons.Left Then
            modComSpread.SpreadSort(Spr, e)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader Then
            modCommon.SprSearchShow(Spr, Spr.ActiveSheetIndex, e.Column, Spr.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And e.ColumnHeader = False And Spr.Name = sprSUser.Name And Spr.ActiveSheet.SheetName = "사용자별" Then
            BatchAddMenu.Show(MousePosition)
        End If
    End Sub

    Private Sub sprRUser_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprRUser.CellDoubleClick
        With SvRu
            ' Columns 0 to 4 are copied into the model even for a blank row, so the model is
            ' overwritten whether or not the ID check below passes.
            _CFAuthModel.ID = .GetText(e.Row, 0)
            _CFAuthModel.Name = .GetText(e.Row, 1)
            _CFAuthModel.Bu = .GetText(e.Row, 2)
            _CFAuthModel.Sebu = .GetText(e.Row, 3)
            _CFAuthModel.Jungji = .GetText(e.Row, 4)
        End With
        ' A blank ID leaves the list grid and text boxes unchanged.
        If Trim(_CFAuthModel.ID) <> "" Then
            tabList.SelectedTabIndex = 0
            _CFAuthController.UserFormsLoad(SvList, _CFAuthModel.ID)
            Me.txtUsID.Text = _CFAuthModel.ID
            Me.txtUsName.Text = _CFAuthModel.Name
        End If
    End Sub
End Class
