''' <summary>
''' Checks the rules behind entry and errors: digit and exponent limits, how backspace steps back,
''' when a result is lifted, what LastX keeps, how FIX and ENG switch format, and division by zero,
''' overflow and an unreadable settings file. Each Fact uses a fresh Form1 through Harness, except
''' the last, which runs the program as its own process to watch it exit.
''' </summary>
Public Class RuleTests
    Private Shared Function LastXShown(ByVal f As Form1) As String
        ' Viewed ends with LastX, so the last space-separated field holds it.
        Return Viewed(f).Split(" "c).Last()
    End Function

    <Fact>
    Public Sub EntryKeepsEighteenDigitsAndShowsTheFullMark()
        Harness.Run(Sub(f)
                        ' The eighteenth digit is taken and turns the cursor into the full mark.
                        ' The nineteenth digit, 9, is dropped, and backspace then removes the 8.
                        Type(f, "12345678901234567")
                        Assert.Equal("12,345,678,901,234,567_", f.Display.Text)
                        Type(f, "89")
                        Assert.Equal("123,456,789,012,345,678" & ChrW(174), f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("12,345,678,901,234,567_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub CommasGroupOnlyTheIntegerPartWhileTyping()
        Harness.Run(Sub(f)
                        Type(f, "123456")
                        Assert.Equal("123,456_", f.Display.Text)
                        Type(f, "7")
                        Assert.Equal("1,234,567_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub APointOrAnEThatStartsAnEntryLiftsTheResultOnce()
        Harness.Run(Sub(f)
                        ' A point that starts an entry lifts 5 and enters .5, giving 5.5. An e
                        ' that starts one means 1E2 = 100, so 5 + 100 = 105.
                        Press(f, Keys.D2, Keys.Enter, Keys.D3, Keys.Add, Keys.OemPeriod, Keys.D5, Keys.Add)
                        Assert.Equal("5.500", f.Display.Text)
                        Press(f, Keys.D2, Keys.Enter, Keys.D3, Keys.Add, Keys.E, Keys.D2, Keys.Add)
                        Assert.Equal("105.000", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ExponentEntryTakesASignAndTwoDigitsWithinDecimalsRange()
        Harness.Run(Sub(f)
                        Type(f, "1.5e2")
                        ' The two sign presses cancel each other. Of 17, only the 1 fits the two
                        ' exponent digits, giving E+21 with the full mark.
                        Press(f, Keys.OemMinus, Keys.OemMinus)
                        Assert.Equal("1.5E+2_", f.Display.Text)
                        Type(f, "17")
                        Assert.Equal("1.5E+21" & ChrW(174), f.Display.Text)
                        Press(f, Keys.Enter)
                        Assert.Equal("1.500E+21", f.Display.Text)
                        ' 1E+29 is refused with OVERFLOW!. Backspace drops the 9, going back to
                        ' 1E+2, and a sign press then enters 1E-2 = 0.010.
                        Type(f, "e29")
                        Assert.Equal("OVERFLOW!", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("1E+2_", f.Display.Text)
                        Press(f, Keys.OemMinus, Keys.Enter)
                        Assert.Equal("0.010", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub BackspaceRemovesDigitsLeavesTheExponentAndClearsX()
        Harness.Run(Sub(f)
                        ' Backspace works from the end of the entry: first the exponent digit,
                        ' then the E+ marker, then the digits. On an empty entry it clears X to 0.
                        Type(f, "12.5")
                        Press(f, Keys.Back)
                        Assert.Equal("12_", f.Display.Text)
                        Type(f, "e4")
                        Press(f, Keys.Back)
                        Assert.Equal("12E+_", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("12_", f.Display.Text)
                        Press(f, Keys.Back, Keys.Back)
                        Assert.Equal("_", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("0.000", f.Display.Text)
                        Type(f, "7")
                        ' Once Enter has closed the entry, backspace clears X rather than editing
                        ' it, which leaves 7 in Y.
                        Press(f, Keys.Enter, Keys.Back)
                        Assert.Equal("0.000", f.Display.Text)
                        Assert.StartsWith("0.00000000000000 0.00000000000000 7.00000000000000 0.00000000000000", Viewed(f))
                        Type(f, "57.")
                        Press(f, Keys.Back)
                        Assert.Equal("57_", f.Display.Text)
                        ' Field 3 is X, which already holds 57 while 57. is still open, so the
                        ' entry is kept in X as it is typed.
                        Assert.Equal("57.00000000000000", Viewed(f).Split(" "c)(3))
                        Press(f, Keys.Back)
                        Assert.Equal("5_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DivisionByZeroIsRefusedAndLeavesTheValues()
        Harness.Run(Sub(f)
                        ' Register 1, Y and LastX end up holding 8, with X at 0. Both Y ÷ 0 and S
                        ' ÷ 1 are refused and the values stay, so R then 1 still gives 8.
                        Type(f, "8") : Press(f, Keys.S, Keys.D1, Keys.Enter)
                        Type(f, "0") : Press(f, Keys.Divide)
                        Assert.Equal("Division by ZERO!", f.Display.Text)
                        Assert.Equal("0.00000000000000 0.00000000000000 8.00000000000000 0.00000000000000 8.00000000000000", Viewed(f))
                        Press(f, Keys.S, Keys.Divide, Keys.D1)
                        Assert.Equal("Division by ZERO!", f.Display.Text)
                        Press(f, Keys.R, Keys.D1)
                        Assert.Equal("8.000", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub OverflowStopsTheStackUntilBackspace()
        Harness.Run(Sub(f)
                        ' 5E27 squared overflows. Enter and Z are then ignored until backspace
                        ' clears X to 0, and both 1 ÷ 0 by F4 and √-4 by F2 overflow as well.
                        Type(f, "5e27") : Press(f, Keys.Enter, Keys.Multiply)
                        Assert.Equal("OVERFLOW!", f.Display.Text)
                        Press(f, Keys.Enter, Keys.Z)
                        Assert.Equal("OVERFLOW!", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("0.000", f.Display.Text)
                        Press(f, Keys.F4)
                        Assert.Equal("OVERFLOW!", f.Display.Text)
                        Press(f, Keys.Back)
                        Type(f, "4") : Press(f, Keys.OemMinus, Keys.F2)
                        Assert.Equal("OVERFLOW!", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FixTurnsToENotationForTooLongOrTooSmallNumbers()
        Harness.Run(Sub(f)
                        ' FIX keeps fifteen integer digits but writes sixteen as 1.235E+15. 0.0005
                        ' rounds to 0.001 at three decimals, while 0.0004 would round to zero and
                        ' is shown as 4.000E-4.
                        Type(f, "123456789012345") : Press(f, Keys.Enter)
                        Assert.Equal("123,456,789,012,345.000", f.Display.Text)
                        Type(f, "1234567890123456") : Press(f, Keys.Enter)
                        Assert.Equal("1.235E+15", f.Display.Text)
                        Type(f, "0.0005") : Press(f, Keys.Enter)
                        Assert.Equal("0.001", f.Display.Text)
                        Type(f, "0.0004") : Press(f, Keys.Enter)
                        Assert.Equal("4.000E-4", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EngCarriesToTheNextGroupHandlesSmallNumbersAndCapsDecimals()
        Harness.Run(Sub(f)
                        f.cmbDisplayMode.Text = "ENG"
                        ' ENG shows the decimals setting plus one significant digits. 999,999
                        ' rounded to four digits carries into the next group as 1.000E+6, and 0.5
                        ' becomes 500.0E-3.
                        Type(f, "1e27") : Press(f, Keys.Enter)
                        Assert.Equal("1.000E+27", f.Display.Text)
                        Type(f, "1e") : Press(f, Keys.OemMinus) : Type(f, "27") : Press(f, Keys.Enter)
                        Assert.Equal("1.000E-27", f.Display.Text)
                        Type(f, "999999") : Press(f, Keys.Enter)
                        Assert.Equal("1.000E+6", f.Display.Text)
                        Type(f, "0.5") : Press(f, Keys.Enter)
                        Assert.Equal("500.0E-3", f.Display.Text)
                        ' A decimals value of 10 is held to 6 in ENG, and the display redraws at
                        ' once with seven significant digits.
                        f.DecSpace.Value = 10
                        Assert.Equal(6D, f.DecSpace.Value)
                        Assert.Equal("500.0000E-3", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StoreAndRecallPromptsStepBackAndCancelWithBackspace()
        Harness.Run(Sub(f)
                        Type(f, "6")
                        ' Each backspace steps the prompt back one stage, from STO+ to STO, then
                        ' out, with the typed 6 entered as X. The RCL prompt works the same way,
                        ' and after it digits start a new entry.
                        Press(f, Keys.S, Keys.Add)
                        Assert.Equal("STO+ _", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("STO _", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("6.000", f.Display.Text)
                        Press(f, Keys.R, Keys.Divide)
                        Assert.Equal("RCL÷ _", f.Display.Text)
                        Press(f, Keys.Back)
                        Assert.Equal("RCL _", f.Display.Text)
                        Press(f, Keys.Back)
                        Type(f, "2")
                        Assert.Equal("2_", f.Display.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub LastXTakesTheXThatEachKindOfOperationReplaced()
        Harness.Run(Sub(f)
                        ' 9 - 4 keeps 4, squaring 5 keeps 5, pi after storing 25 in register 2
                        ' keeps 25, and recalling register 2 keeps pi.
                        Type(f, "9") : Press(f, Keys.Enter) : Type(f, "4") : Press(f, Keys.Subtract)
                        Assert.Equal("4.00000000000000", LastXShown(f))
                        Press(f, Keys.F3)
                        Assert.Equal("5.00000000000000", LastXShown(f))
                        Press(f, Keys.S, Keys.D2, Keys.F1)
                        Assert.Equal("25.00000000000000", LastXShown(f))
                        Press(f, Keys.R, Keys.D2)
                        Assert.Equal("3.14159265358979", LastXShown(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadableSettingsFileIsDeletedAndTheProgramEndsAfterItsMessage()
        Dim dir As String = EmptyDirectory()
        ' A settings file that the program cannot read is placed in the empty working directory.
        IO.File.WriteAllText(IO.Path.Combine(dir, "PELBEZA-RPN22.ini"), "garbage" & vbCrLf)
        Dim program As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(
            "mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SKRPN22.exe") & """") With {.WorkingDirectory = dir, .UseShellExecute = False})
        ' The message box is the only shown window titled with the program's name; Return answers it.
        Dim answer As Diagnostics.Process = Diagnostics.Process.Start("xdotool",
            "search --sync --onlyvisible --name ^SKRPN22$ windowfocus --sync key Return")
        Try
            ' Once its message is answered, the program must exit within 30 seconds and must have
            ' deleted the file. Finally kills either process if it is still running and removes
            ' the directory.
            Assert.True(answer.WaitForExit(30000))
            Assert.True(program.WaitForExit(30000))
            Assert.False(IO.File.Exists(IO.Path.Combine(dir, "PELBEZA-RPN22.ini")))
        Finally
            If Not answer.HasExited Then answer.Kill()
            If Not program.HasExited Then program.Kill()
            IO.Directory.Delete(dir, True)
        End Try
    End Sub
End Class
