' Loads earlier saved copies of a fixed form for the current chart and writes them, one column or
' column block per saved date, into the first sheet to the right of column Lcol. HistoryDisplay
' fetches the history list, writes a yyyy-mm-dd header in row 0, then hands each record or date's
' records to HdataInputM or HdataInput. Those methods fill rows Srow to RowCount-3 from ff_field1,
' ff_field2 and so on, and set row 1 to the ff_auto id. They put the entering user in row
' RowCount-2 and a signature image in the last row. spr_CellClick later reads the row 1 Tags to
' decide which context menu to offer, and btnReset_Click rebuilds the sheet from scratch.
Imports cspModCommon.modCommon
Imports ConvenientLib.Compressions.Utils
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports cspModComSpread.modComSpread
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' TcodeM picks the layout. When True, each history record gets its own single column.
    ''' Otherwise each distinct ff_ymd date gets a block of T columns, and that date's records are
    ''' queried one date at a time.
    ''' </summary>
    Private Sub HistoryDisplay(Optional TcodeM As Boolean = False) 'To Date histroy

        Dim T As Integer
        Dim ID_col As Integer = 0
        Dim st_date As String = "" '기준일
        Dim Item_col As Integer
        Dim strSQL As String
        Dim DT As DataTable
        Dim rDate As String
        Dim wD() As String
        Dim ID_arrCount As Integer = 0
        Dim SheetViewVersion As Integer
        Dim histroyPeriod As Integer

        ' histroyPeriod comes from txtPeriod via Val, so non-numeric text becomes 0.
        st_date = WriteDate
        histroyPeriod = Val(txtPeriod.Text)

        DT = clsFixFormController.FFquery.GetHistorys(FormCode, CommonForm.Chart, st_date, histroyPeriod, TcodeM)

        ' Per-record path: row i of DT goes to column Lcol+1+i, both for its date header and for
        ' its data.
        If TcodeM Then
            With Me.Spread.Sheets(0)
                'Check Missing Columns
                T = 1
                Item_col = Lcol + 1
                For col As Integer = Item_col To .ColumnCount - 1 Step T
                    If DT.Rows.Count <= ID_col Then Exit For
                    ' ff_ymd is taken as an eight-character yyyymmdd string. Characters 1-4, 5-6
                    ' and 7-8 are joined with dashes, and the result is written to header row 0.
                    rDate = Strings.Left(DT.Rows(ID_col)("ff_ymd"), 4) & "-" & Mid(DT.Rows(ID_col)("ff_ymd"), 5, 2) & "-" & Mid(DT.Rows(ID_col)("ff_ymd"), 7, 2)
                    CellX(Me.Spread.Sheets(0), 0, col).Value = rDate
                    ID_col += 1
                Next
                strSQL = Nothing


                'Exist Missing Columns(Histroy Date)

                SheetViewVersion = Item_col
                ' Each record advances SheetViewVersion by one, so it stays in step with the
                ' header loop above. HdataInputM ignores columns past ColumnCount.
                If DT.Rows.Count Then
                    For Each dr As DataRow In DT.Rows
                        Call HdataInputM(dr, SheetViewVersion)
                        SheetViewVersion += 1
                    Next
                End If

            End With

            Exit Sub
        End If
        If DT.Rows.Count > 0 Then

            ' wD keeps the dates because DT is released and reused for the per-date queries below.
            ReDim Preserve wD(DT.Rows.Count - 1)

            For Each dr As DataRow In DT.Rows
                wD(ID_arrCount) = dr("ff_ymd")
                ID_arrCount += 1
            Next

            ' T is the width of one date block in columns. D uses 4, O and M fall to 1, and T
            ' depends on TypeSebuCode: 1→25, 2→13, 3→9, 4→7, 6→5, 8→4. Any other TypeSebuCode
            ' under T leaves T at its initial value.
            Select Case TypeCode
                Case "D"
                    T = 4
                Case "T"
                    Select Case TypeSebuCode
                        Case "1"
                            T = 25
                        Case "2"
                            T = 13
                        Case "3"
                            T = 9
                        Case "4"
                            T = 7
                        Case "6"
                            T = 5
                        Case "8"
                            T = 4
                    End Select
                Case Else
                    T = 1
            End Select

            With Me.Spread.Sheets(0)
                'Check Missing Columns

                Item_col = Lcol + 1
                ' Date i's header lands at column Item_col + i*T. For example, with Lcol 3 and T
                ' 4, the headers go to columns 4, 8, 12, and so on.
                For col As Integer = Item_col To .ColumnCount - 1 Step T
                    If DT.Rows.Count <= ID_col Then Exit For
                    rDate = Strings.Left(DT.Rows(ID_col)("ff_ymd"), 4) & "-" & Mid(DT.Rows(ID_col)("ff_ymd"), 5, 2) & "-" & Mid(DT.Rows(ID_col)("ff_ymd"), 7, 2)
                    CellX(Me.Spread.Sheets(0), 0, col).Value = rDate
                    ID_col += 1
                Next
                strSQL = Nothing

                DT = Nothing

                'Exist Missing Columns(Histroy Date)

                SheetViewVersion = Item_col
                ' The date is escaped with MySqlHelper.EscapeString before being placed in the SQL
                ' text, like the form code and chart. Rows whose ff_dc is '1' are left out.
                For iadd As Integer = 0 To ID_arrCount - 1
                    strSQL = String.Format(" SELECT * FROM fixedform 
                     WHERE ff_gubun = '{0}'
                     AND ff_chart = '{1}'
                     AND ff_ymd = '{2}'
                     AND ff_dc <> '1' ",
                                           MySqlHelper.EscapeString(FormCode & ""),
                                           MySqlHelper.EscapeString(CommonForm.Chart & ""),
                                           MySqlHelper.EscapeString(wD(iadd) & ""))

                    ' For TypeCode M the records come newest first by ff_time. No branch of the
                    ' Select below handles M, though.
                    If TypeCode = "M" Then
                        strSQL += " ORDER BY ff_time DESC "
                    End If

                    DT = My_SELECT(myCon, strSQL, WSREC.DBDir)

                    ' SheetViewVersion moves on only when the date returned records, so a date
                    ' with no rows does not take up a block.
                    If DT.Rows.Count Then
                        Select Case TypeCode
                            Case "D"
                                ' HdataInput is given LastCol as its last offset. It loops offsets
                                ' 0..LastCol and records 0..LastCol. For D that is 3 columns out
                                ' of the 4-wide block; the other widths use the LastCol values
                                ' listed below.
                                Call HdataInput(DT, SheetViewVersion, 2)
                                SheetViewVersion += 4
                            Case "T"
                                Select Case TypeSebuCode
                                    Case "1"
                                        Call HdataInput(DT, SheetViewVersion, 23)
                                        SheetViewVersion += 25
                                    Case "2"
                                        Call HdataInput(DT, SheetViewVersion, 11)
                                        SheetViewVersion += 13
                                    Case "3"
                                        Call HdataInput(DT, SheetViewVersion, 7)
                                        SheetViewVersion += 9
                                    Case "4"
                                        Call HdataInput(DT, SheetViewVersion, 6)
                                        SheetViewVersion += 7
                                    Case "6"
                                        Call HdataInput(DT, SheetViewVersion, 4)
                                        SheetViewVersion += 5
                                    Case "8"
                                        Call HdataInput(DT, SheetViewVersion, 2)
                                        SheetViewVersion += 4
                                End Select
                            Case "O"
                                ' Type O writes only the first record of the date into a single
                                ' column, through the DailyBool branch.
                                Call HdataInput(DT, SheetViewVersion, 0, True)
                                SheetViewVersion += 1
                        End Select
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Writes one history record into one column. Each data row from Srow to RowCount-3 takes the
    ''' next ff_fieldN in order, so the row order must match the field numbering.
    ''' </summary>
    Private Sub HdataInputM(dR As DataRow, DataInputCol As Integer)

        Dim chkCol As Integer = 0
        Dim myImage As Image
        Dim ct As New ImageCellType
        Dim cm As New MaskCellType

        ' Called before any cell is written.
        GetChkSavedCellType2()
        With Me.Spread.Sheets(0)
            ' A column past the sheet's end is skipped silently, so extra history records are
            ' dropped.
            If DataInputCol < .ColumnCount Then
                ' The bottom two rows are kept for the user name and the signature, so the fields
                ' stop at RowCount-3.
                For row As Integer = Srow To .RowCount - 3  'signsavebutton,codinguser
                    If CellX(Me.Spread.Sheets(0), row, DataInputCol).CellType.ToString = "CheckBoxCellType" Then
                        ' Checkbox cells are checked only when the stored text is exactly "1". Any
                        ' other value, including "0", unchecks them.
                        If dR(FF_field(chkCol)) = "1" Then
                            CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = True
                        Else
                            CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = False
                        End If
                    Else
                        CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = dR(FF_field(chkCol))
                    End If

                    chkCol += 1
                Next

                ' Row 1 is marked True and tagged with the record's ff_auto. spr_CellClick tests
                ' that Tag to offer the history menu.
                CellX(Me.Spread.Sheets(0), 1, DataInputCol).Value = True
                CellX(Me.Spread.Sheets(0), 1, DataInputCol).Tag = dR("ff_auto")

                'time
                cm.Mask = "##:##"
                ' The time in ff_etc1 is shown through an "##:##" mask, so four digits such as
                ' 0930 read as 09:30.
                CellX(Me.Spread.Sheets(0), 2, DataInputCol).CellType = cm
                CellX(Me.Spread.Sheets(0), 2, DataInputCol).Value = dR("ff_etc1")

                'coding user
                CellX(Me.Spread.Sheets(0), .RowCount - 2, DataInputCol).Value = dR("ff_inuser")

                'coding user sign
                Dim imagedata() As Byte

                ' A signature held by FFsaves under ff_auto is GZip-decompressed and preferred.
                ' Otherwise the raw ff_insign bytes from the record are used.
                If FFsaves.ffSetSign(dR("ff_auto"), EnumFixedFormSaves.입력) IsNot Nothing Then
                    imagedata = GZipUtils.Decompress(FFsaves.ffSetSign(dR("ff_auto"), EnumFixedFormSaves.입력))
                Else
                    imagedata = dR("ff_insign")
                End If


                ' The bytes go to a hex string and back before ImgLoad turns them into an Image.
                Dim hexstring As String = cspModCommon.modCommon.Bytes_To_Hex(imagedata)
                ct.Style = FarPoint.Win.RenderStyle.Tile

                '----------------------------------현재폼에서 표시할때 바로폼으로 보낼경우 점여듬
                myImage = cspModCommon.modCommon.ImgLoad(cspModCommon.modCommon.Hex_To_Bytes(hexstring))

                ' The last row gets an image cell with Tile rendering to show the signature.
                CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol).CellType = ct
                CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol).Value = myImage

            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes one date's records into a block of columns that starts at DataInputCol. DailyBool
    ''' True writes only dT.Rows(0) into one column. Otherwise each record is placed in the block
    ''' column whose header value equals its ff_sebugubun.
    ''' </summary>
    Private Sub HdataInput(dT As DataTable, DataInputCol As Integer, LastCol As Integer, Optional DailyBool As Boolean = False)

        Dim chkCol As Integer = 0
        Dim myImage As Image
        Dim ct As New ImageCellType
        Dim cm As New MaskCellType

        GetChkSavedCellType2()
        With Me.Spread.Sheets(0)
            ' Daily path: the same row mapping as HdataInputM, but no time row is written.
            If DailyBool = True Then 'Daily Only!!
                If DataInputCol < .ColumnCount Then
                    For row As Integer = Srow To .RowCount - 3  'signsavebutton,codinguser
                        If CellX(Me.Spread.Sheets(0), row, DataInputCol).CellType.ToString = "CheckBoxCellType" Then
                            If dT.Rows(0)(FF_field(chkCol)) = "1" Then
                                CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = True
                            Else
                                CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = False
                            End If
                        Else
                            CellX(Me.Spread.Sheets(0), row, DataInputCol).Value = dT.Rows(0)(FF_field(chkCol))
                            ' The column is widened to fit after every non-checkbox value.
                            .Columns(DataInputCol).Width = .Columns(DataInputCol).GetPreferredWidth
                        End If

                        chkCol += 1
                    Next

                    ' Row 1's Tag holds ff_auto. spr_CellClick uses it for type O to enable the
                    ' repeat menu.
                    CellX(Me.Spread.Sheets(0), 1, DataInputCol).Value = True
                    CellX(Me.Spread.Sheets(0), 1, DataInputCol).Tag = dT.Rows(0)("ff_auto")

                    'coding user
                    CellX(Me.Spread.Sheets(0), .RowCount - 2, DataInputCol).Value = dT.Rows(0)("ff_inuser")

                    'coding user  sign
                    Dim imagedata() As Byte

                    If FFsaves.ffSetSign(dT.Rows(0)("ff_auto"), EnumFixedFormSaves.입력) IsNot Nothing Then
                        imagedata = GZipUtils.Decompress(FFsaves.ffSetSign(dT.Rows(0)("ff_auto"), EnumFixedFormSaves.입력))
                    Else
                        imagedata = dT.Rows(0)("ff_insign")
                    End If

                    Dim hexstring As String = cspModCommon.modCommon.Bytes_To_Hex(imagedata)
                    ct.Style = FarPoint.Win.RenderStyle.Tile

                    '----------------------------------현재폼에서 표시할때 바로폼으로 보낼경우 점여듬
                    myImage = cspModCommon.modCommon.ImgLoad(cspModCommon.modCommon.Hex_To_Bytes(hexstring))

                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol).CellType = ct
                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol).Value = myImage

                End If
            Else
                ' cnt walks the block's columns, so LastCol+1 columns are examined.
                For cnt As Integer = 0 To LastCol

                    ' Exit Sub stops the whole block, not just this column, once the block runs
                    ' past the sheet.
                    If DataInputCol + cnt >= .ColumnCount Then Exit Sub

                    ' chkCol is reset per record as well as per column, so each record that
                    ' matches a column starts its field numbering again at ff_field1.
                    chkCol = 0

                    ' Only the first LastCol+1 records are compared. A date with more records than
                    ' that loses the rest.
                    For cnt2 As Integer = 0 To LastCol
                        If dT.Rows.Count > cnt2 Then
                            chkCol = 0
                            ' The block's date comes from header row 0 at its first column, with
                            ' the dashes removed. For example, "yyyy-mm-dd" becomes "yyyymmdd",
                            ' which AutoSearch then takes with the column index.
                            Dim v1 = Replace(CellX(Me.Spread.Sheets(0), 0, DataInputCol).Value, "-", "")
                            ' This Tag is set for every existing record, even when none matches
                            ' the column. So CMS_Del can be offered on a column that received no
                            ' data.
                            CellX(Me.Spread.Sheets(0), 1, DataInputCol + cnt).Tag = AutoSearch(DataInputCol + cnt, v1)

                            'Auto Save ID by Selecting the time
                            If TypeSebuCode = "Y" Then

                                ' With TypeSebuCode Y, the column's key is read from row 3 and row
                                ' 2 is the time cell. A matching record also fills the time from
                                ' ff_etc1.
                                If CellX(Me.Spread.Sheets(0), 3, DataInputCol + cnt).Value = dT.Rows(cnt2)("ff_sebugubun") Then
                                    cm.Mask = "##:##"
                                    CellX(Me.Spread.Sheets(0), 2, DataInputCol + cnt).CellType = cm
                                    CellX(Me.Spread.Sheets(0), 2, DataInputCol + cnt).Value = dT.Rows(cnt2)("ff_etc1")
                                    For row As Integer = Srow To .RowCount - 3  'signsavebutton,codinguser
                                        If CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).CellType.ToString = "CheckBoxCellType" Then
                                            If dT.Rows(cnt2)(FF_field(chkCol)) = "1" Then
                                                CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = True
                                            Else
                                                CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = False
                                            End If
                                        Else
                                            CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = dT.Rows(cnt2)(FF_field(chkCol))
                                        End If

                                        chkCol += 1
                                    Next

                                    ' Row 1 is checked, but its Tag stays the AutoSearch result
                                    ' rather than ff_auto.
                                    CellX(Me.Spread.Sheets(0), 1, DataInputCol + cnt).Value = True
                                    CellX(Me.Spread.Sheets(0), .RowCount - 2, DataInputCol + cnt).Value = dT.Rows(cnt2)("ff_inuser")

                                    'coding user sign
                                    Dim imagedata() As Byte

                                    If FFsaves.ffSetSign(dT.Rows(cnt2)("ff_auto"), EnumFixedFormSaves.입력) IsNot Nothing Then
                                        imagedata = GZipUtils.Decompress(FFsaves.ffSetSign(dT.Rows(cnt2)("ff_auto"), EnumFixedFormSaves.입력))
                                    Else
                                        imagedata = dT.Rows(cnt2)("ff_insign")
                                    End If

                                    Dim hexstring As String = cspModCommon.modCommon.Bytes_To_Hex(imagedata)
                                    ct.Style = FarPoint.Win.RenderStyle.Tile

                                    '----------------------------------현재폼에서 표시할때 바로폼으로 보낼경우 점여듬
                                    myImage = cspModCommon.modCommon.ImgLoad(cspModCommon.modCommon.Hex_To_Bytes(hexstring))

                                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol + cnt).CellType = ct
                                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol + cnt).Value = myImage
                                End If
                            Else

                                ' For other sub-codes, the column key sits in row 2 and no time is
                                ' written. More than one matching record overwrites the same
                                ' column, and the last match wins.
                                If CellX(Me.Spread.Sheets(0), 2, DataInputCol + cnt).Value = dT.Rows(cnt2)("ff_sebugubun") Then

                                    For row As Integer = Srow To .RowCount - 3  'signsavebutton,codinguser
                                        If CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).CellType.ToString = "CheckBoxCellType" Then
                                            If dT.Rows(cnt2)(FF_field(chkCol)) = "1" Then
                                                CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = True
                                            Else
                                                CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = False
                                            End If
                                        Else
                                            CellX(Me.Spread.Sheets(0), row, DataInputCol + cnt).Value = dT.Rows(cnt2)(FF_field(chkCol))
                                        End If

                                        chkCol += 1
                                    Next

                                    CellX(Me.Spread.Sheets(0), 1, DataInputCol + cnt).Value = True
                                    CellX(Me.Spread.Sheets(0), .RowCount - 2, DataInputCol + cnt).Value = dT.Rows(cnt2)("ff_inuser")

                                    'coding user sign
                                    Dim imagedata() As Byte

                                    If FFsaves.ffSetSign(dT.Rows(cnt2)("ff_auto"), EnumFixedFormSaves.입력) IsNot Nothing Then
                                        imagedata = GZipUtils.Decompress(FFsaves.ffSetSign(dT.Rows(cnt2)("ff_auto"), EnumFixedFormSaves.입력))
                                    Else
                                        imagedata = dT.Rows(cnt2)("ff_insign")
                                    End If

                                    Dim hexstring As String = cspModCommon.modCommon.Bytes_To_Hex(imagedata)
                                    ct.Style = FarPoint.Win.RenderStyle.Tile

                                    '----------------------------------현재폼에서 표시할때 바로폼으로 보낼경우 점여듬
                                    myImage = cspModCommon.modCommon.ImgLoad(cspModCommon.modCommon.Hex_To_Bytes(hexstring))

                                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol + cnt).CellType = ct
                                    CellX(Me.Spread.Sheets(0), .RowCount - 1, DataInputCol + cnt).Value = myImage
                                End If
                            End If
                        End If
                    Next
                Next

            End If


        End With
    End Sub


    ''' <summary>
    ''' Clears every row first, so SetPatientData, TableToSpreadNew and DataInputSpread rebuild the
    ''' sheet from an empty grid. Any history columns shown before are lost.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        With Me.Spread.Sheets(0)
            .RowCount = 0
        End With
        SetPatientData()
        TableToSpreadNew("")
        DataInputSpread(WriteDate, 0)

    End Sub

    ''' <summary>
    ''' Maps a zero-based field index to its column name. For example, 0 gives "ff_field1" and 4
    ''' gives "ff_field5". Indexes outside 0..99 leave the result as Nothing.
    ''' </summary>
    Private Function FF_field(gubun As Integer) As String
        For iadd As Integer = 0 To 99
            If gubun = iadd Then
                FF_field = "ff_field" & (iadd + 1)
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' A right-click on row 1, to the right of Lcol, picks a context menu by form type. A
    ''' left-click stamps the current time into a "Time" cell.
    ''' </summary>
    Private Sub spr_CellClick(sender As Object, e As CellClickEventArgs) Handles Spread.CellClick

        Dim ctM As New ComboBoxCellType

        If e.Button = MouseButtons.Right Then
            ' M with Y offers CMShistory only when row 1's Tag is non-zero. Any other cell clears
            ' the menu.
            If TypeCode = "M" And TypeSebuCode = "Y" Then

                With Me.Spread.Sheets(0)
                    .SetActiveCell(e.Row, e.Column)
                    If e.Row = 1 And e.Column > Lcol Then
                        If CellX(Me.Spread.Sheets(0), 1, e.Column).Tag <> 0 Then
                            Me.Spread.ContextMenuStrip = CMShistory
                            CMShistory.Visible = True
                        Else
                            Me.Spread.ContextMenuStrip = Nothing
                            CMShistory.Visible = False
                        End If
                    Else
                        Me.Spread.ContextMenuStrip = Nothing
                        CMShistory.Visible = False
                    End If
                End With
            Else
                ' For O, CMSh_Repeat is offered on the same condition as above.
                If TypeCode = "O" Then
                    With Me.Spread.Sheets(0)
                        .SetActiveCell(e.Row, e.Column)
                        If e.Row = 1 And e.Column > Lcol Then
                            If CellX(Me.Spread.Sheets(0), 1, e.Column).Tag <> 0 Then
                                Me.Spread.ContextMenuStrip = CMSh_Repeat
                                CMSh_Repeat.Visible = True
                            Else
                                Me.Spread.ContextMenuStrip = Nothing
                                CMSh_Repeat.Visible = False
                            End If
                        Else
                            Me.Spread.ContextMenuStrip = Nothing
                            CMSh_Repeat.Visible = False
                        End If
                    End With
                Else
                    ' For T and D, the test is a non-empty Tag string instead of non-zero. For
                    ' type codes that match no branch, the current ContextMenuStrip is left
                    ' unchanged.
                    If TypeCode = "T" Or TypeCode = "D" Then  'Stat Input
                        With Me.Spread.Sheets(0)
                            .SetActiveCell(e.Row, e.Column)
                            If e.Row = 1 And e.Column > Lcol Then
                                If CellX(Me.Spread.Sheets(0), 1, e.Column).Tag?.ToString <> "" Then
                                    Me.Spread.ContextMenuStrip = CMS_Del
                                    CMS_Del.Visible = True
                                Else
                                    Me.Spread.ContextMenuStrip = Nothing
                                    CMS_Del.Visible = False
                                End If
                            Else
                                Me.Spread.ContextMenuStrip = Nothing
                                CMS_Del.Visible = False
                            End If
                        End With
                    End If
                End If
            End If

        ElseIf e.Button = MouseButtons.Left Then
            ' Clicking a row 1 cell tagged "chkR" stamps the time into row 2 when that cell is
            ' tagged "Time". The time is written as HHmm, for example 1405, and dtpWrTime is
            ' synced to the same moment.
            If e.Row = 1 AndAlso CellX(Spread.ActiveSheet, e.Row, e.Column).Tag?.ToString = "chkR" Then
                If CellX(Spread.ActiveSheet, 2, e.Column).Tag?.ToString = "Time" Then
                    CellX(Spread.ActiveSheet, 2, e.Column).Value = Date.Now.ToString("HHmm")
                    Me.dtpWrTime.Value = Date.Now
                End If
            End If
            ' Clicking a cell that is itself tagged "Time" stamps it directly.
            If CellX(Spread.ActiveSheet, e.Row, e.Column).Tag?.ToString = "Time" Then
                CellX(Spread.ActiveSheet, e.Row, e.Column).Value = Date.Now.ToString("HHmm")
                Me.dtpWrTime.Value = Date.Now
            End If
        End If

    End Sub
End Class
