''' <summary>
''' Borderless topmost window opened modally from the calculator's title label.
''' </summary>
Public Class Dialog1
    Private Sub ButtonItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItalic.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub lblVeltenorWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVeltenorWebsite.LinkClicked
        ' The address is the part of the link's text from "http" on.
        System.Diagnostics.Process.Start(Mid(lblVeltenorWebsite.Text, InStr(lblVeltenorWebsite.Text, "http")))
    End Sub
End Class
