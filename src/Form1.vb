''' <summary>
''' Implements a four-level RPN calculator with stack X, Y, Z and T, plus LastX and ten numbered
''' registers. Every key reaches InputBuffer's KeyDown handler, whether typed, sent by on-screen
''' buttons through SendKeys, or passed directly for + - x /. Typed digits collect in NumString and
''' ExpString; after each keystroke WriteDisplay redraws the entry and CalcBufXfromKeyInput converts
''' it into BufX and RegX, lifting the stack first when EnterKeyFlag is True. Operations read RegY
''' and RegX, put the result in BufX and RegX and call ShowResult, which formats BufX in FIX, SCI or
''' ENG mode and ends the entry through InitialiseDisplay. Form1_Load restores position, settings
''' and all registers from PELBEZA-RPN22.ini in the working directory, and Form1_FormClosing
''' rewrites that file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Shared loop counter used by Form1_Load, Form1_FormClosing, the key handler and WriteDisplay;
    ''' a loop over it must not call another method that also loops over it.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' The four stack levels. RegX receives every typed entry and every result; two-operand
    ''' operations read RegY and RegX, move Z into Y and T into Z, and leave T unchanged.
    ''' </summary>
    Dim RegX As Decimal
    Dim RegY As Decimal
    Dim RegZ As Decimal
    Dim RegT As Decimal
    ''' <summary>
    ''' The value being typed or last shown. CalcBufXfromKeyInput rebuilds it on every keystroke,
    ''' operations put their result here before copying it to RegX, and ShowResult formats this
    ''' field rather than RegX.
    ''' </summary>
    Dim BufX As Decimal
    ''' <summary>
    ''' X as it was before the last operation, exchange or roll; RecallLastX pushes it back onto the
    ''' stack.
    ''' </summary>
    Dim LastX As Decimal
    ''' <summary>
    ''' Mantissa digits of the entry, one per slot from 1 to DigitCounter; slot 0 is never filled by
    ''' a key, and the upper bound matches DisplayDigits, so slot 18 holds the last accepted digit.
    ''' </summary>
    Dim NumString(18) As Decimal
    ''' <summary>
    ''' Exponent digits in slots 1 to ExpDigits, at most two, filled while SCIEntryModeFlag is True.
    ''' </summary>
    Dim ExpString(2) As Decimal
    ''' <summary>
    ''' Set by NumTrap when the key was a digit, NumberEntered for the mantissa and ExpEntered for
    ''' the exponent; each consumer clears its flag after taking the digit.
    ''' </summary>
    Dim NumberEntered As Boolean
    Dim ExpEntered As Boolean
    ''' <summary>
    ''' Number of mantissa digits typed so far, from 0 to DisplayDigits.
    ''' </summary>
    Dim DigitCounter As Decimal
    ''' <summary>
    ''' Mantissa digit count frozen when E is pressed, so the conversion during exponent entry reads
    ''' only those digits; ExpDigits counts exponent digits from 0 to 2.
    ''' </summary>
    Dim NumDigits As Integer
    Dim ExpDigits As Integer
    ''' <summary>
    ''' Number of digits left of the decimal point. While no point has been typed it is kept equal
    ''' to DigitCounter; the point key fixes it at the digit count of that moment.
    ''' </summary>
    Dim DecimalPlace As Decimal
    ''' <summary>
    ''' Most mantissa digits accepted; ShowResult also uses it to decide when FIX mode must switch
    ''' to an exponent.
    ''' </summary>
    Dim DisplayDigits As Decimal = 18
    ''' <summary>
    ''' Copy of DecSpace.Value read by ShowResult and ExecRound; ENG mode can lower it to 6.
    ''' </summary>
    Dim DisplayDecPlaces As Decimal
    ''' <summary>
    ''' Registers addressed by a single digit after STO or RCL, so only slots 0 to 9 are reached;
    ''' the same ten are saved to and restored from the ini file.
    ''' </summary>
    Dim Register(10) As Decimal
    ''' <summary>
    ''' Designer height, captured in Form1_Load before any resize; KeyPadOnOff restores it when the
    ''' keypad is shown.
    ''' </summary>
    Dim FormHeightDefault As Integer
    Dim FormWidthDefault As Integer
    ''' <summary>
    ''' Heights that Form1_Load applies with the keypad hidden and shown.
    ''' </summary>
    Dim FormHeightNoKeyPad As Integer = 160
    Dim FormHeightWithKeyPad As Integer = 347
    ''' <summary>
    ''' FormLoadFlag and the three Initialise flags each absorb one change event raised by
    ''' Form1_Load's own assignments to the combo boxes and the spinner, so those assignments do not
    ''' rewrite X or redraw the display.
    ''' </summary>
    Dim FormLoadFlag As Boolean
    Dim DisplayModeInitialiseFlag As Boolean
    Dim DisplayDecInitialiseFlag As Boolean
    Dim RoundModeInitialiseFlag As Boolean

    ''' <summary>
    ''' True once a decimal point is in the current entry.
    ''' </summary>
    Dim DecFlag As Boolean = False
    Dim MinusSignFlag As Boolean
    ''' <summary>
    ''' True when X holds a finished value, so the next typed digit lifts the stack before writing
    ''' X. Enter and Clear set it False so the next entry overwrites X; operations set it True.
    ''' </summary>
    Dim EnterKeyFlag As Boolean
    ''' <summary>
    ''' True once DigitCounter reaches DisplayDigits; WriteDisplay then shows a different cursor
    ''' character.
    ''' </summary>
    Dim DigitsFullFlag As Boolean
    ''' <summary>
    ''' True from E until the next command key; NumTrap then routes digits to the exponent and the
    ''' point key is ignored.
    ''' </summary>
    Dim SCIEntryModeFlag As Boolean
    Dim ExpMinusSignFlag As Boolean
    Dim ExpFullFlag As Boolean
    ''' <summary>
    ''' Set when a conversion or calculation fails. The stack operations that test it do nothing
    ''' until a typed digit, Clear or a later ShowResult resets it.
    ''' </summary>
    Dim OverFlowFlag As Boolean
    Dim KeyPadFlag As Boolean
    ''' <summary>
    ''' Stage of a pending STO: 0 none, 1 waiting for a register digit or an operator key, 2
    ''' operator chosen and waiting for the digit. RecallFlag has the same stages for RCL.
    ''' </summary>
    Dim StoreFlag As Integer
    ''' <summary>
    ''' Operator chosen at stage 1: 1 add, 2 subtract, 3 multiply, 4 divide, passed as Op to
    ''' StoreOp; RecallOpFlag plays the same part for RecallOp.
    ''' </summary>
    Dim StoreOpFlag As Integer
    Dim RecallFlag As Integer
    Dim RecallOpFlag As Integer
    Dim CopyFlag As Boolean
    ''' <summary>
    ''' True while the register window Dialog2 is open; ViewRegisters toggles it.
    ''' </summary>
    Friend RegViewFlag As Boolean
#Region "FORM_LOAD-UNLOAD"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These flags are raised first so the change handlers can swallow the events caused by the
        ' assignments below to cmbDisplayMode, cmbRoundMode and DecSpace.
        FormLoadFlag = True
        lblTitle.Text = "PELBEZA-RPN22"
        lblCopyRight.Text = "©2007 Veltenor Norravik. All rights reserved."
        lblProduct.Text = "Product of Studio Lanvotra"
        ' Read before the height changes further down, so KeyPadOnOff can return to the designer
        ' height.
        FormHeightDefault = Me.Size.Height ' Default Height of Form
        FormWidthDefault = Me.Size.Width ' Default Width of Form
        ' A fresh start treats X as a finished value, so the first digit typed lifts the stack.
        EnterKeyFlag = True
        DigitsFullFlag = False
        SCIEntryModeFlag = False
        DisplayModeInitialiseFlag = True
        RoundModeInitialiseFlag = True
        DisplayDecInitialiseFlag = True
        ExpFullFlag = False
        OverFlowFlag = False
        StoreFlag = 0
        StoreOpFlag = 0
        RecallFlag = 0
        RecallOpFlag = 0
        CopyFlag = False
        RegViewFlag = False
        BufX = 0
        Dim Ini As Boolean = False
        ' Finds the settings file by comparing each full path in the working directory with the
        ' expected one; the file is then read by its bare name, which resolves against the same
        ' directory.
        For Each Item As String In _
        My.Computer.FileSystem.GetFiles( _
        My.Computer.FileSystem.CurrentDirectory)
            If Item = My.Computer.FileSystem.CurrentDirectory & _
            IO.Path.DirectorySeparatorChar & "PELBEZA-RPN22.ini" Then
                Ini = True
            End If
        Next
        If Ini = False Then
            ' With no settings file the defaults are FIX display, NRM rounding, three decimals, a
            ' hidden keypad and every register at zero.
            cmbDisplayMode.Text = "FIX"
            cmbRoundMode.Text = "NRM"
            DecSpace.Value = 3
            KeyPadFlag = False
            RegX = 0
            RegY = 0
            RegZ = 0
            RegT = 0
            LastX = 0
            For i = 0 To 9
                Register(i) = 0
            Next
        ElseIf Ini = True Then
            ' This handler stays active for the rest of the procedure, so an error while parsing,
            ' or later in ShowResult, deletes the settings file and ends the program.
            On Error GoTo LostIniFile
            txtData.Text = My.Computer.FileSystem.ReadAllText("PELBEZA-RPN22.ini")
            Dim Arr(21) As String
            Dim j As Integer
            ' Drops the final two characters, the line break that Form1_FormClosing writes after
            ' the last line.
            txtData.Text = Microsoft.VisualBasic.Left(txtData.Text, Len(txtData.Text) - 2)
            ' Peels the 21 data lines off the end, last line first, so Arr(21) gets R9, Arr(1)
            ' gets PX, and only the header line is left in txtData. j is the position of the
            ' carriage return, so Len - (j + 1) characters follow the line feed, and Left(j - 1)
            ' cuts off the break and everything after it.
            For i = 1 To 21
                j = InStrRev(txtData.Text, vbCrLf)
                Arr(22 - i) = Microsoft.VisualBasic.Right(txtData.Text, _
                Microsoft.VisualBasic.Len(txtData.Text) - (j + 1))
                txtData.Text = Microsoft.VisualBasic.Left(txtData.Text, j - 1)
            Next
            ' Each Mid starts one past its key prefix: "PX=" has 3 characters, so 4;
            ' "DisplayMode=" has 12, so 13; "RoundingMode=" 13, so 14; "DecimalSpaces=" 14, so 15;
            ' "KeyPad=" 7, so 8. A value that will not convert raises an error and reaches
            ' LostIniFile.
            Dim X As Integer = Microsoft.VisualBasic.Mid(Arr(1), 4)
            Dim Y As Integer = Microsoft.VisualBasic.Mid(Arr(2), 4)
            Me.Location = New Point(X, Y)
            cmbDisplayMode.Text = Microsoft.VisualBasic.Mid(Arr(3), 13)
            cmbRoundMode.Text = Microsoft.VisualBasic.Mid(Arr(4), 14)
            DecSpace.Value = Microsoft.VisualBasic.Mid(Arr(5), 15)
            ' Boolean.ToString wrote "True"; the text comparison ignores case.
            If StrComp(Microsoft.VisualBasic.Mid(Arr(6), 8), "TRUE", CompareMethod.Text) = 0 Then
                KeyPadFlag = True
            Else
                KeyPadFlag = False
            End If
            ' Right with Len - 3 skips a three-character prefix such as "RX="; Val reads the
            ' period as the decimal point whatever the culture.
            RegX = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(7), _
            Microsoft.VisualBasic.Len(Arr(7)) - 3))
            RegY = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(8), _
            Microsoft.VisualBasic.Len(Arr(8)) - 3))
            RegZ = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(9), _
            Microsoft.VisualBasic.Len(Arr(9)) - 3))
            RegT = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(10), _
            Microsoft.VisualBasic.Len(Arr(10)) - 3))
            LastX = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(11), _
            Microsoft.VisualBasic.Len(Arr(11)) - 3))
            ' R0 to R9 are in Arr(12) to Arr(21).
            For i = 0 To 9
                Register(i) = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Right(Arr(i + 12), _
                Microsoft.VisualBasic.Len(Arr(i + 12)) - 3))
            Next
        End If
        ' Applies the restored or default keypad state; the button is red while the keypad shows.
        If KeyPadFlag = False Then
            Me.Height = FormHeightNoKeyPad
            btnKeyPad.ForeColor = Color.DodgerBlue
        ElseIf KeyPadFlag = True Then
            Me.Height = FormHeightWithKeyPad
            btnKeyPad.ForeColor = Color.Red
        End If
        ' Set directly because DisplayDecInitialiseFlag swallowed the spinner's first ValueChanged
        ' event.
        DisplayDecPlaces = DecSpace.Value
        ' ShowResult formats BufX, so BufX must hold the restored X before the first display.
        BufX = RegX
        ShowResult()
        ' InputBuffer is the control whose KeyDown drives the calculator, so it needs focus for
        ' keys to work.
        InputBuffer.Select()
        Exit Sub
LostIniFile:
        ' End stops the program at once, so Form1_FormClosing does not write the file again and
        ' the next start takes the defaults branch.
        My.Computer.FileSystem.DeleteFile("PELBEZA-RPN22.ini")
        MsgBox("PLEASE RE-START", MsgBoxStyle.OkOnly)
        End
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' txtData serves as scratch space. The line order must match the Arr indices that
        ' Form1_Load reads: header, PX, PY, DisplayMode, RoundingMode, DecimalSpaces, KeyPad, RX,
        ' RY, RZ, RT, LX, then R0 to R9, 22 lines in all.
        txtData.Text = "PELBEZA-RPN22 DATA"
        txtData.Text = txtData.Text & vbNewLine & "PX=" & Me.Location.X.ToString
        txtData.Text = txtData.Text & vbNewLine & "PY=" & Me.Location.Y.ToString
        txtData.Text = txtData.Text & vbNewLine & "DisplayMode=" & cmbDisplayMode.Text
        txtData.Text = txtData.Text & vbNewLine & "RoundingMode=" & cmbRoundMode.Text
        txtData.Text = txtData.Text & vbNewLine & "DecimalSpaces=" & DecSpace.Value.ToString
        txtData.Text = txtData.Text & vbNewLine & "KeyPad=" & KeyPadFlag.ToString
        ' Fourteen decimals are written, so any digits beyond that are lost across a restart. The
        ' point is always a period, the only one that Val in Form1_Load reads.
        txtData.Text = txtData.Text & vbNewLine & "RX=" & RegX.ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        txtData.Text = txtData.Text & vbNewLine & "RY=" & RegY.ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        txtData.Text = txtData.Text & vbNewLine & "RZ=" & RegZ.ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        txtData.Text = txtData.Text & vbNewLine & "RT=" & RegT.ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        txtData.Text = txtData.Text & vbNewLine & "LX=" & LastX.ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        For i = 0 To 9
            txtData.Text = txtData.Text & vbNewLine & "R" & i & "=" & _
            Register(i).ToString("0.00000000000000", Globalization.CultureInfo.InvariantCulture)
        Next
        ' This closing line break is the one Form1_Load strips with Len - 2 before splitting.
        txtData.Text = txtData.Text & vbNewLine
        Dim Ini As Boolean = False
        ' Same full-path scan as in Form1_Load; a missing file is created empty before the write.
        For Each Item As String In _
        My.Computer.FileSystem.GetFiles( _
            My.Computer.FileSystem.CurrentDirectory)
            If Item = My.Computer.FileSystem.CurrentDirectory & _
            IO.Path.DirectorySeparatorChar & "PELBEZA-RPN22.ini" Then
                Ini = True
            End If
        Next
        If Ini = False Then
            Dim s As IO.FileStream = IO.File.Create("PELBEZA-RPN22.ini")
            s.Close()
        End If
        ' Append is False, so the whole file is replaced.
        My.Computer.FileSystem.WriteAllText("PELBEZA-RPN22.ini", txtData.Text, False)
    End Sub
#End Region

#Region "KEY_INPUT_HANDLE"
    ''' <summary>
    ''' Single entry point for both keyboard and on-screen keys; the on-screen + - x / keys call it
    ''' directly and the other on-screen keys arrive through SendKeys. While STO or RCL is waiting
    ''' for a register, every key goes to the register branch instead.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles InputBuffer.KeyDown
        ' Digit value from NumTrap. It is 0 when the key is not a digit, so callers test
        ' NumberEntered or ExpEntered instead of the value.
        Dim Num As Decimal
        ' Store/Recall Flag
        If StoreFlag + RecallFlag = 0 Then
            ' Variable Input Sequence
            If e.KeyCode = Keys.Decimal Or _
            e.KeyCode = Keys.OemPeriod Then
                ' The point key is ignored during exponent entry.
                If SCIEntryModeFlag = False Then
                    If DecFlag = False Then
                        ' Only the first point counts: typing 1 2 . sets DecimalPlace to 2, and a
                        ' second point only redraws.
                        DecimalPlace = DigitCounter
                        DecFlag = True
                    End If
                    WriteDisplay("DECIMAL")
                    EnterKeyFlag = False
                End If 'SCIEntryModeFlag = False
            End If
            If e.KeyCode = Keys.OemMinus Then
                If SCIEntryModeFlag = False Then
                    If MinusSignFlag = False Then
                        MinusSignFlag = True
                    ElseIf MinusSignFlag = True Then
                        MinusSignFlag = False
                    End If
                    ' With EnterKeyFlag True, X holds a finished value and minus negates it in
                    ' place; otherwise minus flips the sign of the number being typed, which
                    ' WriteDisplay applies.
                    If EnterKeyFlag = True Then
                        ExecRegXSignChange()
                    Else
                        WriteDisplay("SIGN")
                        EnterKeyFlag = False
                    End If
                ElseIf SCIEntryModeFlag = True Then
                    ' During exponent entry minus flips the exponent sign instead.
                    If ExpMinusSignFlag = False Then
                        ExpMinusSignFlag = True
                    ElseIf ExpMinusSignFlag = True Then
                        ExpMinusSignFlag = False
                    End If
                    WriteDisplay("SCI")
                End If
            End If
            If e.KeyCode = Keys.E Then
                If SCIEntryModeFlag = False Then
                    ' E starts exponent entry once per number; a second E is ignored until a
                    ' command key clears SCIEntryModeFlag.
                    SCIEntryModeFlag = True
                    ExpMinusSignFlag = False
                    ExpEntered = False
                    ' NumDigits freezes the mantissa length, and from here on digits go to
                    ' ExpString. If no digit was typed, WriteDisplay makes the mantissa 1.
                    NumDigits = DigitCounter
                    ExpDigits = 0
                    ExpFullFlag = False
                    For i = 0 To 2
                        ExpString(i) = 0
                    Next
                    WriteDisplay("SCI")
                    EnterKeyFlag = False
                End If
            End If
            ' Sets NumberEntered or ExpEntered when the key is a digit; the blocks below consume
            ' that flag.
            Num = NumTrap(e)
            If SCIEntryModeFlag = False Then
                If NumberEntered = True Then
                    DigitCounter = DigitCounter + 1
                    ' The slot index equals the new count, so digits fill slots from 1 upward. The
                    ' 18th digit is stored and marks the entry full; a 19th raises the count to
                    ' 19, which is clamped back to 18, and that digit is dropped.
                    Select Case DigitCounter
                        Case Is < DisplayDigits
                            DigitsFullFlag = False
                            NumString(DigitCounter) = Num
                        Case Is = DisplayDigits
                            DigitsFullFlag = True
                            NumString(DigitCounter) = Num
                        Case Is > DisplayDigits
                            DigitsFullFlag = True
                            DigitCounter = DisplayDigits
                    End Select
                    WriteDisplay("NUM")
                    EnterKeyFlag = False
                    NumberEntered = False
                End If
            ElseIf SCIEntryModeFlag = True Then
                If ExpEntered = True Then
                    ' Same scheme for the exponent with a limit of two digits, so a third digit is
                    ' dropped.
                    ExpDigits = ExpDigits + 1
                    Select Case ExpDigits
                        Case Is < 2
                            ExpFullFlag = False
                            ExpString(ExpDigits) = Num
                        Case Is = 2
                            ExpFullFlag = True
                            ExpString(ExpDigits) = Num
                        Case Is > 2
                            ExpFullFlag = True
                            ExpDigits = 2
                    End Select
                    WriteDisplay("SCI")
                    EnterKeyFlag = False
                    ExpEntered = False
                End If
            End If

            ' Command keys. Every one except Backspace and K clears SCIEntryModeFlag, here or in
            ' the method it calls, so the next digit starts a mantissa rather than extending the
            ' exponent.
            Select Case e.KeyCode
                Case Keys.Back ' BACKSPACE Pressed
                    If SCIEntryModeFlag = False Then
                        ' While an entry is being typed, Backspace removes its last character;
                        ' with a finished value in X, it clears X to zero.
                        If EnterKeyFlag = False Then
                            ' Example: "12.5" has DigitCounter 3 and DecimalPlace 2. One Backspace
                            ' leaves 2 digits, which equals DecimalPlace, so the point is removed
                            ' too and "12" remains. A point typed last is removed alone:
                            ' "57." gives "57".
                            Select Case DigitCounter
                                Case Is > 0
                                    If DecFlag = False Or DigitCounter > DecimalPlace Then
                                        DigitCounter = DigitCounter - 1
                                    End If
                                    If DigitCounter = DecimalPlace Then
                                        DecFlag = False
                                        DecimalPlace = DigitCounter
                                    End If
                                    ' After a deletion the entry has room again, so the normal
                                    ' cursor returns.
                                    If DigitsFullFlag = True Then
                                        DigitsFullFlag = False
                                    End If
                                    WriteDisplay("BACK")
                                ' Backspace on an empty entry clears the digit slots and X.
                                Case Is = 0
                                    For i = 0 To DisplayDigits
                                        NumString(i) = 0
                                    Next
                                    ExecClear()
                            End Select
                        ElseIf EnterKeyFlag = True Then
                            ExecClear()
                        End If
                    ElseIf SCIEntryModeFlag = True Then
                        ' In exponent entry Backspace lowers ExpDigits, so the old digit stays in
                        ' ExpString until the next one overwrites it. At zero digits it leaves
                        ' exponent entry and the mantissa is edited again.
                        Select Case ExpDigits
                            Case 0
                                SCIEntryModeFlag = False
                                ExpMinusSignFlag = False
                                ExpEntered = False
                                For i = 0 To 2
                                    ExpString(i) = 0
                                Next
                            Case 1
                                ExpDigits = 0
                            Case 2
                                ExpDigits = 1
                                ExpFullFlag = False
                        End Select
                        WriteDisplay("BACK")
                    End If
                Case Keys.Enter
                    SCIEntryModeFlag = False
                    ExecEnter()
                Case Keys.Add
                    SCIEntryModeFlag = False
                    ExecAdd()
                Case Keys.Subtract
                    SCIEntryModeFlag = False
                    ExecSubtract()
                Case Keys.Multiply
                    SCIEntryModeFlag = False
                    ExecMultiply()
                Case Keys.Divide
                    SCIEntryModeFlag = False
                    ExecDivide()
                Case Keys.Z
                    SCIEntryModeFlag = False
                    ExchangeXandY()
                Case Keys.X
                    SCIEntryModeFlag = False
                    RecallLastX()
                Case Keys.V
                    SCIEntryModeFlag = False
                    ViewRegisters()
                ' K only toggles the keypad and leaves any exponent entry as it is.
                Case Keys.K
                    KeyPadOnOff()
                Case Keys.Down
                    SCIEntryModeFlag = False
                    RollDown()
                Case Keys.Up
                    SCIEntryModeFlag = False
                    RollUp()
                Case Keys.S
                    ' S and R enter a pending state: from the next key on, input goes to the
                    ' register branch below until a register digit or Backspace ends it.
                    If StoreFlag = 0 Then
                        SCIEntryModeFlag = False
                        StoreFlag = 1
                        Store()
                    End If
                Case Keys.R
                    If RecallFlag = 0 Then
                        SCIEntryModeFlag = False
                        RecallFlag = 1
                        Recall()
                    End If
                ' F1 to F7 run the same methods as the on-screen F buttons.
                Case Keys.F1
                    PI()
                Case Keys.F2
                    SQRT()
                Case Keys.F3
                    SQR()
                Case Keys.F4
                    INV()
                Case Keys.F5
                    PWR()
                Case Keys.F6
                    PERCENT()
                Case Keys.F7
                    EXCHANGE()
            End Select

            ' Keyboard Shortcut Copy
            If e.KeyCode = Keys.Insert AndAlso e.Control = True Then
                ' Ctrl+Insert copies X to the clipboard, and Handled stops the key going further.
                CopyFlag = True
                SCIEntryModeFlag = False
                ExecCopy()
                e.Handled = True
            End If

        Else
            ' Pending STO. Keys other than a digit, Backspace or an operator are ignored, and the
            ' prompt stays.
            Select Case StoreFlag
                Case 1
                    Num = NumTrap(e)
                    If NumberEntered = True Then
                        ' The digit picks the register; X is stored as it stands and the stack
                        ' does not move.
                        Register(Num) = RegX
                        ShowResult()
                        NumberEntered = False
                        StoreFlag = 0
                    Else
                        Select Case e.KeyCode
                            Case Keys.Back
                                ' Backspace cancels STO and redraws X.
                                ShowResult()
                                StoreOpFlag = 0
                                StoreFlag = 0
                            Case Keys.Add
                                ' An operator key moves to stage 2, and the prompt shows the
                                ' chosen operator.
                                Display.Text = "STO+ _"
                                StoreOpFlag = 1
                                StoreFlag = 2
                            Case Keys.Subtract
                                Display.Text = "STO− _"
                                StoreOpFlag = 2
                                StoreFlag = 2
                            Case Keys.Multiply
                                Display.Text = "STO× _"
                                StoreOpFlag = 3
                                StoreFlag = 2
                            Case Keys.Divide
                                Display.Text = "STO÷ _"
                                StoreOpFlag = 4
                                StoreFlag = 2
                        End Select
                    End If
                Case 2
                    Num = NumTrap(e)
                    If NumberEntered = True Then
                        ' Applies the chosen operator to Register(Num), with X as the operand.
                        StoreOp(Num, RegX, StoreOpFlag)
                        StoreOpFlag = 0
                        StoreFlag = 0
                        NumberEntered = False
                    Else
                        Select Case e.KeyCode
                            Case Keys.Back
                                ' Backspace drops the operator and returns to stage 1.
                                Display.Text = "STO _"
                                StoreOpFlag = 0
                                StoreFlag = 1
                        End Select
                    End If
            End Select

            ' Pending RCL, with the same stages as STO.
            Select Case RecallFlag
                Case 1
                    Num = NumTrap(e)
                    If NumberEntered = True Then
                        ' The stack lifts and X takes the register. Example: X 5, Y 4, Z 3, T 2
                        ' and R3 holding 7 give X 7, Y 5, Z 4, T 3; the old T is lost and LastX is
                        ' 5.
                        LastX = RegX
                        RegT = RegZ
                        RegZ = RegY
                        RegY = RegX
                        RegX = Register(Num)
                        BufX = RegX
                        ShowResult()
                        NumberEntered = False
                        RecallFlag = 0
                    Else
                        Select Case e.KeyCode
                            Case Keys.Back
                                ShowResult()
                                RecallFlag = 0
                            Case Keys.Add
                                Display.Text = "RCL+ _"
                                RecallOpFlag = 1
                                RecallFlag = 2
                            Case Keys.Subtract
                                Display.Text = "RCL− _"
                                RecallOpFlag = 2
                                RecallFlag = 2
                            Case Keys.Multiply
                                Display.Text = "RCL× _"
                                RecallOpFlag = 3
                                RecallFlag = 2
                            Case Keys.Divide
                                Display.Text = "RCL÷ _"
                                RecallOpFlag = 4
                                RecallFlag = 2
                        End Select
                    End If
                Case 2
                    Num = NumTrap(e)
                    If NumberEntered = True Then
                        ' Combines X with the register in place, without a lift.
                        RecallOp(Num, RegX, RecallOpFlag)
                        RecallOpFlag = 0
                        RecallFlag = 0
                        NumberEntered = False
                    Else
                        Select Case e.KeyCode
                            Case Keys.Back
                                Display.Text = "RCL _"
                                RecallOpFlag = 0
                                RecallFlag = 1
                        End Select
                    End If
            End Select
        End If

        ' Clear Input Buffer to prevent Typing into inputbuffer
        InputBuffer.Text = ""
    End Sub
#End Region
    ''' <summary>
    ''' Clicking the form body returns focus to InputBuffer so keys keep reaching the key handler.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        InputBuffer.Focus()
    End Sub

#Region "CHECK_KEYS"
    ''' <summary>
    ''' Ends the current entry. It zeroes the digit counts, point, signs, digit flags and
    ''' OverFlowFlag, all 19 mantissa slots and the exponent slots; EnterKeyFlag and
    ''' SCIEntryModeFlag are left to the callers. ShowResult ends with this call, so after any shown
    ''' result the next digit starts a new number.
    ''' </summary>
    Public Function InitialiseDisplay() As Boolean
        DigitCounter = 0
        DecimalPlace = 0
        DecFlag = False
        MinusSignFlag = False
        NumberEntered = False
        ExpMinusSignFlag = False
        ExpEntered = False
        OverFlowFlag = False
        For i As Integer = 0 To DisplayDigits
            NumString(i) = 0
        Next
        For i As Integer = 0 To 2
            ExpString(i) = 0
        Next
    End Function

    ''' <summary>
    ''' Redraws the entry being typed from NumString and ExpString, then converts it with
    ''' CalcBufXfromKeyInput, so X follows every keystroke. The text holds digits, point, group
    ''' commas, sign, an exponent during exponent entry and a cursor character at the end; on
    ''' overflow OVERFLOW! is shown instead.
    ''' </summary>
    Public Function WriteDisplay(ByVal WFlag As String) As Boolean

        Dim DisplayBuffer As String = ""
        Dim Divider As Integer
        Dim DigitsBuffer As String = ""
        Dim CommaNo As Integer
        Dim DividerTimes As Integer
        Dim IntPart As Integer
        Dim IntCHR As String = ""
        Dim ExpBuffer As String = ""
        Dim k As Integer

        If SCIEntryModeFlag = False Then
            Select Case DigitCounter
                Case Is <> 0
                    For k = 1 To DigitCounter
                        DigitsBuffer = DigitsBuffer & CStr(NumString(k))
                    Next
                Case 0
                    DigitsBuffer = ""
            End Select
            ' The cursor changes to another character once DisplayDigits digits are in.
            If DigitsFullFlag = False Then
                IntCHR = "_"
            ElseIf DigitsFullFlag = True Then
                IntCHR = Chr(174)
            End If
            DisplayBuffer = DigitsBuffer & IntCHR
            ' Without a point, DecimalPlace follows DigitCounter. With one, the point goes after
            ' DecimalPlace characters, and Right takes the fraction digits plus the cursor: digits
            ' 125 with DecimalPlace 2 turn "125_" into "12" & "." & "5_", that is "12.5_".
            If DecFlag = False Then
                DecimalPlace = DigitCounter
            ElseIf DecFlag = True Then
                DisplayBuffer = Microsoft.VisualBasic.Left(DisplayBuffer, DecimalPlace) & _
                                    "." & Microsoft.VisualBasic.Right(DisplayBuffer, _
                                    DigitCounter - DecimalPlace + 1)
            End If
            ' Group commas for the integer part. Example, 1234567 with no point: DecimalPlace 7,
            ' Divider 1, CommaNo 2; i = 1 puts a comma after 4 characters, "1234,567_", and i = 2
            ' after 1, "1,234,567_". Inserting right to left keeps the earlier positions valid;
            ' for 123456, i = 2 gives DividerTimes 0, so no leading comma is added.
            Divider = DecimalPlace Mod 3 'Number of digits
            CommaNo = (DecimalPlace - Divider) / 3 'Number of Commas
            If DecimalPlace > 3 Then
                For i = 1 To CommaNo
                    IntPart = Microsoft.VisualBasic.Len(DisplayBuffer)
                    DividerTimes = DecimalPlace - 3 * i
                    If DividerTimes <> 0 Then
                        DisplayBuffer = Microsoft.VisualBasic.Left(DisplayBuffer, DividerTimes) & _
                                "," & Microsoft.VisualBasic.Right(DisplayBuffer, IntPart - DividerTimes)
                    End If
                Next
            End If
            If MinusSignFlag = True Then
                DisplayBuffer = "-" & DisplayBuffer
            End If
            ' Converts the new entry into BufX and RegX; True means the entry did not fit a
            ' Decimal.
            OverFlowFlag = CalcBufXfromKeyInput()
        ElseIf SCIEntryModeFlag = True Then
            Select Case NumDigits
                Case Is <> 0
                    For k = 1 To NumDigits
                        DigitsBuffer = DigitsBuffer & CStr(NumString(k))
                    Next
                ' E pressed with no digits typed makes the mantissa 1, so E then 5 reads as 1E+5.
                Case 0
                    DigitCounter = 1
                    NumDigits = 1
                    NumString(1) = 1
                    DigitsBuffer = "1"
            End Select
            DisplayBuffer = DigitsBuffer
            ' Same point handling as above, but the cursor sits after the exponent, so the
            ' fraction takes no extra character.
            If DecFlag = False Then
                DecimalPlace = NumDigits
            ElseIf DecFlag = True Then
                DisplayBuffer = Microsoft.VisualBasic.Left(DisplayBuffer, DecimalPlace) & _
                                    "." & Microsoft.VisualBasic.Right(DisplayBuffer, _
                                    DigitCounter - DecimalPlace)
            End If
            Divider = DecimalPlace Mod 3 'Number of digits
            CommaNo = (DecimalPlace - Divider) / 3 'Number of Commas
            If DecimalPlace > 3 Then
                For i = 1 To CommaNo
                    IntPart = Microsoft.VisualBasic.Len(DisplayBuffer)
                    DividerTimes = DecimalPlace - 3 * i
                    If DividerTimes <> 0 Then
                        DisplayBuffer = Microsoft.VisualBasic.Left(DisplayBuffer, DividerTimes) & _
                                "," & Microsoft.VisualBasic.Right(DisplayBuffer, IntPart - DividerTimes)
                    End If
                Next
            End If
            If MinusSignFlag = True Then
                DisplayBuffer = "-" & DisplayBuffer
            End If
            ' Exponent part. Example: mantissa 1.5, minus sign on the exponent and exponent digit
            ' 3 show "1.5E-3_".
            If ExpMinusSignFlag = False Then
                DisplayBuffer = DisplayBuffer & "E+"
            ElseIf ExpMinusSignFlag = True Then
                DisplayBuffer = DisplayBuffer & "E-"
            End If
            Select Case ExpDigits
                Case Is <> 0
                    For k = 1 To ExpDigits
                        ExpBuffer = ExpBuffer & CStr(ExpString(k))
                    Next
                Case 0
                    ExpBuffer = ""
            End Select
            If ExpFullFlag = False Then
                IntCHR = "_"
            ElseIf ExpFullFlag = True Then
                IntCHR = Chr(174)
            End If
            DisplayBuffer = DisplayBuffer & ExpBuffer & IntCHR
            OverFlowFlag = CalcBufXfromKeyInput()
            If OverFlowFlag = True Then
                ExpFullFlag = False
            End If
        End If

        If OverFlowFlag = False Then
            Display.Text = DisplayBuffer
        ElseIf OverFlowFlag = True Then
            Display.Text = "OVERFLOW!"
        End If
    End Function
#End Region

#Region "LIMIT_NOS_OF_DIGITS"
    ''' <summary>
    ''' Maps a key to its digit value. D0 to D9 and NumPad0 to NumPad9 are contiguous key codes, so
    ''' NumPad7 minus NumPad0 gives 7. It sets NumberEntered, or ExpEntered during exponent entry;
    ''' any other key returns 0 and sets neither flag.
    ''' </summary>
    Public Function NumTrap(ByVal ki As KeyEventArgs) As Decimal

        ' Trap 10 keys
        If ki.KeyCode >= Keys.D0 And ki.KeyCode <= Keys.D9 Then ' Upper KEYS
            NumTrap = ki.KeyCode - Keys.D0
            If SCIEntryModeFlag = False Then
                NumberEntered = True
            ElseIf SCIEntryModeFlag = True Then
                ExpEntered = True
            End If
        End If
        If ki.KeyCode >= Keys.NumPad0 And ki.KeyCode <= Keys.NumPad9 Then ' Number PAD
            NumTrap = ki.KeyCode - Keys.NumPad0
            If SCIEntryModeFlag = False Then
                NumberEntered = True
            ElseIf SCIEntryModeFlag = True Then
                ExpEntered = True
            End If
        End If
        Return NumTrap
    End Function
