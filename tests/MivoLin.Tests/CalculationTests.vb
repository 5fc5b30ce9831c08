''' <summary>
''' Drives the main pressure form through its calculation paths and checks the shown results:
''' weight-stack pressure, the instrument-under-test correction and uncertainty, target stepping,
''' local gravity and generated point lists. Each test runs inside App.Run, writes a fresh data file
''' and starts the form, so no state passes between tests; the two helpers reset file and form the
''' same way. A dialog opened by a click is answered by a handler given to App.Expect before that
''' click, and the handler closes the dialog itself.
''' </summary>
Public Class CalculationTests

    ''' <summary>
    ''' Writes the demo data file, starts the form and recalculates it for the given target, so
    ''' lblPressure and the result fields already hold that target's values when it returns.
    ''' </summary>
    Private Shared Function StartOnTarget(target As String) As Global.MivoLin.PressureForm
        App.WriteDemoDataFile()
        Dim pf = App.StartMainForm()
        pf.txtTarget.Text = target
        pf.ReCalcForm()
        Return pf
    End Function

    ''' <summary>The kPa digital reference on the named tab, with the test units in bar and its display left in kPa.</summary>
    Private Shared Function StartOnDigitalReferenceInBar(tab As String) As Global.MivoLin.PressureForm
        App.WriteDemoDataFile(App.DigitalReference())
        Dim pf = App.StartMainForm()
        ' Index 2 is the digital reference added by App.DigitalReference, listed after the two
        ' demo testers.
        pf.cboModelRange.SelectedIndex = 2
        pf.TargetContrlPnl.SelectedTab = pf.TargetContrlPnl.TabPages(tab)
        ' Changing the units raises the frmDigitalUnits question; answering No keeps the reference
        ' display in kPa while the test units become bar, the mixed-unit case the callers rely on.
        App.Expect(Sub(f) CType(f, Global.MivoLin.frmDigitalUnits).No_Button.PerformClick())
        pf.cboUnits.SelectedItem = "bar"
        Return pf
    End Function

    <Fact>
    Public Sub TheWeightStackGivesThePressureOfTheWeightsChosen()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    pf.TargetContrlPnl.SelectedTab = pf.WeightStackPnl
                    pf.txtCode.Text = "1,6"
                    ' The stack code is parsed when the box loses focus, so OnLeave is raised by
                    ' hand.
                    App.Raise(pf.txtCode, "OnLeave")
                    Assert.InRange(CDbl(pf.lblPressure.Text), 1699.0, 1701.0)
                    ' clicking weight 7 loads it
                    Dim box = pf.WeightsPanel.Controls.OfType(Of Global.MivoLin.PressureForm.WeightBox)().First(Function(b) b.Text = "7")
                    App.Raise(box, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    Assert.Equal("1,6,7", pf.txtCode.Text)
                    Assert.Equal(Drawing.Color.DarkRed, box.BackColor)
                    ' About 1900 against about 1700 before shows that weight 7 adds about 200 kPa
                    ' to the stack.
                    Assert.InRange(CDbl(pf.lblPressure.Text), 1899.0, 1901.0)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheInstrumentUnderTestGetsItsCorrectionAndUncertainty()
        App.Run(Sub()
                    Dim pf = StartOnTarget("3150")
                    App.Raise(pf.Label63, "OnClick")
                    pf.txtResolution.Text = "1"
                    pf.txtRepeatability.Text = "0.5"
                    pf.instrReading.Text = "3149"
                    ' Enter, character 13, in the reading box runs the calculation that fills the
                    ' result panel checked next.
                    App.Raise(pf.instrReading, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    Assert.True(pf.IUTResultPnl.Visible)
                    ' 3149.96 read as 3149, shown to one place more than the resolution
                    Assert.Equal("+1.0", pf.IUTCorrection.Text)
                    ' 2 x root of (reference 0.62 / 2)² and (resolution 1 / 1.73)²
                    Assert.Equal("1.3", pf.IUTCorrUnc.Text)
                    ' A new form on the digital reference's true-pressure tab, with test units in
                    ' bar and display in kPa.
                    pf = StartOnDigitalReferenceInBar("TruePressTab")
                    App.Raise(pf.Label24, "OnClick")
                    pf.digResTB.Text = "0.00001"
                    pf.digTargTB.Text = "5"
                    pf.ReCalcForm()
                    ' a resolution too fine to count leaves the reference's own ±0.00051 bar
                    Assert.Equal("0.00051", pf.IUTCorrUnc.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheStepButtonsMoveTheTarget()
        App.Run(Sub()
                    Dim pf = StartOnTarget("3150")
                    ' With no step set, this first click only reveals txtStep: the target stays
                    ' 3150, so the later clicks run 3150 → 3250 → 3150 → 3050.
                    pf.btnStepUp.PerformClick()
                    Assert.True(pf.txtStep.Visible)
                    pf.txtStep.Text = "100"
                    pf.btnStepUp.PerformClick()
                    Assert.Equal("3250", pf.txtTarget.Text)
                    ' The recalculated pressure must be within ±0.5 % of the new target.
                    Assert.InRange(CDbl(pf.lblPressure.Text), 3250 * 0.995, 3250 * 1.005)
                    pf.btnStepDown.PerformClick()
                    pf.btnStepDown.PerformClick()
                    Assert.Equal("3050", pf.txtTarget.Text)
                    pf = StartOnDigitalReferenceInBar("DigRefTab")
                    pf.digTargTB.Text = "0"
                    pf.digStepUp.PerformClick()
                    ' a tenth of the range in the display's kPa, not in the test's bar
                    Assert.Equal("100.00", pf.digStepTxt.Text)
                    pf.digStepUp.PerformClick()
                    pf.digStepUp.PerformClick()
                    Assert.True(pf.TP.isRising)
                    ' automatic direction compares 2 bar with 100 kPa in one unit
                    pf.Button15.PerformClick()
                    Assert.Equal("100", pf.digTargTB.Text)
                    Assert.False(pf.TP.isRising)
                    ' a tenth of the range of 1000 or more steps in full
                    pf.TargetContrlPnl.SelectedTab = pf.TruePressTab
                    ' Switching to mbar asks about the display units again; No keeps the display
                    ' in kPa.
                    App.Expect(Sub(f) CType(f, Global.MivoLin.frmDigitalUnits).No_Button.PerformClick())
                    pf.cboUnits.SelectedItem = "mbar"
                    pf.digTargTB.Text = "0"
                    ' Emptying digStepTxt makes the next click choose a step again for mbar
                    ' instead of reusing 100.00.
                    pf.digStepTxt.Text = ""
                    pf.digStepUp.PerformClick()
                    pf.digStepUp.PerformClick()
                    Assert.Equal("1000", pf.digTargTB.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub GravityFromLatitudeIsUsedForThePressure()
        App.Run(Sub()
                    Dim pf = StartOnTarget("3150")
                    ' The pressure under the starting gravity, compared at the end to show that
                    ' the new gravity reached the calculation.
                    Dim before = CDbl(pf.lblPressure.Text)
                    ' Handlers are given in the order the dialogs open: frmGravity first, whose
                    ' More button leads to frmGravityCalc.
                    App.Expect(Sub(f)
                                   Dim gravity = CType(f, Global.MivoLin.frmGravity)
                                   gravity.btnMore.PerformClick()
                                   gravity.btnOK.PerformClick()
                               End Sub)
                    App.Expect(Sub(f)
                                   Dim calculator = CType(f, Global.MivoLin.frmGravityCalc)
                                   calculator.txtLatitude.Text = "45"
                                   calculator.txtElevation.Text = "100"
                                   ' empty uncertainties count as 0
                                   calculator.txtLatitudeUnc.Text = ""
                                   calculator.txtElevationUnc.Text = ""
                                   calculator.Button1.PerformClick()
                                   calculator.btnOK.PerformClick()
                               End Sub)
                    pf.btnGravity.PerformClick()
                    ' 9.7803184 (1 + 0.0053024 sin²45° - 0.0000059 sin²90°) - 0.000003086 x 100
                    Assert.Equal(9.805882, pf.TP.Gravity, 6)
                    Assert.StartsWith("9.805882", pf.btnGravity.Text)
                    Assert.NotEqual(before, CDbl(pf.lblPressure.Text))
                End Sub)
    End Sub

    <Fact>
    Public Sub AGeneratedListIsBuiltIntoTestPoints()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' Switches to the multi-point list controls used below.
                    pf.snglmultiBtn.PerformClick()
                    ' a bound that is no number is refused
                    pf.minP.Text = "low"
                    pf.maxP.Text = "3000"
                    pf.incrP.Text = "1000"
                    ' Refusing "low" shows a message; this handler accepts it, and the final five
                    ' points show the first Generate added nothing.
                    App.Expect(Sub(f) f.DialogResult = DialogResult.OK)
                    pf.Generate.PerformClick()
                    pf.minP.Text = "1000"
                    pf.RiseFallRadio.Checked = True
                    ' Rise-and-fall from 1000 to 3000 by 1000 runs up 1000, 2000, 3000 and back
                    ' 2000, 1000, with the top point only once.
                    pf.Generate.PerformClick()
                    ' Insert over the column header adds no point
                    pf.ContextMenuStrip1.Show(pf.pointsList, New Drawing.Point(5, 5))
                    pf.InsertPointToolStripMenuItem.PerformClick()
                    ' Button10 builds pointsList into testPoints, whose target column holds the
                    ' values as strings.
                    pf.Button10.PerformClick()
                    Assert.Equal({"1000", "2000", "3000", "2000", "1000"}, pf.testPoints.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Target Pressure"))))
                End Sub)
    End Sub

End Class
