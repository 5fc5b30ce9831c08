''' <summary>
''' Shows a dialog describing the pressure reference selected on PressureForm, in one of two
''' layouts: a dead weight tester with its weight-set mass table and piston constants, or a digital
''' reference with a table of rising and falling corrections. The Shown handler reads the selected
''' reference and range from PressureForm and fills the labels and WSGrid, sending digital ranges
''' through DrawCalTable instead. Drift edits are written back to the XML file at
''' PressureForm.calvetoFilePath. For pistons the edit is a single percentage; for digital
''' references it is a reading and floor pair. After each save the range is fetched again from
''' PressureForm and ReCalcForm is called. The three fields hold the selection being shown and are
''' read by later handlers.
''' </summary>
Public Class TesterInfo
    Dim currentRef As Module1.PressureReference
    Dim currentRange As Module1.Range
    ''' <summary>
    ''' Assigned only on the dead weight path, so it stays unset while a digital reference is shown.
    ''' </summary>
    Dim currentWS As Module1.WeightSet

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on Shown rather than Load, so the controls are filled once the form is displayed. Both
    ''' branches set label text and visibility explicitly, so neither layout keeps state from the
    ''' other.
    ''' </summary>
    Private Sub TesterInfo_Load(sender As Object, e As EventArgs) Handles Me.Shown

        currentRef = PressureForm.getSelectedDWT()
        currentRange = PressureForm.getSelectedRange()

        'Load the pressure reference info
        TesterSN.Text = currentRef.SerialNumber
        Manu.Text = currentRef.Manufacturer
        Model.Text = currentRef.Model
        Cert.Text = currentRef.CertNo
        ' InStr returns a 1-based position or 0, so any certificate number containing OBSOLETE
        ' turns red.
        If InStr(Cert.Text, "OBSOLETE") > 0 Then Cert.ForeColor = Color.Red Else Cert.ForeColor = Color.Black
        CertDate.Text = currentRef.CertDate.ToShortDateString()
        ' For a Date, Nothing is the default value, so an unset due date shows a dash instead of
        ' the minimum date.
        If currentRef.DueDate = Nothing Then CertDue.Text = "-" Else CertDue.Text = currentRef.DueDate.ToShortDateString()

        'Check if we're dealing with a digital indicator
        If currentRange.getIsDigital Then
            'Tweak labels
            DWTlbl.Text = "Digital Reference Information"
            dfLbl.Text = "Pressure Range"
            wsLbl.Text = "Calibration Information"
            wsSNlbl2.Visible = False
            wsnLbl.Visible = False
            wsNameLbl.Visible = False
            wsSNlbl.Visible = False

            ' In digital mode the Fluid label is reused to show the pressure span built from minP,
            ' maxP and the native unit.
            Fluid.Text = currentRange.minP & " to " & currentRange.maxP & " " & currentRange.nativeUnit
            ' The cover panel is moved onto Panel2's spot so it takes its place in the layout
            ' while Panel2 is hidden.
            cvrPnl.Location = Panel2.Location
            Panel2.Visible = False
            cvrPnl.Visible = True
            DrawCalTable()

            tcLbl.Text = currentRange.TempC.ToString
            rngLbl.Text = currentRange.minP & " to " & currentRange.maxP & " " & currentRange.nativeUnit
            unitLbl.Text = currentRange.nativeUnit
            refLvlLbl.Text = currentRange.ReferenceLevel
            resLbl.Text = currentRange.Resolution.ToString
            tempLbl.Text = currentRange.calTemp.ToString
            ' Digital references have no weight set, so the rest of the method, including the load
            ' of currentWS, is skipped.
            Exit Sub
        Else
            DWTlbl.Text = "Dead Weight Tester"
            dfLbl.Text = "Design Fluid"
            wsLbl.Text = "Weight Set"
            wsSNlbl2.Visible = True
            wsnLbl.Visible = True
            wsNameLbl.Visible = True
            wsSNlbl.Visible = True
            Panel2.Visible = True
            cvrPnl.Visible = False
        End If

        'Load the weight set info
        currentWS = PressureForm.getSelectedWeightSet

        ' Build the new table
        Dim calTable As New DataTable
        Dim tableCols As DataColumnCollection = calTable.Columns

        tableCols.Add("Weight ID")
        tableCols.Add("Marking")
        ' Column names embed a newline so the header wraps; the row assignments below index by the
        ' exact same strings, so any change must be made in both places.
        tableCols.Add("Nominal Press. " & vbNewLine & "(" & currentWS.units & ")")
        tableCols.Add("Mass" & vbNewLine & "(g)", Type.GetType("System.Decimal"))
        tableCols.Add("Mass Uncertainty" & vbNewLine & "(g)", Type.GetType("System.Decimal"))
        ' Starts True and is cleared by any weight whose marking differs from its ID; only when it
        ' survives the loop is the Marking column dropped.
        Dim serialFlag As Boolean = True

        For Each weight As Module1.Weight In currentWS.Weights
            Dim calRow As DataRow = calTable.NewRow
            calRow.Item("Weight ID") = weight.ID
            calRow.Item("Marking") = weight.strID

            'If the marking and ID differ, don't bother loading serial numbers.
            If weight.strID <> weight.ID Then serialFlag = False

            ' Nominal pressure is scaled by the range's NomPFactor, e.g. a weight with NomP 100 on
            ' a range with factor 0.5 gives 50 before formatting.
            calRow.Item("Nominal Press. " & vbNewLine & "(" & currentWS.units & ")") = NumStr(weight.NomP * currentRange.NomPFactor, 2)
            calRow.Item("Mass" & vbNewLine & "(g)") = NumStr(Val(weight.Mass), 6)
            ' A mass uncertainty that is zero or negative leaves the cell empty rather than
            ' showing a value.
            If weight.MassUnc > 0 Then calRow.Item("Mass Uncertainty" & vbNewLine & "(g)") = NumStr(Val(weight.MassUnc), 2)
            calTable.Rows.Add(calRow)

        Next

        'We only load the markings if all IDs aren't equal to all markings
        If serialFlag Then calTable.Columns.Remove("Marking")

        WSGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.Silver
        WSGrid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        WSGrid.AutoGenerateColumns = True
        ' With AutoGenerateColumns the grid builds one column per DataTable column, so removing
        ' Marking above also keeps it off the grid.
        WSGrid.DataSource = calTable

        'Deny user to re-sort columns
        For Each dgcol As DataGridViewColumn In WSGrid.Columns
            dgcol.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Fluid.Text = currentRef.Fluid
        PistModel.Text = currentRange.ModelRange
        PistSN.Text = currentRange.SerialNumber
        RefLvl.Text = currentRange.ReferenceLevel
        wsSNlbl.Text = currentWS.SerialNumber
        DesignGrav.Text = currentRange.desgrav.ToString & " m/s²"

        ' The uncertainty part is appended only when it is non-zero; the same pattern repeats for
        ' the piston mass, tare mass and distortion lines below.
        If currentRange.AreaUnc <> 0 Then Azero.Text = NumStr(currentRange.Area, 6) & " +/- " & NumStr(currentRange.AreaUnc, 2) & " mm²" _
                                                    Else Azero.Text = NumStr(currentRange.Area, 6) & " mm²"
        If currentRange.MassUnc <> 0 Then pmassLbl.Text = NumStr(currentRange.Mass, 6) & " +/- " & NumStr(currentRange.MassUnc, 2) & " g" _
                                                    Else pmassLbl.Text = NumStr(currentRange.Mass, 6) & " g"
        If currentRange.MtarrUnc <> 0 Then Mtarr.Text = NumStr(currentRange.Mtarr, 3) & " +/- " & NumStr(currentRange.MtarrUnc, 2) & " g" _
                                                    Else Mtarr.Text = NumStr(currentRange.Mtarr, 6) & " g"
        ' Distortion and its uncertainty are multiplied by the weight set's unit conversion factor
        ' so the coefficient is expressed per that unit.
        If currentRange.DistUnc <> 0 Then DistCoeff.Text = NumStr(currentRange.Dist * getUnitConversion(currentWS.units), 3) & " +/- " & NumStr(currentRange.DistUnc * getUnitConversion(currentWS.units), 2) & " per " & currentWS.units _
                                                    Else DistCoeff.Text = NumStr(currentRange.Dist * getUnitConversion(currentWS.units), 3) & " per " & currentWS.units

        drifttxt.Text = Format(currentRange.DriftAllowance, "0.0000") & "%  (change) "
        ' InStr is 1-based while LinkArea starts at 0, hence the minus one so the link begins at
        ' the (change) text.
        drifttxt.LinkArea = New LinkArea(InStr(drifttxt.Text, "(change)") - 1, 10)
        Tcoeff.Text = currentRange.TempC.ToString & " per ºC"

        'Parse the uncertainty
        If currentRange.UncEnv.specList.Count < 2 And currentRange.UncEnv.specList.Count > 0 Then

            ' The absolute term is divided by the unit conversion factor, the inverse of the
            ' multiplication used for distortion above.
            Uncert.Text = NumStr(currentRange.UncEnv.getFirstSpec.perc, 2) & "% of reading or " & NumStr(currentRange.UncEnv.getFirstSpec.abs / getUnitConversion(currentWS.units), 2) & " " & currentWS.units
            Uncert.ForeColor = Color.Black
            Uncert.Cursor = Cursors.Default
        Else 'More than 1 uncertainty specification
            Uncert.Text = "Click for details"
            Uncert.ForeColor = Color.Blue
            Uncert.Cursor = Cursors.Hand
            ' Cleared first because the loop only appends, so text left in the shared
            ' multiUncertFrm from an earlier fill does not accumulate.
            multiUncertFrm.uncertTxt.Text = ""

            For Each uncSpec As Module1.UncEnvPoint In currentRange.UncEnv.specList
                ' Each specification adds one line, with its min, max and absolute term all
                ' divided by the same unit conversion factor.
                multiUncertFrm.uncertTxt.Text = multiUncertFrm.uncertTxt.Text & NumStr(uncSpec.min / getUnitConversion(currentWS.units), 6) & " to " & NumStr(uncSpec.max / getUnitConversion(currentWS.units), 6) & " " & currentWS.units & ": " & uncSpec.perc & "% of reading or " & NumStr(uncSpec.abs / getUnitConversion(currentWS.units), 2) & " " & currentWS.units & vbNewLine
            Next
        End If

        wsNameLbl.Text = currentWS.SetName

    End Sub

    ''' <summary>
    ''' The blue fore colour set in the Shown handler doubles as the flag that the label is a link,
    ''' so clicks are ignored when a single specification is shown.
    ''' </summary>
    Private Sub Uncert_Click(sender As Object, e As EventArgs) Handles Uncert.Click

        'checks the Uncertainty label to see whether it is a link or not
        If Uncert.ForeColor = Color.Blue Then

            'shows message box for more details
            multiUncertFrm.StartPosition = FormStartPosition.Manual
            ' The label's location is relative to its parent, so the parent converts it to screen
            ' coordinates and the form opens over the label.
            multiUncertFrm.Location = Uncert.Parent.PointToScreen(Uncert.Location)
            multiUncertFrm.Show()

        End If
    End Sub

    ''' <summary>
    ''' Swaps the link for the spin box at the link's position, two pixels higher to line up,
    ''' preloaded with the current allowance.
    ''' </summary>
    Private Sub drifttxt_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles drifttxt.LinkClicked
        'When user clicks on the '(change)' linktext, allow change to drift allowance
        driftUpDown.Location = New Point(drifttxt.Location.X, drifttxt.Location.Y - 2)
        ' NumericUpDown.Value is Decimal, so the allowance is converted before assignment.
        driftUpDown.Value = CType(currentRange.DriftAllowance, Decimal)
        driftUpDown.Visible = True
        drifttxt.Visible = False
        percSymbol.Visible = True
        tick.Visible = True
        cross.Visible = True
    End Sub

    ''' <summary>
    ''' Shared by leaving the spin box, clicking the cross and closing the form; it only restores
    ''' the display, so an unsaved edit is discarded.
    ''' </summary>
    Private Sub driftUpDown_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles driftUpDown.Leave, cross.Click, Me.FormClosing
        driftUpDown.Visible = False
        drifttxt.Visible = True
        percSymbol.Visible = False
        cross.Visible = False
        tick.Visible = False
    End Sub

    Private Sub driftUpDown_VisibleChanged(sender As Object, e As EventArgs) Handles driftUpDown.VisibleChanged
        ' Focusing the spin box when it appears lets its Leave event fire when the user clicks
        ' elsewhere, which closes the editor through the handler above.
        If driftUpDown.Visible Then driftUpDown.Focus()
    End Sub

    Private Sub tick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tick.Click
        'Reset driftUpDown if negative
        'Load XML
        If driftUpDown.Value < 0D Then driftUpDown.Value = 0.002D
        ' The whole XML file is loaded, edited and saved again on each confirm.
        Dim doc As XDocument = XDocument.Load(PressureForm.calvetoFilePath)

        ' Selects range elements named as the current range under any pressurebalance whose first
        ' certNo descendant matches the current certificate number.
        Dim matchingRanges =
            From pistonparent In doc.Descendants("pressurebalance")
            Where pistonparent...<certNo>.Value = currentRef.CertNo
            From piston In pistonparent.Descendants("range")
            Where piston.@name = currentRange.ModelRange
            Select piston

        Dim newDrift As New XElement("drift")
        ' The Decimal is stored in its string form, and the same string is read back into
        ' DriftAllowance below.
        newDrift.Value = driftUpDown.Value

        For Each element As XElement In matchingRanges
            If element.@name = currentRange.ModelRange Then
                ' A range with no drift element gets newDrift appended; otherwise the first drift
                ' element has its value overwritten.
                If element.Elements("drift").Count = 0 Then
                    element.Add(newDrift)
                Else
                    element.Elements("drift").Value = newDrift.Value
                End If
            End If
        Next

        'Update current range info
        currentRange.DriftAllowance = newDrift.Value

        'Save and reload piston list
        doc.Save(PressureForm.calvetoFilePath)
        ' After saving, the piston list is refreshed and the selected range is fetched again from
        ' PressureForm, so the label below shows the allowance as PressureForm now holds it.
        PressureForm.updatePistonList()
        currentRange = PressureForm.getSelectedRange()

        'update label
        drifttxt.Text = Format(currentRange.DriftAllowance, "0.0000") & "%  (change) "
        drifttxt.LinkArea = New LinkArea(InStr(drifttxt.Text, "(change)") - 1, 10)

        driftUpDown.Visible = False
        drifttxt.Visible = True
        percSymbol.Visible = False
        cross.Visible = False
        tick.Visible = False
        ' Called last, after the file and currentRange have both been updated.
        PressureForm.ReCalcForm()

    End Sub
    ''' <summary>
    ''' Opens the digital drift editor, loading both spin boxes from the driftFloor and driftRead
    ''' labels.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        'When user clicks on the '(change)' linktext, allow change to drift allowance

        LinkLabel1.Visible = False
        digTick.Visible = True
        digCross.Visible = True
        Try

            ' CDec throws InvalidCastException for text that is not a number; that case is caught
            ' so both boxes start at zero.
            driftFSUpDwn.Value = CDec(driftFloor.Text)
            driftReadUpDwn.Value = CDec(driftRead.Text)

        Catch ex As InvalidCastException
            driftFSUpDwn.Value = 0
            driftReadUpDwn.Value = 0
        End Try
        driftFSUpDwn.Visible = True
        driftReadUpDwn.Visible = True
    End Sub

    Private Sub digCross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles digCross.Click

        'Label hides
        'Cross and tick hide
        'textbox or updown hides
        LinkLabel1.Visible = True
        digTick.Visible = False
        digCross.Visible = False
        driftFSUpDwn.Visible = False
        driftReadUpDwn.Visible = False

    End Sub

    ''' <summary>
    ''' Both values are cleared only when both are negative; a single negative value is saved as it
    ''' is.
    ''' </summary>
    Private Sub digTick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles digTick.Click

        'If reading and % full scale are both negative, set to 0
        If driftReadUpDwn.Value < 0D And driftFSUpDwn.Value < 0D Then
            driftReadUpDwn.Value = 0D
            driftFSUpDwn.Value = 0D
        End If

        Dim doc As XDocument = XDocument.Load(PressureForm.calvetoFilePath)

        ' Finds digitalref elements whose certNo and model descendants match the current
        ' certificate and range.
        Dim digital = From digrefparent In doc.Descendants("digitalref")
                      Where digrefparent...<certNo>.Value = currentRef.CertNo And digrefparent...<model>.Value = currentRange.ModelRange
                      Select digrefparent

        Dim driftRdElem As New XElement("driftReading")
        Dim driftFSEleml As New XElement("driftFloor")

        driftRdElem.Value = driftReadUpDwn.Value
        driftFSEleml.Value = driftFSUpDwn.Value

        For Each element As XElement In digital
            ' The model is checked again with the child axis, so an element whose match was found
            ' only deeper down is skipped.
            If element.<model>.Value = currentRange.ModelRange Then
                ' The driftReading and driftFloor elements are each updated in place if present
                ' and appended if missing, independently of each other.
                If element.Elements("driftReading").Count = 0 Then
                    element.Add(driftRdElem)
                Else
                    element.Elements("driftReading").Value = driftRdElem.Value
                End If
                If element.Elements("driftFloor").Count = 0 Then
                    element.Add(driftFSEleml)
                Else
                    element.Elements("driftFloor").Value = driftFSEleml.Value
                End If
            End If
        Next

        doc.Save(PressureForm.calvetoFilePath)
        PressureForm.updatePistonList() 'reload pressure reference list
        currentRange = PressureForm.getSelectedRange() 'update current range

        'sets display to original (non editable)
        LinkLabel1.Visible = True
        digTick.Visible = False
        digCross.Visible = False
        ' Redrawn after the range is fetched again, so the drift column reflects the saved values.
        DrawCalTable()
        driftFSUpDwn.Visible = False
        driftReadUpDwn.Visible = False
        PressureForm.ReCalcForm()
    End Sub

    ''' <summary>
    ''' Builds the digital calibration table. Rising points fill the rows first, falling corrections
    ''' are merged in by matching nominal pressure, and falling-only points are inserted in order.
    ''' The grid cells are then formatted with decimal places derived from the range's resolution.
    ''' </summary>
    Sub DrawCalTable()


        ' Build the new table
        Dim calTable As New DataTable
        Dim tableCols As DataColumnCollection = calTable.Columns

        ' The columns are untyped, so they hold strings; that is why nominal pressures are matched
        ' as text and compared through Val below.
        tableCols.Add("Nominal Pressure" & vbNewLine & currentRange.nativeUnit)
        tableCols.Add("Rising Correction" & vbNewLine & currentRange.nativeUnit)
        tableCols.Add("Falling Correction" & vbNewLine & currentRange.nativeUnit)
        tableCols.Add("Uncertainty " & vbNewLine & currentRange.nativeUnit)
        tableCols.Add("Drift Allowance" & vbNewLine & currentRange.nativeUnit)

        ' For Each line of cal table, set the drift value and add to the new table
        For Each calPt As Module1.calPoint In currentRange.risingCal.getCalTable
            Dim calRow As DataRow = calTable.NewRow
            calRow.Item(0) = calPt.nomP
            calRow.Item(1) = calPt.corr
            ' Column 2, the falling correction, stays empty here and is filled by the second pass.
            calRow.Item(3) = calPt.unc

            'Runs through each nom pressure to check for largest drift allowance
            'Works regardless of up or down drift values
            calRow(4) = currentRange.getRefDrift(calPt.nomP, True)

            calTable.Rows.Add(calRow)
        Next
        'Due to averaging of falling corrections in instances where multiple measurements have taken place, it is possible that there will be a 
        'falling correction for a point where there is no rising correction (65 and 75 psi points are a result of this for dp 3000)
        For Each calPt As Module1.calPoint In currentRange.fallingCal.getCalTable
            'make a flag bool here to check if the correction point has been added at any stage.
            Dim addFalseCheck As Boolean = True
            For Each row As DataRow In calTable.Rows
                ' Matching uses the string form of the pressure; every matching row gets the
                ' correction, and the flag is cleared.
                If calPt.nomP.ToString = row(0).ToString Then
                    row(2) = calPt.corr
                    'set value of bool to detect if there is a corresponding rising pressure for given falling correction entry
                    addFalseCheck = False
                End If
            Next

            If addFalseCheck = True Then
                ' calRow is appended only on the direct path; the insert path writes the point
                ' into an existing row instead.
                Dim calRow As DataRow = calTable.NewRow
                calRow(0) = calPt.nomP
                calRow(2) = calPt.corr
                calRow(3) = calPt.unc
                'Runs through each nom pressure to check for largest drift allowance
                'Works regardless of up or down drift values
                calRow(4) = currentRange.getRefDrift(calPt.nomP, False)
                ' Appending when the point exceeds the last row keeps the order ascending only if
                ' the rows are already ascending.
                If Val(calTable.Rows(calTable.Rows.Count - 1).Item(0).ToString) < calPt.nomP Then
                    calTable.Rows.Add(calRow)
                Else
                    'need to insert point here
                    For i As Integer = 0 To calTable.Rows.Count - 1
                        ' Example: with rows 60, 70, 80 and a falling point 65, i is 1. The last
                        ' row is copied to a new row (60, 70, 80, 80), and row 1 is copied into
                        ' row 2 (60, 70, 70, 80). Row 1 is then overwritten, giving 60, 65, 70,
                        ' 80.
                        If Val(calTable.Rows(i).Item(0).ToString) > calPt.nomP Then
                            For j As Integer = calTable.Rows.Count - 1 To i Step -1
                                Dim shiftRow As DataRow = calTable.NewRow
                                ' The loop bounds are fixed when it starts, but this check reads
                                ' Rows.Count again, so only the first iteration, on the original
                                ' last row, adds a row.
                                If j = calTable.Rows.Count - 1 Then
                                    shiftRow.ItemArray = calTable.Rows(j).ItemArray
                                    calTable.Rows.Add(shiftRow)
                                Else
                                    calTable.Rows(j + 1).Item(0) = calTable.Rows(j).Item(0)
                                    calTable.Rows(j + 1).Item(1) = calTable.Rows(j).Item(1)
                                    calTable.Rows(j + 1).Item(2) = calTable.Rows(j).Item(2)
                                    calTable.Rows(j + 1).Item(3) = calTable.Rows(j).Item(3)
                                    calTable.Rows(j + 1).Item(4) = calTable.Rows(j).Item(4)
                                End If
                            Next
                            calTable.Rows(i).Item(0) = calPt.nomP
                            ' The inserted point has no rising correction, so column 1 is set to
                            ' DBNull and shows blank.
                            calTable.Rows(i).Item(1) = DBNull.Value
                            calTable.Rows(i).Item(2) = calPt.corr
                            calTable.Rows(i).Item(3) = calPt.unc
                            calTable.Rows(i).Item(4) = currentRange.getRefDrift(calPt.nomP, True)
                            ' Leaving after the first larger row inserts the point once.
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        WSGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.Silver
        WSGrid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        WSGrid.AutoGenerateColumns = True
        WSGrid.DataSource = calTable


        'Deny user to re-sort columns
        For Each dgcol As DataGridViewColumn In WSGrid.Columns
            dgcol.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'Creates format strings based on the resolution of the reference.
        'Similar to the way that the number of decimal places appears in a digital indicator
        Dim decPlaces As Integer = CustomFont.getNumberOfDecPlaces(currentRange.Resolution)
        Dim formString As String = "{0:N" & decPlaces & "}"
        ' The drift column gets one more decimal than the corrections; e.g. if
        ' getNumberOfDecPlaces returns 2, a zero correction shows as +0.00 and drift uses three
        ' decimals.
        Dim formString1 As String = "{0:N" & decPlaces + 1 & "}"
        For Each C As DataGridViewRow In WSGrid.Rows
            ' Empty cells come from DBNull, whose text is empty, so missing corrections stay
            ' blank.
            If C.Cells(1).Value.ToString <> "" Then

                ' Positive values get a plus sign with Val's default text, and zero gets a plus
                ' sign with the resolution's decimals. Negative values keep their own sign
                ' unchanged.
                If CDbl(C.Cells(1).Value) > 0# Then
                    C.Cells(1).Value = "+" & Val(C.Cells(1).Value).ToString

                ElseIf CDbl(C.Cells(1).Value) = 0# Then
                    C.Cells(1).Value = "+" & String.Format(formString, CDbl(C.Cells(1).Value))

                End If
            End If
            If C.Cells(2).Value.ToString <> "" Then
                If CDbl(C.Cells(2).Value) > 0# Then
                    C.Cells(2).Value = "+" & Val(C.Cells(2).Value).ToString

                ElseIf CDbl(C.Cells(2).Value) = 0# Then
                    C.Cells(2).Value = "+" & String.Format(formString, CDbl(C.Cells(2).Value))

                End If
            End If
            ' Each row gets a drift value from getRefDrift, so this column is formatted without an
            ' empty check.
            C.Cells(4).Value = String.Format(formString1, CDbl(C.Cells(4).Value))
        Next

    End Sub

End Class