#End Region

#Region "DO_OPERATION_AND_COPY_BUFX_TO_REGX"
    ''' <summary>
    ''' Rebuilds the typed number from the digit arrays into BufX and writes it to RegX, lifting the
    ''' stack first when EnterKeyFlag is True. When the value is out of range it zeroes BufX and
    ''' RegX and returns True, which WriteDisplay stores in OverFlowFlag.
    ''' </summary>
    Public Function CalcBufXfromKeyInput() As Boolean
        Dim KEYVAL As Decimal
        Dim EXPVAL As Decimal
        Dim CheckExp As Decimal
        Dim k As Integer

        ' Any arithmetic exception in the conversion jumps to Overflow.
        On Error GoTo Overflow
        KEYVAL = 0 ' Reset Value
        EXPVAL = 0 ' Reset Value
        If DecFlag = False Then
            DecimalPlace = DigitCounter
        End If
        If SCIEntryModeFlag = False Then
            ' Integer digits accumulate by multiplying by 10, and fraction digits are added at
            ' falling powers of ten. Example 12.5: DecimalPlace 2 gives 12, then 5 / 10 adds 0.5.
            For k = 1 To DecimalPlace
                KEYVAL = KEYVAL * 10 + NumString(k)
            Next k
            For k = DecimalPlace + 1 To DigitCounter
                KEYVAL = KEYVAL + (NumString(k)) / CDec(10 ^ (k - DecimalPlace))
            Next
        ElseIf SCIEntryModeFlag = True Then
            For k = 1 To DecimalPlace
                KEYVAL = KEYVAL * 10 + NumString(k)
            Next k
            For k = DecimalPlace + 1 To NumDigits
                KEYVAL = KEYVAL + (NumString(k)) / CDec(10 ^ (k - DecimalPlace))
            Next
            ' Exponent digits accumulate the same way.
            For k = 1 To ExpDigits
                EXPVAL = EXPVAL * 10 + ExpString(k)
            Next
            ' Integer digits plus exponent above 28 cannot fit a Decimal: 5 integer digits with
            ' E+24 give 29 and overflow. The test runs before the sign is applied, so 5 integer
            ' digits with E-24 are rejected too.
            CheckExp = DecimalPlace + EXPVAL
            If CheckExp > 28 Then
                GoTo Overflow
            End If
            If ExpMinusSignFlag = True Then
                EXPVAL = 0 - EXPVAL
            End If
            ' 10 ^ EXPVAL is computed as a Double and converted before scaling the mantissa:
            ' 1.5E-3 gives 1.5 × 0.001 = 0.0015.
            KEYVAL = KEYVAL * CDec(10 ^ EXPVAL)
        End If
        If MinusSignFlag = False Then
            BufX = KEYVAL
        ElseIf MinusSignFlag = True Then
            BufX = 0 - KEYVAL
        End If
        ' Lift rule. The key handler sets EnterKeyFlag False right after each call, so only the
        ' first keystroke of a number lifts. Example: 5 Enter 3 + leaves X 8; typing 2 lifts,
        ' giving Y 8 and X 2, and a following 0 only rewrites X as 20.
        If EnterKeyFlag = False Then
            RegX = BufX
        ElseIf EnterKeyFlag = True Then
            RegT = RegZ
            RegZ = RegY
            RegY = RegX
            RegX = BufX
        End If
        Return False
Overflow:
        ' Overflow leaves zero in X and BufX.
        BufX = 0
        RegX = 0
        OverFlowFlag = True
        Return True
    End Function
#End Region

#Region "SHOW_RESULTS"
    ''' <summary>
    ''' Formats BufX by the mode in cmbDisplayMode, refreshes the register window if it is open, and
    ''' ends the entry. FIX shows grouped digits with DisplayDecPlaces decimals, SCI one integer
    ''' digit with that many decimals, and ENG a mantissa whose exponent is a multiple of three.
    ''' </summary>
    Public Function ShowResult() As Boolean
        Dim n As Integer
        Dim CheckDec As Decimal
        Dim GroupScale As Double
        Dim BufXNum As Decimal
        Dim DecSpaceNum As Decimal
        Dim DisplayBuffer As String
        Dim ExpBuffer As String
        Dim RRDecimal As String
        Dim RRBufXNum As Decimal
        Dim IntString As String
        Dim IntLen As Integer
        Dim ExpCount As Integer

        ' Integer digits of BufX without sign: 12345.678 gives 5.
        IntString = CStr(System.Math.Abs(Fix(BufX)))
        CheckDec = Len(IntString)
        ' Integer digits left after reserving DisplayDecPlaces of the 18: 15 with 3 decimals.
        DecSpaceNum = DisplayDigits - DisplayDecPlaces ' Number of digits & Decimal Place

        Select Case cmbDisplayMode.Text

            ' FIX mode
            Case "FIX"
                ' FIX mode; the string of zeros sets the number of decimals, and zero is always
                ' shown in fixed form.
                DisplayBuffer = New String("0", DisplayDecPlaces)
                If BufX = 0 Then
                    Display.Text = Format(BufX, "#,##0." & DisplayBuffer)
                Else
                    ' Too many integer digits for the width: with 3 decimals a 16-digit integer
                    ' part such as 1234567890123456 shows as 1.235E+15.
                    If CheckDec > DecSpaceNum Then
                        Display.Text = Format(BufX, "0." & DisplayBuffer & "E+0")
                    Else
                        ' A value that would round to all zeros at the chosen decimals gets an
                        ' exponent: with 3 decimals, 0.0004 gives 0.4, below 0.5, and shows
                        ' 4.000E-4.
                        If (System.Math.Abs(BufX) * (10 ^ (DisplayDecPlaces))) < 0.5 Then
                            Display.Text = Format(BufX, "0." & DisplayBuffer & "E+0")
                        Else
                            Display.Text = Format(BufX, "#,##0." & DisplayBuffer)
                        End If
                    End If
                End If

            ' SCI mode
            Case "SCI"
                ' SCI mode: one integer digit and DisplayDecPlaces decimals, so 12346 with 3
                ' decimals shows 1.235E+4.
                ExpBuffer = New String("0", DisplayDecPlaces)
                Display.Text = Format(BufX, "0." & ExpBuffer & "E+0")

            ' ENG mode
            Case "ENG"
                ' ENG mode: n is the count of significant digits, one more than the decimals,
                ' capped at 7.
                n = DisplayDecPlaces + 1
                If n >= 7 Then
                    n = 7
                    DisplayDecPlaces = n - 1
                    ' When this changes the spinner's value, its ValueChanged handler runs,
                    ' setting RegX to BufX and calling ShowResult again with the lowered count
                    ' before this call continues.
                    DecSpace.Value = DisplayDecPlaces
                End If
                If BufX = 0 Then
                    RRDecimal = New String("0", DisplayDecPlaces)
                    Display.Text = Format(BufX, "0." & RRDecimal & "E+0")
                Else
                    RRBufXNum = System.Math.Abs(BufX)
                    ' ExpCount ends as the smallest count with |BufX| below 1000 ^ ExpCount, so
                    ' dividing by 1000 ^ (ExpCount - 1) leaves a mantissa from 1 up to below 1000.
                    ' Example 12346: the loop stops at ExpCount 2, giving mantissa 12.346 with
                    ' exponent 3.
                    If RRBufXNum >= 1 Then
                        ExpCount = 0
                        GroupScale = 10 ^ (ExpCount * 3)
                        Do While System.Math.Abs(BufX) >= GroupScale
                            ExpCount = ExpCount + 1
                            GroupScale = 10 ^ (ExpCount * 3)
                        Loop
                        GroupScale = 10 ^ ((ExpCount - 1) * 3)
                        BufXNum = BufX / GroupScale
                        IntString = CStr(System.Math.Abs(Fix(BufXNum)))
                        IntLen = Microsoft.VisualBasic.Len(IntString)
                        ' More integer digits than n: the excess integer digits are rounded away,
                        ' and CInt rounds to the nearest integer, ties to even. Example with
                        ' DisplayDecPlaces 0, so n is 1: 960 gives 9.6, rounds to 10 and scales
                        ' back to 1000.
                        If IntLen > n Then
                            BufXNum = BufXNum / 10 ^ (IntLen - n)
                            BufXNum = CInt(BufXNum)
                            BufXNum = BufXNum * 10 ^ (IntLen - n)
                            ' Rounding reached 1000, so the text is built from "1." and
                            ' DisplayDecPlaces zeros; the 960 example shows 1.E+3.
                            If System.Math.Abs(BufXNum) = 1000 Then
                                RRDecimal = New String("0", DisplayDecPlaces)
                                Select Case BufX < 0
                                    Case False
                                        Display.Text = "1." & RRDecimal & "E+3"
                                    Case True
                                        Display.Text = "-1." & RRDecimal & "E+3"
                                End Select
                            Else
                                Display.Text = Format(BufXNum, "#,##0") & ".E+" & Format((ExpCount - 1) * 3, "")
                            End If
                        Else
                            ' Enough room: scale so n digits sit left of the point, round, and
                            ' scale back. Example 12.346 with n 4: 1234.6 rounds to 1235 and
                            ' returns as 12.35, shown as 12.35E+3.
                            BufXNum = BufXNum * 10 ^ (n - IntLen)
                            BufXNum = CInt(BufXNum)
                            BufXNum = BufXNum / 10 ^ (n - IntLen)
                            ' Rounding can carry up to 1000: 999.96 with n 4 gives 9999.6, then
                            ' 10000, then 1000, shown as 1.000E+3 with ExpCount * 3 as the
                            ' exponent.
                            If System.Math.Abs(BufXNum) = 1000 Then
                                RRDecimal = New String("0", DisplayDecPlaces)
                                Select Case BufX < 0
                                    Case False
                                        Display.Text = "1." & RRDecimal _
                                        & "E+" & Format(ExpCount * 3, "")
                                    Case True
                                        Display.Text = "-1." & RRDecimal _
                                        & "E+" & Format(ExpCount * 3, "")
                                End Select
                            Else
                                ' n equals the integer length, so no decimals are kept and the
                                ' point is written before E: 123.4 with n 3 shows 123.E+0.
                                If n = IntLen Then
                                    RRDecimal = New String("0", n - IntLen)
                                    Display.Text = _
                                    Format(BufXNum, "#,##0") & ".E+" & Format((ExpCount - 1) * 3, "")
                                Else
                                    ' Otherwise n - IntLen decimals are shown, as in the 12.35E+3
                                    ' example.
                                    RRDecimal = New String("0", n - IntLen)
                                    Display.Text = _
                                    Format(BufXNum, "#,##0." & RRDecimal) _
                                                & "E+" & Format((ExpCount - 1) * 3, "")
                                End If
                            End If
                        End If

                    ' To Deal the cases when BufX < 1
                    ElseIf RRBufXNum < 1 Then
                        ' Below 1: ExpCount ends as the smallest count with |BufX| above 1000 ^
                        ' -ExpCount, and multiplying by 1000 ^ ExpCount gives the mantissa.
                        ' Example 0.5 with n 4: ExpCount 1 and mantissa 500, which rounds
                        ' unchanged and shows 500.0E-3.
                        ExpCount = 0
                        GroupScale = 10 ^ -(ExpCount * 3)
                        Do While (System.Math.Abs(BufX) <= GroupScale)
                            ExpCount = ExpCount + 1
                            GroupScale = 10 ^ -(ExpCount * 3)
                        Loop
                        GroupScale = 10 ^ (ExpCount * 3)
                        BufXNum = BufX * GroupScale
                        IntString = CStr(System.Math.Abs(Fix(BufXNum)))
                        IntLen = Microsoft.VisualBasic.Len(IntString)
                        ' Same integer rounding as in the branch above, used when the mantissa has
                        ' more integer digits than n.
                        If IntLen > n Then
                            BufXNum = BufXNum / 10 ^ (IntLen - n)
                            BufXNum = CInt(BufXNum)
                            BufXNum = BufXNum * 10 ^ (IntLen - n)
                            If System.Math.Abs(BufXNum) = 1000 Then
                                Dim RRBufX As Decimal = System.Math.Abs(BufX)
                                If RRBufX < 0.001D Then
                                    Display.Text = Format(BufXNum, "#") & ".E" & "-" & Format((ExpCount - 1) * 3, "")
                                Else
                                    RRDecimal = New String("0", DisplayDecPlaces)
                                    Select Case BufX < 0
                                        Case False
                                            Display.Text = "1." & RRDecimal & "E+0"
                                        Case True
                                            Display.Text = "-1." & RRDecimal & "E+0"
                                    End Select
                                End If
                            Else
                                Dim RRBufX As Decimal = System.Math.Abs(BufX)
                                If RRBufX < 0.001D Then
                                    Display.Text = Format(BufXNum, "0") & ".E-" & Format(ExpCount * 3, "")
                                Else
                                    Display.Text = Format(BufXNum, "0") & ".E-3"
                                End If
                            End If
                        Else
                            BufXNum = BufXNum * 10 ^ (n - IntLen)
                            BufXNum = CInt(BufXNum)
                            BufXNum = BufXNum / 10 ^ (n - IntLen)
                            ' When rounding reaches 1000 the text is built from "1." and
                            ' DisplayDecPlaces zeros, and the exponent part depends on whether
                            ' |BufX| is below 0.001.
                            If System.Math.Abs(BufXNum) = 1000 Then
                                Dim RRBufX As Decimal = System.Math.Abs(BufX)
                                If RRBufX < 0.001D Then
                                    RRDecimal = New String("0", DisplayDecPlaces)
                                    Select Case BufX < 0
                                        Case False
                                            Display.Text = "1." & RRDecimal & "E-" & Format((ExpCount - 1) * 3, "")
                                        Case True
                                            Display.Text = "-1." & RRDecimal & "E-" & Format((ExpCount - 1) * 3, "")
                                    End Select
                                Else
                                    RRDecimal = New String("0", DisplayDecPlaces)
                                    Select Case BufX < 0
                                        Case False
                                            Display.Text = "1." & RRDecimal & "E+" & Format((ExpCount - 1) * 3, "")
                                        Case True
                                            Display.Text = "-1." & RRDecimal & "E+" & Format((ExpCount - 1) * 3, "")
                                    End Select
                                End If
                            Else
                                If IntLen >= n Then
                                    RRDecimal = New String("0", n - IntLen)
                                    Display.Text = Format(BufXNum, "0.") & ".E-" & Format(ExpCount * 3, "")
                                Else
                                    ' With n 3, a mantissa of exactly 10 keeps one decimal.
                                    If (System.Math.Abs(BufXNum) = 10 And n = 3) Then
                                        RRDecimal = New String("0", 1)
                                        Display.Text = Format(BufXNum, "0." & RRDecimal) & "E-" & Format(ExpCount * 3, "")
                                    Else
                                        If (System.Math.Abs(BufXNum) = 100 And n = 3) Then
                                            Display.Text = Format(BufXNum, "0") & ".E-" & Format(ExpCount * 3, "")
                                        Else
                                            RRDecimal = New String("0", n - IntLen)
                                            ' For a mantissa of exactly 10 or 100 one zero is
                                            ' taken off the decimals; if none remain, a point is
                                            ' written before E.
                                            If (System.Math.Abs(BufXNum) = 100 Or System.Math.Abs(BufXNum) = 10) Then
                                                RRDecimal = Microsoft.VisualBasic.Left(RRDecimal, n - IntLen - 1)
                                            End If
                                            If RRDecimal = "" Then
                                                Display.Text = Format(BufXNum, "0." & RRDecimal) & ".E-" & Format(ExpCount * 3, "")
                                            Else
                                                Display.Text = Format(BufXNum, "0." & RRDecimal) & "E-" & Format(ExpCount * 3, "")
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        ' Keeps the register window in step with every result while it is open.
        If Dialog2.Visible = True Then
            Dialog2.lblRegTval.Text = Format(RegT, "#,##0.00000000000000")
            Dialog2.lblRegZval.Text = Format(RegZ, "#,##0.00000000000000")
            Dialog2.lblRegYval.Text = Format(RegY, "#,##0.00000000000000")
            Dialog2.lblRegXval.Text = Format(RegX, "#,##0.00000000000000")
            Dialog2.lblLastXval.Text = Format(LastX, "#,##0.00000000000000")
        End If
        InitialiseDisplay()
    End Function
