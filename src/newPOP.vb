''' <summary>
''' Declares the public class newPOP, which has no members of its own.
''' </summary>
Public Class newPOP

End Class
