''' <summary>
''' Borderless topmost window opened modally from the calculator's title label.
''' </summary>
Public Class Dialog1
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        Form1.InputBuffer.Focus()
    End Sub

    Private Sub lblVeltenorWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVeltenorWebsite.LinkClicked
        ' The address is the part of the link's text from "http" on.
        Dim Address As String = Mid(lblVeltenorWebsite.Text, InStr(lblVeltenorWebsite.Text, "http"))
        Try
            System.Diagnostics.Process.Start(Address)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono cannot open an address by itself; xdg-open is the default handler there.
            System.Diagnostics.Process.Start("xdg-open", Address)
        End Try
    End Sub
End Class
