''' <summary>
''' Lets the user view and edit the gravity value and its uncertainty held in PressureForm.TP. When
''' shown, the form grows from the size of PressureForm's gravity button to its designed size and
''' then fills both boxes from TP. OK checks both boxes before writing them back and updating that
''' button's caption, and More opens the gravity calculator.
''' </summary>
Public Class frmGravity
    ''' <summary>
    ''' Designed size, captured on Shown before the form is shrunk for the animation.
    ''' </summary>
    Public FullSize As Drawing.Size
    Public startSize As Drawing.Size

    Private Sub frmGravity_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Dim deltaSize As Drawing.Size
        FullSize = Me.Size
        startSize = PressureForm.btnGravity.Size

        deltaSize = FullSize - startSize
        Me.Size = startSize

        ' awesome animation
        For i As Integer = 0 To 100 Step 5
            ' Linear interpolation over 21 frames (i = 0, 5, …, 100); at i = 50 each side is
            ' startSize plus half of deltaSize.
            Me.Size = New Size(CType(startSize.Width + ((i / 100) * deltaSize.Width), Integer), CType(startSize.Height + ((i / 100) * deltaSize.Height), Integer))
            Me.Refresh()
            ' The delay falls from 100/8, about 12 ms, to 0 at the last frame, so the growth
            ' speeds up.
            System.Threading.Thread.Sleep((100 - i) / 8)
        Next

        lblplusminus.Text = Chr(177)
        lblmpers.Text = "m/s" & Chr(178)
        txtGrav.Text = NumStr(PressureForm.TP.Gravity, 7)
        txtGravUnc.Text = NumStr(PressureForm.TP.GravityUnc, 2)
    End Sub

    Private Sub Button2_MouseClick(sender As Object, e As MouseEventArgs) Handles Button2.MouseClick
        Me.Close()
    End Sub

    Private Sub txtGrav_Leave(sender As Object, e As EventArgs) Handles txtGravUnc.Leave, txtGrav.Leave

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        With PressureForm

            If Not IsNumeric(txtGrav.Text) Then
                MsgBox("Gravity must be numeric")
                txtGrav.SelectAll()
                Exit Sub
            End If

            ' Accepts only values from 0.98 to 1.02 times standardGrav; a value 3% above standard
            ' is rejected.
            If Val(txtGrav.Text) > (standardGrav * 1.02) Or Val(txtGrav.Text) < (standardGrav * 0.98) Then
                MsgBox("The gravity value entered is too far from standard.")
                txtGrav.SelectAll()
                Exit Sub
            End If

            If Not IsNumeric(txtGravUnc.Text) Then
                MsgBox("The gravity uncertainty must be numeric")
                txtGravUnc.SelectAll()
                Exit Sub
            End If

            If Val(txtGravUnc.Text) < 0.0 Then
                MsgBox("The gravity uncertainty must be greater than zero")
                txtGravUnc.SelectAll()
                Exit Sub
            End If

            ' Only warns here: the values are still saved below.
            If Val(txtGravUnc.Text) > 0.1 Then
                MsgBox("Your gravity uncertainty is large and will result in poor reference uncertainties." & vbCrLf & "You can continue but we recommend you use the gravity calculator to estimate your gravity more accurately.")
                txtGravUnc.SelectAll()
            End If

            .TP.Gravity = txtGrav.Text
            .TP.GravityUnc = txtGravUnc.Text
            .btnGravity.Text = NumStr(.TP.Gravity, 7) & " " & Chr(177) & " " & txtGravUnc.Text & " m/s" & Chr(178)

        End With
        Me.Close()

    End Sub

    Private Sub btnMore_Click(sender As Object, e As EventArgs) Handles btnMore.Click
        ' dispose and recreate to update the values
        frmGravityCalc.Dispose()
        frmGravityCalc.StartPosition = FormStartPosition.Manual
        ' Puts the dialog 130 pixels left of and 1 pixel above this form's client origin, in
        ' screen coordinates.
        frmGravityCalc.Location = Me.PointToScreen(New Point(-130, -1))
        frmGravityCalc.ShowDialog(Me)
        frmGravityCalc.Dispose()
    End Sub

    Private Sub frmGravity_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
    End Sub


End Class
