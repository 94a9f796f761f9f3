Public Class FormsTests

    ''' <summary>Every form and user control of the module is built from its designer and resources.</summary>
    <Fact>
    Public Sub EveryFormAndControlIsCreated()
        TestHost.Start()
        Dim types = GetType(calviNo.clsCform).Assembly.GetTypes().
            Where(Function(t) GetType(ContainerControl).IsAssignableFrom(t) AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToList()
        Assert.True(types.Count >= 25, types.Count.ToString())
        For Each t In types
            Try
                Activator.CreateInstance(t)
            Catch ex As Exception
                Assert.Fail(t.Name & ": " & If(ex.InnerException, ex).ToString())
            End Try
        Next
    End Sub

End Class
