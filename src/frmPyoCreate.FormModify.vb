' Saves the layout built in the tree view and spreadsheet into the makefixedform table, under the
' code taken from the selected combo entry. FormModify first flattens the tree into two parallel
' arrays: entry strings of the form "code;text;R,G,B" and cell types. It then finds each entry's
' text in the spreadsheet to learn its row and column, and writes one row per entry with REPLACE
' INTO. A second pass picks one cell per spreadsheet row, rereads the stored rows in mff_num order
' and appends "H" to mff_gubun where the cell matches. It returns False when the sheet is empty, a
' placeholder node remains or the Try block catches an exception.
Imports cspModCommon
Imports cspModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frmPyoCreate
    Inherits System.Windows.Forms.Form

#Region " Code 설명 : 폼 전체 변수 선언 "

#End Region

#Region " Code 설명 : 전송 또는 상태바 수정시 "

    ''' <summary>
    ''' 전송 또는 상태바 수정시
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FormModify() As Boolean
        Dim sSql As String                  '//SQL 문
        Dim Wk_ssName As String             '//양식 이름
        Dim wk_ssGubun As String            '//양식 구분

        Dim Wk_Big_Code As String
        Dim Wk_Big_Name As String
        Dim Wk_Mid_Code As String
        Dim Wk_Mid_Name As String
        Dim Wk_Sml_Code As String
        Dim Wk_Sml_Name As String

        Dim wk_Cell As String
        Dim wk_Id_Number As String

        Dim Wk_Row As Integer                '//스프레드 가로 줄 수
        Dim Wk_TdSeq As Integer              '//순서
        Dim wk_ValueName_TD() As String      '//스프레드 항목을 ; 또는 /로 나누어 입력한다.

        Dim wk_strTdType() As String
        Dim wk_ColorStr As String
        Dim rsUpdate As DataTable

        ' The stamp has minute resolution and is computed once, so every row written by this call
        ' gets the same mff_madedate.
        Dim wk_DateY As DateTime = DateTime.Now ' 년월 뽑기
        Dim wk_strDate As String = wk_DateY.ToString("yyyyMMddHHmm")

        '====================================================================================================================================================================='
        'SpreadSheet 데이타를 DB에 인서트
        '====================================================================================================================================================================='

        Dim Wk_SHte() As String = Split(cmbPsSearch.SelectedItem, " - ")
        ' The selected combo text must contain " - "; the part after it becomes mff_code for every
        ' insert, select and update below. Indexing (1) runs before the Try, so a selection
        ' without the separator throws here without the message box.
        Wk_ssName = txtSsName.Text
        wk_ssGubun = Wk_SHte(1)

        ' ReDim (AllCounts) gives AllCounts + 1 slots, indexed by the running counter n below;
        ' slots the tree does not fill stay Nothing.
        ReDim wk_ValueName_TD(AllCounts)
        ReDim wk_strTdType(AllCounts)

        Dim ss1 As FarPoint.Win.Spread.SheetView = SpreadSheet.Sheets(0)

        If ss1.RowCount = 0 Then
            Msg("스프레드를 먼저 생성해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Try
            Dim wk_i = 0
            ' The first column's width encodes how many entry columns each spreadsheet row holds:
            ' 80 gives 3, 120 gives 2, any other width gives 1. Wk_Row bounds both the cell search
            ' and the shading pass.
            If ss1.Columns(0, 0).Width = 80 Then
                Wk_Row = 3
            ElseIf ss1.Columns(0, 0).Width = 120 Then
                Wk_Row = 2
            Else
                Wk_Row = 1
            End If

            '//스프레드 배열변수 생성
            ReDim wk_ValueName_TD(AllCounts)
            ReDim wk_strTdType(AllCounts)

            '// TreeView 값 읽어온다
            Dim n As Integer = 0
            Dim x As System.Windows.Forms.TreeNode
            Dim Wk_A As Integer = 1, Wk_B As Integer = 1, Wk_C As Integer = 1
            Dim Wk_cbItem As String = ""

            '// Listbox 항목 " / "로 연결
            For i = 0 To LBC_cmbT.Items.Count - 1
                If i = 0 And i = LBC_cmbT.Items.Count - 1 Then
                    Wk_cbItem = LBC_cmbT.Items(i)
                ElseIf i >= 0 And i <> LBC_cmbT.Items.Count - 1 Then
                    Wk_cbItem = Wk_cbItem + (LBC_cmbT.Items(i) & " / ")
                ElseIf i > 0 And i = LBC_cmbT.Items.Count - 1 Then
                    Wk_cbItem = Wk_cbItem + LBC_cmbT.Items(i)
                End If
            Next

            ' Walks three tree levels in preorder, so n follows display order. Codes are built as
            ' A (top), A/B (child), A/B/C (grandchild). Wk_B and Wk_C reset only at each top node,
            ' so C numbering continues across sibling B nodes: A1/B1/C1, A1/B1/C2, then A1/B2/C3.
            With TreeView
                For Each x In .Nodes
                    '2019.03.08 추가(원무과): 초음파에서도 한글입력 체크하나, 체크하지 않나 추가
                    Select Case x.ImageIndex
                        Case 1
                            wk_strTdType(n) = "txt"
                        Case 2
                            wk_strTdType(n) = "cmb"
                        Case Else
                            wk_strTdType(n) = "chk"
                    End Select
                    '2019.03.08 end
                    If x.Text = "내용입력:" Then
                        Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    Else
                        ' The color is stored as decimal components, for example
                        ' "A2;Name;255,255,0"; the text between the semicolons is what is later
                        ' searched for in the sheet.
                        wk_ValueName_TD(n) = "A" & (Wk_A) & ";" & x.Text & ";" & x.BackColor.R & "," & x.BackColor.G & "," & x.BackColor.B
                        n = n + 1
                        Wk_B = 1
                        Wk_C = 1
                    End If

                    ' Any node at any depth still carrying the placeholder text aborts the whole
                    ' save before anything is written.
                    For Each y In x.Nodes
                        If y.Text = "내용입력:" Then
                            Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                            Return False
                        Else
                            '2019.03.08 추가(원무과): 초음파에서도 한글입력 체크하나, 체크하지 않나 추가
                            Select Case y.ImageIndex
                                Case 1
                                    wk_strTdType(n) = "txt"
                                Case 2
                                    wk_strTdType(n) = "cmb"
                                Case Else
                                    wk_strTdType(n) = "chk"
                            End Select
                            '2019.03.08 end
                            wk_ValueName_TD(n) = "A" & (Wk_A) & "/B" & (Wk_B) & ";" & y.Text & ";" & y.BackColor.R & "," & y.BackColor.G & "," & y.BackColor.B
                            n = n + 1
                            For Each z In y.Nodes
                                If z.Text = "내용입력:" Then
                                    Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                                    Return False
                                Else
                                    Select Case z.ImageIndex
                                        Case 1
                                            wk_strTdType(n) = "txt"
                                        Case 2
                                            wk_strTdType(n) = "cmb"
                                        Case Else
                                            wk_strTdType(n) = "chk"
                                    End Select
                                    wk_ValueName_TD(n) = "A" & (Wk_A) & "/B" & (Wk_B) & "/C" & (Wk_C) & ";" & z.Text & ";" & z.BackColor.R & "," & z.BackColor.G & "," & z.BackColor.B
                                    n = n + 1
                                    Wk_C = Wk_C + 1
                                End If
                            Next
                            Wk_B = Wk_B + 1
                        End If
                    Next
                    Wk_A = Wk_A + 1
                Next
            End With

            ' wk_i is the first sheet row searched: 3 when cell (1,0) holds the time-input label,
            ' otherwise 1 or 2 depending on chkTime03.
            If modComSpread.CellX(ss1, 1, 0).Value = "시간입력" Then
                wk_i = 3
            Else
                If chkTime03.Checked = True Then
                    wk_i = 1
                Else
                    wk_i = 2
                End If
            End If

            ' Wk_TdSeq becomes mff_num. It advances for every slot, including empty ones, so
            ' mff_num always equals array index + 1.
            Wk_TdSeq = 1
            Dim n_cnt = 0
            Dim cellDatas As String
            For n_cnt = 0 To CInt(wk_ValueName_TD.Count) - 1
                cellDatas = ""
                wk_Cell = ""
                Dim wstr As String = wk_ValueName_TD(n_cnt)
                Dim arrStr() As String = SplitEntry(wstr, ";")
                'Rev. 2019.03.07 20190/05015 :업데이트메뉴 추가로 인한 항목 비공개 설정 추가
                If arrStr(0)?.ToString() <> "" Then
                    ' An all-zero color, which is also what an unset BackColor yields, is stored
                    ' as white.
                    If arrStr(2) = "0,0,0" Then
                        arrStr(2) = "255,255,255"
                    End If
                End If
                ' Rows are scanned from wk_i to RowCount - 3, so the last two sheet rows are never
                ' matched. The first cell in row-major order whose value equals the entry text
                ' wins. If nothing matches, cellDatas and wk_Cell stay empty and the row is still
                ' written.
                For j As Integer = wk_i To CInt(ss1.RowCount - 3)
                    For k As Integer = 0 To CInt(Wk_Row - 1)
                        If arrStr.Count >= 2 Then
                            If CellX(ss1, j, k).Value = arrStr(1) Then
                                cellDatas = j & "," & k
                                ' wk_Cell is the 1-based column and is written into mff_gubun; the
                                ' shading pass later appends "H" to that value.
                                wk_Cell = k + 1
                                Exit For
                            End If
                        End If
                    Next
                    If cellDatas <> "" Then Exit For
                Next

                ' The number of "/"-separated parts in the code gives the level. For example,
                ' "A1/B2/C3" splits into 3 parts, giving big code A1, mid code A1/B2, small code
                ' A1/B2/C3 and the node text as the small name.
                Dim wArr() As String
                wArr = Split(arrStr(0), "/")
                'Rev. 2019.03.07 20190/05015 :업데이트메뉴 추가로 인한 항목 비공개 설정 추가
                If arrStr(0)?.ToString() <> "" Then
                    If arrStr(2) = "0,0,0" Then
                        arrStr(2) = "255,255,255"
                    End If
                End If
                If wk_ValueName_TD(n_cnt) <> "" Then
                    ' The first slot always comes from the first top node, so its big code is
                    ' fixed to "A1". Mid and small fields are not set in this branch and go out
                    ' empty.
                    If n_cnt = 0 Then
                        Wk_Big_Code = "A1"
                        Wk_Big_Name = arrStr(1)
                        wk_ColorStr = arrStr(2)
                    Else
                        Select Case wArr.Count
                            Case 1
                                '//대문자/소문자
                                Wk_Big_Code = wArr(0)
                                Wk_Big_Name = arrStr(1)
                                Wk_Mid_Code = ""
                                Wk_Mid_Name = ""
                                Wk_Sml_Code = ""
                                Wk_Sml_Name = ""
                                wk_ColorStr = arrStr(2)
                            Case 2
                                '//대문자/소문자/소문자
                                Wk_Big_Code = wArr(0)
                                Wk_Big_Name = ""
                                Wk_Mid_Code = wArr(0) & "/" & wArr(1)
                                Wk_Mid_Name = arrStr(1)
                                Wk_Sml_Code = ""
                                Wk_Sml_Name = ""
                                wk_ColorStr = arrStr(2)
                            Case 3
                                '//대문자/소문자/소문자/소문자
                                Wk_Big_Code = wArr(0)
                                Wk_Big_Name = ""
                                Wk_Mid_Code = wArr(0) & "/" & wArr(1)
                                Wk_Mid_Name = ""
                                Wk_Sml_Code = wArr(0) & "/" & wArr(1) & "/" & wArr(2)
                                Wk_Sml_Name = arrStr(1)
                                wk_ColorStr = arrStr(2)
                        End Select
                    End If
                    '==================================================================================================================='
                    '//데이타 삽입
                    '==================================================================================================================='
                    sSql = String.Format(" REPLACE INTO makefixedform (
                     mff_code, mff_num, mff_name, mff_bigcode, mff_bigname, mff_midcode, mff_midname, mff_smlcode, mff_smlname, 
                     mff_gubun, mff_user, mff_madedate, mff_cell, mff_celltype, mff_combolist, mff_backcolor ) VALUES (
                    '{0}', {1}, '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}',
                    '{9}', '{10}', '{11}', '{12}', '{13}', '{14}', '{15}' ) ", MySqlHelper.EscapeString(If(wk_ssGubun, "")), Wk_TdSeq, MySqlHelper.EscapeString(If(Wk_ssName, "")), Wk_Big_Code, MySqlHelper.EscapeString(If(Wk_Big_Name, "")), Wk_Mid_Code, MySqlHelper.EscapeString(If(Wk_Mid_Name, "")), Wk_Sml_Code, MySqlHelper.EscapeString(If(Wk_Sml_Name, "")), wk_Cell, wk_Id_Number, wk_strDate, cellDatas, wk_strTdType(n_cnt), MySqlHelper.EscapeString(If(Wk_cbItem, "")), wk_ColorStr)

                    ' REPLACE INTO overwrites an existing row that collides on a unique key
                    ' instead of failing, so saving the same layout again rewrites its rows.
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                End If
                Wk_TdSeq = Wk_TdSeq + 1
            Next

            '2019.03.08 추가(원무과): 추가된 항목들에 음영색칠
            Dim addVal(AddCounts - 1) As String
            Dim j_2 As Integer = 0
            ' For each searched sheet row, records the rightmost non-empty cell among the last
            ' entry columns as "row,col". This is the same format as mff_cell, so the strings can
            ' be compared directly below.
            For i = wk_i To CInt(ss1.RowCount - 3)
                If CellX(ss1, i, Wk_Row - 1).Value <> "" Then
                    addVal(j_2) = i & "," & (Wk_Row - 1)
                    j_2 = j_2 + 1
                ElseIf Wk_Row >= 2 AndAlso CellX(ss1, i, Wk_Row - 2).Value <> "" Then
                    addVal(j_2) = i & "," & (Wk_Row - 2)
                    j_2 = j_2 + 1
                Else
                    addVal(j_2) = i & "," & (Wk_Row - 3)
                    j_2 = j_2 + 1
                End If

            Next
            j_2 = 0
            sSql = String.Format(" SELECT mff_num, mff_gubun, mff_cell FROM makefixedform
                    WHERE mff_code = '{0}' order by mff_num ", MySqlHelper.EscapeString(If(wk_ssGubun, "")))

            ' Rows come back ordered by mff_num, and addVal is consumed strictly in order. A
            ' stored row is marked only when its mff_cell equals the next expected entry, so each
            ' addVal entry marks at most one row.
            rsUpdate = My_SELECT(myCon, sSql, WSREC.DBDir)
            For i = 0 To CInt(rsUpdate.Rows.Count) - 1
                ' Appending "H" to the stored mff_gubun turns a value like "2" into "2H", which
                ' marks the row's cell for shading.
                If addVal(j_2) = rsUpdate.Rows(i)("mff_cell") Then
                    '2018.06.04 추가(원무과): 수정된 항목 mff_gubun항목에 'H'포함시킴
                    sSql = String.Format(" UPDATE makefixedform SET mff_gubun = '{0}' 
                             WHERE mff_num = {1} and mff_code = '{2}' ", MySqlHelper.EscapeString(CStr(rsUpdate.Rows(i)("mff_gubun") & "H")), CLng(rsUpdate.Rows(i)("mff_num")), MySqlHelper.EscapeString(If(wk_ssGubun, "")))
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    j_2 = j_2 + 1
                End If
            Next

            Return True

        Catch ex As Exception
            ' Any failure inside the Try, including database errors, is shown as a message and
            ' reported as False. Rows already written before the failure stay in the table.
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Return False
        End Try

    End Function

#End Region

End Class
