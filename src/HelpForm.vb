''' <summary>
''' Shows an HTML help page looked up by name in the string resources. It counts finished
''' navigations so that only the first page loads in the embedded browser, and later navigations
''' such as clicked links go to explorer.exe instead. Clicking the form or leaving it closes it.
''' </summary>
Public Class HelpForm

    Public Sub ShowHelp(FileName As String)
        Dim html As String
        html = My.Resources.ResourceManager.GetString(FileName)

        helpHTML.DocumentText = html

    End Sub

    ''' <summary>
    ''' Zero until the first page finishes loading, and set back to zero on load.
    ''' </summary>
    Dim navCount As Integer

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        navCount = 0
    End Sub


    Private Sub helpHTML_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles helpHTML.Navigating
        If navCount > 0 Then
            e.Cancel = True
            Dim url As String
            url = e.Url.AbsoluteUri
            Shell("explorer.exe " & url, AppWinStyle.Hide)
            Exit Sub
        End If

    End Sub

    Private Sub helpHTML_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles helpHTML.Navigated
        navCount = navCount + 1
    End Sub

    Private Sub HelpForm_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        MyBase.Close()
    End Sub

    Private Sub HelpForm_Leave(sender As Object, e As EventArgs) Handles MyBase.Leave
        MyBase.Close()
    End Sub
End Class
