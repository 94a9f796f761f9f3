''' <summary>
''' Every caller of Query shares one instance, created on first access.
''' </summary>
Public Class clsNodeController

    Private Shared _Query As clsNodeQuery

    Public Shared ReadOnly Property Query As clsNodeQuery
        Get
            If _Query Is Nothing Then _Query = New clsNodeQuery()
            Return _Query
        End Get
    End Property

End Class