#End Region
#Region "BASIC_REGISTERS_KEYS"

    ''' <summary>
    ''' Opens or closes the register window. Opening places it 130 pixels below the form's top edge
    ''' at the form's width and fills its labels with 14 decimals; ShowResult keeps them current
    ''' afterwards.
    ''' </summary>
    Public Function ViewRegisters() As Boolean
        If RegViewFlag = False Then
            RegViewFlag = True
            btnShowReg.ForeColor = Color.Red
            Dim VL As System.Drawing.Point
            VL = New System.Drawing.Point(Me.Location.X, Me.Location.Y + 130)
            Dialog2.Location = VL
            Dialog2.Width = Me.Width
            Dialog2.lblRegTval.Text = Format(RegT, "#,##0.00000000000000")
            Dialog2.lblRegZval.Text = Format(RegZ, "#,##0.00000000000000")
            Dialog2.lblRegYval.Text = Format(RegY, "#,##0.00000000000000")
            Dialog2.lblRegXval.Text = Format(RegX, "#,##0.00000000000000")
            Dialog2.lblLastXval.Text = Format(LastX, "#,##0.00000000000000")
            InputBuffer.Focus()
            Dialog2.Show()
        ElseIf RegViewFlag = True Then
            RegViewFlag = False
            btnShowReg.ForeColor = Color.DodgerBlue
            Dialog2.Close()
            InputBuffer.Focus()
        End If

    End Function

    ''' <summary>
    ''' Shows the keypad by returning to the designer height and hides it by shrinking to
    ''' FormHeightNoKeyPad; the button is red while the keypad shows.
    ''' </summary>
    Public Function KeyPadOnOff() As Boolean
        If KeyPadFlag = False Then
            Me.Height = FormHeightDefault
            KeyPadFlag = True
            btnKeyPad.ForeColor = Color.Red
        ElseIf KeyPadFlag = True Then
            Me.Height = FormHeightNoKeyPad
            KeyPadFlag = False
            btnKeyPad.ForeColor = Color.DodgerBlue
        End If

        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Copies X into Y without changing X, and clears EnterKeyFlag, so the next number overwrites
    ''' the copy in X instead of lifting again.
    ''' </summary>
    Public Function ExecEnter() As Boolean
        ' Nothing happens while OverFlowFlag is set. The old T is lost in the lift.
        If OverFlowFlag = False Then
            RegT = RegZ
            RegZ = RegY
            RegY = RegX
            EnterKeyFlag = False
            ShowResult()
        End If
    End Function

    ''' <summary>
    ''' Zero goes into X and BufX, and EnterKeyFlag turns False so the next number replaces the zero
    ''' without lifting. This also resets OverFlowFlag, which makes Clear a way out of an overflow.
    ''' </summary>
    Public Function ExecClear() As Boolean
        EnterKeyFlag = False
        OverFlowFlag = False
        BufX = 0
        RegX = BufX
        ShowResult()
    End Function

    ''' <summary>
    ''' Negates X; ShowResult then resets MinusSignFlag, which the key handler had toggled.
    ''' </summary>
    Public Function ExecRegXSignChange() As Boolean
        If OverFlowFlag = False Then
            BufX = 0 - BufX
            RegX = BufX
            ShowResult()
        End If
    End Function

    ''' <summary>
    ''' Rounds BufX to the shown decimals with halves away from zero: 2.345 to 2 places gives 2.35.
    ''' It is used when cmbRoundMode reads RND, so results are stored rounded, not only shown
    ''' rounded.
    ''' </summary>
    Public Function ExecRound() As Decimal
        Dim n As Integer
        n = DisplayDecPlaces
        ExecRound = Math.Round(BufX, n, MidpointRounding.AwayFromZero)
        Return ExecRound
    End Function

    ''' <summary>
    ''' Y + X. LastX gets the old X, the stack drops and T stays: X 3, Y 5, Z 7, T 9 give X 8, Y 7,
    ''' Z 9, T 9. EnterKeyFlag becomes True so the next digit lifts the result into Y.
    ''' </summary>
    Public Function ExecAdd() As Boolean
        On Error GoTo Overflow
        If OverFlowFlag = False Then
            If EnterKeyFlag = False Then
                EnterKeyFlag = True
            End If
            LastX = RegX
            BufX = RegY + RegX
            If cmbRoundMode.Text = "RND" Then
                BufX = ExecRound()
            End If
            RegX = BufX
            RegY = RegZ
            RegZ = RegT
            ShowResult()
        End If
        Exit Function
' A Decimal overflow in the sum lands here before any level moves except LastX; X and BufX become
' zero and OVERFLOW! is shown.
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Y − X with the same drop: Y 10 and X 4 give 6.
    ''' </summary>
    Public Function ExecSubtract() As Boolean
        On Error GoTo Overflow
        If OverFlowFlag = False Then
            If EnterKeyFlag = False Then
                EnterKeyFlag = True
            End If
            LastX = RegX
            BufX = RegY - RegX
            If cmbRoundMode.Text = "RND" Then
                BufX = ExecRound()
            End If
            RegX = BufX
            RegY = RegZ
            RegZ = RegT
            ShowResult()
        End If
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Y × X with the same drop and the same overflow handling.
    ''' </summary>
    Public Function ExecMultiply() As Boolean
        On Error GoTo Overflow
        If OverFlowFlag = False Then
            If EnterKeyFlag = False Then
                EnterKeyFlag = True
            End If
            LastX = RegX
            BufX = RegY * RegX
            If cmbRoundMode.Text = "RND" Then
                BufX = ExecRound()
            End If
            RegX = BufX
            RegY = RegZ
            RegZ = RegT
            ShowResult()
        End If
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Y ÷ X. The zero test reads BufX, the value last typed or shown; on zero the message appears,
    ''' EnterKeyFlag turns True and no register changes.
    ''' </summary>
    Public Function ExecDivide() As Boolean
        On Error GoTo Overflow
        If OverFlowFlag = False Then
            If BufX <> 0 Then
                If EnterKeyFlag = False Then
                    EnterKeyFlag = True
                End If
                LastX = RegX
                BufX = RegY / RegX
                If cmbRoundMode.Text = "RND" Then
                    BufX = ExecRound()
                End If
                RegX = BufX
                RegY = RegZ
                RegZ = RegT
                ShowResult()
            Else
                Display.Text = "Division by ZERO!"
                EnterKeyFlag = True
            End If

        End If
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True

        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Y × X / 100 with the same drop, so Y is consumed: Y 200 and X 15 give X 30.
    ''' </summary>
    Public Function ExecPercent() As Boolean
        On Error GoTo Overflow
        If OverFlowFlag = False Then
            If EnterKeyFlag = False Then
                EnterKeyFlag = True
            End If
            LastX = RegX
            BufX = RegY * RegX / 100
            If cmbRoundMode.Text = "RND" Then
                BufX = ExecRound()
            End If
            RegX = BufX
            RegY = RegZ
            RegZ = RegT
            ShowResult()
        End If
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Swaps X and Y through LastX, which therefore ends holding the old X.
    ''' </summary>
    Public Function ExchangeXandY() As Boolean
        If OverFlowFlag = False Then
            LastX = RegX
            RegX = RegY
            RegY = LastX
            BufX = RegX
            ShowResult()
        End If
    End Function

    ''' <summary>
    ''' Lifts the stack and puts LastX in X; LastX itself is kept.
    ''' </summary>
    Public Function RecallLastX() As Boolean
        If OverFlowFlag = False Then
            RegT = RegZ
            RegZ = RegY
            RegY = RegX
            RegX = LastX
            BufX = RegX
            ShowResult()
        End If
    End Function

    ''' <summary>
    ''' Rotates down: X 1, Y 2, Z 3, T 4 become X 2, Y 3, Z 4, T 1. LastX is the temporary, so it
    ''' ends holding the old X.
    ''' </summary>
    Public Function RollDown() As Boolean
        If OverFlowFlag = False Then
            LastX = RegX
            RegX = RegY
            RegY = RegZ
            RegZ = RegT
            RegT = LastX
            BufX = RegX
            ShowResult()
        End If
    End Function
    ''' <summary>
    ''' Rotates up: X 1, Y 2, Z 3, T 4 become X 4, Y 1, Z 2, T 3, again with LastX as the temporary.
    ''' </summary>
    Public Function RollUp() As Boolean
        If OverFlowFlag = False Then
            LastX = RegX
            RegX = RegT
            RegT = RegZ
            RegZ = RegY
            RegY = LastX
            BufX = RegX
            ShowResult()
        End If
    End Function

    ''' <summary>
    ''' First step of STO: shows the prompt and settles the typed value in X before the key handler
    ''' waits for the register digit. With EnterKeyFlag True the stack lifts first, so Y also
    ''' receives the value; either way EnterKeyFlag ends False.
    ''' </summary>
    Public Function Store() As Boolean
        Display.Text = "STO _"
        If EnterKeyFlag = False Then
            LastX = RegX
            RegX = BufX
            EnterKeyFlag = False
        ElseIf EnterKeyFlag = True Then
            LastX = RegX
            RegT = RegZ
            RegZ = RegY
            RegY = RegX
            RegX = BufX
            EnterKeyFlag = False
        End If
    End Function

    ''' <summary>
    ''' Does the same copy as Store, without its lift, and leaves EnterKeyFlag True. The key
    ''' handler takes the register digit and lifts the stack once.
    ''' </summary>
    Public Function Recall() As Boolean
        Display.Text = "RCL _"
        LastX = RegX
        RegX = BufX
        EnterKeyFlag = True
    End Function

    ''' <summary>
    ''' Computes Register(RegN) op Num, where Num is X and Op is 1 add, 2 subtract, 3 multiply, 4
    ''' divide; the stack is unchanged. Example: R3 at 10 and X at 4 with STO− 3 give R3 6. The old
    ''' register value is saved first so an overflow can restore it.
    ''' </summary>
    Public Function StoreOp(ByVal RegN As Decimal, ByVal Num As Decimal, ByVal Op As Integer) As Boolean
        On Error GoTo Overflow
        Dim TempRegN As Decimal = Register(RegN)
        Select Case Op
            Case 1
                If OverFlowFlag = False Then
                    Register(RegN) = Register(RegN) + Num
                    ShowResult()
                End If
            Case 2
                If OverFlowFlag = False Then
                    Register(RegN) = Register(RegN) - Num
                    ShowResult()
                End If
            Case 3
                If OverFlowFlag = False Then
                    Register(RegN) = Register(RegN) * Num
                    ShowResult()
                End If
            Case 4
                If OverFlowFlag = False Then
                    ' Dividing by a zero X shows a message and leaves the register as it is.
                    If Num <> 0 Then
                        Register(RegN) = Register(RegN) / Num
                        ShowResult()
                    Else
                        Display.Text = "Division by ZERO!"
                        EnterKeyFlag = True
                    End If
                End If
        End Select
        Exit Function
Overflow:
        Register(RegN) = TempRegN
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Combines X with Register(RegN) in place; unlike plain recall, the stack does not lift. LastX
    ''' takes the old X, and on overflow X is restored. A zero register as divisor shows a message
    ''' and leaves X unchanged.
    ''' </summary>
    Public Function RecallOp(ByVal RegN As Decimal, ByVal Num As Decimal, ByVal Op As Integer) As Boolean
        On Error GoTo Overflow
        Select Case Op
            Case 1
                If OverFlowFlag = False Then
                    RegX = Num + Register(RegN)
                End If
            Case 2
                If OverFlowFlag = False Then
                    ' The order is X minus the register: X 10 with R2 at 4 under RCL− 2 gives 6.
                    RegX = Num - Register(RegN)
                End If
            Case 3
                If OverFlowFlag = False Then
                    RegX = Num * Register(RegN)
                End If
            Case 4
                If OverFlowFlag = False Then
                    If Register(RegN) <> 0 Then
                        RegX = Num / Register(RegN)
                    Else
                        Display.Text = "Division by ZERO!"
                        EnterKeyFlag = True
                        Exit Function
                    End If
                End If
        End Select
        LastX = Num
        BufX = RegX
        ShowResult()
        Exit Function
