Public Class Humo
    <Fact>
    Public Sub Arranca()
        Assert.Equal(2, 1 + 1)
    End Sub
End Class
