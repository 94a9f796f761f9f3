''' <summary>
''' Lazily creates one shared clsFixFormQuery and one shared clsFixedFormQuery on first access.
''' Callers can then reach both query helpers through static properties without constructing them.
''' </summary>
Public Class clsFixFormController

    Private Shared _Query As clsFixFormQuery

    Public Shared ReadOnly Property Query As clsFixFormQuery
        Get
            If _Query Is Nothing Then _Query = New clsFixFormQuery()
            Return _Query
        End Get
    End Property

    Private Shared _FFquery As clsFixedFormQuery

    Public Shared ReadOnly Property FFquery As clsFixedFormQuery
        Get
            If _FFquery Is Nothing Then _FFquery = New clsFixedFormQuery()
            Return _FFquery
        End Get
    End Property

End Class
