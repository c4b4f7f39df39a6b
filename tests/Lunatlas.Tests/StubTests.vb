Public Class StubTests
    <Fact>
    Public Sub Essai()
        Assert.Equal(2, 1 + 1)
    End Sub
End Class
