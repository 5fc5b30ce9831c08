Public Class licenseForm

    ' The caller fills rtbox with the licence text before showing the form without waiting,
    ' so Close is done here rather than through a DialogResult.
    Private Sub CloseBtn_Click(sender As Object, e As EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub

End Class
