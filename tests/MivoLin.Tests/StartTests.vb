''' <summary>
''' Makes a first start on an empty data folder: the trial form is put off with its Later button,
''' the first-use form takes demo data, and the main form then computes a target with the demo
''' tester.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartOffersDemoDataAndComputesATarget()
        App.Run(Sub()
                    App.FreshDataFolder()
                    Dim daysLeft = ""
                    App.Expect(Sub(f)
                                   Dim registration = CType(f, Global.MivoLin.prodRegistration)
                                   daysLeft = registration.daysLeft.Text
                                   registration.regLtr.PerformClick()
                               End Sub)
                    App.Expect(Sub(f) CType(f, Global.MivoLin.firstUseFrm).demoBtn.PerformClick())
                    Dim pf = App.StartMainForm()
                    Assert.True(IO.File.Exists(App.DataFile))
                    Assert.Equal("30 days of trial remaining", daysLeft)
                    Assert.Equal("trial", XDocument.Load(App.DataFile).Root.Element("prodReg").Element("regcompleted").Value)
                    Assert.True(IO.Directory.Exists(IO.Path.Combine(App.DataDir, "Inbox")))
                    Assert.Equal(2, pf.cboModelRange.Items.Count)
                    pf.txtTarget.Text = "3150"
                    pf.ReCalcForm()
                    Assert.Equal("1,2,6-8,10", pf.lblCodeResult.Text)
                    ' A 3150 target allows a pressure from 3134.25 to 3165.75, while the code
                    ' result must match exactly.
                    Assert.InRange(CDbl(pf.lblPressure.Text), 3150 * 0.995, 3150 * 1.005)
                    Assert.True(CDbl(pf.lblUnc.Text) > 0)
                End Sub)
    End Sub

End Class
