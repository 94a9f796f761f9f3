' Saves one chosen column of a fixed-form spread sheet as a new or updated record, and loads saved
' records back into the sheet. The checkbox in row 1 picks the active column. spr_ButtonClicked
' clears and locks the other columns and sets SavedAuto, which btnSave_Click passes to SaveForm.
' SaveForm copies rows Srow to Lrow of that column into CommonForm.field, sets the subtype from
' TypeCode, compresses the signature, then inserts or updates through FFsaves. DataInputSpread
' finds each stored record's column by its header text and fills in the values, the writer's name
' and the signature image; AutoSearch and GetLastAuto return the newest key, or 0.
Imports calviNo.clsFixFormController
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Imaging
Imports ConvenientLib.Compressions.Utils
Imports ConvenientLib.Common
Imports ConvenientLib.Common.Extensions
Imports ConvenientLib.Utils
Imports MySql.Data.MySqlClient

Partial Public Class frmAdd
    Inherits System.Windows.Forms.Form

#Region "저장"

    ''' <summary>
    ''' 폼저장
    ''' </summary> 
    ''' <returns>0이면 저장안됨, 1이면 insert, 2이면 update</returns>
    Private Function SaveForm(Optional Auto As Integer = 0) As Integer

        ' rtn ends as 0 when nothing is saved, 1 after an insert, or 2 after an update; every
        ' early exit returns 0 before any save call.
        Dim rtn As Integer
        Dim errMsg As String = ""

        With CommonForm
            ' When the external-maker box is checked, the incoming date and time are blanked.
            ' Otherwise they are copied from IbDate and IbTime.
            If IbweCheckBox.Checked = True Then
                .weibgu = "2" '외부 제조사
                .Ibymd = ""
                .Ibtime = ""
            Else
                .weibgu = "1" '외부 납품사
                .Ibymd = IbDate
                .Ibtime = IbTime
            End If

            ' Formatted as HHmmss, so 14:05:09 gives "140509". The duplicate lookup below uses
            ' only its first four characters.
            WriteTime = dtpWrTime.Value.ToString("HHmmss")
            .WriteTime = WriteTime
            .WriteYmd = WriteDate

            .gubun = FormCode

            ' VB array bounds are upper bounds, so with Srow 4 and Lrow 10 this holds indices 0 to
            ' 6, one flag per row in Srow..Lrow.
            Dim readonlyChk(Lrow - Srow) As Boolean
            Dim readChkidx As Integer = 0
            ' Preserve keeps any values already in field and guarantees slots 0 to 99, which
            ' readChkidx fills in row order.
            ReDim Preserve .field(99)
            With Spread.Sheets(0)
                Dim Scol1 As Integer
                ' Scol1 becomes the first column in Scol..Lcol whose row-1 checkbox is ticked. It
                ' stays 0 when none is ticked, and that case is rejected below.
                For i = Scol To Lcol
                    If CellX(Spread.Sheets(0), 1, i).Value = True Then
                        Scol1 = i
                        Exit For
                    End If
                Next

                If TypeCode = "M" Then '모니터링
                    CommonForm.Chart = txtChart.Text

                    CommonForm.ffetc01 = CellX(Spread.Sheets(0), 2, Scol1).Value

                    ' For monitoring forms the caller's Auto is replaced by the stored key for
                    ' this chart, date and row-2 value. This lookup runs before the
                    ' empty-selection check.
                    Auto = FFquery.GetMAutoValue(FormCode, CommonForm.Chart, WriteDate, CommonForm.ffetc01)
                End If
                If Scol1 = 0 Then
                    Msg("저장할 열을 선택한 후 저장해주세요!!", MessageBoxButtons.OK, 1, "")
                    rtn = 0
                    Return rtn
                End If
                ' Auto 0 takes the insert path. Any other value goes to the EditSave update path.
                If Auto = 0 Then
                    CommonForm.InUser = UserRecord.Name
                    CommonForm.Auto = 0
                    For i = Srow To Lrow
                        ' Whether a row is a checkbox is judged from column Scol, not the chosen
                        ' column. Checkbox rows store "1" or "0"; every other row stores its cell
                        ' value through SqlStr.
                        If CellX(Spread.Sheets(0), i, Scol).CellType.ToString = "CheckBoxCellType" Then
                            readonlyChk(readChkidx) = False
                        Else
                            readonlyChk(readChkidx) = True
                        End If

                        If readonlyChk(readChkidx) = False Then
                            If CellX(Spread.Sheets(0), i, Scol1).Value = True Then
                                CommonForm.field(readChkidx) = "1"
                            Else
                                CommonForm.field(readChkidx) = "0"
                            End If
                        Else
                            CommonForm.field(readChkidx) = SqlStr(CellX(Spread.Sheets(0), i, Scol1).Value, 0)
                        End If

                        ' The subtype is read from fixed rows 2 and 3, so every pass through the
                        ' loop sets the same value. For daily forms with detail, row 2 goes to
                        ' ffetc01 and row 3 is the subtype; otherwise row 2 is the subtype.
                        If TypeCode = "D" Then '데일리 등록
                            If TypeSebuCode = "Y" Then '세부구분에 ,--** 추가
                                CommonForm.ffetc01 = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0) '--** 추가
                                CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 3, Scol1).Value, 0)
                            Else '데일리 등록
                                CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0)
                            End If
                        ElseIf TypeCode = "T" Then  '타임 셀체크하여 시간입력 제거한 상태에서 저장할꺼라서 시간입력함
                            CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0)
                        ElseIf TypeCode = "O" Then '1회성체크
                            CommonForm.Sebugubun = "O"
                        ElseIf TypeCode = "M" Then '모니터링구분
                            If TypeSebuCode = "Y" Then '세부구분에 --** 추가 모니터링
                                CommonForm.ffetc01 = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0) '--** 추가
                                ' On insert only, a monitoring form with detail takes its write
                                ' time from row 2 plus seconds, so "0930" becomes "093000".
                                CommonForm.WriteTime = CommonForm.ffetc01 & "00" '--** 추가
                                CommonForm.Sebugubun = "M"
                            Else
                                CommonForm.Sebugubun = "M"
                            End If
                        End If

                        readChkidx = readChkidx + 1
                    Next

                    ' The signature is checked only after the field array is filled. A missing
                    ' signature returns 0 before anything is written.
                    If SignImg IsNot Nothing Then
                        CommonForm.ITB = ImageComp(SignImg)
                        CommonForm.ffinSign = errMsg
                    Else
                        Msg("사인이 입력되지 않았습니다!!", MessageBoxButtons.OK, 1, "")
                        rtn = 0
                        Return rtn
                    End If
                    ' Checks for an existing record on the same form, chart, subtype, date and
                    ' HHmm ("140509" gives "1405"). If the user agrees, control jumps to EditSave
                    ' with readChkidx reset so field is refilled from index 0. Declining returns
                    ' 0.
                    Auto = FFquery.GetFFautoValue(CommonForm.gubun, CommonForm.Chart, CommonForm.Sebugubun, CommonForm.WriteYmd, Strings.Left(CommonForm.WriteTime, 4))
                    If Auto <> 0 Then
                        If Msg("저장된 기록이 있습니다. 수정하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                            readChkidx = 0
                            GoTo EditSave
                        Else
                            rtn = 0
                            Return rtn
                        End If
                    End If
                    ' The record is written first. CommonForm.Auto is then set from Auto, and the
                    ' signature is saved in insert mode.
                    FFsaves.ffSaves(CommonForm, Auto, EnumFixedFormSaves.입력, "", "")
                    CommonForm.Auto = Auto
                    FFsaves.ffSignSaves(CommonForm, EnumFixedFormSaves.입력, False)

                    rtn = 1
                Else
' Reached when the caller passed a nonzero Auto or when a duplicate was accepted. Confirming
' replaces the writer, because UpUser is set to the current user.
EditSave:
                    If Msg("변경하시면 작성자도 변경됩니다. 수정하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        rtn = 0
                        Return rtn
                    End If

                    CommonForm.Auto = Auto
                    CommonForm.UpUser = UserRecord.Name
                    ' Same row-to-field mapping as the insert path, except that a monitoring form
                    ' keeps its existing WriteTime here.
                    For i = Srow To Lrow
                        If CellX(Spread.Sheets(0), i, Scol).CellType.ToString = "CheckBoxCellType" Then
                            readonlyChk(readChkidx) = False
                        Else
                            readonlyChk(readChkidx) = True
                        End If
                        If readonlyChk(readChkidx) = False Then
                            If CellX(Spread.Sheets(0), i, Scol1).Value = True Then
                                CommonForm.field(readChkidx) = "1"
                            Else
                                CommonForm.field(readChkidx) = "0"
                            End If
                        Else
                            CommonForm.field(readChkidx) = SqlStr(CellX(Spread.Sheets(0), i, Scol1).Value, 0)
                        End If

                        If TypeCode = "D" Then '데일리 등록
                            If TypeSebuCode = "Y" Then '세부구분에 ,--** 추가
                                CommonForm.ffetc01 = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0) '--** 추가
                                CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 3, Scol1).Value, 0)
                            Else '데일리 등록
                                CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0)
                            End If
                        ElseIf TypeCode = "T" Then '타임 셀체크하여 시간입력 제거한 상태에서 저장할꺼라서 시간입력함
                            CommonForm.Sebugubun = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0)
                        ElseIf TypeCode = "O" Then '1회성체크
                            CommonForm.Sebugubun = "O"
                        ElseIf TypeCode = "M" Then '모니터링구분
                            If TypeSebuCode = "Y" Then '세부구분에 --** 추가 모니터링
                                CommonForm.ffetc01 = SqlStr(CellX(Spread.Sheets(0), 2, Scol1).Value, 0) '--** 추가
                                CommonForm.Sebugubun = "M"
                            Else
                                CommonForm.Sebugubun = "M"
                            End If
                        End If

                        readChkidx = readChkidx + 1
                    Next

                    If SignImg IsNot Nothing Then
                        CommonForm.ITB = ImageComp(SignImg)
                        CommonForm.ffupSign = errMsg
                    Else
                        Msg("사인이 입력되지 않았습니다!!", MessageBoxButtons.OK, 1, "")
                        rtn = 0
                        Return rtn
                    End If

                    ' The update passes the stored date and time together with the same Auto that
                    ' was set on CommonForm.
                    FFsaves.ffSaves(CommonForm, Auto, EnumFixedFormSaves.수정, CommonForm.WriteYmd, CommonForm.WriteTime)
                    FFsaves.ffSignSaves(CommonForm, EnumFixedFormSaves.수정, False)
                    rtn = 2

                End If

            End With

        End With
        Return rtn
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only permission codes "1" and "4" may save. Any other result stops before SaveForm.
        Dim auth As String = _CfAuthController.CFAuthChk(UserRecord.ID, FormCode)
        If auth <> "1" AndAlso auth <> "4" Then
            Msg("저장 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' SavedAuto comes from the last header click: 0 for a newly ticked column, or the stored
        ' key of an existing record. A successful save resets the form.
        If SaveForm(SavedAuto) = 0 Then Exit Sub
        Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
        btnReset_Click(sender, e)
    End Sub

    Private Sub btnNewSign_Click(sender As Object, e As EventArgs) Handles btnNewSign.Click
        ' The signature is replaced by Public_Main.EMRSignImage. When that is Nothing, SignImgBool
        ' shows the missing-signature message instead of the confirmation.
        SignImg = Public_Main.EMRSignImage
        If SignImgBool() Then Msg("사인이 재설정되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Function SignImgBool() As Boolean
        If SignImg IsNot Nothing Then Return True
        Msg("사인이 입력되지 않았습니다!!", MessageBoxButtons.OK, 1, "")
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Images wider or taller than 100 pixels go through ImageUtils.Resize with a 100x100 target;
    ''' smaller ones are copied into a new Bitmap. The image disposed below is therefore always this
    ''' working copy, never the caller's SignImg. The bytes are then GZip-compressed.
    ''' </summary>
    Friend Shared Function ImageComp(ByVal SignImg As Image) As Byte()
        Dim SignImg2 As Image
        If SignImg.Width > 100 Or SignImg.Height > 100 Then
            SignImg2 = ImageUtils.Resize(SignImg, 100, 100, True, False)
        Else
            SignImg2 = New Bitmap(SignImg)
        End If

        Dim rtnImgByte() As Byte = SignImg2.ToBytes(Nothing)
        SignImg2.Dispose()

        Return GZipUtils.Compress(rtnImgByte)
    End Function

    ''' <summary>
    ''' Row 2 gets special handling: a mask cell gets the current HHmm when checked and is cleared
    ''' when unchecked, and a combo cell is cleared only when unchecked.
    ''' </summary>
    Private Sub Allchk(ecol As Integer, chkBool As Boolean)
        With Spread.Sheets(0)
            If .Cells(2, ecol).CellType?.GetType().Name = "MaskCellType" Then
                If chkBool = False Then
                    CellX(Spread.Sheets(0), 2, ecol).Value = ""
                Else
                    CellX(Spread.Sheets(0), 2, ecol).Value = Date.Now.ToString("HHmm")
                End If
            End If

            If .Cells(2, ecol).CellType?.GetType().Name = "ComboBoxCellType" Then
                If chkBool = False Then
                    CellX(Spread.Sheets(0), 2, ecol).Value = ""
                End If
            End If

            ' With RowCount 20, rows Srow to 17 are data rows and rows 18 and 19 (writer name and
            ' signature image) are each passed to SignInputDel.
            For i = Srow To .RowCount - 1
                If i <= .RowCount - 3 Then
                    ' Only checkbox cells with a non-empty Tag are toggled. When checking, a Tag
                    ' of "Y" is set to False and any other Tag to True; unchecking sets all of
                    ' them to False.
                    If CellX(Spread.Sheets(0), i, ecol).CellType?.ToString() = "CheckBoxCellType" And CellX(Spread.Sheets(0), i, ecol).Tag <> "" Then
                        If chkBool = False Then
                            CellX(Spread.Sheets(0), i, ecol).Value = False

                        Else
                            If CellX(Spread.Sheets(0), i, ecol).Tag = "Y" Then
                                CellX(Spread.Sheets(0), i, ecol).Value = False
                            Else
                                CellX(Spread.Sheets(0), i, ecol).Value = True

                            End If
                        End If
                    Else '차트및 사인(text) 날짜 제거
                        CellX(Spread.Sheets(0), i, ecol).Value = ""
                    End If
                Else '사인(이미지)제거
                    SignInputDel(ecol)
                End If
            Next
        End With
    End Sub

    Private Sub spr_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles Spread.ButtonClicked
        With Spread.Sheets(0)
            ' Only clicks on the header checkbox row are handled. Columns tagged "SaveComplete"
            ' hold loaded records and are never pre-filled or cleared here.
            If e.Row = 1 Then
                If CellX(Spread.Sheets(0), e.Row, e.Column).Tag <> "SaveComplete" Then
                    If CellX(Spread.Sheets(0), 1, e.Column).Value = True Then

                        ' Newly ticking an unsaved column fills its defaults and signature.
                        ' SavedAuto 0 then makes the next save an insert.
                        Allchk(e.Column, True)

                        SignInput(SignImg, e.Column)

                        SavedAuto = 0
                    Else
                        Allchk(e.Column, False)

                        ' Unticking clears the column. SavedAuto then looks up any existing record
                        ' so that a later save updates it.
                        SavedAuto = AutoSearch(e.Column)
                    End If

                Else '저장된것 체크
                    SavedAuto = AutoSearch(e.Column)
                End If
                ' Every other column has its header unticked. Columns not tagged "SaveComplete"
                ' also have rows Srow..Lrow reset, using the clicked column's cell type to choose
                ' between False and an empty string.
                For i = Scol To Lcol - 1
                    If i <> e.Column Then
                        CellX(Spread.Sheets(0), e.Row, i).Value = False
                    End If
                    For j = Srow To Lrow

                        If i <> e.Column Then

                            If CellX(Spread.Sheets(0), e.Row, i).Tag <> "SaveComplete" Then
                                If CellX(Spread.Sheets(0), j, e.Column).CellType?.ToString = "CheckBoxCellType" Then
                                    CellX(Spread.Sheets(0), j, i).Value = False
                                Else
                                    CellX(Spread.Sheets(0), j, i).Value = ""
                                End If
                            End If
                        End If

                    Next
                Next

                ' From row 2 down, every column except the clicked one is locked. Unsaved columns
                ' also lose their row-2 time and their signature, while the clicked column is
                ' unlocked, so only one column stays editable.
                For i = 2 To .RowCount - 1
                    For j = Scol To Lcol - 1

                        If e.Column <> j Then

                            If (i = 2) Then
                                If CellX(Spread.Sheets(0), i, j).CellType?.GetType().Name = "MaskCellType" Then
                                    If CellX(Spread.Sheets(0), e.Row, j).Tag <> "SaveComplete" Then
                                        CellX(Spread.Sheets(0), i, j).Value = ""
                                    End If

                                End If
                            End If

                            CellX(Spread.Sheets(0), i, j).Locked = True

                            If CellX(Spread.Sheets(0), e.Row, j).Tag <> "SaveComplete" Then
                                SignInputDel(j)
                            End If

                        ElseIf e.Column = j Then
                            CellX(Spread.Sheets(0), i, j).Locked = False

                        End If

                    Next
                Next

            End If
        End With
    End Sub

#Region "이미지변환"
    ''' <summary>Image형식을 Byte Array로 변환</summary>
    Private Shared Function ImageToBytes(ByVal bmp As Bitmap, ByVal imgFormat As ImageFormat) As Byte()
        ' The bitmap is encoded in the given format into a memory stream, and the stream's bytes
        ' are returned.
        Using ms As New IO.MemoryStream()
            bmp.Save(ms, imgFormat)
            Return ms.ToArray
        End Using
    End Function
#End Region

    ''' <summary>
    ''' The date is Ymd when one is passed, otherwise WriteDate. Daily and time forms take the
    ''' subtype from row 3 (with detail) or row 2 of the column; one-off forms use the literal "O".
    ''' </summary>
    Private Function AutoSearch(col As Integer, Optional Ymd As String = "") As Integer
        Dim Chart As String = txtChart.Text
        Dim WrDate As String
        Dim sebuCode As String

        If Ymd <> "" Then '모니터링 일경우 (입력되어있는 데이터날짜)
            WrDate = Ymd
        Else '데일리,타임,일회성
            WrDate = WriteDate
        End If
        With Spread.Sheets(0)

            If TypeCode <> "O" And TypeCode <> "M" Then
                If TypeSebuCode = "Y" Then
                    sebuCode = CellX(Spread.Sheets(0), 3, col).Value
                Else
                    sebuCode = CellX(Spread.Sheets(0), 2, col).Value
                End If


            ElseIf TypeCode = "O" Then '1회성은 O(알파벳자체)
                sebuCode = "O"

            End If

            Return GetLastAuto(Chart, WrDate, sebuCode)
        End With
    End Function

    ''' <summary>마지막 오토값(primary key)을 가져온다.</summary>
    Public Function GetLastAuto(chart As String, ymd As String, sebuCode As String) As Long
        ' Each value is passed through MySqlHelper.EscapeString before being placed in quotes, and
        ' Nothing becomes an empty string through If().
        Dim sql As String = _
            String.Format(" SELECT ff_auto FROM fixedform WHERE 1=1 
                 AND ff_gubun = '{0}' 
                 AND ff_sebugubun = '{1}'
                 AND ff_ymd = '{2}' 
                 AND ff_chart = '{3}' 
                 AND ff_dc <> '1' ",
                MySqlHelper.EscapeString(If(FormCode, "")), MySqlHelper.EscapeString(If(sebuCode, "")), MySqlHelper.EscapeString(If(ymd, "")), MySqlHelper.EscapeString(If(chart, "")))
        Using dr = MyReader(myCon, sql, WSREC.DBDir)
            Dim Auto As Long = 0
            ' The largest ff_auto among the matches wins, and 0 means no record exists. As in
            ' DataInputSpread, rows with ff_dc = '1' are excluded here.
            Do While dr.Read
                Dim NewAuto As Long = dr.Item("ff_auto")
                If Auto < NewAuto Then
                    Auto = NewAuto
                End If
            Loop
            Return Auto

        End Using
    End Function

    ''' <summary>
    ''' Monitoring forms are shown through HistoryDisplay(True) and skip this loader. Other forms
    ''' load every record for this form, chart and date, or only the record with key Auto when one
    ''' is given.
    ''' </summary>
    Private Sub DataInputSpread(WrYmd As String, Optional Auto As Integer = 0)
        Dim errMsg As String
        Dim Scol As Integer = 0
        Dim Scol1 As Integer = 0
        Dim FFCol As Integer
        Dim i As Integer
        Dim CheckBoxSavedCheck As CheckBoxCellType = GetChkSavedCellType()

        Dim readerGubun As String = CommonForm.Chart
        Dim imgByte() As Byte

        Dim chkImg As Image
        Dim chkImgCell As New FarPoint.Win.Spread.CellType.ImageCellType

        If TypeCode = "M" Then
            HistoryDisplay(True)
            Return
        End If
        ' errMsg holds the SQL text. Sorting by ff_auto ascending means a later record that maps
        ' to the same column overwrites an earlier one.
        errMsg = String.Format(" SELECT * FROM fixedform WHERE 1=1 
                 And ff_gubun = '{0}' 
                 AND ff_chart = '{1}' ",
                MySqlHelper.EscapeString(If(FormCode, "")), MySqlHelper.EscapeString(If(readerGubun, "")))

        If Auto <> 0 Then
            errMsg = errMsg + String.Format(" AND ff_auto = {0} ", Auto)
        End If

        errMsg = errMsg + String.Format(" AND ff_ymd = '{0}' 
                  AND ff_dc <> '1'
                  ORDER BY ff_auto ", MySqlHelper.EscapeString(If(WrYmd, "")))

        Dim dt = My_SELECT(myCon, errMsg, WSREC.DBDir)
        ' With no matching records, the history view is refreshed and the sheet is left as it is.
        If dt.Rows.Count = 0 Then
            HistoryDisplay(False)
            Return
        End If

        With Spread.Sheets(0)

            For Each dr As DataRow In dt.Rows
                ' Scol1 restarts at 0 for each record because it indexes FF_field in row order.
                ' The local Scol shadows the form's Scol, so the search starts from Me.Scol.
                Scol1 = 0
                Scol = 0
                For FFCol = Me.Scol To Lcol
                    ' One-off and monitoring records match only a row-0 header equal to their date
                    ' reformatted from YYYYMMDD to YYYY-MM-DD. Continue For skips the row Srow - 1
                    ' test for them.
                    If (dr.Item("ff_sebugubun") = "O" Or dr.Item("ff_sebugubun") = "M") Then

                        If CellX(Spread.Sheets(0), 0, FFCol).Value = Strings.Left(dr.Item("ff_ymd"), 4) & "-" & Mid(dr.Item("ff_ymd"), 5, 2) & "-" & Mid(dr.Item("ff_ymd"), 7, 2) Then
                            Scol = FFCol
                            Exit For
                        Else
                            Continue For
                        End If

                    End If


                    ' Other records match the header row Srow - 1 either on their subtype or on
                    ' the same formatted date. When nothing matches, Scol stays 0 and the
                    ' record is skipped.
                    If CellX(Spread.Sheets(0), Srow - 1, FFCol).Value = dr.Item("ff_sebugubun") Then
                        Scol = FFCol
                        Exit For
                    ElseIf CellX(Spread.Sheets(0), Srow - 1, FFCol).Value = Strings.Left(dr.Item("ff_ymd"), 4) & "-" & Mid(dr.Item("ff_ymd"), 5, 2) & "-" & Mid(dr.Item("ff_ymd"), 7, 2) Then
                        Scol = FFCol
                        Exit For
                    End If
                Next
                If Scol = 0 Then Continue For
                '정보눌렀을때 저장된것에 체크를 표시

                CellX(Spread.Sheets(0), 1, Scol).CellType = CheckBoxSavedCheck
                ' This tag is what spr_ButtonClicked checks to keep the column from being cleared
                ' or having its signature removed.
                CellX(Spread.Sheets(0), 1, Scol).Tag = "SaveComplete"

                ' Daily forms with detail show ff_etc1 two rows above the first data row.
                If TypeCode = "D" And TypeSebuCode = "Y" Then '데일리
                    CellX(Spread.Sheets(0), Srow - 2, Scol).Value = dr.Item("ff_etc1")
                End If

                ' Data rows Srow to RowCount - 3 map in order onto FF_field(0), FF_field(1) and so
                ' on. A checkbox is ticked only when the stored value is "1".
                For i = Srow To .RowCount - 3

                    If CellX(Spread.Sheets(0), i, Scol).CellType?.ToString = "CheckBoxCellType" Then

                        If dr.Item(FF_field(Scol1)) = "1" Then
                            CellX(Spread.Sheets(0), i, Scol).Value = True '1이면 True
                        Else
                            CellX(Spread.Sheets(0), i, Scol).Value = False
                        End If
                    Else

                        CellX(Spread.Sheets(0), i, Scol).Value = dr.Item(FF_field(Scol1))
                        ' Text columns are refitted to their content after each value is written.
                        Spread.Sheets(0).Columns(Scol).Width = .Columns(Scol).GetPreferredWidth()
                    End If

                    Scol1 = Scol1 + 1
                Next

                ' The record's key is used to fetch its signature below.
                Auto = dr.Item("ff_auto")

                ' A non-empty ff_upuser shows the updater and the update signature; otherwise the
                ' original writer and the insert signature are shown. A signature returned by
                ' ffSetSign is decompressed, otherwise the raw column bytes are used.
                If dr.Item("ff_upuser") <> "" Then '입력후 저장
                    CellX(Spread.Sheets(0), .RowCount - 2, Scol).Value = dr.Item("ff_upuser")
                    If FFsaves.ffSetSign(Auto, EnumFixedFormSaves.수정) IsNot Nothing Then
                        imgByte = GZipUtils.Decompress(FFsaves.ffSetSign(Auto, EnumFixedFormSaves.수정))
                    Else
                        imgByte = dr.Item("ff_upsign")
                    End If
                Else
                    CellX(Spread.Sheets(0), .RowCount - 2, Scol).Value = dr.Item("ff_inuser")
                    If FFsaves.ffSetSign(Auto, EnumFixedFormSaves.입력) IsNot Nothing Then
                        imgByte = GZipUtils.Decompress(FFsaves.ffSetSign(Auto, EnumFixedFormSaves.입력))
                    Else
                        imgByte = dr.Item("ff_insign")
                    End If
                End If

                ' The bytes go through hex and back before ImgLoad. The tiled image cell is placed
                ' in the last row of the column.
                Dim newstr = Bytes_To_Hex(imgByte)

                chkImgCell.Style = FarPoint.Win.RenderStyle.Tile
                chkImg = ImgLoad(Hex_To_Bytes(newstr))
                CellX(Spread.Sheets(0), .RowCount - 1, Scol).CellType = chkImgCell
                CellX(Spread.Sheets(0), .RowCount - 1, Scol).Value = chkImg

            Next

        End With
        ' The history view is refreshed once, after all records have been placed.
        HistoryDisplay(False)
    End Sub
End Class
