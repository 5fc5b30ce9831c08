''' <summary>
''' Opens the informational dialogs from the main form's menus and buttons and reads their texts,
''' closing each inside an App.Expect handler. One test checks the about, contact, registration and
''' licence texts; the other checks that each of the four help buttons opens HelpForm and that the
''' help pages in the resources are HTML.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub AboutContactAndLicenceShowTheirTexts()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' Declared outside the handlers so values read while each dialog is open
                    ' survive its closing.
                    Dim version = "", description = "", contact = "", licence = ""
                    App.Expect(Sub(f)
                                   Dim about = CType(f, Global.MivoLin.AboutBox1)
                                   version = about.LabelVersion.Text
                                   description = about.TextBoxDescription.Text
                                   about.OKButton.PerformClick()
                               End Sub)
                    pf.AboutMivoLinToolStripMenuItem.PerformClick()
                    App.Expect(Sub(f)
                                   Dim details = CType(f, Global.MivoLin.frmContact)
                                   contact = details.salesLink.Text & " " & details.webLink.Text
                                   details.OK_Button.PerformClick()
                               End Sub)
                    pf.ContactInformationToolStripMenuItem.PerformClick()
                    App.Expect(Sub(f)
                                   Dim registration = CType(f, Global.MivoLin.prodRegistration)
                                   ' The registration link opens the licence form, whose text is
                                   ' read before the registration dialog is cancelled.
                                   App.Raise(registration.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(registration.LinkLabel1.Links(0)))
                                   licence = Global.MivoLin.My.MyProject.Forms.licenseForm.rtbox.Text
                                   registration.cnlBtn.PerformClick()
                               End Sub)
                    ' No menu opens the registration dialog in this test, so it is shown directly
                    ' and answered by the handler above.
                    Global.MivoLin.My.MyProject.Forms.prodRegistration.ShowDialog()
                    Assert.Equal("Version 2.0.4.0", version)
                    Assert.Contains("Northwind Gauge Instruments Co.", description)
                    Assert.Equal("sales@northwind-lab.example www.vendor.example", contact)
                    Assert.Contains("It is not permissible to modify, copy", licence)
                End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonsOpenTheHelpPages()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    ' the pages are HTML from the resources; Mono has no engine to show them
                    For Each page In {"Temperature", "Pressure", "Head", "Density_Help_Page"}
                        Assert.StartsWith("<", Global.MivoLin.My.Resources.Resources.ResourceManager.GetString(page).TrimStart())
                    Next
                    ' Each handler checks the opened form's type and closes it with its cancel
                    ' button; shown is reset per button, so one button's success cannot pass for
                    ' another's.
                    For Each button In {pf.tmpHlpBtn, pf.Button5, pf.Button7, pf.Button16}
                        Dim shown = False
                        App.Expect(Sub(f)
                                       shown = TypeOf f Is Global.MivoLin.HelpForm
                                       f.CancelButton.PerformClick()
                                   End Sub)
                        button.PerformClick()
                        Assert.True(shown)
                        ' After cancelling, HelpForm must no longer be visible.
                        Assert.False(Global.MivoLin.My.MyProject.Forms.HelpForm.Visible)
                    Next
                End Sub)
    End Sub

End Class
