''' <summary>
''' Checks the unit list on the main form: the built-in units with their factors to kPa, a custom
''' unit supplied in the data file, and the question asked when a digital reference is shown in
''' another unit. Each choice is made by setting cboUnits.SelectedItem, and its effects are read
''' from labels and from pf.TP.
''' </summary>
Public Class UnitTests

    <Fact>
    Public Sub BuiltInAndCustomUnitsAreOffered()
        App.Run(Sub()
                    ' Adds one user-defined unit of 2.5 kPa, which the Units dictionary lists
                    ' after every built-in unit.
                    App.WriteDemoDataFile(New XElement("units",
                        New XElement("unitconversion", New XAttribute("Unit", "hand (custom)"),
                                     New XElement("Unit", "hand"), New XElement("Factor", "2.5"), New XElement("Reference", "user defined"))))
                    Dim pf = App.StartMainForm()
                    Assert.Equal("kPa", pf.Units.Keys.First())
                    Assert.Equal(6.894757293168, pf.Units("psi"), 9)
                    Assert.Equal(2.5, pf.Units("hand (custom)"))
                    Assert.Equal("hand (custom)", pf.Units.Keys.Last())
                    ' The 13 items end with "More...." at index 12. Picking it extends the list so
                    ' that the custom unit appears and "User Defined" comes last.
                    Assert.Equal(13, pf.cboUnits.Items.Count)
                    Assert.Equal("More....", pf.cboUnits.Items(12))
                    pf.cboUnits.SelectedItem = "bar"
                    Assert.Equal(100, pf.TP.UnitFactor)
                    Assert.Equal("1 bar = 100 kPa", pf.lblConversion.Text)
                    ' 31.5 bar at 100 kPa per bar is 3150 kPa, the same target as on first start,
                    ' so the same code result is expected.
                    pf.txtTarget.Text = "31.5"
                    pf.ReCalcForm()
                    Assert.Equal("1,2,6-8,10", pf.lblCodeResult.Text)
                    pf.cboUnits.SelectedItem = "More...."
                    Assert.Contains("hand (custom)", pf.cboUnits.Items.Cast(Of String))
                    Assert.Equal("User Defined", pf.cboUnits.Items(pf.cboUnits.Items.Count - 1))
                End Sub)
    End Sub

    <Fact>
    Public Sub ADigitalReferenceAsksWhichUnitItsDisplayShows()
        App.Run(Sub()
                    App.WriteDemoDataFile(App.DigitalReference())
                    Dim pf = App.StartMainForm()
                    ' Index 2 is the digital reference, listed after the two demo ranges.
                    pf.cboModelRange.SelectedIndex = 2
                    Dim question = ""
                    App.Expect(Sub(f)
                                   question = CType(f, Global.MivoLin.frmDigitalUnits).msgLbl.Text
                                   CType(f, Global.MivoLin.frmDigitalUnits).No_Button.PerformClick()
                               End Sub)
                    ' Answering No keeps the display in kPa while the form itself works in bar.
                    pf.cboUnits.SelectedItem = "bar"
                    Assert.StartsWith("The digital reference is calibrated in kPa. Show its display in bar?", question)
                    Assert.Equal("kPa", pf.digUnitslbl.Text)
                    Assert.Equal("bar", pf.lblUnits.Text)
                    App.Expect(Sub(f) CType(f, Global.MivoLin.frmDigitalUnits).Yes_Button.PerformClick())
                    ' Answering Yes moves the display to psi, with a factor of 6.894757293168 kPa
                    ' per psi.
                    pf.cboUnits.SelectedItem = "psi"
                    Assert.Equal("psi", pf.digUnitslbl.Text)
                    Assert.Equal(6.894757293168, pf.TP.digUnitFactor, 9)
                    App.Expect(Sub(f) CType(f, Global.MivoLin.frmDigitalUnits).Cancel_Button.PerformClick())
                    ' Cancel undoes the whole choice, so both the combo and the display stay in
                    ' kPa.
                    pf.cboUnits.SelectedItem = "mbar"
                    Assert.Equal("kPa", pf.cboUnits.SelectedItem)
                    Assert.Equal("kPa", pf.digUnitslbl.Text)
                End Sub)
    End Sub

End Class
