''' <summary>
''' Drives the calculator as a user would, each Fact on a fresh Form1 in an empty directory,
''' checking the display text, the viewer's T, Z, Y, X and LastX, or form properties. The display
''' follows the current mode and decimals, while the viewer always shows fourteen decimals, so
''' unrounded values are checked there. Keypad buttons and xdotool keys arrive as real keystrokes
''' and need Focus first.
''' </summary>
Public Class JobTests
    <Fact>
    Public Sub StartShowsDefaults()
        ' No settings file exists yet in the new directory, so these are the start-up defaults.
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
                        ' A culture whose decimal separator is a comma.
                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                        ' 4 + 5 = 9, which S then 4 stores in register 4; 6, numpad decimal and 5
                        ' then leave 6.5 as an open entry.
                        Press(f, Keys.D1, Keys.Enter, Keys.D2, Keys.Enter, Keys.D3, Keys.Enter, Keys.D4,
                              Keys.Enter, Keys.D5, Keys.Add, Keys.S, Keys.D4, Keys.D6, Keys.Decimal, Keys.D5)
                        f.cmbDisplayMode.Text = "SCI"
                        f.DecSpace.Value = 5
                        Press(f, Keys.K)
                        f.Location = New Drawing.Point(40, 50)
                        Dim stack As String = Viewed(f)
                        ' Closing writes the settings file and the new form reads it. The open 6.5
                        ' returns as X in SCI with five decimals and a German comma, the stack and
                        ' LastX match, and R then 4 recalls the 9.
                        Dim f2 As Form1 = Restart(f)
                        Assert.Equal("6,50000E+0", f2.Display.Text)
                        Assert.Equal(5D, f2.DecSpace.Value)
                        Assert.Equal(New Drawing.Point(40, 50), f2.Location)
                        Assert.Equal(347, f2.Height)
                        Assert.Equal(stack, Viewed(f2))
                        Press(f2, Keys.R, Keys.D4)
                        Assert.Equal("9,00000E+0", f2.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheTitleAndOkClosesIt()
        Harness.Run(Sub(f)
                        ' Clicks Ok once; if the window is still open at the next tick, closes it so the
                        ' test ends, and fails.
                        Dim clicks As Integer = 0
                        ' The title click is expected to show the About dialog modally. Raise
                        ' therefore returns only once the dialog closes, and these ticks, run
                        ' inside the dialog's loop, are what answer it.
                        Dim clicker As New Timer With {.Interval = 50}
                        AddHandler clicker.Tick, Sub()
                                                     Dim about As Dialog1 = Application.OpenForms.OfType(Of Dialog1)().Single()
                                                     clicks += 1
                                                     If clicks = 1 Then about.btnOk.PerformClick() Else about.Close()
                                                 End Sub
                        clicker.Start()
                        Raise(f.lblTitle, "OnClick", EventArgs.Empty)
                        clicker.Stop()
                        ' One tick means Ok alone closed the dialog. Focus is back in the input
                        ' box, where 7 opens an entry marked by the trailing underscore.
                        Assert.Equal(1, clicks)
                        Assert.True(f.InputBuffer.Focused)
                        Press(f, Keys.D7)
                        Assert.Equal("7_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub NumberEntryShowsDigitsPointCommasAndSign()
        Harness.Run(Sub(f)
                        Type(f, "123")
                        ' OemMinus during an entry flips its sign rather than subtracting, and the
                        ' comma groups only the integer part.
                        Press(f, Keys.NumPad4, Keys.Decimal, Keys.NumPad5, Keys.OemMinus)
                        Assert.Equal("-1,234.5_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ArithmeticWorksOnTheStack()
        Harness.Run(Sub(f)
                        Press(f, Keys.D1, Keys.D2, Keys.Enter, Keys.D3, Keys.Add)
                        Assert.Equal("15.000", f.Display.Text)
                        ' 15 - 4 = 11, 11 × 2 = 22 and 22 ÷ 4 = 5.5; in each step the typed number
                        ' is X and the last result is in Y.
                        Press(f, Keys.D4, Keys.Subtract, Keys.D2, Keys.Multiply, Keys.D4, Keys.Divide)
                        Assert.Equal("5.500", f.Display.Text)
                        ' The number typed after Enter overwrites the copy in X, so Y is 0 again after x.
                        Press(f, Keys.Enter, Keys.D2, Keys.Multiply, Keys.Add)
                        ' 5.5 × 2 = 11, then 0 + 11 = 11.
                        Assert.Equal("11.000", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StackKeysExchangeRollAndRecallLastX()
        Harness.Run(Sub(f)
                        Type(f, "1") : Press(f, Keys.Enter) : Type(f, "2") : Press(f, Keys.Enter)
                        Type(f, "3") : Press(f, Keys.Enter) : Type(f, "4")
                        ' The stack is T 1, Z 2, Y 3, X 4, so the Z key, exchanging X and Y, shows
                        ' 3.
                        Press(f, Keys.Z)
                        Assert.Equal("3.000", f.Display.Text)
                        Press(f, Keys.F7, Keys.Down)
                        Assert.Equal("3.000", f.Display.Text)
                        Press(f, Keys.Up, Keys.Up)
                        Assert.Equal("1.000", f.Display.Text)
                        Press(f, Keys.X)
                        Assert.Equal("4.000", f.Display.Text)
                        f.btnLastX.PerformClick()
                        ' The LastX button pushes the last replaced X back onto the stack.
                        Assert.Equal(String.Join(" ", {"4", "1", "4", "4", "4"}.Select(Function(v) v & ".00000000000000")), Viewed(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub FunctionKeysComputePowerRootSquareInversePercentAndPi()
        Harness.Run(Sub(f)
                        Type(f, "2") : Press(f, Keys.Enter) : Type(f, "3")
                        ' F5 raises Y to the power X, so 2³ = 8. F2 gives √8 ≈ 2.828, and F3
                        ' squares the unrounded value back to 8, because results keep full
                        ' precision behind the display.
                        Press(f, Keys.F5)
                        Assert.Equal("8.000", f.Display.Text)
                        Press(f, Keys.F2)
                        Assert.Equal("2.828", f.Display.Text)
                        Press(f, Keys.F3)
                        Assert.Equal("8.000", f.Display.Text)
                        Press(f, Keys.F4)
                        Assert.Equal("0.125", f.Display.Text)
                        ' F4's 1 ÷ 8 = 0.125 is lifted by the typing. F6 takes X percent of Y, so
                        ' 15 % of 200 = 30, and F1 pushes pi.
                        Type(f, "200") : Press(f, Keys.Enter) : Type(f, "15")
                        Press(f, Keys.F6)
                        Assert.Equal("30.000", f.Display.Text)
                        Press(f, Keys.F1)
                        Assert.Equal("3.142", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MemoryStoresAndRecallsWithOperators()
        Harness.Run(Sub(f)
                        Type(f, "5") : Press(f, Keys.S, Keys.D3)
                        ' Register 3 gets 5, then S + adds 2 for 7. R × 3 multiplies X by the
                        ' register, so 7 × 7 = 49.
                        Type(f, "2") : Press(f, Keys.S, Keys.Add, Keys.D3)
                        Press(f, Keys.R, Keys.D3)
                        Assert.Equal("7.000", f.Display.Text)
                        Press(f, Keys.R, Keys.Multiply, Keys.D3)
                        Assert.Equal("49.000", f.Display.Text)
                        ' Recall after a result lifts the stack once.
                        Press(f, Keys.R, Keys.D3)
                        ' The view reads T 0, Z 2, Y 49, X 7, LastX 49. The 49 was lifted into Y
                        ' and kept as LastX, the X that the recall replaced.
                        Assert.Equal(String.Join(" ", {"0", "2", "49", "7", "49"}.Select(Function(v) v & ".00000000000000")), Viewed(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub DisplayModesAndDecimalsFormatResults()
        Harness.Run(Sub(f)
                        f.DecSpace.Value = 1
                        ' With one decimal, 1234.56 shows as 1,234.6. Enter redraws X, so after
                        ' the switch to SCI it shows 1.2E+3.
                        Type(f, "1234.56") : Press(f, Keys.Enter)
                        Assert.Equal("1,234.6", f.Display.Text)
                        f.cmbDisplayMode.Text = "SCI"
                        Press(f, Keys.Enter)
                        Assert.Equal("1.2E+3", f.Display.Text)
                        f.cmbDisplayMode.Text = "ENG"
                        f.DecSpace.Value = 3
                        ' ENG shows one more significant digit than the decimals setting, so 12346
                        ' at 3 decimals is 12.35E+3.
                        Type(f, "12346") : Press(f, Keys.Enter)
                        Assert.Equal("12.35E+3", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RoundModeRoundsResultsToTheShownDecimalsAndNormalModeDoesNot()
        Harness.Run(Sub(f)
                        f.DecSpace.Value = 2
                        Type(f, "2.345") : Press(f, Keys.Enter) : Type(f, "0") : Press(f, Keys.Add)
                        ' The two fields checked are X and LastX. NRM keeps 2.345 although only
                        ' two decimals are shown, and RND stores the next sum as 2.35.
                        Assert.EndsWith("2.34500000000000 0.00000000000000", Viewed(f))
                        f.cmbRoundMode.Text = "RND"
                        Type(f, "0") : Press(f, Keys.Add)
                        Assert.EndsWith("2.35000000000000 0.00000000000000", Viewed(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub KeyPadShowsAndItsKeysWorkLikeTheKeyboard()
        Harness.Run(Sub(f)
                        Dim hidden As Integer = f.Height
                        Press(f, Keys.K)
                        Assert.True(f.Height > hidden)
                        ' K enlarged the form for the keypad. Focus lets the keystrokes that the
                        ' digit and sign buttons send reach the window.
                        Focus(f)
                        Click(f.btnKey1, f.btnKey000, f.btnKeyDec, f.btnKey5, f.btnSignChange)
                        Assert.Equal("-1,000.5_", f.Display.Text)
                        f.btnEnter.PerformClick()
                        ' Enter then F3 squares -1,000.5 to 1,001,000.25.
                        f.btnF3.PerformClick()
                        Assert.Equal("1,001,000.250", f.Display.Text)
                        ' The operator buttons are checked without DoEvents, so they act within
                        ' the click: 7 + 4 = 11, then 9, then 27, then 27 ÷ 9 = 3.
                        Press(f, Keys.D7, Keys.Enter, Keys.D4) : f.btnAdd.PerformClick()
                        Assert.Equal("11.000", f.Display.Text)
                        Press(f, Keys.D2) : f.btnSubtract.PerformClick()
                        Press(f, Keys.D3) : f.btnMultiply.PerformClick()
                        Press(f, Keys.D9) : f.btnDivide.PerformClick()
                        Assert.Equal("3.000", f.Display.Text)
                        Press(f, Keys.S, Keys.D6)
                        ' Register 6 holds 3, and the STO, + and 6 buttons add X into it, so R
                        ' then 6 gives 6.
                        Click(f.btnSTO, f.btnAdd, f.btnKey6)
                        Press(f, Keys.R, Keys.D6)
                        Assert.Equal("6.000", f.Display.Text)
                        f.btnKeyPad.PerformClick()
                        Assert.Equal(hidden, f.Height)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StackViewerOpensUnderTheCalculatorAndFollowsResults()
        Harness.Run(Sub(f)
                        Press(f, Keys.V)
                        Dim d As Dialog2 = Application.OpenForms.OfType(Of Dialog2)().Single()
                        ' The viewer opens at the calculator's left edge, 130 pixels below its
                        ' top. It updates while open (1 + 2 = 3), and the viewer button stays red
                        ' until the viewer is closed.
                        Assert.Equal(New Drawing.Point(f.Left, f.Top + 130), d.Location)
                        Type(f, "1") : Press(f, Keys.Enter) : Type(f, "2") : Press(f, Keys.Add)
                        Assert.Equal("3.00000000000000", d.lblRegXval.Text)
                        Assert.Equal(Drawing.Color.Red, f.btnShowReg.ForeColor)
                        d.Close()
                        Assert.Equal(Drawing.Color.DodgerBlue, f.btnShowReg.ForeColor)
                        Press(f, Keys.V)
                        Assert.Single(Application.OpenForms.OfType(Of Dialog2)())
                    End Sub)
    End Sub

    <Fact>
    Public Sub CopyEntersTheTypedNumberAndPutsXOnTheClipboard()
        Harness.Run(Sub(f)
                        Type(f, "12.5")
                        Focus(f)
                        ' A real ctrl+Insert needs the input focus. It closes the 12.5 entry,
                        ' shown as 12.500, and puts X's plain value on the clipboard instead of
                        ' the display text.
                        Diagnostics.Process.Start("xdotool", "key --clearmodifiers ctrl+Insert").WaitForExit()
                        Application.DoEvents()
                        Assert.Equal("12.500", f.Display.Text)
                        Assert.Equal("12.5", Clipboard.GetText())
                    End Sub)
    End Sub

    <Fact>
    Public Sub MinimiseButtonMinimisesTheWindow()
        Harness.Run(Sub(f)
                        f.btnMinimise.PerformClick()
                        Assert.Equal(FormWindowState.Minimized, f.WindowState)
                    End Sub)
    End Sub
End Class
