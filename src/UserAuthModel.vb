''' <summary>
''' Holds one record of string fields. The constructor calls uaRecordClear, so every new instance
''' starts from the same defaults, and uaRecordClear can be called again to reset an instance.
''' </summary>
Public Class UserAuthModel

    Public Sub New()
        uaRecordClear()
    End Sub

    Public Property Index As String
    Public Property User As String
    Public Property ProCode As String
    Public Property ProMyung As String
    Public Property ProSeq As String
    Public Property Auth As String
    Public Property Search As String
    Public Property Insert As String
    Public Property Update As String
    Public Property Delete As String
    Public Property Printed As String
    Public Property Etc1 As String
    Public Property Etc2 As String
    Public Property Etc3 As String
    Public Property proAuth As String()
    Public Property newAuth As String
    Public Property oldAuth As String
    Public Property Ymd As String
    Public Property Gubun As String
    Public Property InUser As String


    Public Sub uaRecordClear()
        ' Index resets to "1" rather than empty.
        Index = "1"
        User = ""
        ProCode = ""
        ProMyung = ""
        ' ProSeq is a String, so under implicit conversion the integer 0 is stored as "0", not "".
        ProSeq = 0
        Auth = ""
        Search = ""
        Insert = ""
        Update = ""
        Delete = ""
        Printed = ""
        InUser = ""
        Etc1 = ""
        Etc2 = ""
        Etc3 = ""
        ' The loop starts at 1, so slot 0 is left unset. Each pass regrows the array to upper
        ' bound i, and this also shrinks a longer existing array. It always ends with seven slots,
        ' where 1 to 6 hold "0".
        For i As Integer = 1 To 6
            ReDim Preserve proAuth(i)
            proAuth(i) = "0"
        Next
        newAuth = ""
        oldAuth = ""
        Ymd = ""
        Gubun = ""
    End Sub
End Class
