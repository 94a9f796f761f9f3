''' <summary>
''' Declares the class and gives it no fields, methods or event handlers here.
''' </summary>
Public Class frmConvProgress

End Class
