' Recomputes the form's pressure reading from its inputs and shows the result, its uncertainty and
' any alarms. ReCalcForm reads and normalises the fields for the selected tab, writes them into
' TP, calls RecalcPoint, and then calls DisplayResults. DisplayResults formats TP's results, gets
' the instrument correction uncertainty from getCorrectionUncertainty, checks the weight-set range
' and calls ClearTestPoint when an alarm is set. CheckInputs separately validates the temperature,
' head, gravity and selection fields and copies them into TP. ReCalcForm and CheckInputs do
' nothing until loadingCompleted is set, so neither runs while the form is still loading.
Option Explicit On

Imports Microsoft.VisualBasic.FileIO

Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses its inputs first by whether TP's reference is digital and then by the name of the
    ''' selected tab, so a tab name that matches no Case only runs the shared digital steps and
    ''' DisplayResults. The deadweight tab and the digital-reference tab call RecalcPoint with 0;
    ''' the target-pressure tab and the true-pressure tab call it with 1.
    ''' </summary>
    Public Sub ReCalcForm()
        If Not loadingCompleted Then Exit Sub

        ' The tooltip on the uncertainty label is cleared on every recalculation.
        ToolTip1.SetToolTip(lblUnc, "")

        Try
            If Not TP.PressRef.isDigital Then
                Select Case TargetContrlPnl.SelectedTab.Name
                    Case Is = "WeightStackPnl"
                        'deadweight
                        TP.currentWS.Code = txtCode.Text
                        ' A non-numeric trim mass is reset to "0" before conversion, so CSng below
                        ' does not fail on typed text.
                        If IsNumeric(txtTrimMass.Text) = False Then
                            txtTrimMass.Text = "0"
                        End If
                        TP.TrimMass = CSng(txtTrimMass.Text)
                        ' Converting the text and writing it back puts it in a standard form, so
                        ' "1.50" is shown as "1.5"; the same idiom is used for the other fields.
                        txtTrimMass.Text = CSng(txtTrimMass.Text).ToString
                        RecalcPoint(TP, 0)
                    Case Is = "TargPressPnl"
                        If Not IsNumeric(txtTarget.Text) Then
                            txtTarget.Text = "0.0"
                        End If
                        ' TP.Target takes the typed value unchanged here; only the
                        ' digital-reference tab below rescales it.
                        TP.Target = CDbl(txtTarget.Text)
                        txtTarget.Text = CDbl(txtTarget.Text).ToString
                        If Not IsNumeric(txtTolerance.Text) Then
                            txtTolerance.Text = "0.0"
                        End If
                        txtTolerance.Text = CSng(txtTolerance.Text).ToString

                        If radPercent.Checked Then
                            ' A percentage tolerance is turned into an absolute one from the
                            ' target, for example 0.5 % of a 200 target gives 0.5 / 100 * 200 =
                            ' 1.0. Abs keeps it positive for a negative target.
                            TP.Tolerance = Math.Abs(CSng(txtTolerance.Text) / 100 * CSng(TP.Target))
                        Else
                            TP.Tolerance = CSng(txtTolerance.Text)
                        End If
                        'enhanced resolution
                        If cboOnOffNominal.SelectedItem.ToString = "On Nominal" Then
                            ' On Nominal replaces whatever tolerance was just computed with one
                            ' eighth of the resolution, so a resolution of 0.4 gives a tolerance
                            ' of 0.05.
                            TP.Tolerance = CSng(txtResolution.Text) / 8
                        End If
                        RecalcPoint(TP, 1)
                End Select
            Else
                Select Case TargetContrlPnl.SelectedTab.Name
                    Case Is = "DigRefTab"
                        'digital reference
                        If Not IsNumeric(digTargTB.Text) Then
                            digTargTB.Text = "0.0"
                        End If
                        digTargTB.Text = CDbl(digTargTB.Text).ToString
                        ' Up and Down set the direction outright; Auto derives it from the change
                        ' in target below.
                        If DirUp.Checked Then
                            TP.isRising = True
                        End If
                        If DirDown.Checked Then
                            TP.isRising = False
                        End If
                        If DirAuto.Checked Then
                            ' Auto direction compares the previous TP.Target with the newly typed
                            ' value in test-point units, so it must run before TP.Target is
                            ' overwritten below. An unchanged target leaves isRising as it was.
                            If TP.Target < Val(digTargTB.Text) / TP.UnitFactor * TP.digUnitFactor Then
                                TP.isRising = True
                            ElseIf TP.Target > Val(digTargTB.Text) / TP.UnitFactor * TP.digUnitFactor Then
                                TP.isRising = False
                            End If
                        End If
                        ' The typed value is divided by TP.UnitFactor and multiplied by
                        ' TP.digUnitFactor, so 100 with UnitFactor 2 and digUnitFactor 1 stores a
                        ' target of 50.
                        TP.Target = CDbl(digTargTB.Text) / TP.UnitFactor * TP.digUnitFactor
                        RecalcPoint(TP, 0)
                    Case Is = "TruePressTab"
                        'digital reference
                        If Not IsNumeric(digTargTB.Text) Then
                            digTargTB.Text = "0.0"
                        End If
                        digTargTB.Text = CDbl(digTargTB.Text).ToString
                        If DirUp.Checked Then
                            TP.isRising = True
                        End If
                        If DirDown.Checked Then
                            TP.isRising = False
                        End If
                        If DirAuto.Checked Then
                            ' Unlike the digital-reference tab, the comparison here uses the typed
                            ' value as it stands, without unit scaling, because TP.Target is
                            ' stored unscaled on this tab.
                            If TP.Target < Val(digTargTB.Text) Then
                                TP.isRising = True
                            ElseIf TP.Target > Val(digTargTB.Text) Then
                                TP.isRising = False
                            End If
                        End If
                        TP.Target = CDbl(digTargTB.Text)
                        RecalcPoint(TP, 1)
                End Select

                'correction of IUT
                If Not IsNumeric(IUTReadingTB.Text) Then
                    IUTReadingTB.Text = ""
                Else
                    ' Runs after RecalcPoint so that TP.Pressure is current; for example, pressure
                    ' 100 with reading 99.9 writes 0.1. DisplayResults may later replace this text
                    ' with a formatted value.
                    IUTCorrection.Text = TP.Pressure - CDbl(IUTReadingTB.Text)
                End If

                If Not IsNumeric(txtResolution.Text) Then
                    txtResolution.Text = "0.0"
                End If
                If Not IsNumeric(txtRepeatability.Text) Then
                    txtRepeatability.Text = "0.0"
                End If
                txtResolution.Text = CSng(txtResolution.Text).ToString
                txtRepeatability.Text = CSng(txtRepeatability.Text).ToString
                ' Index 1 of the nominal combo box gives the same resolution-over-eight tolerance
                ' as the On Nominal text test on the target-pressure tab.
                If cboOnOffNominal.SelectedIndex = 1 Then
                    TP.Tolerance = CSng(txtResolution.Text) / 8
                End If

                ' Shows a five-frame animation (1, 2, 3, 2, 1) in the rising or falling direction.
                ' Refresh forces each frame to paint because the Sleep calls block the UI thread,
                ' about 190 ms in total.
                If TP.isRising Then
                    PictureBox3.Image = My.Resources.DigitalReferenceUp1
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceUp2
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceUp3
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(100)
                    PictureBox3.Image = My.Resources.DigitalReferenceUp2
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceUp1
                    PictureBox3.Refresh()
                Else
                    PictureBox3.Image = My.Resources.DigitalReferenceDown1
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceDown2
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceDown3
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(100)
                    PictureBox3.Image = My.Resources.DigitalReferenceDown2
                    PictureBox3.Refresh()
                    Threading.Thread.Sleep(30)
                    PictureBox3.Image = My.Resources.DigitalReferenceDown1
                    PictureBox3.Refresh()
                End If
            End If

        Catch ex As InvalidCastException
            ' Only cast errors are caught here; after one, execution still continues to
            ' DisplayResults.
            MsgBox("An error has occured. Please contact Northwind Calibration Services with error message: Invalid Cast Recalc")

        End Try

        ' Runs after both branches, so the display reflects whatever TP holds even when a cast
        ' error was reported.
        DisplayResults()

    End Sub

    ''' <summary>
    ''' Combines the point's own uncertainty with the instrument's resolution and repeatability.
    ''' Each term is scaled by ThisPoint.UnitFactor and the total is divided by it, so for a
    ''' positive factor the scaling cancels out. The resolution and repeatability text is read
    ''' directly, so non-numeric text makes CDbl throw.
    ''' </summary>
    Private Function getCorrectionUncertainty(ThisPoint As TestPoint) As Double
        'added to scale the digital reference resolution to the testpoint units
        'may need modification if these are not the same (i.e. )
        Dim uncertainty As Double
        Dim resolution As Double
        Dim repeatability As Double

        If ThisPoint.PressRef.isDigital Then
            ' Index 0 uses the full resolution. Any other type halves it when the pressure lies
            ' within one eighth of a resolution step above a multiple of it.
            If digInstType.SelectedIndex = 0 Then
                resolution = CDbl(digResTB.Text) * ThisPoint.UnitFactor / 1.73
            Else
                ' With a resolution of 0.5, a pressure of 5.0 gives 5.0 Mod 0.5 = 0 ≤ 0.0625, so
                ' the half value 0.25 / 1.73 is used. A pressure of 5.2 leaves about 0.2, so the
                ' full 0.5 / 1.73 is used.
                If ThisPoint.Pressure Mod CDbl(digResTB.Text) <= (CDbl(digResTB.Text) / 8) Then
                    resolution = (CDbl(digResTB.Text) / 2) * ThisPoint.UnitFactor / 1.73
                Else
                    resolution = CDbl(digResTB.Text) * ThisPoint.UnitFactor / 1.73
                End If
            End If

            ' Resolution is not added as its own term. Only the larger of repeatability and
            ' resolution enters the sum.
            repeatability = Math.Max(CDbl(digRepTB.Text) * ThisPoint.UnitFactor / 1.73, resolution)

            ' The point uncertainty is halved, combined in quadrature with the repeatability term
            ' and doubled again. For example, uncertainty 0.4 and a repeatability term of 0.3 with
            ' UnitFactor 1 give 2 * Sqrt(0.04 + 0.09) ≈ 0.721.
            uncertainty = 2 * Math.Sqrt(((ThisPoint.Uncertainty * ThisPoint.UnitFactor / 2) ^ 2 + repeatability ^ 2)) / ThisPoint.UnitFactor

        Else
            'hysteresis and repeatability must have the same units.
            If cboGaugeIndicator.SelectedIndex = 0 Then
                ' Same scheme as the digital branch, but the choice depends on the gauge type and
                ' the On Nominal setting rather than on the pressure value.
                resolution = CDbl(txtResolution.Text) * ThisPoint.UnitFactor / 1.73
            Else
                If cboOnOffNominal.SelectedIndex = 1 Then
                    resolution = (CDbl(txtResolution.Text) / 2) * ThisPoint.UnitFactor / 1.73
                Else
                    resolution = CDbl(txtResolution.Text) * ThisPoint.UnitFactor / 1.73
                End If
            End If

            repeatability = Math.Max(CDbl(txtRepeatability.Text) * ThisPoint.UnitFactor / 1.73, resolution)

            uncertainty = 2 * Math.Sqrt(((ThisPoint.Uncertainty * ThisPoint.UnitFactor / 2) ^ 2 + repeatability ^ 2)) / ThisPoint.UnitFactor
        End If

        Return uncertainty

    End Function

    ''' <summary>
    ''' Runs its checks in order: piston and weight set, temperature, head, gravity, then
    ''' resolution. It returns False at the first failure after showing a message. haltValidation is
    ''' True only while the checks run and is cleared on every exit, including the Catch.
    ''' </summary>
    Private Function CheckInputs() As Boolean
        If Not loadingCompleted Then Return False
        'Validates the user inputs
        haltValidation = True

        Try
            ' The selection checks apply only when the model range list has items; an empty list
            ' skips them.
            If cboModelRange.Items.Count > 0 Then
                If cboModelRange.SelectedItem.ToString = "" Then
                    MsgBox("No piston selected. Please add your piston using the Manage Dead Weight Testers menu.")
                    haltValidation = False
                    Return False
                End If

                If Not TP.PressRef.isDigital Then
                    If cboWeightSet.SelectedItem.ToString = "" Then
                        MsgBox("No weightset selected. Please add your weight sets using the Manage Dead Weight Testers menu.")
                        haltValidation = False
                        Return False
                    End If
                End If
            End If

            If Not IsNumeric(txtTemperature.Text) Or Not IsNumeric(txtTemperatureUnc.Text) Then
                MsgBox("Temperature values needs to be a number only")
                haltValidation = False
                Return False
            End If

            ' The temperature and its uncertainty are stored in TP as Single after the text is
            ' normalised.
            txtTemperature.Text = CSng(txtTemperature.Text).ToString
            txtTemperatureUnc.Text = CSng(txtTemperatureUnc.Text).ToString
            TP.Temperature = CSng(txtTemperature.Text)
            TP.TempUnc = CSng(txtTemperatureUnc.Text)

            ' A blank head or head uncertainty counts as zero, but other non-numeric text still
            ' fails the check below.
            If txtHead.Text = "" Then txtHead.Text = "0"
            If txtHeadUnc.Text = "" Then txtHeadUnc.Text = "0"

            If Not IsNumeric(txtHead.Text) Or Not IsNumeric(txtHeadUnc.Text) Then
                MsgBox("Head values needs to be a number only")
                haltValidation = False
                Return False
            End If

            TP.Head = CDbl(txtHead.Text)
            TP.HeadUnc = CDbl(txtHeadUnc.Text)

            If Not TP.PressRef.isDigital Then
                ' A gravity more than 0.04 away from standardGrav only warns, and the checks below
                ' it still run.
                If Math.Abs(Val(btnGravity.Text) - standardGrav) > 0.04 Then
                    MsgBox("Check Gravity - long way from normal")
                End If

                ' When instrument details are provided, missing repeatability or resolution
                ' defaults to zero, which then fails the On Nominal test below.
                If IUTInfoProvided Then
                    If Not IsNumeric(txtRepeatability.Text) Then
                        txtRepeatability.Text = "0" 'Default value of nill
                    End If

                    If Not IsNumeric(txtResolution.Text) Then
                        txtResolution.Text = "0" 'Default value of nill
                    End If
                End If

                ' On Nominal testing needs a resolution above zero, because the tolerance is
                ' derived from it.
                If cboOnOffNominal.SelectedItem.ToString = "On Nominal" AndAlso Not (CDbl(txtResolution.Text) > 0) Then
                    MsgBox("An instrument resolution must be specified for On Nominal testing")
                    txtResolution.Select()
                    haltValidation = False
                    Return False
                End If
            End If

            haltValidation = False
            Return True

        Catch ex As Exception
            haltValidation = False
            ' The Catch has no Return, so after the message the function ends with the Boolean
            ' default of False.
            MsgBox("An error has occured. Please contact Northwind Calibration Services with error message: Invalid Cast CheckInp")
        End Try

    End Function

    ''' <summary>
    ''' Writes TP's state to the controls and manages visibility. The reference-specific part runs
    ''' first, then the range check, the alarms and the panel visibility, which depend on values set
    ''' earlier.
    ''' </summary>
    Private Sub DisplayResults()

        'current weight set
        If Not TP.PressRef.isDigital Then
            ' Rewrites the code and trim mass from TP, so these fields show what RecalcPoint
            ' chose.
            UpdateStackGraphic()
            txtCode.Text = TP.currentWS.Code
            txtTrimMass.Text = TP.TrimMass.ToString
            If IUTInfoProvided Then
                If Not IsNumeric(txtRepeatability.Text) Then
                    txtRepeatability.Text = "0" 'Default value of nill
                End If
                If Not IsNumeric(txtResolution.Text) Then
                    txtResolution.Text = "0" 'Default value of nill
                    IUTCorrUnc.Text = ""
                    IUTCorrection.Text = ""
                ElseIf Val(txtResolution.Text) > 0 Or Val(txtRepeatability.Text) > 0 Then
                    IUTCorrUnc.Text = NumStr(getCorrectionUncertainty(TP), 2)
                    If Not IsNumeric(Me.instrReading.Text) Then
                        IUTCorrection.Text = ""
                        IUTCorrection.Visible = False
                        Label76.Visible = False
                        ' With no reading, the correction label is hidden and the uncertainty
                        ' label moves up to its place. With a reading, the uncertainty label is
                        ' placed just below the correction label.
                        IUTCorrUnc.Location = New Point(IUTCorrUnc.Location.X, IUTCorrection.Location.Y)
                        corrResultDesc.Text = "At this pressure the correction of the instrument under test has an uncertainty of: ±"
                    Else
                        corrResultDesc.Text = "At this pressure the correction of the instrument under test is:"
                        IUTCorrUnc.Location = New Point(IUTCorrUnc.Location.X, IUTCorrection.Location.Y + IUTCorrection.Size.Height)
                        IUTCorrection.Visible = True
                        Label76.Visible = True
                        ' The correction is shown with one more decimal place than
                        ' getNumberOfDecPlaces returns for the resolution.
                        Dim dps As Integer = CustomFont.getNumberOfDecPlaces(Val(Me.txtResolution.Text))
                        Dim sformat As String = "{0:N" & (dps + 1).ToString & "}"
                        Dim correction As Double
                        correction = TP.Pressure - Val(instrReading.Text)
                        ' Zero and positive corrections get an explicit "+"; negative ones get
                        ' their minus sign from the format. For example, pressure 100.00 and
                        ' reading 99.98 show "+0.020" when two places are returned.
                        If correction >= 0 Then
                            IUTCorrection.Text = "+" & String.Format(sformat, correction)
                        Else
                            IUTCorrection.Text = String.Format(sformat, correction)
                        End If
                    End If
                End If
            End If

        Else
            Me.digUnitslbl.Text = digUnits
            Dim dps As Integer = CustomFont.getNumberOfDecPlaces(digResolution)
            Dim sformat As String = "{0:N" & dps.ToString & "}"
            ' Rounds the digital display to whole steps of digResolution: 12.347 with a step of
            ' 0.01 gives Round(1234.7) = 1235, which shows as 12.35. Math.Round uses banker's
            ' rounding on exact halves. The Replace removes the group separators that the N format
            ' inserts.
            Me.digitalRefDisp.Text = String.Format(sformat, Math.Round(TP.DigDisplay / digResolution) * digResolution).Replace(",", String.Empty)

            If digUnits <> Me.lblUnits.Text And digUnits <> "" Then
                ' When the display units differ, decimal places shift by the log10 of the
                ' conversion ratio, but not below none. The Double result is rounded to an Integer
                ' on assignment.
                dps = Math.Max(0, dps + Math.Log10(getUnitConversion(Me.lblUnits.Text) / getUnitConversion(digUnits)))
            End If
            ' For example, dps 2 with a conversion ratio of 0.001 gives 2 + (-3) = -1, which Max
            ' raises to 0.
            sformat = "{0:N" & (dps).ToString & "}"
            lblPressure.Text = String.Format(sformat, TP.Pressure)
            ' Mirrors the deadweight block, but uses the digital resolution, repeatability and
            ' reading fields.
            If IUTInfoProvided Then
                If Not IsNumeric(digRepTB.Text) Then
                    digRepTB.Text = "0" 'Default value of nill
                End If
                If Not IsNumeric(digResTB.Text) Then
                    digResTB.Text = "0" 'Default value of nill
                    IUTCorrUnc.Text = ""
                    IUTCorrection.Text = ""
                ElseIf (Val(digResTB.Text) > 0) Or (Val(digRepTB.Text) > 0) Then
                    IUTCorrUnc.Text = NumStr(getCorrectionUncertainty(TP), 2)
                    If Not IsNumeric(IUTReadingTB.Text) Then
                        IUTCorrection.Text = ""
                        IUTCorrection.Visible = False
                        Label76.Visible = False
                        IUTCorrUnc.Location = New Point(IUTCorrUnc.Location.X, IUTCorrection.Location.Y)
                        corrResultDesc.Text = "At this pressure the correction of the instrument under test has an uncertainty of: ±"
                    Else
                        corrResultDesc.Text = "At this pressure the correction of the instrument under test is:"
                        IUTCorrUnc.Location = New Point(IUTCorrUnc.Location.X, IUTCorrection.Location.Y + IUTCorrection.Size.Height)
                        IUTCorrection.Visible = True
                        Label76.Visible = True
                        dps = CustomFont.getNumberOfDecPlaces(Val(Me.digResTB.Text))
                        sformat = "{0:N" & (dps + 1).ToString & "}"
                        Dim correction As Double
                        correction = TP.Pressure - Val(IUTReadingTB.Text)
                        If correction >= 0 Then
                            IUTCorrection.Text = "+" & String.Format(sformat, correction)
                        Else
                            IUTCorrection.Text = String.Format(sformat, correction)
                        End If
                    End If
                End If
            End If


        End If

        ' A zero target on any tab other than the weight stack enables AddPoint without a range
        ' check. Otherwise AddPoint is enabled only when MultiPanel is disabled, and the range
        ' checks can disable it again.
        If TP.Target = 0 And TargetContrlPnl.SelectedTab IsNot WeightStackPnl Then
            AddPoint.Enabled = True
        Else
            If Not MultiPanel.Enabled Then AddPoint.Enabled = True
            If Not TP.PressRef.isDigital AndAlso Not TP.Pressure = 0 Then
                ' The pressure is converted to the weight set's units and compared with its range
                ' scaled by NomPFactor, with a 5 % margin. For example, minP 10 and factor 1 alarm
                ' below 9.5. Both checks use Abs, so a vacuum is checked by its size.
                If Math.Abs(TP.Pressure * TP.UnitFactor / getUnitConversion(TP.currentWS.units)) < TP.currentWS.minP * TP.currentRange.NomPFactor * 0.95 Then
                    TP.Alarm1 = "Target is below range for this piston/weight set"
                    ' An out-of-range pressure zeroes the uncertainty as well as setting the
                    ' alarm, and the alarm later clears the point.
                    TP.Uncertainty = 0
                    AddPoint.Enabled = False
                End If
                If Math.Abs(TP.Pressure * TP.UnitFactor / getUnitConversion(TP.currentWS.units)) > TP.currentWS.maxP * TP.currentRange.NomPFactor * 1.05 Then
                    TP.Alarm1 = "Target is above range for this piston/weight set"
                    TP.Uncertainty = 0
                    AddPoint.Enabled = False
                End If
            End If
        End If

        ' A zero pressure with a non-zero target blanks the pressure label. Otherwise only
        ' deadweight results are written here, so digital results keep the label set earlier.
        If TP.Pressure = 0 And Not TP.Target = 0 Then
            lblPressure.Text = ""
        Else
            If Not TP.PressRef.isDigital Then
                lblPressure.Text = NumStr(TP.Pressure, 6)
            End If
        End If
        lblUnc.Text = NumStr(TP.Uncertainty, 2) & " "

        ' For deadweight outside multi mode, the result panel shows the chosen code and trim on
        ' every tab except the weight stack, which already shows them.
        If Not TP.PressRef.isDigital And multiModeEnabled = False Then
            If Not TargetContrlPnl.SelectedTab.Equals(WeightStackPnl) Then
                wsResultPnl.Visible = True
                lblCodeResult.Text = TP.currentWS.Code
                lblTrimResult.Text = TP.TrimMass.ToString
            Else
                wsResultPnl.Visible = False
            End If
        End If

        ' Any alarm text clears the point, which blanks the pressure and uncertainty labels just
        ' written above, so only the warnings remain visible.
        If TP.Alarm1 <> "" Or TP.Alarm2 <> "" Then ClearTestPoint()
        lblWarning1.Text = TP.Alarm1
        If TP.Alarm1 = "" Then
            lblWarningSign1.Visible = False
        Else
            lblWarningSign1.Visible = True
        End If
        lblWarning2.Text = TP.Alarm2
        If TP.Alarm2 = "" Then
            lblWarningSign2.Visible = False
        Else
            lblWarningSign2.Visible = True
        End If

        ' A visible warning hides both result panels. Without one, the instrument panel is shown
        ' only when instrument details are provided and multi mode is off; it is not hidden
        ' otherwise.
        If lblWarningSign1.Visible = True Or lblWarningSign2.Visible = True Then
            wsResultPnl.Visible = False
            IUTResultPnl.Visible = False
        Else
            If IUTInfoProvided And multiModeEnabled = False Then
                IUTResultPnl.Show()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Zeroes TP's pressure and uncertainty, blanks the result labels and unloads every weight of
    ''' the current set before redrawing the stack. The weights are skipped when there is no current
    ''' set.
    ''' </summary>
    Private Sub ClearTestPoint()

        txtCode.Text = ""
        lblPressure.Text = ""
        lblCodeResult.Text = ""
        lblUnc.Text = ""

        TP.Pressure = 0
        TP.Uncertainty = 0
        If TP.currentWS IsNot Nothing Then

            ' The loop covers every index from 0 to UBound, so an empty array (UBound -1) runs no
            ' iterations.
            For i = 0 To UBound(TP.currentWS.Weights)
                TP.currentWS.Weights(i).Loaded = False
            Next

            UpdateStackGraphic()

        End If

    End Sub

End Class
