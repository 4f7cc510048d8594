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

    <Fact>
    Public Sub ClosingSavesWhatTheNextStartRestores()
        Harness.Run(Sub(f)
                        Press(f, Keys.D1, Keys.Enter, Keys.D2, Keys.Enter, Keys.D3, Keys.Enter, Keys.D4,
                              Keys.Enter, Keys.D5, Keys.Add, Keys.S, Keys.D4, Keys.D6, Keys.Decimal, Keys.D5)
                        f.cmbDisplayMode.Text = "SCI"
                        f.DecSpace.Value = 5
                        Press(f, Keys.K)
                        f.Location = New Drawing.Point(40, 50)
                        Dim stack As String = Viewed(f)
                        Dim f2 As Form1 = Restart(f)
                        Assert.Equal("6.50000E+0", f2.Display.Text)
                        Assert.Equal(5D, f2.DecSpace.Value)
                        Assert.Equal(New Drawing.Point(40, 50), f2.Location)
                        Assert.Equal(347, f2.Height)
                        Assert.Equal(stack, Viewed(f2))
                        Press(f2, Keys.R, Keys.D4)
                        Assert.Equal("9.00000E+0", f2.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheTitleAndOkClosesIt()
        Harness.Run(Sub(f)
                        ' Clicks Ok once; if the window is still open at the next tick, closes it so the
                        ' test ends, and fails.
                        Dim clicks As Integer = 0
                        Dim clicker As New Timer With {.Interval = 50}
                        AddHandler clicker.Tick, Sub()
                                                     Dim about As Dialog1 = Application.OpenForms.OfType(Of Dialog1)().Single()
                                                     clicks += 1
                                                     If clicks = 1 Then about.ButtonItalic.PerformClick() Else about.Close()
                                                 End Sub
                        clicker.Start()
                        Raise(f.lblTitle, "OnClick", EventArgs.Empty)
                        clicker.Stop()
                        Assert.Equal(1, clicks)
                        Assert.True(f.InputBuffer.Focused)
                        Press(f, Keys.D7)
                        Assert.Equal("7_", f.Display.Text)
                    End Sub)
    End Sub
End Class
