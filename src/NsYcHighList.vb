' Finds admissions flagged as high risk for 낙상, 욕창 or both, for the wards of one station, and
' lists them in a spread grid. The search button picks a category from the check boxes and calls
' SearchList. SearchList gets the station's ward list from stationSeek, calls
' clsCform.GetNSYCTable, and then has TempTableMake store each flagged admission through
' clsCform.SetNsYc. nsyclist then reads the nsyclist table back and fills the sheet, so it must
' run after TempTableMake has written its rows.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.SheetView
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class NsYcHighList

    ''' <summary>
    ''' TempTableMake matches these by their Integer values (전체 0, 낙상 1, 욕창 2), so reordering the
    ''' members changes which checks run.
    ''' </summary>
    Enum KindeOfNsYcEnum
        전체
        낙상
        욕창
    End Enum


    ''' <summary>
    ''' Must be set before a search, because SearchList passes it to stationSeek to build the ward
    ''' filter.
    ''' </summary>
    Public Station As String

    Private Sub btnIbwonSearch_Click(sender As Object, e As EventArgs) Handles btnIbwonSearch.Click

        ' The boxes are tested in this order, so chkAll wins if several are checked, and nothing
        ' runs if none is.
        If chkAll.Checked = True Then
            SearchList(KindeOfNsYcEnum.전체)
        ElseIf chkNS.Checked = True Then
            SearchList(KindeOfNsYcEnum.낙상)
        ElseIf chkYC.Checked = True Then
            SearchList(KindeOfNsYcEnum.욕창)
        End If

    End Sub

    Private Sub SearchList(Gubun As KindeOfNsYcEnum)

        Dim Bscode As String = stationSeek(Station)

        Call clsCform.GetNSYCTable()

        ' Without the 기간 box both dates default to today inside TempTableMake, which limits the
        ' list to stays that are current today.
        If chkPeriod2.Checked = True Then
            Call TempTableMake(Gubun, Bscode, dtpListSymd.Value.ToString("yyyyMMdd"), dtpListEymd.Value.ToString("yyyyMMdd"))
        Else
            Call TempTableMake(Gubun, Bscode) '입원중인 환자만
        End If

        Call nsyclist()    '그리드에 뿌려주는 함수


    End Sub

    ''' <summary>
    ''' Gubun gets the enum value. With 0 a chart that passes both the "A" and "B" checks is stored
    ''' twice, once as 낙상 and once as 욕창.
    ''' </summary>
    Private Sub TempTableMake(Gubun As Integer, Optional stationSql As String = "", Optional Symd As String = "", Optional Eymd As String = "")

        Dim READSQL As String, Dt As DataTable

        Dim today As String = DateTime.Now.ToString("yyyyMMdd")    '오늘 날짜
        If Symd = "" Then Symd = today
        If Eymd = "" Then Eymd = today

        ' The subqueries take the latest bsh row on or before today for this admission, which
        ' gives the current room. A stay counts when admitted by Eymd and the discharge date is
        ' blank or not before Symd (both today unless 기간 is chosen). stationSql (stationSeek's
        ' ward list) keeps the rooms of the station's wards.
        READSQL = String.Format(" select it_auto, it_chart, it_suname, 
             it_teymd, it_ibymd, (SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND 
             bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) bscode, (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND 
             bsh_ymd <= '{1}' ORDER BY bsh_ymd DESC LIMIT 1) bshjinchal
             FROM it, ich WHERE it_auto = ch_itauto
             AND it_chart = ch_chart
             AND it_ibymd <= '{2}'
             AND ( it_teymd= '' OR ( it_teymd <> '' AND it_teymd >= '{3}'))
             And ch_jabo < '1'  {4}
             GROUP BY it_auto, it_chart, it_ibymd
             ORDER BY bscode ASC, it_chart ASC", today, today, Eymd, Symd,
             If(stationSql <> "", String.Format(" AND LEFT((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1), 3) IN ( ", today) & stationSql & " ) ", ""))
        Dt = My_SELECT(myCon, READSQL, WSREC.DBDir)

        ' With no admissions nothing is stored, but SearchList still calls nsyclist, which shows
        ' whatever the table already holds.
        If Dt.Rows.Count = 0 Then Exit Sub

        Dim cht As String
        Dim nm As String
        Dim ibymd As String
        Dim teymd As String
        Dim bscode As String

        For Each r As DataRow In Dt.Rows
            cht = r("it_chart")
            nm = r("it_suname")
            ibymd = r("it_ibymd")
            teymd = r("it_teymd")
            ' bscode is null when the admission has no bsh row dated on or before today, so it is
            ' stored as an empty string.
            bscode = If(IsDBNull(r("bscode")), "", CStr(r("bscode")))

            Select Case Gubun
                Case 0
                    If clsCform.NsYcHighGubun(r("it_chart"), "A") = True Then

                        clsCform.SetNsYc(cht, nm, "낙상", ibymd, teymd, bscode)

                    End If

                    If clsCform.NsYcHighGubun(r("it_chart"), "B") = True Then

                        clsCform.SetNsYc(cht, nm, "욕창", ibymd, teymd, bscode)

                    End If
                Case 1
                    If clsCform.NsYcHighGubun(r("it_chart"), "A") = True Then

                        clsCform.SetNsYc(cht, nm, "낙상", ibymd, teymd, bscode)

                    End If
                Case 2
                    If clsCform.NsYcHighGubun(r("it_chart"), "B") = True Then

                        clsCform.SetNsYc(cht, nm, "욕창", ibymd, teymd, bscode)

                    End If
            End Select

        Next


    End Sub

    ''' <summary>
    ''' Fills sheet 0 from the nsyclist table, sorted by chart number. Setting RowCount to 0 first
    ''' clears the grid, so repeated searches replace the rows instead of adding to them.
    ''' </summary>
    Sub nsyclist()
        Dim READSQL As String
        Dim i As Integer = 0

        READSQL = " SELECT * FROM nsyclist ORDER BY ny_chart "
        Dim Dt2 = sprNsYc.Sheets(0)
        Dt2.RowCount = 0

        Using nyread As MySql.Data.MySqlClient.MySqlDataReader = My_Reader(myCon, READSQL, "test")
            While nyread.Read()
                With Dt2
                    ' The row is added before its cells are written, and i always points at this
                    ' new row.
                    .RowCount += 1
                    CellX(Dt2, i, "차트번호").Value = nyread("ny_chart")
                    CellX(Dt2, i, "수진자명").Value = nyread("ny_suname")
                    CellX(Dt2, i, "병실").Value = Bstrim(CStr(nyread("ny_bscode")), 1)

                    ' Any ny_gubun other than "1" or "2" leaves the 구분 cell blank.
                    If nyread("ny_gubun") = "1" Then
                        CellX(Dt2, i, "구분").Value = "낙상 고위험"
                    ElseIf nyread("ny_gubun") = "2" Then
                        CellX(Dt2, i, "구분").Value = "욕창 고위험"
                    End If

                    ' Only an exact "N" shows 미작성; every other value shows 작성완료.
                    If nyread("ny_writeyn") = "N" Then
                        CellX(Dt2, i, "점검표작성").Value = "미작성"
                    Else
                        CellX(Dt2, i, "점검표작성").Value = "작성완료"
                    End If


                    CellX(Dt2, i, "입원일자").Value = nyread("ny_ibymd")
                    CellX(Dt2, i, "퇴원일자").Value = nyread("ny_teymd")
                    i += 1
                End With
            End While
        End Using

        Dt2 = Nothing
    End Sub

    Private Sub NsYcHighList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
    End Sub

    Private Sub chkPeriod2_CheckedChanged(sender As Object, e As EventArgs) Handles chkPeriod2.CheckedChanged
        ' SearchList reads these pickers only while chkPeriod2 is checked, so they are enabled
        ' only while it is checked.
        dtpListSymd.Enabled = chkPeriod2.Checked
        dtpListEymd.Enabled = chkPeriod2.Checked
    End Sub

End Class
