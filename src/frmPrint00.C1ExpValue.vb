' Looks up a block's bl_etc1 formula text by its bl_myung name in a DataTable.
Partial Public Class frmPrint00
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "항목별 소계에 대한 분류별 가져오기"
    ''' <summary>
    ''' 해당하는 블럭에 계산식 구하기
    ''' </summary>
    Private Function GetC1ExpValue(ByVal dT As DataTable, ByVal blMyung As String) As String
        ' Doubling single quotes keeps names with apostrophes valid inside the Select filter
        ' string.
        Dim dR() As DataRow = dT.Select(String.Format("bl_myung = '{0}'", Replace(blMyung, "'", "''")))
        If dR.Length > 0 Then
            ' If several rows match, only the first row's value is used.
            Return dR(0)("bl_etc1")
        Else
            ' Returns an empty string when no block matches.
            Return ""
        End If
    End Function


#End Region


End Class
