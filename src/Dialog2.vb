''' <summary>
''' Stack viewer; Form1 positions it and writes the T, Z, Y, X and LastX labels.
''' </summary>
Public Class Dialog2
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close, resetting the show-registers flag and button colour and returning
        ' keyboard focus to the main input buffer.
        Form1.RegViewFlag = False
        Form1.btnShowReg.ForeColor = Color.DodgerBlue
        Form1.InputBuffer.Focus()
    End Sub
End Class
