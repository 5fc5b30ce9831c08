Public Class UnitTests

    <Fact>
    Public Sub BuiltInAndCustomUnitsAreOffered()
        App.Run(Sub()
                    App.WriteDemoDataFile(New XElement("units",
                        New XElement("unitconversion", New XAttribute("Unit", "hand (custom)"),
                                     New XElement("Unit", "hand"), New XElement("Factor", "2.5"), New XElement("Reference", "user defined"))))
                    Dim pf = App.StartMainForm()
                    Assert.Equal("kPa", pf.Units.Keys.First())
                    Assert.Equal(6.894757293168, pf.Units("psi"), 9)
                    Assert.Equal(2.5, pf.Units("hand (custom)"))
                    Assert.Equal("hand (custom)", pf.Units.Keys.Last())
                    Assert.Equal(13, pf.cboUnits.Items.Count)
                    Assert.Equal("More....", pf.cboUnits.Items(12))
                    pf.cboUnits.SelectedItem = "bar"
                    Assert.Equal(100, pf.TP.UnitFactor)
                    Assert.Equal("1 bar = 100 kPa", pf.lblConversion.Text)
                    pf.txtTarget.Text = "31.5"
                    pf.ReCalcForm()
                    Assert.Equal("1,2,6-8,10", pf.lblCodeResult.Text)
                    pf.cboUnits.SelectedItem = "More...."
                    Assert.Contains("hand (custom)", pf.cboUnits.Items.Cast(Of String))
                    Assert.Equal("User Defined", pf.cboUnits.Items(pf.cboUnits.Items.Count - 1))
                End Sub)
    End Sub

End Class
