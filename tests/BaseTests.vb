Public Class BaseTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub AFormWhoseDesignerReadsResourcesOpens()
        Dim f = Open(New WindowsApplication1.MAMaternelle())
        Assert.NotNull(f.Icon)
        Assert.True(f.Visible)
    End Sub

End Class
