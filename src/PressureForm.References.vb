' Loads pressure references from an XML data file into ReferenceList and drives the form's range
' and weight-set combo boxes from them. loadUserReferences builds a PressureReference for each
' piston gauge element, with its ranges and weight sets, and for each digital reference when
' licensed. updatePistonList calls it, refills cboModelRange and restores the earlier selection.
' Selecting a range raises pistonChanged, which points TP at the chosen reference and range,
' refills cboWeightSet and updates the labels; selecting a weight set raises updateWeightsList,
' which passes the set to TP and draws the stack.
Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form


    Public Function loadUserReferences() As Boolean
        ' A fresh collection on each call, so a reload replaces rather than appends; if loading
        ' throws partway, the list holds only references added before the failure.
        ReferenceList = New Collection
        Try
            Dim elLoad As XDocument = XDocument.Load(calvetoFilePath)

            ' Each "pressurebalance" element anywhere in the document becomes one candidate
            ' reference.
            Dim Pistons = From p In elLoad.Descendants("pressurebalance")

            ' The range and weight-set boxes are enabled only when pistons exist; the digital
            ' section below may enable them again.
            If Pistons.Count > 0 Then
                cboModelRange.Enabled = True
                cboWeightSet.Enabled = True
                For Each el As XElement In Pistons
                    Dim refEnt As New PressureReference
                    refEnt.CertNo = el.Elements("certNo").Value
                    Try
                        ' A missing or unparsable certificate date falls back to a fixed
                        ' placeholder date instead of abandoning the reference.
                        refEnt.CertDate = CDate(el.Elements("certDate").Value)
                    Catch ex As Exception
                        refEnt.CertDate = CDate("01/01/1900")
                    End Try
                    refEnt.SerialNumber = el.Elements("sn").Value
                    refEnt.Manufacturer = el.Elements("manufacturer").Value
                    refEnt.Model = el.Elements("model").Value
                    refEnt.Fluid = el.Elements("fluid").Value
                    ' Ranges come from "range" children of "piston" elements; each numeric child
                    ' goes through CDbl, so a missing or non-numeric value throws to the outer
                    ' handler and ends the whole load.
                    Dim ranges = From a In el.Elements("piston").Elements("range")

                    For Each rl As XElement In ranges
                        Dim elName As String = rl.@name
                        Dim elSN As String = rl.Elements("sn").Value
                        Dim desgrav As Double = CDbl(rl.Elements("desgrav").Value)
                        Dim mass As Double = CDbl(rl.Elements("mass").Value)
                        Dim massU As Double = CDbl(rl.Elements("massU").Value)
                        Dim elReference As String = rl.Elements("reference").Value
                        Dim dist As Double = CDbl(rl.Elements("dist").Value)
                        Dim distU As Double = CDbl(rl.Elements("distU").Value)
                        Dim A0 As Double = CDbl(rl.Elements("A0").Value)
                        Dim A0U As Double = CDbl(rl.Elements("A0U").Value)
                        Dim tCoeff As Double = CDbl(rl.Elements("tcoeff").Value)
                        Dim pfactor As Double = CDbl(rl.Elements("pfactor").Value)
                        Dim me1 As Double = CDbl(rl.Elements("me").Value)
                        Dim meU As Double = CDbl(rl.Elements("meU").Value)

                        Dim r As New Range(elName, elSN, desgrav, mass, massU, elReference, dist, distU, A0, A0U, _
                        tCoeff, pfactor, me1, meU)
                        rl.Elements("reference").Value = elReference
                        rl.Elements("sn").Value = elSN
                        rl.@name = elName

                        With r
                            ' Zero design gravity is treated as unspecified and replaced with
                            ' standardGrav, which later lets pistonChanged hide the design-gravity
                            ' label.
                            If .desgrav = 0 Then .desgrav = standardGrav
                            .Parent = refEnt
                            Try
                                ' Missing or invalid canDoVacuum text means no vacuum support.
                                .CanDoVacuum = CBool(rl.Elements("canDoVacuum").Value)
                            Catch ex As Exception
                                .CanDoVacuum = False
                            End Try
                            ' Value on an empty element sequence is Nothing, so a missing drift
                            ' element gives the fixed default allowance; a present but empty one
                            ' would fail in CDbl.
                            If (rl.Elements("drift").Value Is Nothing) Then
                                .DriftAllowance = 0.002
                            Else
                                .DriftAllowance = CDbl(rl.Elements("drift").Value)
                            End If
                            ' A range is accepted only when PistonsGood passes its parent piston
                            ' element; otherwise the user is warned, the range is skipped and the
                            ' loop goes on to the next range.
                            If PistonsGood(rl.Parent) Then
                                refEnt.AddRange(r, r.ToString)

                            Else
                                MsgBox("The program has detected a file corruption problem.  Please contact your supplier to have the problem corrected.")
                            End If

                            ' Every accuracy element under the range becomes a band, and the bands
                            ' fill an uncertainty envelope with max, min, percentage and absolute
                            ' parts.
                            Dim accuracyDetails = From a In rl.Descendants("accuracy")
                                                Select DETreeToXML.AccuracyBandToClass(a)

                            Dim uncEv As New UncEnvSpec
                            For Each band In accuracyDetails
                                uncEv.Add(CDbl(band.max), CDbl(band.min), CDbl(band.specPercent), CDbl(band.specAbs))

                            Next
                            .UncEnv = uncEv
                        End With
                    Next

                    ' Weight sets belong to the reference rather than to a range, so they are read
                    ' once per piston after all its ranges.
                    Dim wsets = From ws In el.Elements("weightset")
                    For Each ws In wsets
                        Dim weightset As New WeightSet

                        weightset.designG = CDbl(ws.Elements("desgrav").Value)
                        weightset.units = ws.Elements("units").Value
                        weightset.hasAdaptor = CBool(ws.Elements("hasadaptor").Value)

                        weightset.minP = CDbl(ws.Elements("minP").Value)
                        weightset.maxP = CDbl(ws.Elements("maxP").Value)
                        weightset.SetName = ws.Elements("wsname").Value
                        weightset.SerialNumber = ws.Elements("wsSN").Value
                        Dim weights = From wx In ws.Elements("weight")

                        ' The array is sized to the weight count; with no weights the upper bound
                        ' is -1, giving an empty array.
                        ReDim weightset.Weights(weights.Count - 1)
                        ' c indexes the array in the document order of the weight elements.
                        Dim c As Integer = 0
                        For Each w As XElement In weights
                            weightset.Weights(c) = New Weight
                            weightset.Weights(c).strID = w.@designation
                            weightset.Weights(c).Mass = CDbl(w.Elements("Mass").Value)
                            weightset.Weights(c).MassUnc = CDbl(w.Elements("MassU").Value)
                            weightset.Weights(c).NomP = CDbl(w.Elements("Pressure").Value)
                            weightset.Weights(c).Density = CInt(w.Elements("Density").Value)
                            weightset.Weights(c).ID = w.Elements("ID").Value
                            c += 1
                        Next
                        refEnt.AddWeightSet(weightset, weightset.ToString)
                    Next

                    ' A piston with no accepted ranges is left out, and its weight sets go with
                    ' it. getRanges gives Nothing for no ranges.
                    If refEnt.getRanges IsNot Nothing Then
                        ReferenceList.Add(refEnt)
                    End If

                Next
            Else
                cboModelRange.Enabled = False

                cboWeightSet.Enabled = False

            End If

            ' Digital references are read only when hasDigitalRefLicence is set; without it they
            ' are ignored without any message.
            Dim digReferences = From d In elLoad.Descendants("digitalref")

            If ((hasDigitalRefLicence = True) And (digReferences.Count > 0)) Then
                cboModelRange.Enabled = True

                cboWeightSet.Enabled = True

                For Each el As XElement In digReferences
                    Dim refEnt As New PressureReference
                    refEnt.CertNo = el.Elements("certNo").Value
                    Try
                        refEnt.CertDate = CDate(el.Elements("certDate").Value)
                    Catch ex As Exception
                        refEnt.CertDate = CDate("01/01/1900")
                    End Try
                    Try
                        ' A missing due date becomes one year after the certificate date,
                        ' including when that date fell back to the placeholder.
                        refEnt.DueDate = CDate(el.Elements("dueDate").Value)
                    Catch ex As Exception
                        refEnt.DueDate = DateAdd(DateInterval.Year, 1, refEnt.CertDate)
                    End Try
                    refEnt.SerialNumber = el.Elements("sn").Value
                    refEnt.Manufacturer = el.Elements("manufacturer").Value
                    refEnt.Model = el.Elements("model").Value
                    refEnt.Fluid = el.Elements("fluid").Value

                    Dim model As String = el.Elements("model").Value
                    Dim sn As String = el.Elements("sn").Value
                    Dim reference As String = el.Elements("reference").Value
                    Dim minP As Double = CDbl(el.Elements("minP").Value)
                    Dim maxP As Double = CDbl(el.Elements("maxP").Value)
                    Dim convFactor As Double = CDbl(el.Elements("convfactor").Value)
                    Dim nativeUnit As String = el.Elements("unit").Value
                    Dim resolution As Double = CDbl(el.Elements("resolution").Value)
                    Dim tempCoeff As Double = CDbl(el.Elements("tempCoeff").Value)
                    Dim calTemp As Double = CDbl(el.Elements("caltemp").Value)
                    ' A digital reference carries a single range built from its own fields, not
                    ' from child range elements.
                    Dim r As New Range(model, sn, reference, minP, maxP, convFactor, nativeUnit, resolution, tempCoeff, calTemp)
                    el.Elements("unit").Value = nativeUnit
                    el.Elements("reference").Value = reference
                    el.Elements("sn").Value = sn
                    el.Elements("model").Value = model


                    Dim calPoints = From a In el.Elements("calpoints").Elements("point")

                    For Each ncp As XElement In calPoints
                        Dim isRising As Boolean = True
                        ' The direction is compared in lower case; anything other than "falling",
                        ' including an absent element, counts as rising.
                        If LCase(ncp.Elements("direction").Value) = "falling" Then
                            isRising = False
                        End If
                        r.AddCalPoint(CDbl(ncp.Elements("nomP").Value), CDbl(ncp.Elements("corr").Value), CDbl(ncp.Elements("unc").Value), isRising, CDbl(ncp.Elements("drift").Value))

                    Next
                    r.Parent = refEnt
                    refEnt.AddRange(r, r.ToString)

                    If refEnt.getRanges.Count > 0 Then
                        ReferenceList.Add(refEnt)
                    End If

                Next


            End If
            ' True even when no references were found; False only when an exception reached the
            ' handler below, after the message box.
            Return True
        Catch ex As Exception
            ' The message joins the exception text with a fixed error code so the failing load can
            ' be identified.
            MsgBox(ex.Message & " in piston list. Please contact " _
                     & "Example Calibration Services for assistance. " _
                     & "Error Code: PistonDataLoad")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reloads the references from the data file and lists their ranges, leaving out obsolete
    ''' references while hideObs is checked. The selected range stays selected where it is still listed.
    ''' </summary>
    Public Sub updatePistonList()
        ' Every certificate of one tester lists with the same text, so the certificate is kept too.
        Dim selected As String = ""
        Dim selectedCert As String = ""
        If cboModelRange.SelectedItem IsNot Nothing Then
            selected = cboModelRange.SelectedItem.ToString
            ' The cast holds because every item added to this box below is a Range.
            selectedCert = CType(cboModelRange.SelectedItem, Range).Parent.CertNo
        End If
        ' The result is ignored; after a failure the list is rebuilt from whatever ReferenceList
        ' holds, possibly nothing.
        loadUserReferences()
        cboModelRange.Items.Clear()
        For Each ref As PressureReference In ReferenceList
            ' With hideObs checked, a reference whose certificate number contains "OBSOLETE" is
            ' skipped with all its ranges.
            If Not (hideObs.Checked AndAlso InStr(ref.CertNo, "OBSOLETE") > 0) Then
                For Each r As Range In ref.getRanges
                    cboModelRange.Items.Add(r)
                    ' Both the range text and the certificate must match, so of two certificates
                    ' listing the same text only the previously selected one is reselected.
                    If r.ToString = selected AndAlso ref.CertNo = selectedCert Then cboModelRange.SelectedItem = r
                Next
            End If
        Next
        ' When the old selection is gone, the first range is selected, so a range is chosen
        ' whenever any exist.
        If cboModelRange.SelectedIndex < 0 AndAlso cboModelRange.Items.Count > 0 Then cboModelRange.SelectedIndex = 0
    End Sub

    Private Sub pistonChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboModelRange.SelectedIndexChanged

        ' loadingCompleted stays false while the controls are rewritten and is set true only at
        ' the end.
        loadingCompleted = False
        Dim idx As Integer = 0
        ' The weight-set index is remembered so the same position can be reselected after the list
        ' is refilled for the new range.
        idx = cboWeightSet.SelectedIndex
        If idx < 0 Then idx = 0
        cboWeightSet.Items.Clear()

        Dim r As PressureReference = getSelectedDWT()
        Dim selRange As Range = getSelectedRange()
        If Not r Is Nothing Then
            TP.PressRef = r
            ' The current range is set on the reference before its weight sets are listed.
            TP.PressRef.setCurrentRange(selRange)

            ' Digital references have no weight sets, so the box stays empty for them.
            If Not TP.PressRef.isDigital Then
                For Each ws As WeightSet In TP.PressRef.getWeightSets
                    cboWeightSet.Items.Add(ws)
                Next
            End If
        End If

        If Not selRange Is Nothing Then
            If (Not selRange.getIsDigital) Then
                btnGravity.Enabled = True
                If selRange.desgrav = standardGrav Then
                    dgTesterTxt.Visible = False
                Else
                    dgTesterTxt.Text = "Design Gravity: " & CStr(selRange.desgrav) & " m/s²"
                    dgTesterTxt.Visible = True
                End If
            Else
                dgTesterTxt.Visible = False
                dgWSTxt.Visible = False
                ' For digital ranges the pressure span comes from the range in its native unit;
                ' for pistons it is set from the weight set in updateWeightsList.
                PressRange.Text = CStr(selRange.minP) & " to " & CStr(selRange.maxP) & " " & selRange.nativeUnit

                btnGravity.Enabled = False

                ' If setting up the native unit throws, the unit box falls back to its first
                ' entry.
                Try
                    cboUnits.SelectedItem = selRange.nativeUnit
                    digResolution = selRange.Resolution
                    digUnits = selRange.nativeUnit
                    TP.digUnitFactor = getUnitConversion(digUnits)
                    cboUnits.SelectedItem = selRange.nativeUnit

                Catch ex As Exception
                    cboUnits.SelectedIndex = 0
                End Try
            End If


            ' Date.MinValue means no due date was set, as for the piston references read above,
            ' and hides the label; a due date before today shows in red.
            If r.DueDate <> Date.MinValue Then
                dueLbl.Visible = True
                dueLbl.Text = "(Due: " & r.DueDate.ToShortDateString & ")"
                If r.DueDate < Today Then
                    dueLbl.ForeColor = Color.Red
                Else
                    dueLbl.ForeColor = Color.Black
                End If
            Else
                dueLbl.Visible = False
            End If
            TestSN.Text = r.SerialNumber
            CertNo.Text = r.CertNo
            CertDate.Text = r.CertDate.ToShortDateString
            ' Each non-matching item resets the selection to the first entry until a
            ' case-insensitive match exits the loop; for items "Oil" and "Water" with fluid
            ' "water", index 0 is set and then "Water" is selected, and with no match the first
            ' item stays.
            For Each itm As Object In cboFluid.Items
                If LCase(itm.ToString) = LCase(r.Fluid) Then
                    cboFluid.SelectedItem = itm
                    Exit For
                Else
                    cboFluid.SelectedIndex = 0
                End If
            Next
        End If
        If cboWeightSet.Items.Count > 0 Then
            Try
                ' An index past the end of the new list throws, so the first set is chosen
                ' instead; an old index of 3 with two sets gives 0.
                cboWeightSet.SelectedIndex = idx
            Catch ex As Exception
                cboWeightSet.SelectedIndex = 0
            End Try

        End If


        ' The test point is cleared and the screen rebuilt only after the new selections are in
        ' place.
        ClearTestPoint()

        setupScreen()


        loadingCompleted = True
    End Sub

    Private Sub updateWeightsList(ByVal sender As Object, ByVal e As EventArgs) Handles cboWeightSet.SelectedIndexChanged
        Dim dww As PressureReference = getSelectedDWT()
        Dim selRange As Range = getSelectedRange()
        Dim selWS As WeightSet = getSelectedWeightSet()

        If Not selWS Is Nothing Then
            If selWS.designG = standardGrav Then
                dgWSTxt.Visible = False
            Else
                dgWSTxt.Text = "Design Gravity: " & CStr(selWS.designG) & " m/s²"
                dgWSTxt.Visible = True
            End If
            ' The span is the set's min and max scaled by the range's NomPFactor; minP 5, maxP 100
            ' and a factor of 2 give "10 to 200" followed by the set's units. selRange is used
            ' here without a check, so a range must be selected whenever a set is.
            PressRange.Text = CStr(selWS.minP * selRange.NomPFactor) & " to " & CStr(selWS.maxP * selRange.NomPFactor) & " " & _
                              selWS.units
        End If
        ' With no weight set selected, for example while the list is emptied, there is no stack to draw.
        If selWS Is Nothing Then Exit Sub

        ' The set is given to TP before the stack graphic is drawn from it.
        TP.setCurrentWS(selWS)
        ShowStackGraphic()
        ' The water-column units of a weight set are mapped to the unit box's 4°C entries; other
        ' unit names are selected as written.
        If selWS.units = "in water" Then
            cboUnits.SelectedItem = "in water 4°C"
        ElseIf selWS.units = "mm water" Then
            cboUnits.SelectedItem = "mm water 4°C"
        Else
            cboUnits.SelectedItem = selWS.units
        End If

    End Sub
End Class
