''' <summary>
''' Holds three independent string lists that nothing here keeps the same length.
''' </summary>
Public Class CFAuthModelCommon
    Public Property CfUseForm As List(Of String)
    Public Property CFUseFormGibon As List(Of String)
    Public Property CfUseFormName As List(Of String)
End Class
