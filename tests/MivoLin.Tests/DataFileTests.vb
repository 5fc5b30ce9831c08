''' <summary>
''' Checks that edits made through the form and its dialogs reach the XML data file and the form's
''' lists: custom units, deleting a tester, importing certificates from the inbox or the menu, the
''' fluid, the drift allowance, and exports and imports. Each test rewrites the demo data file,
''' starts the form and answers dialogs through App.Expect handlers. It then reloads App.DataFile
''' with XDocument, so the assertions read what was written to disk, not only what the form holds.
''' </summary>
Public Class DataFileTests

    <Fact>
    Public Sub CustomUnitsAreAddedAndDeletedInTheDataFile()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' custom is a function, so each call reloads the file; it renders each
                    ' root-level unitconversion as its Unit attribute, "=" and its Factor, showing
                    ' both the stored name and the parsed factor.
                    Dim custom = Function() XDocument.Load(App.DataFile).Root.Elements("units").Elements("unitconversion").Select(Function(u) u.@Unit & "=" & u.<Factor>.Value)
                    Dim listed = 0
                    App.Expect(Sub(f)
                                   Dim units = CType(f, Global.MivoLin.frmUserUnit)
                                   units.txtUnitname.Text = "hand"
                                   ' The thousands separator is accepted: the file and UnitFactor
                                   ' both get 1002.5.
                                   units.txtConversion.Text = "1,002.5"
                                   units.btnAdd.PerformClick()
                                   ' The grid count is taken inside the handler because OK on the
                                   ' next line closes the dialog.
                                   listed = units.UnitsGrid.Rows.Count
                                   units.btnOK.PerformClick()
                               End Sub)
                    pf.UnitsToolStripMenuItem.PerformClick()
                    Assert.Equal(1, listed)
                    ' The name typed as "hand" is stored, listed and selected with " (custom)"
                    ' appended.
                    Assert.Equal({"hand (custom)=1002.5"}, custom())
                    Assert.Equal("hand (custom)", pf.cboUnits.SelectedItem)
                    Assert.Equal(1002.5, pf.TP.UnitFactor)
                    App.Expect(Sub(f)
                                   Dim units = CType(f, Global.MivoLin.frmUserUnit)
                                   ' Row 0 is the only custom unit, the one just added; after
                                   ' deleting it the file has no root units left and the combo no
                                   ' longer offers it.
                                   units.UnitsGrid.Rows(0).Selected = True
                                   units.DeleteUnit.PerformClick()
                                   units.btnOK.PerformClick()
                               End Sub)
                    pf.UnitsToolStripMenuItem.PerformClick()
                    Assert.Empty(custom())
                    Assert.DoesNotContain("hand (custom)", pf.cboUnits.Items.Cast(Of String))
                End Sub)
    End Sub

    <Fact>
    Public Sub ATesterDeletedInTheManagerLeavesFileAndList()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    App.Expect(Sub(f)
                                   Dim manager = CType(f, Global.MivoLin.testerManage)
                                   ' Row 1 is the second demo tester, so once Done closes the
                                   ' manager, the file keeps only DEMO-0001 and the model combo
                                   ' one entry.
                                   manager.existingGrid.Rows(1).Selected = True
                                   manager.DeleteToolStripMenuItem.PerformClick()
                                   manager.DoneToolStripMenuItem.PerformClick()
                               End Sub)
                    pf.DeadWeightTesterToolStripMenuItem.PerformClick()
                    Assert.Equal({"DEMO-0001"}, XDocument.Load(App.DataFile).Root.Elements("pressurebalance").Select(Function(t) t.<certNo>.Value))
                    Assert.Equal(1, pf.cboModelRange.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub ANewerCertificateInTheInboxIsAddedAndTheOlderMarkedObsolete()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim standard = XDocument.Parse(Global.MivoLin.My.Resources.Resources.standard)
                    ' A copy of the first demo tester with a new certificate number and a later
                    ' date stands for a recalibration of the same tester; New XElement leaves the
                    ' parsed resource unchanged.
                    Dim recalibrated = New XElement(standard.Root.Elements("pressurebalance").First())
                    recalibrated.Element("certNo").Value = "DEMO-0001-2025"
                    recalibrated.Element("certDate").Value = "2025-03-14"
                    ' The Inbox file is written before StartMainForm because the assertions show
                    ' it imported and moved during start-up.
                    Call New XDocument(New XElement("aplxdata", recalibrated)).Save(IO.Path.Combine(App.DataDir, "Inbox", "recal.calveto"))
                    Dim question = ""
                    ' The import asks whether to mark the older data obsolete; the handler keeps
                    ' the text and answers Yes.
                    App.Expect(Sub(f)
                                   question = App.MessageText(f)
                                   f.DialogResult = DialogResult.Yes
                               End Sub)
                    Dim pf = App.StartMainForm()
                    Assert.Equal("Do you want the older data marked as obsolete?", question)
                    ' Yes renames the older certificate with " OBSOLETE" and appends the new
                    ' tester after the existing ones; the imported file then sits in Processed.
                    Assert.Equal({"DEMO-0001 OBSOLETE", "DEMO-0002", "DEMO-0001-2025"}, XDocument.Load(App.DataFile).Root.Elements("pressurebalance").Select(Function(t) t.<certNo>.Value))
                    Assert.Equal(3, pf.cboModelRange.Items.Count)
                    Assert.True(IO.File.Exists(IO.Path.Combine(App.DataDir, "Processed", "recal.calveto")))
                    ' the same certificate imported from the menu and cancelled is not added
                    Dim same = IO.Path.Combine(App.ConfigDir, "same.calveto")
                    ' A copy of the last demo tester, a certificate the data file already holds.
                    Call New XDocument(New XElement("aplxdata", standard.Root.Elements("pressurebalance").Last())).Save(same)
                    App.Expect(Sub(f) App.ChooseFile(f, same))
                    ' The first handler picks the file in the open dialog, the second cancels the
                    ' question that follows; the count staying 3 shows cancelling adds nothing.
                    App.Expect(Sub(f) f.DialogResult = DialogResult.Cancel)
                    pf.CALVETODataFileToolStripMenuItem.PerformClick()
                    Assert.Equal(3, XDocument.Load(App.DataFile).Root.Elements("pressurebalance").Count())
                End Sub)
    End Sub

    <Fact>
    Public Sub AChangedFluidIsSavedAsTheTestersDefault()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    pf.cboFluid.SelectedItem = "Water"
                    App.Expect(Sub(f) f.DialogResult = DialogResult.Yes)
                    ' The fluid choice is only offered for saving when the model range combo is
                    ' entered; Yes writes Water into the first tester and into the in-memory
                    ' tester.
                    App.Raise(pf.cboModelRange, "OnEnter")
                    Assert.Equal("Water", XDocument.Load(App.DataFile).Root.Element("pressurebalance").Element("fluid").Value)
                    Assert.Equal("Water", pf.getSelectedDWT().Fluid)
                End Sub)
    End Sub

    <Fact>
    Public Sub ADriftAllowanceChangedInTesterInformationIsSaved()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    App.Expect(Sub(f)
                                   ' DoEvents lets the TesterInfo dialog finish loading before its
                                   ' controls are changed.
                                   Application.DoEvents()
                                   Dim info = CType(f, Global.MivoLin.TesterInfo)
                                   info.driftUpDown.Value = 0.005D
                                   ' The tick click after the new value is what the saved 0.005 in
                                   ' the first range of the first tester's piston depends on.
                                   App.Raise(info.tick, "OnClick")
                                   info.OK_Button.PerformClick()
                               End Sub)
                    App.Raise(pf.TesterInfoPnl, "OnClick")
                    Assert.Equal("0.005", XDocument.Load(App.DataFile).Root.Element("pressurebalance").Element("piston").Element("range").Element("drift").Value)
                    Assert.Equal(0.005, pf.getSelectedRange().DriftAllowance)
                End Sub)
    End Sub

    <Fact>
    Public Sub ExportsWriteTheReferenceDataAndTheUnitsApartAndUnitsImportBack()
        App.Run(Sub()
                    ' This units element sits at the root of the data file, holding the one custom
                    ' unit to export.
                    App.WriteDemoDataFile(New XElement("units", New XElement("unitconversion", New XAttribute("Unit", "hand (custom)"),
                                                                             New XElement("Unit", "hand"), New XElement("Factor", "2.5"))))
                    Dim pf = App.StartMainForm()
                    ' Closing and restarting writes a savedOnExit block into the data file, so the
                    ' checks below show that both exports leave it out.
                    pf.Close()
                    pf.Dispose()
                    pf = App.StartMainForm()
                    Dim references = IO.Path.Combine(App.ConfigDir, "references.aplx"), units = IO.Path.Combine(App.ConfigDir, "units.aplx")
                    App.Expect(Sub(f) App.ChooseFile(f, references))
                    pf.ReferenceDataToAFilToolStripMenuItem.PerformClick()
                    App.Expect(Sub(f) App.ChooseFile(f, units))
                    pf.AllCustomUnitsToolStripMenuItem.PerformClick()
                    Dim exported = XDocument.Load(references).Root
                    Assert.Equal(2, exported.Elements("pressurebalance").Count)
                    ' The reference export holds both testers and no units; the units export below
                    ' holds units and no testers.
                    Assert.Empty(exported.Elements("units"))
                    Assert.Empty(exported.Elements("savedOnExit"))
                    exported = XDocument.Load(units).Root
                    Assert.Empty(exported.Elements("pressurebalance"))
                    Assert.Equal("hand (custom)", exported.Element("units").Element("unitconversion").@Unit)
                    Assert.Empty(exported.Elements("savedOnExit"))
                    ' imported into a data file with no units of its own, they go to its root, not into a tester
                    App.WriteDemoDataFile()
                    pf = App.StartMainForm()
                    App.Expect(Sub(f) App.ChooseFile(f, units))
                    pf.CustomUnitsDataFileToolStripMenuItem.PerformClick()
                    Dim data = XDocument.Load(App.DataFile).Root
                    Assert.Equal("hand (custom)", data.Element("units").Element("unitconversion").@Unit)
                    Assert.Equal("kPa", data.Element("pressurebalance").Element("weightset").Element("units").Value)
                End Sub)
    End Sub

End Class
