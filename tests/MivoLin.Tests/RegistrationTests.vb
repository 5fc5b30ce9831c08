''' <summary>
''' Checks that once the trial has run out, the registration form cannot be put off, and that the
''' main form opens only after details are saved. The data file is edited to have an old install
''' date and no prodReg element. Two handlers then answer the registration form and the failure
''' message box in that order. What they capture is asserted after StartMainForm returns, and a
''' second start is made after the main form is closed and disposed.
''' </summary>
Public Class RegistrationTests

    <Fact>
    Public Sub AnExpiredTrialStartsOnlyOnceRegistered()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim data = XDocument.Load(App.DataFile)
                    ' Forty days back lies past the 30-day trial that a fresh start reports, so
                    ' the form must say the trial has expired.
                    data.Root.Element("installdate").Value = Today.AddDays(-40).ToString("yyyy-MM-dd")
                    ' With prodReg gone, the app writes a new one before showing the form, and the
                    ' handler reads its regcompleted as "false".
                    data.Root.Element("prodReg").Remove()
                    data.Save(App.DataFile)
                    ' These values are captured inside the handlers and checked only once
                    ' StartMainForm has returned.
                    Dim daysLeft = "", laterOffered = True, regcompleted = "", failure = ""
                    App.Expect(Sub(f)
                                   Dim registration = CType(f, Global.MivoLin.prodRegistration)
                                   daysLeft = registration.daysLeft.Text
                                   laterOffered = registration.regLtr.Enabled
                                   regcompleted = XDocument.Load(App.DataFile).Root.Element("prodReg").Element("regcompleted").Value
                                   ' The first click, with every field empty, only shows
                                   ' completeMsg, so the fields are filled before the second click
                                   ' registers.
                                   registration.regBtn.PerformClick()
                                   Assert.True(registration.completeMsg.Visible)
                                   registration.fName.Text = "Ada"
                                   registration.lName.Text = "Lovelace"
                                   registration.orgName.Text = "Test Lab"
                                   registration.country.Text = "Australia"
                                   registration.phoneNo.Text = "+61 (3) 9555 0100"
                                   registration.emailAdd.Text = "ada@testlab.example"
                                   registration.regBtn.PerformClick()
                               End Sub)
                    ' the vendor's mail server can't be reached: the registration is kept all the same
                    App.Expect(Sub(f)
                                   failure = App.MessageText(f)
                                   f.DialogResult = DialogResult.OK
                               End Sub)
                    ' Returns only after both queued handlers have answered their forms.
                    Dim pf = App.StartMainForm()
                    Assert.Equal("The trial period has expired", daysLeft)
                    Assert.False(laterOffered)
                    Assert.Equal("false", regcompleted)
                    Assert.StartsWith("Registration has failed", failure)
                    Dim registered = XDocument.Load(App.DataFile).Root.Element("prodReg")
                    Assert.Equal("true", registered.Element("regcompleted").Value)
                    Assert.Equal("Ada", registered.Element("firstName").Value)
                    Assert.Equal(2, pf.cboModelRange.Items.Count)
                    ' registered, the next start asks nothing
                    pf.Close()
                    ' Disposed so that the next StartMainForm builds a fresh main form from the
                    ' saved registration.
                    pf.Dispose()
                    App.StartMainForm()
                End Sub)
    End Sub

End Class
