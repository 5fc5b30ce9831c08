''' <summary>
''' Three tests, each starting on demo data: the tester information dialog, the import of an old
''' line-per-value file from the Inbox, and the digital reference wizard opened from the tester
''' manager. Each reads what a modal form shows through an App.Expect handler and asserts it
''' afterwards. The checks run against the main form's current selection and against the saved XML
''' data file.
''' </summary>
Public Class TesterTests

    <Fact>
    Public Sub TesterInformationShowsTheSelectedTestersWeightSet()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' Index 1 is the second demo range, whose tester is expected to carry serial
                    ' DP-2002.
                    pf.cboModelRange.SelectedIndex = 1
                    Dim weights = 0, setName = "", serial = ""
                    App.Expect(Sub(f)
                                   ' Lets pending window messages run before the grid and labels
                                   ' are read.
                                   Application.DoEvents()
                                   Dim info = CType(f, Global.MivoLin.TesterInfo)
                                   weights = info.WSGrid.Rows.Count
                                   setName = info.wsNameLbl.Text
                                   serial = info.TesterSN.Text
                                   info.OK_Button.PerformClick()
                               End Sub)
                    ' The dialog opens from the certificate number's click handler, and the
                    ' handler queued above answers it.
                    App.Raise(pf.CertNo, "OnClick")
                    Assert.Equal("DP-2002", serial)
                    ' Compared with the main form's selected weight set rather than with fixed
                    ' values, so the check follows whatever the demo data holds.
                    Assert.Equal(pf.getSelectedWeightSet().SetName, setName)
                    Assert.Equal(pf.getSelectedWeightSet().Weights.Length, weights)
                End Sub)
    End Sub

    <Fact>
    Public Sub AnOldFormatFileInTheInboxIsImportedAtStart()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    ' One value per line. The piston list ends at "No More Pistons", then two
                    ' weight sets follow, and the file ends at "No More Weight Sets".
                    Dim lines = {"Piston 1", "Old Gauge Co", "OG-70", "OG-1", "9.80665", "-", "Oil 70 MPa", "P-70", "4.9", "-", "100", "-",
                                 "0.000000001", "-", "-", "1", "OLD-7", "#03/14/2020", "0.025", "0.1", "Piston base", "0.000009", "Mineral Oil", "848",
                                 "No More Pistons", "Weight Set 1", "-", "Old set", "0", "1", "kPa", "2000", "7000", "0", "-",
                                 "1", "2000", "999.9", "0.01", "2", "2000", "999.9", "0.01", "3", "1000", "499.9", "0.005",
                                 "Weight Set 2", "-", "Small set", "0", "1", "kPa", "500", "1500", "0", "-", "1", "500", "249.9", "0.01", "No More Weight Sets"}
                    ' Written into the Inbox before the start, so the import happens during
                    ' StartMainForm and the file is then found under Processed.
                    IO.File.WriteAllLines(IO.Path.Combine(App.DataDir, "Inbox", "old.calveto"), lines)
                    Dim pf = App.StartMainForm()
                    Assert.True(IO.File.Exists(IO.Path.Combine(App.DataDir, "Processed", "old.calveto")))
                    ' Single fails if the import added no OG-70 range or more than one.
                    Dim imported = pf.cboModelRange.Items.Cast(Of Global.MivoLin.Module1.Range)().Single(Function(r) r.Parent.Model = "OG-70")
                    Assert.Equal(4.9, imported.Area)
                    ' Selecting the imported range loads its first weight set and its pressure
                    ' range, which match "Old set" and 2000 to 7000 kPa in the file.
                    pf.cboModelRange.SelectedItem = imported
                    Assert.Equal("Old set", pf.cboWeightSet.Text)
                    Assert.Equal("2000 to 7000 kPa", pf.PressRange.Text)
                    ' each weight set keeps the design gravity
                    Assert.Equal({"9.80665", "9.80665"}, XDocument.Load(App.DataFile).Root.Elements("pressurebalance").Last().Elements("weightset").Select(Function(w) w.<desgrav>.Value))
                End Sub)
    End Sub

    <Fact>
    Public Sub TheWizardSavesADigitalReferenceThatIsListedWithItsFluid()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    App.Expect(Sub(f)
                                   Dim wizard = CType(f, Global.MivoLin.digRefBuilder)
                                   wizard.manuTB.Text = "Acme"
                                   wizard.modelTB.Text = "DPG-2"
                                   wizard.snTB.Text = "A-22"
                                   wizard.fluidCbo.Text = "Nitrogen"
                                   wizard.unitsCbo.SelectedItem = "bar"
                                   wizard.minPTB.Text = "0"
                                   wizard.maxPTB.Text = "20"
                                   wizard.resCbo.Text = "0.001"
                                   wizard.refLvlTB.Text = "Connection Port"
                                   ' Moves to the calibration tab while its fields are still
                                   ' empty.
                                   wizard.TabControl1.SelectedIndex = 1
                                   ' Back leaves the calibration tab before it is filled in
                                   wizard.Button4.PerformClick()
                                   Assert.Equal(0, wizard.TabControl1.SelectedIndex)
                                   wizard.TabControl1.SelectedIndex = 1
                                   wizard.certTB.Text = "DPG-CAL-1"
                                   wizard.dateCbo.Value = Today.AddDays(-10)
                                   wizard.calTempTB.Text = "20"
                                   wizard.tcTB.Text = "0.0001"
                                   ' Each pass adds one nominal pressure with its corrections
                                   ' through Button6, and for these two passes the saved calpoints
                                   ' hold four point elements.
                                   For Each p In {"0", "20"}
                                       wizard.nomPTB.Text = p
                                       wizard.riseCorrTB.Text = "0.002"
                                       wizard.fallCorrTB.Text = "0.003"
                                       wizard.uncTB.Text = "0.004"
                                       wizard.driftTB.Text = "0.001"
                                       wizard.Button6.PerformClick()
                                   Next
                                   ' From the last tab, Button3 saves the reference.
                                   wizard.TabControl1.SelectedIndex = 2
                                   wizard.Button3.PerformClick()
                               End Sub)
                    ' the tester manager opens the wizard as a dialog, and is usable again after it
                    Dim manager = Global.MivoLin.My.MyProject.Forms.testerManage
                    manager.Show()
                    manager.AddNewDigitalReferenceToolStripMenuItem.PerformClick()
                    ' Still enabled after the wizard closes, so the manager is usable again.
                    Assert.True(manager.Enabled)
                    Assert.Equal(1, CType(manager.existingGrid.DataSource, DataTable).Select("[Make & Model] = 'Acme DPG-2'").Length)
                    Dim saved = XDocument.Load(App.DataFile).Root.Element("digitalref")
                    Assert.Equal(4, saved.Element("calpoints").Elements("point").Count)
                    ' Single needs exactly one digital range, so the demo data holds none of its
                    ' own.
                    Dim added = pf.cboModelRange.Items.Cast(Of Global.MivoLin.Module1.Range)().Single(Function(r) r.getIsDigital)
                    pf.cboModelRange.SelectedItem = added
                    ' Fluid, units and certificate number all come from what was entered in the
                    ' wizard.
                    Assert.Equal("Nitrogen", pf.cboFluid.Text)
                    Assert.Equal("bar", pf.lblUnits.Text)
                    Assert.Equal("DPG-CAL-1", pf.CertNo.Text)
                End Sub)
    End Sub

End Class
