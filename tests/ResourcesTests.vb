Public Class ResourcesTests

    ' My.Resources reads the manifest resource "TordaFen.Resources"; without it every text is Nothing.
    <Fact>
    Public Sub MyResourcesReadTheEmbeddedTexts()
        Assert.Equal("Connection Error", My.Resources.STR003)
        Assert.Equal("OUT", My.Resources.STR_OUT)
        Assert.Equal("Plane A", My.Resources.STR_PLANE_A)
    End Sub

End Class
