''' <summary>
''' Checks that closing the main form writes its selections into a single savedOnExit element of the
''' data file and that the next start restores them. The file gets a second weight set on the last
''' tester and an obsolete copy of the first tester placed right after it, so the restored tester is
''' found by certificate, not by list position.
''' </summary>
Public Class ExitTests

    <Fact>
    Public Sub ConditionsSavedOnExitAreRestoredAtTheNextStart()
        App.Run(Sub()
                    Dim standard = XDocument.Parse(Global.MivoLin.My.Resources.Resources.standard)
                    Dim secondSet = New XElement(standard.Root.Elements("pressurebalance").Last().Element("weightset"))
                    secondSet.Element("wsname").Value = "Second set"
                    Dim obsolete = New XElement(standard.Root.Element("pressurebalance"))
                    obsolete.Element("certNo").Value = "DEMO-0001 OBSOLETE"
                    App.WriteDemoDataFile()
                    Dim data = XDocument.Load(App.DataFile)
                    data.Root.Elements("pressurebalance").Last().Add(secondSet)
                    data.Root.Element("pressurebalance").AddAfterSelf(obsolete)
                    data.Save(App.DataFile)
                    Dim pf = App.StartMainForm()
                    ' the tester listed after a hidden obsolete one
                    pf.hideObs.Checked = True
                    pf.cboModelRange.SelectedIndex = 1
                    pf.cboWeightSet.SelectedIndex = 1
                    pf.txtTarget.Text = "3150"
                    pf.txtTemperature.Text = "23.5"
                    pf.txtHead.Text = "150"
                    ' OnValidated is raised so the head value is taken in before Close.
                    App.Raise(pf.txtHead, "OnValidated")
                    pf.Close()
                    Dim saved = XDocument.Load(App.DataFile).Root.Elements("savedOnExit").Single()
                    ' ws holds weight set index 1 and regime the name of the target-pressure tab.
                    Assert.Equal("1", saved.Element("ws").Value)
                    Assert.Equal("TargPressPnl", saved.Element("regime").Value)
                    pf.Dispose()
                    pf = App.StartMainForm()
                    Assert.Equal("DEMO-0002", pf.CertNo.Text)
                    Assert.Equal(1, pf.cboWeightSet.SelectedIndex)
                    Assert.Equal("23.5", pf.txtTemperature.Text)
                    Assert.Equal("150", pf.txtHead.Text)
                    Assert.True(pf.hideObs.Checked)
                    pf.Close()
                    ' The second close replaces the saved block instead of adding another.
                    Assert.Single(XDocument.Load(App.DataFile).Root.Elements("savedOnExit"))
                End Sub)
    End Sub

End Class
