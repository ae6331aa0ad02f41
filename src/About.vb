' Handles the About dialog: the OK button closes the form, and the link opens a fixed web address.
Partial Public Class About

    Private Sub OkBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Close()
    End Sub

    Private Sub WebLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLink.LinkClicked
        ' Starting a URL hands it to the system's default handler, normally the browser.
        System.Diagnostics.Process.Start("http://www.garvimex.com")
    End Sub
End Class
