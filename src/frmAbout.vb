''' <summary>
''' An About dialog whose OK button hides it and whose three link labels each pass a fixed web or
''' mail address to Process.Start.
''' </summary>
Public Class frmAbout

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' Hiding rather than closing keeps this form instance alive, so the same dialog can be
        ' shown again.
        Me.Hide()
    End Sub

    Private Sub llURL_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llURL.LinkClicked
        System.Diagnostics.Process.Start("http://www.author.example/")
    End Sub

    Private Sub llEMail_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llEMail.LinkClicked
        ' A mailto address, so the system's mail handler opens it instead of a browser.
        System.Diagnostics.Process.Start("mailto:author@mail.example")
    End Sub

    Private Sub llERB_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llERB.LinkClicked
        System.Diagnostics.Process.Start("http://www.erb.jp/")
    End Sub
End Class
