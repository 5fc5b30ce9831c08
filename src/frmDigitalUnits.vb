Public Class frmDigitalUnits

    ' Shown by PressureForm.cboUnits_SelectedIndexChanged when the pressure unit changes while a
    ' digital reference is selected. Yes shows the reference's display in the new unit, No keeps
    ' the reference's own unit for its display, Cancel goes back to the reference's own unit.
    Private Sub frmDigitalUnits_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim nativeUnit As String = ""
        If PressureForm.TP.currentRange IsNot Nothing Then nativeUnit = PressureForm.TP.currentRange.nativeUnit
        Dim newUnit As String = PressureForm.cboUnits.Text

        msgLbl.Text = "The digital reference is calibrated in " & nativeUnit & ". Show its display in " & newUnit & "?" & vbCrLf & vbCrLf &
            "Yes:" & vbTab & "the reference display and the results are in " & newUnit & "." & vbCrLf &
            "No:" & vbTab & "the reference display stays in " & nativeUnit & "; results are in " & newUnit & "." & vbCrLf &
            "Cancel:" & vbTab & "go back to " & nativeUnit & "."
    End Sub

End Class
