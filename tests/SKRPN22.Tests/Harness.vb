<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on its own STA thread, with the program's Form1 default instance shown in a new,
''' empty current directory, and sends keys and clicks the way the program receives them.
''' </summary>
Module Harness
    Public Sub Run(ByVal body As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(
            Sub()
                Try
                    Dim dir As String = EmptyDirectory()
                    IO.Directory.SetCurrentDirectory(dir)
                    Dim f As Form1 = Shown()
                    Try
                        body(f)
                    Finally
                        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                            open.Close()
                        Next
                        Application.DoEvents()
                        IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
                        IO.Directory.Delete(dir, True)
                    End Try
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Closes the calculator, which saves its state, and starts it again in the same directory.</summary>
    Public Function Restart(ByVal f As Form1) As Form1
        f.Close()
        Application.DoEvents()
        Return Shown()
    End Function

    ''' <summary>Shows the program's Form1 default instance, which loads the settings file.</summary>
    Private Function Shown() As Form1
        Dim f As Form1 = My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A new, empty directory under the system's temporary folder.</summary>
    Public Function EmptyDirectory() As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Raises KeyDown on the input box for each key, as the keyboard does.</summary>
    Public Sub Press(ByVal f As Form1, ByVal ParamArray keys() As Keys)
        For Each k As Keys In keys
            Raise(f.InputBuffer, "OnKeyDown", New KeyEventArgs(k))
        Next
    End Sub

    ''' <summary>T, Z, Y, X and LastX as the stack viewer shows them; the viewer is closed again.</summary>
    Public Function Viewed(ByVal f As Form1) As String
        Press(f, Keys.V)
        Dim d As Dialog2 = Application.OpenForms.OfType(Of Dialog2)().Single()
        Dim shown As String = String.Join(" ", d.lblRegTval.Text, d.lblRegZval.Text, d.lblRegYval.Text,
                                          d.lblRegXval.Text, d.lblLastXval.Text)
        Press(f, Keys.V)
        Return shown
    End Function

    ''' <summary>Types digits, "." and "e" through the key handler.</summary>
    Public Sub Type(ByVal f As Form1, ByVal text As String)
        For Each c As Char In text
            Press(f, If(c = "."c, Keys.OemPeriod, If(c = "e"c, Keys.E, Keys.D0 + AscW(c) - AscW("0"c))))
        Next
    End Sub

    ''' <summary>Clicks each button in turn, letting the keystrokes it sends arrive before the next.</summary>
    Public Sub Click(ByVal ParamArray buttons() As Button)
        For Each key As Button In buttons
            key.PerformClick()
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Gives the calculator the X input focus, which SendKeys needs where no window manager runs.</summary>
    Public Sub Focus(ByVal f As Form1)
        Diagnostics.Process.Start("xdotool", "windowfocus --sync " & f.Handle.ToInt64()).WaitForExit()
        Application.DoEvents()
    End Sub

    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or
            Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub
End Module
