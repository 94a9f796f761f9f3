' Saves a fixed-form layout built on this form into the makefixedform table, and resets the form
' for a new layout. FormSave checks the time options and the name, then takes the next form code
' from the highest stored one. It walks the three-level TreeView to build one coded entry per node
' and writes one row per entry, with the entry's cell looked up in the header columns of the first
' sheet. A second pass re-reads those rows and appends H to mff_gubun on the deepest filled header
' cell of each scanned row. btnReset clears the tree, the sheet and the AllCounts and AddCounts
' counters; FormSave sizes its arrays from those counters, so they have to cover every node and
' scanned row added since the reset.
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frmPyoCreate
    Inherits Form

    ''' <summary>
    ''' Escapes user text before it goes into the SQL strings built by hand below; Nothing becomes
    ''' an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Returns False with a message when a check fails or the user answers No to the confirmation,
    ''' and True once every insert and update has run.
    ''' </summary>
    Private Function FormSave() As Boolean '서식 마지막 작성하여 저장버튼누르면 DB에 insert해주는 부분
        Dim mff_header_col As Integer
        Dim SS_Num As String = ""
        Dim str_temp As String
        Dim mff_bigcode As String
        Dim mff_bigname As String
        Dim mff_midcode As String
        Dim mff_midname As String
        Dim mff_smlcode As String
        Dim mff_smlname As String
        Dim ss_cell As String
        Dim ss_num_chk As Integer
        Dim strCell As String, strJaehyoung() As String, strCellStyle() As String
        Dim strBackColor As String
        Dim mff_madedate As String
        Dim mff_user As String
        Dim mff_celllocation As String
        ' A 12-digit stamp from year down to minute, shared by every row this save writes.
        mff_madedate = Date.Now.ToString("yyyyMMddHHmm")

        '양식종류에 대한 체크 - 한 개도 해당하는 경우 없으면
        If Not chkTime01.Checked And Not chkTime02.Checked And Not chkTime03.Checked And Not chkTime04.Checked Then
            modCommon.Msg("시간 구분 입력을 체크해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ' Only the interval option needs a value from cmbTIntervalTime, because that value becomes
        ' part of the form code.
        If chkTime02.Checked Then
            If cmbTIntervalTime.Text = "" Then
                modCommon.Msg("시간간격을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If
        If txtSsName.Text = "" Then
            modCommon.Msg("서식명칭을 입력해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        '서식 삽입 여부 확인
        If modCommon.Msg("서식을 저장하기 전에 한 번더 살펴보십시오!! " & vbCrLf & "한 번 저장된 서식은 수정할 수 없습니다!!" & vbCrLf & vbCrLf & "저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Return False
        End If

        'txtSsName == 서식명칭
        strCell = txtSsName.Text

        '만약 makefixedform이라는 테이블이 없으면 만들기
        If Not modCommon.TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, "makefixedform", False) Then
            modCommon.TableCreate(modCommon.myCon, "", modCommon.WSREC.DBDir, "makefixedform")
            SS_Num = "P1"
        Else
            '서식 작성 전 같은 이름의 서식이 존재하는지 확인
            If SameNameChk(strCell) = True Then
                modCommon.Msg("같은 서식명이 존재합니다. 다른 이름으로 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                Return False
            Else
                '두 번째 이후에는 도출되는 서식번호에 + 1씩 증가
                str_temp = " SELECT mff_code FROM makefixedform 
                     ORDER BY length(SUBSTRING_INDEX(mff_code, '/', 1)) desc, SUBSTRING_INDEX(mff_code, '/', 1) desc  limit 1 "

                Dim mff_code() As String
                Dim num As Integer
                Dim dt As DataTable
                dt = modCommon.My_SELECT(modCommon.myCon, str_temp, modCommon.WSREC.DBDir)
                If dt.Rows.Count <> 0 Then
                    mff_code = Split(dt.Rows(0)("mff_code"), "/")
                    ' Mid from position 2 drops the leading P, so a stored "P12/D/Y" gives 12 and
                    ' the new code becomes P13.
                    num = CInt(Mid(mff_code(0), 2))
                    SS_Num = "P" & num + 1
                Else
                    SS_Num = "P1"
                End If

            End If

        End If

        '서식번호 + /D: 시간일 경우
        '서식번호 + /T/yyyy: 시간간격일 경우
        '서식번호 + /O: 서식형태일 경우
        If chkTime01.Checked = True Then
            If chkTimeInput.Checked = True Then
                SS_Num += "/D/Y"
            Else
                SS_Num += "/D/N"
            End If
        ElseIf chkTime02.Checked = True Then '20200715
            SS_Num += "/T/" & cmbTIntervalTime.SelectedItem
        ElseIf chkTime03.Checked = True Then
            SS_Num += "/O/N"
        End If

        '열의 넓이가 80이면 A/B/C로 나눈게 3개, 120이면 A/B로 나눈게 2개, 그 외 (140이면) 한 개로 나눠진거임
        With SpreadSheet.Sheets(0)
            If .RowCount = 0 Then
                modCommon.Msg("스프레드를 먼저 생성해주세요!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            ss_num_chk = 0

            ' The first column's width encodes how many header columns the sheet uses: 80 gives 3,
            ' 120 gives 2, and any other width gives 1.
            If .Columns(0, 0).Width = 80 Then
                mff_header_col = 3
            ElseIf .Columns(0, 0).Width = 120 Then
                mff_header_col = 2
            Else
                mff_header_col = 1
            End If

            '열이름 A1, A2...., B1,B2...., C1, C2...., 콤보박스 목록을 뽑기 위한 변수를 선언.(D1(Child생성이 안됨),D2....)
            ReDim strJaehyoung(AllCounts), strCellStyle(AllCounts)
            Dim counts As Integer = 0, cols As Integer = 1, rows As Integer = 1, childs As Integer = 1

            '콤보박스 적용목록과 연결되게끔 콤보박스 목록을 만들어서 넣어주기
            Dim CboList As String = ""
            Dim j As Integer
            ' Joins the list items with " / ": items X, Y, Z give "X / Y / Z", one item is stored
            ' alone, and an empty list leaves "".
            For j = 0 To LBC_cmbT.Items.Count - 1
                If j = 0 And j = LBC_cmbT.Items.Count - 1 Then
                    CboList = LBC_cmbT.Items(j)
                ElseIf j >= 0 And Not j = LBC_cmbT.Items.Count - 1 Then
                    CboList += LBC_cmbT.Items(j) & " / "
                ElseIf j > 0 And j = LBC_cmbT.Items.Count - 1 Then
                    CboList += LBC_cmbT.Items(j)
                End If
            Next

            With TreeView
                ' Builds "code;text;R,G,B" per node in tree order, with parallel cell styles:
                ' image index 1 is txt, 2 is cmb, and anything else is chk.
                For Each Parentnode As TreeNode In .Nodes        'X
                    Select Case Parentnode.ImageIndex
                        Case 1
                            strCellStyle(counts) = "txt"
                        Case 2
                            strCellStyle(counts) = "cmb"
                        Case Else
                            strCellStyle(counts) = "chk"
                    End Select

                    ' A node still holding the placeholder text stops the save before any row is
                    ' inserted.
                    If Parentnode.Text = "내용입력:" Then
                        modCommon.Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    End If
                    '첫 번째 for문 - 첫 번째 노드들
                    strJaehyoung(counts) = "A" & cols & ";" & Parentnode.Text & ";" & Parentnode.BackColor.R & "," & Parentnode.BackColor.G & "," & Parentnode.BackColor.B
                    counts += 1
                    rows = 1
                    ' childs restarts only per root node, so third-level numbers run on across
                    ' second-level nodes: A1/B1/C1, A1/B1/C2, then A1/B2/C3.
                    childs = 1

                    For Each Childnode In Parentnode.Nodes      'Y
                        If Childnode.Text = "내용입력:" Then
                            modCommon.Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        Select Case Childnode.ImageIndex
                            Case 1
                                strCellStyle(counts) = "txt"
                            Case 2
                                strCellStyle(counts) = "cmb"
                            Case Else
                                strCellStyle(counts) = "chk"
                        End Select

                        strJaehyoung(counts) = "A" & cols & "/B" & rows & ";" & Childnode.Text & ";" & Childnode.BackColor.R & "," & Childnode.BackColor.G & "," & Childnode.BackColor.B
                        counts += 1

                        For Each subChildnode In Childnode.Nodes 'Z
                            If subChildnode.Text = "내용입력:" Then
                                modCommon.Msg("스프레드 항목을 입력 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                                Return False
                            End If
                            Select Case subChildnode.ImageIndex
                                Case 1
                                    strCellStyle(counts) = "txt"
                                Case 2
                                    strCellStyle(counts) = "cmb"
                                Case Else
                                    strCellStyle(counts) = "chk"
                            End Select

                            strJaehyoung(counts) = "A" & cols & "/B" & rows & "/C" & childs & ";" & subChildnode.Text & ";" & subChildnode.BackColor.R & "," & subChildnode.BackColor.G & "," & subChildnode.BackColor.B
                            counts += 1: childs += 1
                        Next
                        rows += 1
                    Next
                    cols += 1
                Next
            End With

            '20200211
            If .CellX(1, 0).Value = "시간입력" Then
                ss_num_chk = 3
            Else
                If chkTime03.Checked = True Then
                    ss_num_chk = 1
                Else
                    ss_num_chk = 2
                End If
            End If

            Dim num As Integer
            num = 1

            ' num is the 1-based position in the entry array; it also advances on empty slots, but
            ' those come after every filled entry.
            For j = 0 To strJaehyoung.Count - 1
                ss_cell = ""
                mff_celllocation = ""
                '전개항목을 전개번호(/a/b/c)와 전개항목명(/ABCD) 로 나누는 과정
                Dim str_split() As String = SplitEntry(strJaehyoung(j), ";")
                ' This scans data rows from ss_num_chk and leaves out the last two rows. The first
                ' matching cell wins. With no match, ss_cell and mff_celllocation stay "".
                For rows = ss_num_chk To .RowCount - 3
                    For cols = 0 To mff_header_col - 1
                        '만약 첫 번째 변수값이 0글자 이상이고 첫 번째 배열의 값이 행의 셀값과 같으면
                        If str_split.Count >= 2 Then
                            If .CellX(rows, cols).Value = str_split(1) Then
                                ss_cell = rows & "," & cols
                                ' The 1-based header column where the text was found is saved as
                                ' mff_gubun; with no match it stays "".
                                mff_celllocation = cols + 1
                                GoTo CellFound
                            End If
                        End If
                    Next
                Next
CellFound:
                '서식번호 자리 앞에서 나눈 전개번호만큼 나눔
                Dim mff_cellcode = Split(str_split(0), "/")
                ' An all-zero colour is saved as 255,255,255, white. The AndAlso check keeps empty
                ' slots, which split into a single field, from reading a third field.
                If str_split(0)?.ToString <> "" AndAlso str_split(2) = "0,0,0" Then
                    str_split(2) = "255,255,255"
                End If
                '전개번호의 길이(보통 A를 의미함)에 따라 달라짐.
                If strJaehyoung(j) <> "" Then
                    ' The first entry is always treated as the root A1, so only the big code and
                    ' name are set; the mid and small fields are still empty here.
                    If j = 0 Then
                        mff_bigcode = "A1"
                        mff_bigname = str_split(1)
                        strBackColor = str_split(2)
                    Else
                        ' The number of slash parts picks the level: "A2/B1/C3" gives big A2, mid
                        ' A2/B1 and small A2/B1/C3, with the node text only in the small name.
                        Select Case mff_cellcode.Count
                            '전개번호가 A일 경우 ex) A => mff_num = A, mff_bigcode = A 
                            Case 1
                                mff_bigcode = mff_cellcode(0)
                                mff_bigname = str_split(1)
                                mff_midcode = ""
                                mff_midname = ""
                                mff_smlcode = ""
                                mff_smlname = ""
                                strBackColor = str_split(2)
                                'A/B일 경우 ex) A/B => mff_num = A/B, mff_bigcode = A, mff_midcode = A/B
                            Case 2
                                mff_bigcode = mff_cellcode(0)
                                mff_bigname = ""
                                mff_midcode = mff_cellcode(0) & "/" & mff_cellcode(1)
                                mff_midname = str_split(1)
                                mff_smlcode = ""
                                mff_smlname = ""
                                strBackColor = str_split(2)
                                'A/B/C일 경우 ex) A/B/C => mff_num = A/B/C, mff_bigcode = A, mff_midcode = A/B, mff_smlcode = A/B/C 
                            Case 3
                                mff_bigcode = mff_cellcode(0)
                                mff_bigname = ""
                                mff_midcode = mff_cellcode(0) & "/" & mff_cellcode(1)
                                mff_midname = ""
                                mff_smlcode = mff_cellcode(0) & "/" & mff_cellcode(1) & "/" & mff_cellcode(2)
                                mff_smlname = str_split(1)
                                strBackColor = str_split(2)
                        End Select
                    End If

                    ' Codes and the cell position come from this method's own counters, so only
                    ' the free text fields pass through SqlText.
                    str_temp = $" Insert INTO makefixedform (
                     mff_code, mff_num, mff_name, mff_bigcode, mff_bigname, mff_midcode, mff_midname, mff_smlcode, mff_smlname, 
                     mff_gubun, mff_user, mff_madedate, mff_cell, mff_celltype, mff_combolist, mff_backcolor ) VALUES (
                    '{SS_Num}', {num}, '{SqlText(strCell)}', '{mff_bigcode}', '{SqlText(mff_bigname)}', '{mff_midcode}', '{SqlText(mff_midname)}', '{mff_smlcode}', '{SqlText(mff_smlname)}',
                    '{mff_celllocation}', '{mff_user}', '{mff_madedate}', '{ss_cell}', '{strCellStyle(j)}', '{SqlText(CboList)}', '{strBackColor}' ) "

                    modCommon.My_EXECUTE(modCommon.myCon, str_temp, modCommon.WSREC.DBDir)

                End If
                num += 1
            Next

            'DB에 삽입 mff_gubun을 위해 spread 열 추적
            Dim strAddCells() As String
            ' One slot per scanned sheet row, sized from AddCounts.
            ReDim strAddCells(AddCounts - 1)
            Dim strCelllLast As String
            Dim strCellChk As Integer = 0

            ' For each row, records the rightmost non-empty cell among the last two header
            ' columns. With three columns, row 5 gives "5,2", else "5,1", else "5,0".
            For rows = ss_num_chk To .RowCount - 3
                If .CellX(rows, mff_header_col - 1).Value <> "" Then
                    strCelllLast = rows & "," & (mff_header_col - 1)
                    strAddCells(strCellChk) = strCelllLast
                    strCellChk += 1
                ElseIf mff_header_col >= 2 AndAlso .CellX(rows, mff_header_col - 2).Value <> "" Then
                    strCelllLast = rows & "," & (mff_header_col - 2)
                    strAddCells(strCellChk) = strCelllLast
                    strCellChk += 1
                Else
                    strCelllLast = rows & "," & (mff_header_col - 3)
                    strAddCells(strCellChk) = strCelllLast
                    strCellChk += 1
                End If
            Next

            Dim rs_mff As DataTable
            Dim m As Integer
            strCellChk = 0
            str_temp = $" SELECT mff_num, mff_gubun, mff_cell FROM makefixedform
                    WHERE mff_code = '{SS_Num}' order by mff_num "
            rs_mff = modCommon.My_SELECT(modCommon.myCon, str_temp, modCommon.WSREC.DBDir)
            ' Rows come back in mff_num order, matching tree order, and strAddCells is in sheet
            ' row order; an entry is consumed only when a row's saved cell equals it, so both
            ' lists are walked in one forward pass.
            For m = 0 To rs_mff.Rows.Count - 1
                If strAddCells(strCellChk) = rs_mff.Rows(m)("mff_cell") Then
                    ' Appends H to the stored column number, so "3" becomes "3H" and marks the
                    ' deepest header cell of that sheet row.
                    str_temp = $" UPDATE makefixedform SET mff_gubun = '{rs_mff.Rows(m)("mff_gubun") & "H"}' 
                             WHERE mff_num = {rs_mff.Rows(m)("mff_num")} and mff_code = '{SS_Num}' "
                    modCommon.My_EXECUTE(modCommon.myCon, str_temp, modCommon.WSREC.DBDir)
                    strCellChk += 1
                End If
            Next
        End With
        FormSave = True
    End Function

    '버튼 :: 다시입력, 다시입력 클릭시 스프레드 형태, 트리뷰 형태, 콤보박스 값등.. 초기화
    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click '2 추가 2020년 4월 23일
        Dim i As Integer
        Dim ncount As Integer
        ncount = TreeView.Nodes.Count

        With TreeView
            ' Removes root nodes from the last index down, so each removal leaves the indices
            ' still to be visited unchanged.
            For i = ncount - 1 To 0 Step -1
                .Nodes(i).Remove()
            Next
        End With


        With SpreadSheet.Sheets(0)
            ' Width 80 is the value FormSave reads as three header columns.
            For i = 0 To .ColumnCount - 1
                .Columns(i).Width = 80
            Next
        End With
        ' With no rows left, FormSave refuses to save until a spreadsheet is built again.
        SpreadSheet.Sheets(0).RowCount = 0

        cmbPsSearch.SelectedIndex = 0

        chkTime01.Checked = False
        chkTime02.Checked = False
        chkTime03.Checked = False
        chkTime04.Checked = False      '2 추가 2020년 4월 23일

        chkTime01.Enabled = True
        chkTime02.Enabled = True
        chkTime03.Enabled = True
        chkTime04.Enabled = True       '2 추가 2020년 4월 23일
        txtSsName.Text = ""
        chkTimeInput.Checked = False
        cmbTIntervalTime.Text = ""

        ' These counters size FormSave's arrays, so they restart with the emptied tree and sheet.
        AllCounts = 0
        AddCounts = 0
    End Sub

    ' Splits a tree entry "<code><sep><text><sep>R,G,B" into its three fields; a separator typed
    ' inside the text stays in the text.
    Private Function SplitEntry(entry As String, sep As String) As String()
        ' Fewer than three fields come back as they are: an empty entry gives one empty field.
        Dim fields() As String = Split(entry, sep)
        ' Rejoins every middle field, so "A1/B2;x;y;0,0,255" gives "A1/B2", "x;y" and "0,0,255";
        ' the count fields.Count - 2 covers all fields between the first and the last.
        If fields.Count > 3 Then fields = {fields(0), String.Join(sep, fields, 1, fields.Count - 2), fields(fields.Count - 1)}
        Return fields
    End Function

End Class
