' Sets up the pain assessment control when it loads, reading its settings from the baselist table.
' The load handler runs three queries in a fixed order. The first sets the score labels and the
' NRS layout, the second sets the numeric values of the face scale, and the third sets the
' explanation text. The default property infosetimg puts a face image into an FPS cell found by
' its tag.
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Partial Public Class PainAssessmentControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each query result is checked for rows first, so a missing baselist entry leaves that part of
    ''' the control at its designer defaults.
    ''' </summary>
    Private Sub frmC1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me, True)


        ' Every face cell starts with its gray image variant.
        infosetimg(sprFPS.Sheets(0), "fps0", "FPS0_G") = True
        infosetimg(sprFPS.Sheets(0), "fps1", "FPS1_G") = True
        infosetimg(sprFPS.Sheets(0), "fps2", "FPS2_G") = True
        infosetimg(sprFPS.Sheets(0), "fps3", "FPS3_G") = True
        infosetimg(sprFPS.Sheets(0), "fps4", "FPS4_G") = True
        infosetimg(sprFPS.Sheets(0), "fps5", "FPS5_G") = True


        Dim mySTR = ""
        Dim myDT As DataTable


        Dim mynum As Integer
        mySTR = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'C1' "
        myDT = My_SELECT(myCon, mySTR, WSREC.DBDir)
        If myDT.Rows.Count <> 0 Then

            lblVASname1.Text = "   1) " & myDT.Rows(0).Item("bl_etc1")
            lblVASname2.Text = myDT.Rows(0).Item("bl_myung") & " 점수 :"

            ' Val returns 0 for empty or non-numeric text, so a blank score falls into the lowest
            ' band. For example "5" gives 5, which lands in the 4 to 6 band.
            mynum = CInt(Val(lblVASscore.Text))
            If mynum <= 3 Then
                ' Strings.Left keeps the first three characters of the label built above, so a
                ' bl_myung of "NRS" gives the prefix "NRS".
                public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 경도 (" & mynum & ") "
            ElseIf (mynum >= 4 And mynum <= 6) Then
                public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 중등도 (" & mynum & ") "
            ElseIf mynum >= 7 Then
                public_Main.lblScoreVas.text = Strings.Left(lblVASname2.Text, 3) & " 중증 (" & mynum & ") "
            End If
            ' For NRS, all eleven cells of row 0 are unlocked. The spans then group columns 1–3,
            ' 4–6 and 7–10 under three severity captions.
            If myDT.Rows(0).Item("bl_myung") = "NRS" Then
                With VasSpread.Sheets(0)
                    For i = 0 To 10
                        .Cells(0, i).Locked = False
                    Next
                    .AddSpanCell(0, 1, 1, 3)
                    .AddSpanCell(0, 4, 1, 3)
                    .AddSpanCell(0, 7, 1, 4)

                    .Cells(0, 1).Text = "경미한 통증"
                    .Cells(0, 4).Text = "중간 통증"
                    .Cells(0, 7).Text = "심한 통증"
                    .LockForeColor = Color.Gray
                End With
                sprFPS.Sheets(0).LockForeColor = Color.Gray
                sprFLACC.Sheets(0).LockForeColor = Color.Gray
            End If
        End If

        mySTR = ""
        myDT = Nothing
        mySTR = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND bl_code = 'C1_1' "
        myDT = My_SELECT(myCon, mySTR, WSREC.DBDir)
        If myDT.Rows.Count <> 0 Then
            With sprFPS.Sheets(0)
                ' A bl_etc1 of "1" numbers the faces 0 to 5. Any other value doubles them to 0, 2,
                ' …, 10, so face 3 is worth 6.
                If myDT.Rows(0).Item("bl_etc1") = "1" Then
                    For i = 0 To 5
                        ' Row 2 holds the values, and the columns must be keyed fps0 to fps5 for
                        ' the lookup to work.
                        .Cells(.Rows(2).Index, .Columns("fps" & i).Index).Value = i
                    Next
                Else
                    For i = 0 To 5
                        .Cells(.Rows(2).Index, .Columns("fps" & i).Index).Value = i * 2
                    Next
                End If
            End With

        End If

        mySTR = ""
        myDT = Nothing
        mySTR = " SELECT * FROM baselist WHERE bl_gubun = 'CF' AND (bl_code = 'C1VASexp' or bl_code = 'C1FPSexp' or bl_code = 'C1FLACCexp') "
        myDT = My_SELECT(myCon, mySTR, WSREC.DBDir)
        If myDT.Rows.Count <> 0 Then

            ' Each row fills the label that matches its code, and rows with other codes are
            ' ignored. If a code appears twice, the later row overwrites the earlier one.
            For Each loopRow As DataRow In myDT.Rows
                If loopRow("bl_code") = "C1VASexp" Then
                    lblVASexp.Text = loopRow("bl_etc1")
                ElseIf loopRow("bl_code") = "C1FPSexp" Then
                    lblFPSexp.Text = loopRow("bl_etc1")
                ElseIf loopRow("bl_code") = "C1FLACCexp" Then
                    lblFLACCexp.Text = loopRow("bl_etc1")
                End If
            Next

        End If
    End Sub
    Friend Default Property infosetimg(ByVal Sv As SheetView, ByVal Gubun As String, ByVal chk As String) As Boolean
        Get
            ' The cell is found by its tag alone, always on the first sheet of sprFPS.
            Return sprFPS.Sheets(0).GetCellFromTag(Nothing, Gubun).Value
        End Get
        Set(value As Boolean)
            Dim myCell As FarPoint.Win.Spread.Cell
            myCell = sprFPS.Sheets(0).GetCellFromTag(Nothing, Gubun)
            Dim myCellType As New FarPoint.Win.Spread.CellType.ImageCellType
            Dim myImage As Image = Nothing
            ' chk selects a gray or a colored face image. An unmatched chk leaves myImage as
            ' Nothing, which clears the cell's picture.
            Select Case chk
                Case "FPS0_G"
                    myImage = My.Resources.FPSgray0
                Case "FPS1_G"
                    myImage = My.Resources.FPSgray1
                Case "FPS2_G"
                    myImage = My.Resources.FPSgray2
                Case "FPS3_G"
                    myImage = My.Resources.FPSgray3
                Case "FPS4_G"
                    myImage = My.Resources.FPSgray4
                Case "FPS5_G"
                    myImage = My.Resources.FPSgray5
                Case "FPS0"
                    myImage = My.Resources.FPS0
                Case "FPS1"
                    myImage = My.Resources.FPS1
                Case "FPS2"
                    myImage = My.Resources.FPS2
                Case "FPS3"
                    myImage = My.Resources.FPS3
                Case "FPS4"
                    myImage = My.Resources.FPS4
                Case "FPS5"
                    myImage = My.Resources.FPS5
            End Select
            ' StretchAndScale resizes the image to fill the cell.
            myCellType.Style = FarPoint.Win.RenderStyle.StretchAndScale
            myCell.CellType = myCellType
            myCell.Value = myImage
        End Set
    End Property

End Class
