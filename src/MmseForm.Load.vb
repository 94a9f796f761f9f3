' Fills the first sheet of sprMMSE2 from database rows when the control loads. The load handler
' sets the spread cursor, calls GetMMSETag, and then runs D2ChangeLoad. D2ChangeLoad reads the
' 'CF'/'D2' rows from baselist in numeric code order. It writes the first 42 bl_etc1 values into
' the D2_n cells and uses the 43rd to pick an image. ImgCellset turns a given cell into an image
' cell, and its tag string decides which resource picture it shows.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class MmseForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' GetMMSETag is called before D2ChangeLoad, so it always finishes before any cell text or
    ''' image is written.
    ''' </summary>
    Private Sub frmD2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modComSpread.SpreadSetCursor(Me, True)

        GetMMSETag()

        D2ChangeLoad()
    End Sub

    Private Sub D2ChangeLoad()

        Dim strSql As String
        Dim DTList As DataTable

        ' Declaring the upper bound as 42 gives 43 slots. Indices 0 to 41 become cell text, and
        ' index 42 only selects the image.
        Dim D2_Res(42) As String

        ' SUBSTRING_INDEX with -1 keeps the text after the last 'D2_', and adding 0 makes MySQL
        ' compare it as a number. For example, D2_10 sorts after D2_9, not between D2_1 and D2_2.
        ' Row position i then matches the i-th code in numeric order.
        strSql = " SELECT * FROM baselist
                 WHERE bl_gubun = 'CF'
                 AND bl_myung = 'D2'
                 ORDER BY SUBSTRING_INDEX(bl_code, 'D2_', -1) + 0 "

        DTList = modCommon.My_SELECT(modCommon.myCon, strSql, modCommon.WSREC.DBDir)

        ' The loop needs at least 43 rows, because any fewer would make Rows(i) throw partway
        ' through filling the array, so a shorter table leaves the cells untouched.
        If DTList.Rows.Count >= 43 Then
            For i As Integer = 0 To 42
                ' Only the first 43 rows are read, so any further rows in the result are ignored.
                D2_Res(i) = DTList.Rows(i).Item("bl_etc1")
            Next
            With sprMMSE2.Sheets(0)
                ' The MMSE2Cell entries supply each target row and column, so array index n always
                ' lands in the cell named D2_n. The sheet layout, not this method, decides where
                ' that is.
                .Cells(MMSE2Cell.D2_0.Row.Index, MMSE2Cell.D2_0.Column.Index).Text = D2_Res(0)
                .Cells(MMSE2Cell.D2_1.Row.Index, MMSE2Cell.D2_1.Column.Index).Text = D2_Res(1)
                .Cells(MMSE2Cell.D2_2.Row.Index, MMSE2Cell.D2_2.Column.Index).Text = D2_Res(2)
                .Cells(MMSE2Cell.D2_3.Row.Index, MMSE2Cell.D2_3.Column.Index).Text = D2_Res(3)
                .Cells(MMSE2Cell.D2_4.Row.Index, MMSE2Cell.D2_4.Column.Index).Text = D2_Res(4)
                .Cells(MMSE2Cell.D2_5.Row.Index, MMSE2Cell.D2_5.Column.Index).Text = D2_Res(5)
                .Cells(MMSE2Cell.D2_6.Row.Index, MMSE2Cell.D2_6.Column.Index).Text = D2_Res(6)
                .Cells(MMSE2Cell.D2_7.Row.Index, MMSE2Cell.D2_7.Column.Index).Text = D2_Res(7)
                .Cells(MMSE2Cell.D2_8.Row.Index, MMSE2Cell.D2_8.Column.Index).Text = D2_Res(8)
                .Cells(MMSE2Cell.D2_9.Row.Index, MMSE2Cell.D2_9.Column.Index).Text = D2_Res(9)

                .Cells(MMSE2Cell.D2_10.Row.Index, MMSE2Cell.D2_10.Column.Index).Text = D2_Res(10)
                .Cells(MMSE2Cell.D2_11.Row.Index, MMSE2Cell.D2_11.Column.Index).Text = D2_Res(11)
                .Cells(MMSE2Cell.D2_12.Row.Index, MMSE2Cell.D2_12.Column.Index).Text = D2_Res(12)
                .Cells(MMSE2Cell.D2_13.Row.Index, MMSE2Cell.D2_13.Column.Index).Text = D2_Res(13)
                .Cells(MMSE2Cell.D2_14.Row.Index, MMSE2Cell.D2_14.Column.Index).Text = D2_Res(14)
                .Cells(MMSE2Cell.D2_15.Row.Index, MMSE2Cell.D2_15.Column.Index).Text = D2_Res(15)
                .Cells(MMSE2Cell.D2_16.Row.Index, MMSE2Cell.D2_16.Column.Index).Text = D2_Res(16)
                .Cells(MMSE2Cell.D2_17.Row.Index, MMSE2Cell.D2_17.Column.Index).Text = D2_Res(17)
                .Cells(MMSE2Cell.D2_18.Row.Index, MMSE2Cell.D2_18.Column.Index).Text = D2_Res(18)
                .Cells(MMSE2Cell.D2_19.Row.Index, MMSE2Cell.D2_19.Column.Index).Text = D2_Res(19)

                .Cells(MMSE2Cell.D2_20.Row.Index, MMSE2Cell.D2_20.Column.Index).Text = D2_Res(20)
                .Cells(MMSE2Cell.D2_21.Row.Index, MMSE2Cell.D2_21.Column.Index).Text = D2_Res(21)
                .Cells(MMSE2Cell.D2_22.Row.Index, MMSE2Cell.D2_22.Column.Index).Text = D2_Res(22)
                .Cells(MMSE2Cell.D2_23.Row.Index, MMSE2Cell.D2_23.Column.Index).Text = D2_Res(23)
                .Cells(MMSE2Cell.D2_24.Row.Index, MMSE2Cell.D2_24.Column.Index).Text = D2_Res(24)
                .Cells(MMSE2Cell.D2_25.Row.Index, MMSE2Cell.D2_25.Column.Index).Text = D2_Res(25)
                .Cells(MMSE2Cell.D2_26.Row.Index, MMSE2Cell.D2_26.Column.Index).Text = D2_Res(26)
                .Cells(MMSE2Cell.D2_27.Row.Index, MMSE2Cell.D2_27.Column.Index).Text = D2_Res(27)
                .Cells(MMSE2Cell.D2_28.Row.Index, MMSE2Cell.D2_28.Column.Index).Text = D2_Res(28)
                .Cells(MMSE2Cell.D2_29.Row.Index, MMSE2Cell.D2_29.Column.Index).Text = D2_Res(29)

                .Cells(MMSE2Cell.D2_30.Row.Index, MMSE2Cell.D2_30.Column.Index).Text = D2_Res(30)
                .Cells(MMSE2Cell.D2_31.Row.Index, MMSE2Cell.D2_31.Column.Index).Text = D2_Res(31)
                .Cells(MMSE2Cell.D2_32.Row.Index, MMSE2Cell.D2_32.Column.Index).Text = D2_Res(32)
                .Cells(MMSE2Cell.D2_33.Row.Index, MMSE2Cell.D2_33.Column.Index).Text = D2_Res(33)
                .Cells(MMSE2Cell.D2_34.Row.Index, MMSE2Cell.D2_34.Column.Index).Text = D2_Res(34)
                .Cells(MMSE2Cell.D2_35.Row.Index, MMSE2Cell.D2_35.Column.Index).Text = D2_Res(35)
                .Cells(MMSE2Cell.D2_36.Row.Index, MMSE2Cell.D2_36.Column.Index).Text = D2_Res(36)
                .Cells(MMSE2Cell.D2_37.Row.Index, MMSE2Cell.D2_37.Column.Index).Text = D2_Res(37)
                .Cells(MMSE2Cell.D2_38.Row.Index, MMSE2Cell.D2_38.Column.Index).Text = D2_Res(38)
                .Cells(MMSE2Cell.D2_39.Row.Index, MMSE2Cell.D2_39.Column.Index).Text = D2_Res(39)

                .Cells(MMSE2Cell.D2_40.Row.Index, MMSE2Cell.D2_40.Column.Index).Text = D2_Res(40)
                .Cells(MMSE2Cell.D2_41.Row.Index, MMSE2Cell.D2_41.Column.Index).Text = D2_Res(41)

                ' Only the exact strings "MMSE-RED" and "MMSE-BLUE" change anything. Any other
                ' value leaves the reAction cell on the D2_36 row as it was.
                If D2_Res(42) = "MMSE-RED" Then
                    ImgCellset(.Cells(MMSE2Cell.D2_36.Row.Index, .Columns("reAction").Index), "mmseLangRed")
                ElseIf D2_Res(42) = "MMSE-BLUE" Then
                    ImgCellset(.Cells(MMSE2Cell.D2_36.Row.Index, .Columns("reAction").Index), "mmseLang")
                End If

            End With
        End If

    End Sub

    ''' <summary>
    ''' 셀에 이미지 넣기
    ''' </summary>
    Private Sub ImgCellset(ByVal Cell As FarPoint.Win.Spread.Cell, ByVal Tag As String, Optional ByVal H_align As Int32 = 2, Optional ByVal V_align As Int32 = 2)
        ' The two optional alignment arguments default to 2. The call sites in this code pass
        ' neither, so they always use the defaults.
        Dim ImgCells As FarPoint.Win.Spread.CellType.ImageCellType
        Dim img As System.Drawing.Image

        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_align
        ' The same string is both stored on the cell and used to choose the picture, so the cell's
        ' Tag records which image it holds.
        Cell.Tag = Tag
        ImgCells = New FarPoint.Win.Spread.CellType.ImageCellType
        ' When the tag matches neither case, img stays Nothing. The cell still becomes an image
        ' cell, just with no picture.
        img = Nothing
        Select Case Tag
            Case "mmseLang" : img = My.Resources.mmse_Lang
            Case "mmseLangRed" : img = My.Resources.mmse_LangRed
        End Select
        ' The Tile style repeats the image across the cell instead of drawing it once.
        ImgCells.Style = FarPoint.Win.RenderStyle.Tile
        ' The cell type is assigned before the value, so the image is stored in a cell that is
        ' already set up to render images.
        Cell.CellType = ImgCells
        Cell.Value = img

    End Sub

End Class
