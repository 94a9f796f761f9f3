' Stand-in for the host's patient finder pelnodexSeek.dll (clsSeek.InjukSearch), reached
' through modCommon.DllReflection: a small dialog over the host's wj table.
Imports System.Drawing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Namespace pelnodexSeek

    Public Class clsSeek

        ''' <summary>
        ''' Lets the user find a patient by name or chart number. On OK, result is the chart
        ''' number padded to 8 characters followed by the name; on cancel it is left unchanged.
        ''' </summary>
        Public Sub InjukSearch(ws As Object, con As MySqlConnection, mode As String, ByRef result As String, extra As String)
            Using dlg As New SeekDialog(con, CStr(ws.DBDir), mode)
                If dlg.ShowDialog() = DialogResult.OK Then result = dlg.Picked
            End Using
        End Sub

    End Class

    Friend Class SeekDialog
        Inherits Form

        Private ReadOnly con As MySqlConnection
        Private ReadOnly dbName As String
        Private ReadOnly txtFind As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly btnFind As New Button With {.Text = "검색", .Dock = DockStyle.Right, .Width = 70}
        Private ReadOnly lvList As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
        Private ReadOnly btnOk As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Width = 80}
        Private ReadOnly btnCancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Width = 80}

        Public Property Picked As String = ""

        Public Sub New(con As MySqlConnection, dbName As String, caption As String)
            Me.con = con
            Me.dbName = dbName
            Text = If(caption, "")
            Size = New Size(460, 400)
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False
            MaximizeBox = False

            lvList.Columns.Add("차트번호", 100)
            lvList.Columns.Add("수진자명", 120)
            lvList.Columns.Add("성별", 50)
            lvList.Columns.Add("생년월일", 100)

            Dim top As New Panel With {.Dock = DockStyle.Top, .Height = 28, .Padding = New Padding(4)}
            top.Controls.Add(txtFind)
            top.Controls.Add(btnFind)
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
            bottom.Controls.Add(btnCancel)
            bottom.Controls.Add(btnOk)
            Controls.Add(lvList)
            Controls.Add(top)
            Controls.Add(bottom)
            AcceptButton = btnFind
            CancelButton = btnCancel

            AddHandler btnFind.Click, Sub() FindPatients()
            AddHandler btnOk.Click, Sub() PickSelected()
            AddHandler lvList.DoubleClick, Sub()
                                               PickSelected()
                                               If Picked <> "" Then DialogResult = DialogResult.OK
                                           End Sub
            AddHandler lvList.KeyDown, Sub(s, e)
                                           If e.KeyCode = Keys.Enter Then
                                               PickSelected()
                                               If Picked <> "" Then DialogResult = DialogResult.OK
                                           End If
                                       End Sub
        End Sub

        Private Sub FindPatients()
            lvList.Items.Clear()
            Const sql As String = "SELECT wj_chart, wj_suname, wj_sex, wj_birthday FROM wj " &
                "WHERE wj_suname LIKE @q OR wj_chart LIKE @q ORDER BY wj_suname, wj_chart LIMIT 500"
            If con.State <> ConnectionState.Open Then con.Open()
            If Not String.Equals(con.Database, dbName, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(dbName)
            Using cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@q", "%" & txtFind.Text.Trim() & "%")
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        lvList.Items.Add(New ListViewItem({r("wj_chart") & "", r("wj_suname") & "", r("wj_sex") & "", r("wj_birthday") & ""}))
                    End While
                End Using
            End Using
            If lvList.Items.Count > 0 Then
                lvList.Items(0).Selected = True
                lvList.Focus()
            End If
        End Sub

        Private Sub PickSelected()
            If lvList.SelectedItems.Count = 0 Then Return
            Dim it = lvList.SelectedItems(0)
            Picked = it.SubItems(0).Text.PadRight(8) & " " & it.SubItems(1).Text
        End Sub

    End Class

End Namespace
