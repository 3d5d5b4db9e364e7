Public Class StartTests
    <Fact>
    Public Sub MenuTypesAreFilled()
        Assert.NotNull(myMenu)
    End Sub
End Class
