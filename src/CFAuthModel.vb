''' <summary>
''' A plain data holder with no behaviour: every value, including ID, Read, Insert, Delete, Print
''' and AllAuth, is stored as free text, so callers must agree on the string format.
''' </summary>
Public Class CFAuthModel
    Public Property ID As String
    Public Property Name As String
    Public Property Bu As String
    Public Property BuName As String
    Public Property Sebu As String
    Public Property Jinchal As String
    Public Property Jungji As String
    Public Property Form As String
    Public Property FormName As String
    Public Property AllAuth As String
    Public Property Read As String
    Public Property Insert As String
    Public Property Delete As String
    Public Property Print As String


End Class