Overflow:
        RegX = Num
        Display.Text = "OVERFLOW!"
        OverFlowFlag = True
        EnterKeyFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function
#End Region
    ''' <summary>
    ''' Copies X to the clipboard as CStr text, which uses the current culture's decimal separator.
    ''' An entry still being typed is first pushed with ExecEnter and EnterKeyFlag is set True, so
    ''' the next digit lifts instead of overwriting.
    ''' </summary>
    Public Function ExecCopy() As Boolean
        If EnterKeyFlag = False Then
            ExecEnter()
            EnterKeyFlag = True
        End If
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(CStr(RegX))
        CopyFlag = False
        InputBuffer.Focus()
    End Function

#Region "EXTENDED_REGISTERS_KEYS"
    ''' <summary>
    ''' Pushes π onto the stack, rounded when RND is selected; Math.PI is a Double converted to
    ''' Decimal.
    ''' </summary>
    Public Function PI() As Boolean
        BufX = Math.PI
        If cmbRoundMode.Text = "RND" Then
            BufX = ExecRound()
        End If
        LastX = RegX
        RegT = RegZ
        RegZ = RegY
        RegY = RegX
        RegX = BufX
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        ShowResult()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        InitialiseDisplay()
    End Function

    ''' <summary>
    ''' Square root of X in place, with no lift. Math.Sqrt works in Double, so the result has Double
    ''' precision; a negative X gives NaN, whose conversion to Decimal throws and lands on Overflow.
    ''' </summary>
    Public Function SQRT() As Boolean
        On Error GoTo Overflow
        LastX = RegX
        BufX = System.Math.Sqrt(RegX)
        If cmbRoundMode.Text = "RND" Then
            BufX = ExecRound()
        End If
        RegX = BufX
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        ShowResult()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        InitialiseDisplay()
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        OverFlowFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()

    End Function

    ''' <summary>
    ''' Squares X in place; a result past the Decimal range reaches Overflow.
    ''' </summary>
    Public Function SQR() As Boolean
        On Error GoTo Overflow
        LastX = RegX
        BufX = RegX * RegX
        If cmbRoundMode.Text = "RND" Then
            BufX = ExecRound()
        End If
        RegX = BufX
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        ShowResult()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        InitialiseDisplay()
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        OverFlowFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()

    End Function

    ''' <summary>
    ''' 1 / X in place; an X of zero makes the Decimal division throw, and OVERFLOW! is shown.
    ''' </summary>
    Public Function INV() As Boolean
        On Error GoTo Overflow
        LastX = RegX
        BufX = 1 / RegX
        If cmbRoundMode.Text = "RND" Then
            BufX = ExecRound()
        End If
        RegX = BufX
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        ShowResult()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        InitialiseDisplay()
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        OverFlowFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()

    End Function

    ''' <summary>
    ''' Y raised to X. The ^ operator works in Double and the result is converted back to Decimal; Y
    ''' 2 and X 10 give 1024, and the stack drops as for the arithmetic keys.
    ''' </summary>
    Public Function PWR() As Boolean

        On Error GoTo Overflow
        LastX = RegX
        BufX = RegY ^ RegX
        If cmbRoundMode.Text = "RND" Then
            BufX = ExecRound()
        End If
        RegX = BufX
        RegY = RegZ
        RegZ = RegT
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        ShowResult()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        InitialiseDisplay()
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        OverFlowFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()

    End Function

    ''' <summary>
    ''' Clears exponent entry and runs ExecPercent, which handles its own overflow.
    ''' </summary>
    Public Function PERCENT() As Boolean
        On Error GoTo Overflow
        SCIEntryModeFlag = False
        ExecPercent()
        InputBuffer.Text = ""
        InputBuffer.Focus()
        Exit Function
