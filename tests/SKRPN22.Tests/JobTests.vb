Public Class JobTests
    <Fact>
    Public Sub StartShowsDefaults()
        Harness.Run(Sub(f)
                        Assert.Equal("0.000", f.Display.Text)
                        Assert.Equal("FIX", f.cmbDisplayMode.Text)
                        Assert.Equal("NRM", f.cmbRoundMode.Text)
                        Assert.Equal(3D, f.DecSpace.Value)
                    End Sub)
    End Sub
End Class
