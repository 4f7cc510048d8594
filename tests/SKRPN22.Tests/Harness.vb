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
                    Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
                    IO.Directory.CreateDirectory(dir)
                    IO.Directory.SetCurrentDirectory(dir)
                    Dim f As Form1 = My.MyProject.Forms.Form1
                    f.Show()
                    Application.DoEvents()
                    Try
                        body(f)
                    Finally
                        If Not f.IsDisposed Then f.Close()
                        Application.DoEvents()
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

    ''' <summary>Raises KeyDown on the input box for each key, as the keyboard does.</summary>
    Public Sub Press(ByVal f As Form1, ByVal ParamArray keys() As Keys)
        For Each k As Keys In keys
            Raise(f.InputBuffer, "OnKeyDown", New KeyEventArgs(k))
        Next
    End Sub

    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or
            Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub
End Module
