' These helpers fill and format cells of a FarPoint Spread sheet on the print form, and most of
' them find a cell by its tag. The indexed properties look a cell up with GetCellFromTag(Nothing,
' tag) on each access. The default property writes or reads trimmed text, the two sign setters
' load a bitmap built from EMRSignImage or EMRDoctorSignImage, and infosetimg picks a resource
' image from a key. The Sub helpers format a cell passed in directly. DataCellSet and ImgCellset
' also store a tag, so they must run before any tag-based property can reach that cell.
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmPrint00
    Inherits OfficeForm

    'EMR 서명 이미지파일 선언
    Friend Default Property InfoSet(ByVal Sv As SheetView, ByVal Gubun As String) As String
        Set(value As String)
            ' Being the Default property, Me(sheet, tag) = text is shorthand for this setter, and
            ' the string replaces whatever value the tagged cell held.
            Sv.GetCellFromTag(Nothing, Gubun).Value = value
        End Set
        Get
            ' Trim turns a blank (Nothing) value into an empty string, so callers get "" rather
            ' than Nothing for an unfilled cell.
            Return Trim(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
    End Property

    '2020.01.14. 서명란 데이터 가져오기
    Private Property infosetSign(ByVal Sv As SheetView, ByVal Gubun As String) As Boolean
        Set(value As Boolean)
            ' The Boolean being assigned is ignored, so any assignment places the signature image,
            ' and a new Bitmap is created on each call.
            Dim sign As New Bitmap(EMRSignImage)
            Dim Cell As Cell = Sv.GetCellFromTag(Nothing, Gubun)
            Dim iCT As New ImageCellType
            ' This uses the same style number as ImgCellset, so the signature stretches to the
            ' cell's size.
            iCT.Style = 2
            Cell.CellType = iCT
            Cell.Value = sign

        End Set
        Get
            Return Trim(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
    End Property

    '2020.01.14. 서명란 데이터 가져오기
    Private Property infosetSign2(ByVal Sv As SheetView, ByVal Gubun As String) As Boolean
        Set(value As Boolean)
            ' This setter is identical to infosetSign except that its bitmap comes from
            ' EMRDoctorSignImage.
            Dim sign As New Bitmap(EMRDoctorSignImage)
            Dim Cell As Cell = Sv.GetCellFromTag(Nothing, Gubun)
            Dim iCT As New ImageCellType
            iCT.Style = 2
            Cell.CellType = iCT
            Cell.Value = sign

        End Set
        Get
            Return Trim(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
    End Property

    '2019.09.04. Image Cell 데이터 가져오기
    Private Property infosetimg(ByVal Sv As SheetView, ByVal Gubun As String, ByVal chk As String) As Boolean
        Set(value As Boolean)
            Dim Cell As Cell = Sv.GetCellFromTag(Nothing, Gubun)
            Dim iCT As New ImageCellType
            Dim img As Image = Nothing

            ' Only chk chooses the image, and the assigned Boolean is ignored. A key not listed
            ' here leaves img as Nothing, so the cell becomes an image cell with no picture.
            Select Case chk

                Case "chkborder0"
                    img = My.Resources.chkBlackMini00

                Case "chkborder1"
                    img = My.Resources.chkBlackMini01

                Case "chkradio0"
                    img = My.Resources.chkRadio00


                Case "chkradio1"
                    img = My.Resources.chkRadio01

                Case "chk1"
                    img = My.Resources.chkBlack

                Case "chk0"
                    img = My.Resources.chkN

                Case "chkmini1"
                    img = My.Resources.chkBlackM
                Case "chkmini0"
                    img = My.Resources.chkNmini

                Case "chkW1"
                    img = My.Resources.chkW
                Case "chkW0"
                    img = My.Resources.chkW_N
            End Select

            ' Style 0 is used here, unlike the style 2 of the signature and ImgCellset cells, so
            ' these check images are not stretched like those.
            iCT.Style = 0
            Cell.CellType = iCT
            Cell.Value = img

        End Set
        Get
            Return CBool(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
    End Property

    '2019.10.21. Image Cell Linking
    '2019.10.21. Image Cell Type 생성하고 링크
    Private Sub ImgCellset(Cell As Cell, Tag As String, Optional H_align As Integer = 2, Optional V_align As Integer = 2)
        Cell.HorizontalAlignment = H_align '셀 지정
        Cell.VerticalAlignment = V_align '셀 지정

        ' The tag is stored before the image is chosen, so the cell can be found by tag even when
        ' the tag matches no case below and no image is set.
        Cell.Tag = Tag
        Dim iCT As New ImageCellType
        Dim img As Image = Nothing

        Select Case Tag

            Case "FPS0"
                img = My.Resources.FPS0

            Case "FPS1"
                img = My.Resources.FPS1


            Case "FPS2"
                img = My.Resources.FPS2

            Case "FPS3"
                img = My.Resources.FPS3


            Case "FPS4"
                img = My.Resources.FPS4


            Case "FPS5"
                img = My.Resources.FPS5

            Case "pentagon"
                img = My.Resources.pentagon
            Case "mmseLang"
                img = My.Resources.mmse_Lang

            Case "mmseLangRed"
                img = My.Resources.mmse_LangRed

        End Select
        iCT.Style = 2 'Image Stretch. 왜곡되더라도 셀크기로 늘려주는
        Cell.CellType = iCT
        Cell.Value = img

    End Sub

    ''' <summary>
    ''' Unlike CellSetTxt, this keeps the cell's existing CellType and changes only its text,
    ''' alignment and an optional font.
    ''' </summary>
    Private Sub CellSet(Cell As Cell, Text As String, Optional H_align As Integer = 2, Optional V_align As Integer = 2, Optional tFont As Font = Nothing)
        Cell.Text = Text
        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_align
        If tFont IsNot Nothing Then
            Cell.Font = tFont
        End If
    End Sub

    Private Sub CellSetTxt(Cell As Cell, Text As String, Optional H_align As Integer = 2, Optional V_align As Integer = 2, Optional tFont As Font = Nothing, Optional MultiLine As Boolean = False)
        Cell.Text = Text
        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_align
        If tFont IsNot Nothing Then
            Cell.Font = tFont '폰트 지정
        End If
        ' A new TextCellType replaces any earlier type on each call. One flag drives both
        ' Multiline and WordWrap, so wrapping is either fully on or fully off.
        Dim CellType As New TextCellType
        CellType.Multiline = MultiLine
        CellType.WordWrap = MultiLine
        Cell.CellType = CellType


    End Sub

    Private Sub DataCellSet(Cell As Cell, Tag As String, Optional H_align As Integer = 1, Optional V_algin As Integer = 2, Optional tFont As Font = Nothing, Optional MultiLine As Boolean = False)
        ' The text is cleared and a tag is assigned so the cell acts as an empty slot that the
        ' default property can fill later. Its horizontal alignment defaults to 1, while the other
        ' helpers default to 2.
        Cell.Text = ""
        Cell.Tag = Tag
        Cell.HorizontalAlignment = H_align '셀 지정
        Cell.VerticalAlignment = V_algin '셀 지정
        If tFont IsNot Nothing Then
            Cell.Font = tFont '폰트 지정
        End If
        Dim CellType As New TextCellType
        CellType.Multiline = MultiLine
        CellType.WordWrap = MultiLine
        Cell.CellType = CellType

    End Sub


End Class