Overflow:
        BufX = 0
        RegX = 0
        Display.Text = "OVERFLOW!"
        SCIEntryModeFlag = False
        EnterKeyFlag = True
        OverFlowFlag = True
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    Public Function EXCHANGE() As Boolean
        SCIEntryModeFlag = False
        ExchangeXandY()
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Sends S through the keyboard queue so it reaches the key handler like a typed S and starts
    ''' the pending STO there; focus goes to InputBuffer first so it receives the key.
    ''' </summary>
    Public Function STO() As Boolean
        InputBuffer.Focus()
        SendKeys.Send("S")
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    ''' <summary>
    ''' Same as STO, with R for a pending RCL.
    ''' </summary>
    Public Function RCL() As Boolean
        InputBuffer.Focus()
        SendKeys.Send("R")
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function

    Public Function LAST_X() As Boolean
        SCIEntryModeFlag = False
        RecallLastX()
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Function
#End Region
#Region "COMBOBOX_EVENTS"
    ' Event when change in Display Mode Combobox
    Private Sub cmbDisplayMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDisplayMode.TextChanged
        ' Load's first assignment and the display mode's initial event are ignored. Later changes
        ' take BufX into X, redraw in the new mode, and set EnterKeyFlag so the next digit lifts.
        If FormLoadFlag = True Then
            FormLoadFlag = False
            DisplayModeInitialiseFlag = False
            InputBuffer.Focus()
        ElseIf DisplayModeInitialiseFlag = True Then
            DisplayModeInitialiseFlag = False
            InputBuffer.Focus()
        Else
            InputBuffer.Focus()
            RegX = BufX
            ShowResult()
            EnterKeyFlag = True
        End If
    End Sub
    ' Event when change in Round Mode Combobox
    Private Sub cmbRoundMode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRoundMode.TextChanged
        ' Same scheme for the rounding mode. A change only redraws; the new mode applies to
        ' results computed later.
        If FormLoadFlag = True Then
            FormLoadFlag = False
            InputBuffer.Focus()
        ElseIf RoundModeInitialiseFlag = True Then
            RoundModeInitialiseFlag = False
            InputBuffer.Focus()
        Else
            InputBuffer.Focus()
            RegX = BufX
            ShowResult()
            EnterKeyFlag = True
        End If
    End Sub

#End Region

#Region "NUMERIC_SPIN_CONTROL_VALUE_CHANGE"
    ' Spin Control Click when click
    Private Sub DecSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecSpace.Click
        InputBuffer.Focus()
    End Sub

    ' Spin Control Click when value changed
    Private Sub DecSpace_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecSpace.ValueChanged
        ' The first change, from Form1_Load, is ignored. Later ones take the new decimals, redraw
        ' X and end the entry.
        If DisplayDecInitialiseFlag = True Then
            DisplayDecInitialiseFlag = False
            InputBuffer.Focus()
        Else
            InputBuffer.Focus()
            DisplayDecPlaces = DecSpace.Value
            RegX = BufX
            ShowResult()
            EnterKeyFlag = True
        End If
    End Sub
#End Region

#Region "BUTTON_CONTROL_CLICK_EVENTS"
    Private Sub btnKeyPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyPad.Click
        KeyPadOnOff()
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Three zero key presses, so 000 adds three digits through the normal entry path.
    ''' </summary>
    Private Sub btnKey000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey000.Click
        InputBuffer.Focus()
        SendKeys.Send("000")
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Digit and point buttons send their character to InputBuffer so it passes through the same
    ''' key handler as typing; focus must be on InputBuffer first.
    ''' </summary>
    Private Sub btnKey0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey0.Click
        InputBuffer.Focus()
        SendKeys.Send("0")
        InputBuffer.Focus()
    End Sub

    Private Sub btnKey1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey1.Click
        InputBuffer.Focus()
        SendKeys.Send("1")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey2.Click
        InputBuffer.Focus()
        SendKeys.Send("2")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey3.Click
        InputBuffer.Focus()
        SendKeys.Send("3")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey4.Click
        InputBuffer.Focus()
        SendKeys.Send("4")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey5.Click
        InputBuffer.Focus()
        SendKeys.Send("5")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey6.Click
        InputBuffer.Focus()
        SendKeys.Send("6")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey7.Click
        InputBuffer.Focus()
        SendKeys.Send("7")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey8.Click
        InputBuffer.Focus()
        SendKeys.Send("8")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKey9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKey9.Click
        InputBuffer.Focus()
        SendKeys.Send("9")
        InputBuffer.Focus()
    End Sub
    Private Sub btnKeyDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyDec.Click
        InputBuffer.Focus()
        SendKeys.Send(".")
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Calls the key handler directly with the Add code that its Select Case matches, so a pending
    ''' STO or RCL also takes it as an operator.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        InputBuffer.Focus()
        Form_KeyDown(InputBuffer, New KeyEventArgs(Keys.Add))
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub
    Private Sub btnSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubtract.Click
        InputBuffer.Focus()
        Form_KeyDown(InputBuffer, New KeyEventArgs(Keys.Subtract))
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub
    Private Sub btnMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiply.Click
        InputBuffer.Focus()
        Form_KeyDown(InputBuffer, New KeyEventArgs(Keys.Multiply))
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub
    Private Sub btnDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide.Click
        InputBuffer.Focus()
        Form_KeyDown(InputBuffer, New KeyEventArgs(Keys.Divide))
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub

    ''' <summary>
    ''' Calls ExecEnter directly, so the press does not pass through the pending STO or RCL branch
    ''' of the key handler.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        SCIEntryModeFlag = False
        ExecEnter()
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Sends Backspace so entry editing and STO or RCL cancelling behave as they do from the
    ''' keyboard.
    ''' </summary>
    Private Sub btnBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackSpace.Click
        InputBuffer.Focus()
        SendKeys.Send("{BACKSPACE}")
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Sends minus, which the key handler reads as OemMinus for a sign change.
    ''' </summary>
    Private Sub btnSignChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSignChange.Click
        InputBuffer.Focus()
        SendKeys.Send("-")
        InputBuffer.Focus()
    End Sub
    ''' <summary>
    ''' Sends e, read as the E key that starts exponent entry.
    ''' </summary>
    Private Sub btnExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExp.Click
        InputBuffer.Focus()
        SendKeys.Send("e")
        InputBuffer.Focus()
    End Sub

    Private Sub btnRollDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRollDown.Click
        SCIEntryModeFlag = False
        RollDown()
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub

    Private Sub btnRollUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRollUp.Click
        SCIEntryModeFlag = False
        RollUp()
        InputBuffer.Text = ""
        InputBuffer.Focus()
    End Sub

    Private Sub btnLastX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastX.Click
        LAST_X()
    End Sub

    Private Sub btnF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF1.Click
        PI()
    End Sub

    Private Sub btnF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF2.Click
        SQRT()
    End Sub

    Private Sub btnF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF3.Click
        SQR()
    End Sub

    Private Sub btnF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4.Click
        INV()
    End Sub

    Private Sub btnF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF5.Click
        PWR()
    End Sub
    Private Sub btnF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF6.Click
        PERCENT()
    End Sub

    Private Sub btnF7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF7.Click
        EXCHANGE()
    End Sub

    Private Sub btnSTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTO.Click
        STO()
    End Sub

    Private Sub btnRCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRCL.Click
        RCL()
    End Sub

    Private Sub btnShowReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowReg.Click
        ViewRegisters()
    End Sub
    Private Sub btnCOPY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCOPY.Click
        ExecCopy()
    End Sub

    Private Sub btnMinimise_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimise.Click
        InputBuffer.Focus()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Closing raises Form1_FormClosing, which saves the settings and registers.
    ''' </summary>
    Private Sub btnOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOFF.Click
        Me.Close()
    End Sub
#End Region

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click
        ' Shows the about box modally.
        Dialog1.ShowDialog()
    End Sub
End Class
