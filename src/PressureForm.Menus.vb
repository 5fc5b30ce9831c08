' Event handlers for the pressure form's menus, help buttons, keyboard shortcuts and small panel
' behaviours, most of which hand off to form methods such as updatePistonList, TriggerEvent and
' ReCalcForm. They share the calculated point in TP, the XML file at calvetoFilePath and the
' IUTInfoProvided flag. On closing, the form writes its current selections and ambient conditions
' to the XML file, and loading demo data appends pressure balances to that same file. Clicking the
' arrow labels runs IUTInfoGrow or IUTInfoShrink, which set IUTInfoProvided; the Ctrl+C copy then
' reads that flag to decide which instrument fields to fill.
Imports System.ComponentModel
Imports System.Threading
Imports System.Data.OleDb
Imports System.Diagnostics
Imports System.Xml.Linq

Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-formats the uncertainty label whenever its text changes. A zero or unset uncertainty
    ''' shows bold "0.00" only when the target is zero and the weight stack tab is not selected; in
    ''' every other zero case it shows a regular "-". A non-zero uncertainty keeps its text and
    ''' turns bold.
    ''' </summary>
    Private Sub lblUnc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUnc.TextChanged
        If TP.Uncertainty = 0 Or TP.Uncertainty = Nothing Then
            If TP.Target = 0 And TargetContrlPnl.SelectedTab IsNot WeightStackPnl Then
                lblUnc.Text = "0.00"
                lblUnc.Font = New System.Drawing.Font(lblUnc.Font, FontStyle.Bold)
            Else
                lblUnc.Text = "-"
                lblUnc.Font = New System.Drawing.Font(lblUnc.Font, FontStyle.Regular)
            End If
        Else
            lblUnc.Font = New System.Drawing.Font(lblUnc.Font, FontStyle.Bold) 'make text, bold = out of spec
        End If
    End Sub
    Private Sub AboutMivoLinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMivoLinToolStripMenuItem.Click, AboutToolStripMenuItem1.Click
        AboutBox1.ShowDialog() 'bring up 'about' box
    End Sub
    Private Sub ContactInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactInformationToolStripMenuItem.Click
        frmContact.ShowDialog() 'shows contact information
    End Sub
    Private Sub hideObs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hideObs.CheckedChanged
        updatePistonList()
    End Sub
    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click, HelpToolStripMenuItem4.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm")
    End Sub
    Private Sub HelpPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmpHlpBtn.Click, Button5.Click, Button7.Click, Button16.Click
        ' Each button shows the page for the panel it sits in.
        Dim page As String = "Density_Help_Page"
        ' Any sender not matched below, Button16 included, keeps the default density page.
        If sender Is tmpHlpBtn Then page = "Temperature"
        If sender Is Button5 Then page = "Pressure"
        If sender Is Button7 Then page = "Head"
        ' The page is set before the modal dialog opens, so the dialog shows it straight away.
        HelpForm.ShowHelp(page)
        HelpForm.ShowDialog()
    End Sub
    Private Sub TesterInfoPnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TesterInfoPnl.Click, TestSN.Click, CertNo.Click, CertDate.Click, PressRange.Click, dueLbl.Click, Label6.Click, Label14.Click, Label19.Click, Label25.Click, Label34.Click
        TesterInfo.ShowDialog(Me) 'details of the selected reference
    End Sub
    Private Sub PressureForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The conditions PressureForm_Load restores at the next start.
        Dim doc As XDocument = XDocument.Load(calvetoFilePath)
        ' Any earlier savedOnExit blocks are removed first, so the file keeps exactly one after
        ' saving.
        doc.Root.Elements("savedOnExit").Remove()
        ' The indices can be -1 when nothing is selected. CStr writes the doubles in the current
        ' culture, so reading them back needs the same culture.
        doc.Root.Add(New XElement("savedOnExit",
                                  New XElement("pist", cboModelRange.SelectedIndex),
                                  New XElement("split", Splitter1.SplitPosition),
                                  New XElement("regime", TargetContrlPnl.SelectedTab.Name),
                                  New XElement("ws", cboWeightSet.SelectedIndex),
                                  New XElement("ambTemp", CStr(TP.Temperature)),
                                  New XElement("ambTempU", CStr(TP.TempUnc)),
                                  New XElement("grav", CStr(TP.Gravity)),
                                  New XElement("gravU", CStr(TP.GravityUnc)),
                                  New XElement("head", CStr(TP.Head)),
                                  New XElement("headU", CStr(TP.HeadUnc)),
                                  New XElement("hideObselete", hideObs.Checked)))
        doc.Save(calvetoFilePath)
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Process.Start("www.vendor.example") 'opens website in default browser
    End Sub
    Private Sub CustomUnitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomUnitsToolStripMenuItem.Click
        ExportUnitsFile() 'exports units file
    End Sub
    Private Sub CustomUnitsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomUnitsToolStripMenuItem1.Click
        ImportUnitsFile() 'imports units file
    End Sub
    Private Sub DeadWeightTesterDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadWeightTesterDataToolStripMenuItem.Click
        ExportCALVETOFile() 'exports CALVETO file
    End Sub
    Private Sub cboOnOffNominal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOnOffNominal.SelectedIndexChanged
        ' Index 1 turns off the tolerance entry and lays OnNomLbl exactly over the tolerance box
        ' by copying its size and location. Any other index restores the entry and hides the
        ' overlay.
        If cboOnOffNominal.SelectedIndex = 1 Then
            txtTolerance.Enabled = False
            radPercent.Enabled = False
            radPressureUnits.Enabled = False
            OnNomLbl.Size = txtTolerance.Size
            OnNomLbl.Location = txtTolerance.Location
            OnNomLbl.Visible = True
        Else
            txtTolerance.Enabled = True
            radPercent.Enabled = True
            radPressureUnits.Enabled = True
            OnNomLbl.Visible = False
        End If
        TriggerEvent() 'when combobox changes, cause an event to refresh stack
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "130") 'help about tolerance
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so it runs only when it is wired up elsewhere.
    ''' </summary>
    Private Sub uncHlpBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "120") 'help about uncertainty button
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "90") 'help about setting the test point headings button
    End Sub
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "110") 'help about specifying custom units button
    End Sub
    Private Sub AllCustomUnitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCustomUnitsToolStripMenuItem.Click
        ExportUnitsFile() 'exports custom units file
    End Sub
    Private Sub CustomUnitsDataFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomUnitsDataFileToolStripMenuItem.Click
        ImportUnitsFile() 'imports custom units file
    End Sub
    Private Sub ReferenceDataToAFilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceDataToAFilToolStripMenuItem.Click
        ExportCALVETOFile() 'exports ref data to file
    End Sub
    Private Sub AboutAustralianPressureLaboratoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutAustralianPressureLaboratoryToolStripMenuItem.Click
        frmContact.ShowDialog() 'shows contact information
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "80") 'help about test point 
    End Sub
    Private Sub unitsHlpBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unitsHlpBtn.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "140") 'help about units button
    End Sub
    Private Sub PressureForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ''Allows the use of crtl-c to copy data to clipboard
        Try
            ' Since = binds tighter than And, this reads as Control And (KeyCode = A). Both
            ' shortcuts do nothing unless AddPoint is enabled.
            If e.Control And e.KeyCode = Keys.A Then 'Add new point - crtl-a
                If AddPoint.Enabled Then
                    AddTable_Click(sender, e)
                End If
            ElseIf e.Control And e.KeyCode = Keys.C Then ''Copy point to clipboard - crtl-c
                If AddPoint.Enabled Then
                    Dim copiedWeightDataObject As New DataObject() 'create dataobject for copy
                    Dim CopyTarget = New DataTable                 'create datatable for copy
                    ' Copying and then clearing the point table gives an empty table with the
                    ' grid's columns, so NewRow has every column the grid uses.
                    Dim DGVData = testPoints.Copy()
                    DGVData.Clear() 'create duplicate of datagrid, empty
                    Dim CopyRow = DGVData.NewRow()               'create new row for empty table/ same as in grid

                    If TP.PressRef.isDigital Then
                        ' A digital reference has no weights or gravity, so its point is copied as
                        ' Add Point writes it, with the reference display for both directions.
                        fillShownPointRow(CopyRow)
                    Else
                        If TargetContrlPnl.SelectedTab Is WeightStackPnl Then 'add row data to datatable
                            CopyRow("Target Pressure") = "-"
                        Else
                            ' The weight stack tab writes "-" in place of a target, while the
                            ' other tabs write TP.Target.
                            CopyRow("Target Pressure") = TP.Target
                        End If
                        ' Pressure keeps 6 significant places and the uncertainties keep 2,
                        ' formatted through NumStr.
                        CopyRow("Calculated Pressure") = NumStr(TP.Pressure, 6)
                        CopyRow("Ref. Uncertainty") = NumStr(TP.Uncertainty, 2)
                        CopyRow("Corr. Uncertainty") = NumStr(getCorrectionUncertainty(TP), 2)
                        CopyRow("Test Units") = lblUnits.Text
                        CopyRow("Conversion Factor") = TP.UnitFactor
                        CopyRow("Weights Loaded") = TP.currentWS().Code
                        CopyRow("Trim Mass (g)") = TP.TrimMass
                        CopyRow("Gravity (m/s²)") = TP.Gravity
                        CopyRow("Gravity Uncert (m/s²)") = TP.GravityUnc
                        CopyRow("Temperature (ºC)") = TP.Temperature
                        CopyRow("Temperature Uncert (ºC)") = TP.TempUnc
                        CopyRow("Head (mm)") = TP.Head
                        CopyRow("Head Uncert (mm)") = TP.HeadUnc
                        CopyRow("Reference") = cboModelRange.SelectedItem.ToString()
                        CopyRow("Weight Set") = cboWeightSet.SelectedItem.ToString()
                        CopyRow("Certificate") = getSelectedDWT.CertNo
                        CopyRow("Test Medium") = cboFluid.Text
                        ' Instrument fields are copied only when instrument details are given.
                        ' Otherwise 0 or N/A is written so every column is filled.
                        If IUTInfoProvided Then
                            CopyRow("Repeatability") = txtRepeatability.Text
                            CopyRow("Instr. Type") = cboGaugeIndicator.Text
                            CopyRow("Resolution") = txtResolution.Text
                            CopyRow("On/Off Nominal") = cboOnOffNominal.Text
                        Else
                            CopyRow("Repeatability") = 0
                            CopyRow("Instr. Type") = "N/A"
                            CopyRow("Resolution") = 0
                            CopyRow("On/Off Nominal") = "N/A"
                        End If
                    End If

                    ' The row is added so it belongs to the table, which keeps its values readable
                    ' through ItemArray.
                    DGVData.Rows.Add(CopyRow)

                    ' Each value is appended in column order, followed by a tab, which gives one
                    ' tab-separated line that ends with a tab.
                    For Each Column As Object In CopyRow.ItemArray  'add data to dataobject for copy/paste 
                        copiedWeightDataObject.SetText(copiedWeightDataObject.GetText & Column & vbTab)
                    Next
                    ' Stores the same text under the String type as well, so readers asking for
                    ' that format get the line too.
                    copiedWeightDataObject.SetData(GetType(String), copiedWeightDataObject.GetText())

                    If copiedWeightDataObject IsNot Nothing Then 'add dataobject to clipboard
                        My.Computer.Clipboard.SetDataObject(copiedWeightDataObject)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure while adding or building the copy ends here with a message box, and the
            ' clipboard is left as it was.
            MsgBox("Unable to add or copy the point. Error: " & ex.Message)
        End Try
    End Sub
    Private Sub TBhlpBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBhlpBtn.Click
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "150") 'help about calculation
    End Sub
    Private Sub LoadDemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadDemoToolStripMenuItem.Click
        ' Each pressure balance in standardData is copied into the user's file unless the file
        ' already holds a balance with the same certNo.
        Dim mivoLinBalances = standardData.Descendants("pressurebalance")
        Dim ClientDocument As XDocument

        ClientDocument = XDocument.Load(calvetoFilePath)
        For Each element In mivoLinBalances
            ' The copy leaves the standardData tree unchanged when the element is added to the
            ' other document.
            Dim NewElement = New XElement(element)
            Dim Duplicate = False
            For Each storedBalance In From n In ClientDocument.Descendants("pressurebalance") Select n
                ' .Value on the element sequence reads the first certNo found. The search includes
                ' balances added earlier in this loop, so when two demo balances share a
                ' certificate, only the first is added.
                If storedBalance.Descendants("certNo").Value = NewElement.Descendants("certNo").Value Then
                    Duplicate = True
                End If
            Next
            If Duplicate = False Then
                ClientDocument.Root.Add(NewElement)
            End If
        Next
        ' The file is saved before updatePistonList runs, so the list is rebuilt from the updated
        ' file.
        ClientDocument.Save(calvetoFilePath)
        updatePistonList()
    End Sub
    Private Sub multiKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles incrP.KeyPress, maxP.KeyPress, minP.KeyPress
        ' Enter normalises a numeric entry, for example "007.50" becomes "7.5" through CDbl and
        ' ToString in the current culture. It then selects all of the text so the next value typed
        ' replaces it. Non-numeric text is left as it is.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True 'prevent beep

            Dim tb As TextBox
            tb = sender

            If IsNumeric(tb.Text) Then 'for IUT pressure entry
                tb.Text = CDbl(tb.Text).ToString()
            End If

            tb.SelectAll()
        End If
    End Sub
    Private Sub lblUnc_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUnc.MouseHover
        ' The tooltip is set only for a positive uncertainty. Otherwise the earlier tooltip text
        ' stays on the label.
        If TP.Uncertainty > 0 Then
            Dim refUnc As String = RoundToSignificantDigits(TP.RefUnc, 2).ToString & " " & cboUnits.Text

            Dim envUnc As String = RoundToSignificantDigits(TP.EnvUnc, 2).ToString & " " & cboUnits.Text

            ToolTip1.SetToolTip(lblUnc, "Main Components: (added in quadrature)" & vbCr & "Reference (excl. environment): " & refUnc & vbCr & "Environment: " & envUnc)
        End If
    End Sub
    ''' <summary>
    ''' Rounds d to the given number of significant digits. The scale is the power of ten just above
    ''' d, which brings d into [0.1, 1) for the decimal rounding. Example: d = 0.012345 with 2
    ''' digits gives floor(log10) = -2 and scale 0.1, so 0.12345 rounds to 0.12 and the result is
    ''' 0.012. Zero is returned at once because Log10(0) is negative infinity.
    ''' </summary>
    Function RoundToSignificantDigits(ByVal d As Double, ByVal digits As Integer) As Double
        If d = 0 Then
            Return d
        Else
            Dim scale = Math.Pow(10, Math.Floor(Math.Log10(d)) + 1)
            ' Math.Round uses the default round-half-to-even here, so 0.125 at 2 digits becomes
            ' 0.12.
            Return scale * Math.Round(d / scale, digits)
        End If
    End Function
    Private Sub CheckForSoftwareUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForSoftwareUpdatesToolStripMenuItem.Click, CheckForUpdatesToolStripMenuItem.Click
        ' A message appears only when no update is found; any other outcome is left to
        ' checkForUpdates.
        If checkForUpdates() = False Then
            MsgBox("No updates were found", MsgBoxStyle.OkOnly, "Software Updates")
        End If
    End Sub
    Private Sub Label63_Click(sender As Object, e As EventArgs) Handles Label68.Click, Label24.Click, Label63.Click, Label31.Click
        ' Whichever of the four labels is clicked, Label63's arrow decides the direction: "►"
        ' expands and anything else collapses.
        If InStr(Label63.Text, "►", CompareMethod.Text) > 0 Then
            IUTInfoGrow()
        Else
            IUTInfoShrink()
        End If
    End Sub
    Private Sub IUTInfoGrow()
        Label63.Text = "▼"
        Label24.Text = "▼"
        DigIUTInfoPnl.Size = New System.Drawing.Size(328, 129)
        DwtIUTInfoPnl.Size = New System.Drawing.Size(328, 151)

        ' Moves wsResultPnl down in five steps (0, 25, 50, 75 and 100% of IUTResultPnl's height,
        ' plus 4 pixels), sleeping 10 ms on the UI thread between steps. It ends just below the
        ' instrument result panel.
        For i = 0 To 100 Step 25
            wsResultPnl.Location = New Point(IUTResultPnl.Location.X, IUTResultPnl.Location.Y + CInt(IUTResultPnl.Size.Height * (i / 100)) + 4)
            System.Threading.Thread.Sleep(10)
        Next

        ' Multi mode hides both result panels. Otherwise the weight stack result panel is shown
        ' only for a range that is not digital.
        If multiModeEnabled = True Then
            IUTResultPnl.Visible = False
            wsResultPnl.Visible = False
        Else
            IUTResultPnl.Visible = True
            If Me.getSelectedRange.getIsDigital = False Then
                wsResultPnl.Visible = True
            Else
                wsResultPnl.Visible = False
            End If
        End If

        ' The flag is set before the combo handler runs, so the tolerance state and the
        ' TriggerEvent refresh start with instrument details marked as given.
        IUTInfoProvided = True
        Call cboOnOffNominal_SelectedIndexChanged(New Object, New EventArgs)
    End Sub
    Private Sub IUTInfoShrink()
        Label63.Text = "►"
        Label24.Text = "►"
        DigIUTInfoPnl.Size = New System.Drawing.Size(328, 30)
        DwtIUTInfoPnl.Size = New System.Drawing.Size(328, 30)
        ' The gap is measured before the move, and the panel travels back over it in five steps
        ' from 100% to 0%.
        Dim yDiff = wsResultPnl.Location.Y - IUTResultPnl.Location.Y
        For i = 100 To 0 Step -25
            wsResultPnl.Location = New Point(IUTResultPnl.Location.X, IUTResultPnl.Location.Y + CInt(yDiff * (i / 100)))
            System.Threading.Thread.Sleep(10)
        Next
        ' The final assignment snaps the panel exactly onto IUTResultPnl's position, whatever the
        ' rounding in the steps.
        wsResultPnl.Location = IUTResultPnl.Location
        ' Resetting to index 0 raises the combo handler only if the index changes. txtTolerance is
        ' re-enabled below either way.
        cboOnOffNominal.SelectedIndex = 0
        IUTResultPnl.Visible = False
        IUTReadingTB.Text = ""
        IUTCorrection.Text = ""
        IUTInfoProvided = False
        txtTolerance.Enabled = True
    End Sub
    Private Sub lblUnits_TextChanged(sender As Object, e As EventArgs) Handles lblUnits.TextChanged
        ' Keeps Label74 showing the same units text as lblUnits.
        Label74.Text = lblUnits.Text
    End Sub
    Private Sub ReferenceDataFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceDataFileToolStripMenuItem.Click
        testerManage.ShowDialog()
    End Sub
    Private Sub digStepUp_Click(sender As Object, e As EventArgs) Handles digStepUp.Click
        If digStepTxt.Visible = False Then
            digStepTxt.Visible = True
            Label67.Visible = True
        End If
        ' A zero step means the first click only fills in a step and leaves the target unchanged.
        ' The step is the current target, or else a tenth of the range maximum in the target box's
        ' units: the display's on the Reference Display tab, the test units on the True Pressure tab.
        ' Example: maxP 100 with convFactor and unit factor of 1 gives 10, shown with the decimals
        ' getNumberOfDecPlaces returns for digResolution, with no group separator and a period as
        ' decimal point, as Val reads it.
        If Val(digStepTxt.Text) = 0 Then
            Dim ScreenFormat As String = "{0:F" & CustomFont.getNumberOfDecPlaces(digResolution) & "}"
            If Val(digTargTB.Text) <> 0 Then
                digStepTxt.Text = digTargTB.Text
            Else
                digStepTxt.Text = String.Format(Globalization.CultureInfo.InvariantCulture, ScreenFormat, TP.currentRange.maxP * TP.currentRange.convFactor / If(TargetContrlPnl.SelectedTab Is DigRefTab, TP.digUnitFactor, TP.UnitFactor) / 10)
            End If
        Else
            ' Val reads each box up to its first non-numeric character, so text that does not
            ' parse counts as 0. The sum goes back into the target box before the form
            ' recalculates.
            digTargTB.Text = Val(digTargTB.Text) + Val(digStepTxt.Text)
            ReCalcForm()
        End If
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Mirrors digStepUp, but subtracts the step instead. The first click with no step only
        ' fills in the step and leaves the target as it is.
        If digStepTxt.Visible = False Then
            digStepTxt.Visible = True
            Label67.Visible = True
        End If
        If Val(digStepTxt.Text) = 0 Then
            Dim ScreenFormat As String = "{0:F" & CustomFont.getNumberOfDecPlaces(digResolution) & "}"
            If Val(digTargTB.Text) <> 0 Then
                digStepTxt.Text = digTargTB.Text
            Else
                digStepTxt.Text = String.Format(Globalization.CultureInfo.InvariantCulture, ScreenFormat, TP.currentRange.maxP * TP.currentRange.convFactor / If(TargetContrlPnl.SelectedTab Is DigRefTab, TP.digUnitFactor, TP.UnitFactor) / 10)
            End If
        Else
            ' Nothing stops the target going below zero. ReCalcForm gets whatever value results.
            digTargTB.Text = Val(digTargTB.Text) - Val(digStepTxt.Text)
            ReCalcForm()
        End If
    End Sub

    ''' <summary>
    ''' Standard form disposal: the components container is disposed only on an explicit dispose,
    ''' and the base form is always disposed through the Finally block.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
