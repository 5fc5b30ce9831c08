' Computes local gravitational acceleration and its uncertainty from a site's latitude and
' elevation, then hands the result to frmGravity. On load the result boxes show the current value
' from PressureForm.TP alongside explanatory text. When shown, the form grows from its minimum to
' its maximum size. The calculate button validates the inputs, applies the formula displayed in
' Label3, and combines the uncertainty terms in quadrature. Editing any input blanks the result
' boxes, and OK copies whatever those boxes hold.
Option Explicit On

Public Class frmGravityCalc

    ''' <summary>
    ''' Captured from MinimumSize and MaximumSize when the form is shown, as the endpoints of the
    ''' opening animation.
    ''' </summary>
    Public StartSize, FullSize As Size

    Private Sub frmGravityCalc_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        StartSize = Me.MinimumSize
        FullSize = Me.MaximumSize

        'Calculations for animated start up from minimum to maximum size
        Dim DeltaSize As Size = FullSize - StartSize
        Dim PercentComplete As Integer

        Me.Size = StartSize

        ' This runs 21 steps of 5 percent each. At 50 percent, each dimension is the start size
        ' plus half the difference, and the last step lands exactly on FullSize.
        For PercentComplete = 0 To 100 Step 5
            Me.Size = New Size(CInt(StartSize.Width + (PercentComplete / 100) * DeltaSize.Width), CInt(StartSize.Height + (PercentComplete / 100) * DeltaSize.Height))
            Me.Refresh()
            ' The pause shrinks from (100-0)/8 = 12.5 ms, converted to an integer, down to 0 ms.
            ' This blocks the UI thread, so Refresh is called first to paint each step.
            System.Threading.Thread.Sleep((100 - PercentComplete) / 8)
        Next PercentComplete

        'Implements a minor tweak to improve code efficiency.  Normally formload is better for this but in this instance we delay the loading for the user to improve perceived efficiency
        txtLatitude.Focus()


    End Sub

    Private Sub frmGravityCalc_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        lblplusminus.Text = Chr(177)
        lblmpers.Text = "m/s" & Chr(178)

        ' Setting these boxes fires txtTextChanged, which clears the result boxes. The results
        ' must therefore be filled after this, not before.
        txtLatitude.Text = "0"
        txtElevation.Text = "0"
        txtLatitudeUnc.Text = "0"
        txtElevationUnc.Text = "0"

        ' These boxes show the values currently held by PressureForm.TP until a new calculation
        ' replaces them.
        txtGrav.Text = NumStr(PressureForm.TP.Gravity, 7)
        txtGravUnc.Text = NumStr(PressureForm.TP.GravityUnc, 2)

        Label1.Text = _
            "The pressure developed by a dead-weight tester is directly related to the gravity value where it is used.  It is therefore important to ensure the uncertainty in the gravity value is appropriate to the accuracy level of work being carried out. A gravity value can be obtained from a government geoscience organisation (www.ga.gov.au in Australia).  " & vbCr & _
            "The most accurate determination can be achieved from having the gravity measured at your site (<1ppm). " & vbCr & _
            "For a more convenient determination  an equation relating gravity to latitude and elevation of the site gives a good approximation.  The calculated value is generally accepted to be within 50 ppm with good data on the site location. Google maps may be useful for location data."
        Label2.Text = _
            "The equation recommended by the International Association for Geodesy is given by:"
        Label3.Text = _
            "g = 9.7803184 {1+0.0053024 sin" & Chr(178) & "(" & Chr(216) & ")" & _
            " - 0.0000059 sin" & Chr(178) & "(2" & Chr(216) & ")} - 0.000003086" & Chr(215) & " h"
        Label12.Text = _
            "where " & Chr(216) & " is the latitude for the site in radians (1 deg = 0.01745329 radians) and h is the height above sea level in m. " & vbCr & vbCr & "Enter data here to use this calculation: "

        Label5.Text = "Deg  " & Chr(177)
        Label6.Text = "m      " & Chr(177)

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        'Calculates gravity a associated uncertianty based on input data

        If Not (txtLatitude.Text = "" Or txtElevation.Text = "") Then
            ' A blank uncertainty is treated as zero. Writing "0" here also fires txtTextChanged,
            ' which is harmless because results are written at the end.
            If txtElevationUnc.Text = "" Then
                txtElevationUnc.Text = "0"
            End If
            If txtLatitudeUnc.Text = "" Then
                txtLatitudeUnc.Text = "0"
            End If

            'Checks latitude is correct
            If Not IsNumeric(txtLatitude.Text) Or Val(txtLatitude.Text) > 90 Or Val(txtLatitude.Text) < 0 Then
                MsgBox("Latitude must be a number between 0 and 90")
                Exit Sub
            End If
            If Not IsNumeric(txtElevation.Text) Or Val(txtElevation.Text) < 0 Then
                MsgBox("Elevation must be a posative number")
                Exit Sub
            End If


            'Calculates the value of gravity
            Dim phi As Double = Val(txtLatitude.Text) * Math.PI / 180
            Dim gr As Double = 9.7803184 * (1 + 0.0053024 * Math.Sin(phi) ^ 2 - 0.0000059 * Math.Sin(2 * phi) ^ 2) - 0.000003086 * Val(txtElevation.Text)

            'Stagered to increase readability,

            'Calculates uncertianty in gravity
            Dim phiunc As Double = Val(txtLatitudeUnc.Text) * Math.PI / 180
            ' This is the derivative of the 0.0053024 sin²φ term with respect to φ, scaled by the
            ' latitude uncertainty in radians. Only this latitude term is propagated.
            Dim gun1 As Double = 9.7803184 * 0.0053024 * 2 * Math.Sin(phi) * Math.Cos(phi) * phiunc
            Dim grun As Double
            Dim gun2 As Double = Val(txtElevationUnc.Text) * 0.000003086
            ' The terms add in quadrature with a fixed 0.00049 m/s² component, so the reported
            ' uncertainty is never below 0.00049.
            grun = Math.Sqrt(gun1 ^ 2 + gun2 ^ 2 + 0.00049 ^ 2)


            'displays final value
            txtGrav.Text = NumStr(gr, 7)
            txtGravUnc.Text = NumStr(grun, 2)
        End If
    End Sub

    Private Sub txtTextChanged(sender As Object, e As System.EventArgs) Handles txtLatitude.TextChanged, txtElevation.TextChanged, txtLatitudeUnc.TextChanged, txtElevationUnc.TextChanged
        txtGrav.Text = ""
        txtGravUnc.Text = ""
    End Sub


    ''' <summary>
    ''' Copies the displayed strings unchanged, including blanks if an input was edited since the
    ''' last calculation.
    ''' </summary>
    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        frmGravity.txtGrav.Text = txtGrav.Text
        frmGravity.txtGravUnc.Text = txtGravUnc.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Dim HelpFP As String
        Dim HelpSec As String
        HelpFP = Application.StartupPath & "\Resources\mivolinhlp.chm"
        HelpSec = "80"
        ' Opens the compiled help file from the Resources folder under the startup path at topic
        ' id 80.
        System.Windows.Forms.Help.ShowHelp(Me, HelpFP, HelpNavigator.TopicId, HelpSec)
    End Sub

End Class
