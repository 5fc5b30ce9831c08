''' <summary>
''' Opens the vendor's website in the default browser, or starts a new mail to the sales or
''' registration address in the default mail program, depending on which link is clicked.
''' </summary>
Public Class frmContact

    Private Sub webLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles webLink.LinkClicked
        Process.Start("www.vendor.example") 'opens website in default browser
    End Sub

    Private Sub salesLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles salesLink.LinkClicked
        Process.Start("mailto:sales@northwind-lab.example")
    End Sub

    Private Sub registrationLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles registrationLink.LinkClicked
        Process.Start("mailto:registration@vendor.example")
    End Sub

End Class
