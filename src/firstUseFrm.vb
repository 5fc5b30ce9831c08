Public Class firstUseFrm

    ' Shown by PressureForm_Load while no reference is loaded. Each choice closes the dialog
    ' with OK so the caller checks the reference list again; Cancel ends the program there.
    Private Sub demoBtn_Click(sender As Object, e As EventArgs) Handles demoBtn.Click
        ' The menu item's handler is Private, so it is run through the item.
        PressureForm.LoadDemoToolStripMenuItem.PerformClick()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub importBtn_Click(sender As Object, e As EventArgs) Handles importBtn.Click
        PressureForm.ImportCALVETOFileDialog(True)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub digRefBtn_Click(sender As Object, e As EventArgs) Handles digRefBtn.Click
        digRefBuilder.ShowDialog()
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
