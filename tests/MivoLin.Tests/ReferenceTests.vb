''' <summary>
''' Checks how references from the data file fill the model range combo: demo testers and their
''' weight sets, switching between dead-weight testers and a digital reference, hiding obsolete
''' certificates, refusing a range whose hash does not match, and the uncertainty from accuracy
''' bands. DemoTester clones the first demo tester under a new certificate number so a test can add
''' a near-duplicate.
''' </summary>
Public Class ReferenceTests

    Private Shared Function DemoTester(certNo As String) As XElement
        Dim standard = XDocument.Parse(Global.MivoLin.My.Resources.Resources.standard)
        ' New XElement copies the element, leaving the parsed resource unchanged.
        Dim tester = New XElement(standard.Root.Elements("pressurebalance").First())
        tester.Element("certNo").Value = certNo
        Return tester
    End Function

    <Fact>
    Public Sub DemoTestersAreListedByRangeWithTheirWeightSets()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    Dim ranges = pf.cboModelRange.Items.Cast(Of Global.MivoLin.Module1.Range)().ToList()
                    Assert.Equal({"HDW-6", "PGV-160"}, ranges.Select(Function(r) r.Parent.Model))
                    Assert.True(ranges(1).CanDoVacuum)
                    Assert.Equal("psi", CType(ranges(1).Parent.getWeightSets(1), Global.MivoLin.Module1.WeightSet).units)
                    pf.cboModelRange.SelectedIndex = 1
                    Assert.Equal("DEMO-0002", pf.CertNo.Text)
                    Assert.Equal(1, pf.cboWeightSet.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingBetweenReferenceKindsShowsTheirOwnPages()
        App.Run(Sub()
                    App.WriteDemoDataFile(App.DigitalReference())
                    Dim pf = App.StartMainForm()
                    pf.cboModelRange.SelectedIndex = 2
                    ' Closing after choosing the digital reference saves it, so the restart
                    ' reopens on index 2 with its own two tabs and its fluid.
                    pf.Close()
                    pf.Dispose()
                    pf = App.StartMainForm()
                    Assert.Equal(2, pf.cboModelRange.SelectedIndex)
                    Assert.Equal({"TruePressTab", "DigRefTab"}, pf.TargetContrlPnl.TabPages.Cast(Of TabPage).Select(Function(t) t.Name))
                    Assert.True(pf.digTargTB.Visible)
                    Assert.Equal("Nitrogen", pf.cboFluid.Text)
                    ' Back on the first tester, the dead-weight tabs and the instrument panel
                    ' return.
                    pf.cboModelRange.SelectedIndex = 0
                    Assert.Equal({"TargPressPnl", "WeightStackPnl"}, pf.TargetContrlPnl.TabPages.Cast(Of TabPage).Select(Function(t) t.Name))
                    Assert.True(pf.txtTarget.Visible)
                    Assert.True(pf.DwtIUTInfoPnl.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub ObsoleteTestersHideAndTheSelectionStays()
        App.Run(Sub()
                    App.WriteDemoDataFile(DemoTester("OLD-1 OBSOLETE"))
                    Dim pf = App.StartMainForm()
                    ' The obsolete copy makes three entries; hiding leaves two and keeps the
                    ' selection on DEMO-0001.
                    Assert.Equal(3, pf.cboModelRange.Items.Count)
                    pf.cboModelRange.SelectedIndex = 0
                    pf.hideObs.Checked = True
                    Assert.Equal(2, pf.cboModelRange.Items.Count)
                    Assert.Equal("DEMO-0001", pf.CertNo.Text)
                    ' No obsolete reference may still have its range in the combo after hiding.
                    Assert.DoesNotContain(pf.ReferenceList.Cast(Of Global.MivoLin.Module1.PressureReference)().
                                          Where(Function(r) r.CertNo.Contains("OBSOLETE") AndAlso pf.cboModelRange.Items.Contains(r.getRanges(1))), Function(r) True)
                    ' the obsolete certificate of the same tester lists with the same text
                    pf.hideObs.Checked = False
                    Assert.Equal("DEMO-0001", pf.CertNo.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub ARangeWhoseHashDoesNotMatchIsRefused()
        App.Run(Sub()
                    Dim tampered = DemoTester("TAMPERED-1")
                    ' A0 changed after the file was built makes the range fail its hash check;
                    ' after the message only the two demo testers are listed.
                    tampered.Element("piston").Element("range").Element("A0").Value = "19.7"
                    App.WriteDemoDataFile(tampered)
                    Dim message = ""
                    App.Expect(Sub(f)
                                   message = App.MessageText(f)
                                   f.DialogResult = DialogResult.OK
                               End Sub)
                    Dim pf = App.StartMainForm()
                    Assert.Contains("file corruption problem", message)
                    Assert.Equal(2, pf.cboModelRange.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub AccuracyBandsGiveTheReferenceUncertainty()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    Dim range = pf.getSelectedRange()
                    ' 0 to 1000 kPa: 0.02 % of reading or 0.04 kPa, whichever is larger
                    Assert.Equal(0.04, range.getEnvUnc(150).Value, 6)
                    Assert.Equal(0.1, range.getEnvUnc(500).Value, 6)
                    ' 1000 to 6400 kPa: 0.015 %
                    Assert.Equal(0.45, range.getEnvUnc(3000).Value, 6)
                    ' up to 10 % past the top band, that band's spec still applies
                    Assert.Equal(1.02, range.getEnvUnc(6800).Value, 6)
                End Sub)
    End Sub

End Class
