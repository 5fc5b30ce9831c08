Imports System.Xml

''' <summary>
''' Three-tab form (general information, calibration data, review) that collects a digital pressure
''' reference's details and calibration points, then appends them as a digitalref element to the
''' calveto XML file. TabControl1_Deselecting blocks forward moves until the tab being left
''' validates. TabControl1_SelectedIndexChanged moves the one calibration grid between the edit and
''' review tabs. The review labels that Button3 mostly reads are filled only when the review tab is
''' selected.
''' </summary>
Public Class digRefBuilder

    'Next button
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Moving off the general tab raises Deselecting, which runs validateGeneralTab and cancels
        ' the change on failure, so this assignment leaves the form on tab 0 when any general
        ' field is invalid.
        TabControl1.SelectedIndex = 1
    End Sub

    'Back button - going back to general information tab
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The calibration tab is validated only when moving on, so it is not checked going back.
        RemoveHandler TabControl1.Deselecting, AddressOf TabControl1_Deselecting
        TabControl1.SelectedIndex = 0
        ' Reattaching straight after the assignment restores validation for every later tab
        ' change, including clicks on the tab headers.
        AddHandler TabControl1.Deselecting, AddressOf TabControl1_Deselecting
    End Sub

    'Next button
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Leaving the calibration tab runs validateCalTab through Deselecting, so the review tab
        ' opens only with a certificate number, a past or current date, both temperature fields
        ' and at least two calibration rows.
        TabControl1.SelectedIndex = 2
    End Sub

    'Back button
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' TabControl1_Deselecting has no branch for the review tab, so returning from it is never
        ' blocked; SelectedIndexChanged then puts the grid back into its editable position.
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub unitsCbo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles unitsCbo.SelectedIndexChanged
        ' The selected unit name is echoed in both unit labels and the group box caption, e.g.
        ' choosing a unit U shows "(U)" beside each range box.
        unitslbl1.Text = "(" & unitsCbo.SelectedItem.ToString & ")"
        unitslbl2.Text = "(" & unitsCbo.SelectedItem.ToString & ")"
        GroupBox1.Text = "Add Calibration Data Point (all values in " & unitsCbo.SelectedItem.ToString & ")"
        ' The labels start hidden in Load and are revealed only here, once there is a unit to
        ' display.
        unitslbl1.Visible = True
        unitslbl2.Visible = True
    End Sub

    Private Sub digRefBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        unitslbl1.Visible = False
        unitslbl2.Visible = False
        ' The calibration date defaults to today and the due date to exactly one year later;
        ' validateCalTab later rejects a calibration date after today.
        dateCbo.Value = Today
        dueCbo.Value = DateAdd(DateInterval.Year, 1, Today)

        'populate the calibration unit options
        For Each unit As String In PressureForm.Units.Keys
            ' The list is filled from the keys of PressureForm.Units, so a selected unit is a key
            ' of that collection, which Button3 relies on when it looks up the conversion factor.
            unitsCbo.Items.Add(unit)
        Next
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Every field is checked before deciding, so one message box lists all problems at once.
        Try
            Dim message As String = ""
            Dim errors As Boolean = False

            'add calbration data point if all inputs are valid
            If IsNumeric(nomPTB.Text) Then
                ' Reset to white first so a box corrected since the last attempt loses its
                ' highlight, then re-shaded if the range check fails.
                nomPTB.BackColor = Color.White
                'check that the value is within the pressure range
                If Val(nomPTB.Text) > Val(maxPTB.Text) Or Val(nomPTB.Text) < Val(minPTB.Text) Then
                    ' Bounds are inclusive and compared as Val numbers of the general tab's range
                    ' boxes: with a range of 0 to 100, a nominal of 100 is accepted and 150 is
                    ' rejected.
                    message = message & "The nominal pressure must be within the pressure range of the instrument." & vbCrLf
                    errors = True
                    nomPTB.BackColor = Color.Salmon
                End If
            Else
                message = message & "The nominal pressure must a number." & vbCrLf
                errors = True
                nomPTB.BackColor = Color.Salmon
            End If

            ' Corrections, uncertainty and drift only need to be numeric; negative values pass,
            ' and unlike the nominal pressure they have no range check.
            If IsNumeric(riseCorrTB.Text) Then
                riseCorrTB.BackColor = Color.White
            Else
                message = message & "The rising correction must a number." & vbCrLf
                errors = True
                riseCorrTB.BackColor = Color.Salmon
            End If

            If IsNumeric(fallCorrTB.Text) Then
                fallCorrTB.BackColor = Color.White
            Else
                message = message & "The falling correction must a number." & vbCrLf
                errors = True
                fallCorrTB.BackColor = Color.Salmon
            End If

            If IsNumeric(uncTB.Text) Then
                uncTB.BackColor = Color.White
            Else
                message = message & "The uncertainty must a number." & vbCrLf
                errors = True
                uncTB.BackColor = Color.Salmon
            End If

            If IsNumeric(driftTB.Text) Then
                driftTB.BackColor = Color.White
            Else
                message = message & "The drift allowance must a number." & vbCrLf
                errors = True
                driftTB.BackColor = Color.Salmon
            End If

            ' Nothing is added unless all five values pass, so a partly valid entry stays in the
            ' boxes for correction.
            If errors Then
                MsgBox(message, MsgBoxStyle.Exclamation)
            Else
                ' The text arguments are converted to addCalPoint's Double parameters at the call;
                ' IsNumeric has already accepted them, and any conversion or grid failure ends in
                ' the catch below.
                If addCalPoint(nomPTB.Text, riseCorrTB.Text, fallCorrTB.Text, uncTB.Text, driftTB.Text) Then
                    nomPTB.ResetText()
                    riseCorrTB.ResetText()
                    fallCorrTB.ResetText()
                    uncTB.ResetText()
                    driftTB.ResetText()
                    ' Reformatting after each insertion lets the displayed decimal places grow to
                    ' match the most precise value entered so far.
                    formatTable()

                    'reset focus
                    Me.ActiveControl = nomPTB
                Else
                    ' A False result from addCalPoint is turned into an exception so it reaches
                    ' the same error message as any other failure in this handler.
                    Throw New Exception
                End If
            End If

        Catch ex As Exception
            ' Reached by a conversion error, a grid failure or a False result from addCalPoint;
            ' the entered values stay in their boxes.
            MsgBox("There was an error adding your calibration point. Please contact Contoso Metrology of the problem persists", MsgBoxStyle.Critical)
        End Try
    End Sub

    'method to add a calibration data point and return false if it fails
    Private Function addCalPoint(ByVal nomP As Double, ByVal risCor As Double, ByVal falCor As Double, ByVal unc As Double, ByVal driftAl As Double) As Boolean
        Try
            ' Values are added in column order: nominal pressure, rising correction, falling
            ' correction, uncertainty, drift; Button3 later reads them back by indexes 0 to 4 in
            ' that order.
            calDataTable.Rows.Add(nomP, risCor, falCor, unc, driftAl)
            ' Re-sorting after every add keeps the grid ascending by nominal pressure, which is
            ' also the order the points are written to the XML.
            calDataTable.Sort(calDataTable.Columns("NomPress"), System.ComponentModel.ListSortDirection.Ascending)
            calDataTable.Refresh()
            addCalPoint = True

        Catch ex As Exception
            ' Any exception from adding or sorting is reported to the caller as False rather than
            ' propagated.
            addCalPoint = False
        End Try
    End Function

    'formats the table decimal palces and the specified resolution
    Private Sub formatTable()
        Try
            Dim maxPlacesPressure As Integer = 0
            Dim maxPlacesCorrections As Integer = 0
            ' The first pass finds the largest count from CustomFont.getNumberOfDecPlaces for the
            ' pressure column, and separately for both correction columns together, so rising and
            ' falling corrections share one format.
            For Each row As DataGridViewRow In calDataTable.Rows
                If CustomFont.getNumberOfDecPlaces(row.Cells("NomPress").Value) > maxPlacesPressure Then
                    maxPlacesPressure = CustomFont.getNumberOfDecPlaces(row.Cells("NomPress").Value)
                End If

                If CustomFont.getNumberOfDecPlaces(row.Cells("RisingCorr").Value) > maxPlacesCorrections Then
                    maxPlacesCorrections = CustomFont.getNumberOfDecPlaces(row.Cells("RisingCorr").Value)
                End If

                If CustomFont.getNumberOfDecPlaces(row.Cells("FallCorr").Value) > maxPlacesCorrections Then
                    maxPlacesCorrections = CustomFont.getNumberOfDecPlaces(row.Cells("FallCorr").Value)
                End If

            Next

            'if the resolution is higher update to this
            maxPlacesPressure = Math.Max(CInt(-Math.Log10(resCbo.Text)), maxPlacesPressure)
            ' The resolution sets a floor on the decimal places: a resolution of 0.01 gives -Log10
            ' = 2, so at least two places are shown; 0.5 gives about 0.3, which CInt rounds to 0.
            maxPlacesCorrections = Math.Max(CInt(-Math.Log10(resCbo.Text)), maxPlacesCorrections)

            'set the cell format
            Dim Format As String = "N" & maxPlacesPressure
            Dim nfi As System.Globalization.NumberFormatInfo = New System.Globalization.NumberFormatInfo()
            ' The "N" format shows fixed decimals with group separators, e.g. with two places a
            ' stored 12.5 is displayed as 12.50 without changing the cell value.
            calDataTable.Columns("NomPress").DefaultCellStyle.Format = Format

            Format = "N" & maxPlacesCorrections
            calDataTable.Columns("RisingCorr").DefaultCellStyle.Format = Format
            calDataTable.Columns("FallCorr").DefaultCellStyle.Format = Format

            'make sure positive numbers have a + sign in the correction column
            For Each row As DataGridViewRow In calDataTable.Rows
                ' The "+" is written into the cell value itself as a string, e.g. 0.5 with format
                ' N2 becomes "+0.50", and Button3 later writes this text unchanged; zero and
                ' negative values keep their numeric value and get only the column format.
                If CDbl(row.Cells("RisingCorr").Value) > 0 Then
                    row.Cells("RisingCorr").Value = "+" & Val(row.Cells("RisingCorr").Value).ToString(Format)
                End If

                If CDbl(row.Cells("FallCorr").Value) > 0 Then
                    row.Cells("FallCorr").Value = "+" & Val(row.Cells("FallCorr").Value).ToString(Format)
                End If
            Next

            ' Any exception, such as an empty or non-numeric resolution box, is swallowed below,
            ' leaving whatever formats were already applied.
            calDataTable.Refresh()

        Catch ex As Exception
        End Try
    End Sub

    'event to sort the grid based on pressure
    Private Sub calDataTable_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles calDataTable.CellEndEdit
        Try
            ' Direct edits in the grid can change a nominal pressure, so the rows are re-sorted to
            ' keep the ascending order that addCalPoint sets up; errors are ignored.
            calDataTable.Sort(calDataTable.Columns("NomPress"), System.ComponentModel.ListSortDirection.Ascending)
            calDataTable.Refresh()

        Catch ex As Exception
        End Try
    End Sub

    'format the nominal pressure to the decimal places of the resolution
    Private Sub nomPTB_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If IsNumeric(nomPTB.Text) Then
            ' The resolution decides the displayed places: a resolution of 0.01 gives 2, so the
            ' format is "{0:N2}" and an entry of 12.5 becomes 12.50.
            Dim digits = -Math.Log10(resCbo.Text)
            Dim exp As String = "{0:N" & digits & "}"
            nomPTB.Text = String.Format(exp, CDbl(nomPTB.Text))
        End If
    End Sub

    'event to copy the line details over to the review panel and change the table to read only when the tab changes
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Only the review tab triggers the copy; switching to either other tab runs the Else
        ' branch, which puts the grid back in its editable state.
        If TabControl1.SelectedTab Is TabControl1.TabPages("reviewTab") Then

            'update the output tab
            manuLbl.Text = manuTB.Text
            ' The review labels are snapshots taken on entering this tab; because Button3 writes
            ' most fields from them, edits made elsewhere reach the saved file only after this tab
            ' is revisited.
            modelLbl.Text = modelTB.Text
            snLbl.Text = snTB.Text
            refLvlLbl.Text = refLvlTB.Text
            mediumLbl.Text = fluidCbo.Text
            ' The range appears as one string, minimum to maximum followed by the unit; Button3
            ' writes minP, maxP and unit from the input controls rather than from this label.
            rangeLbl.Text = minPTB.Text & " to " & maxPTB.Text & " " & unitsCbo.Text
            resLbl.Text = resCbo.Text
            certLbl.Text = certTB.Text
            dateLbl.Text = dateCbo.Text
            dueLbl.Text = dueCbo.Text
            caltempLbl.Text = calTempTB.Text
            tcLbL.Text = tcTB.Text
            notesLbl.Text = notesTB.Text

            'change the tab
            calDataTable.Parent = calDataLocation2
            ' The same grid is re-parented into the review container and sized to fill it, so both
            ' tabs show the same rows without copying any data.
            calDataTable.Location = New Point(0, 0)
            calDataTable.Size = calDataLocation2.Size
            calDataTable.ReadOnly = True
            calDataTable.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            calDataTable.MultiSelect = False
            calDataTable.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ' The selection colours equal the normal colours and the form background, so a
            ' selected row looks unselected and the read-only grid blends into the page.
            calDataTable.DefaultCellStyle.SelectionBackColor = Me.BackColor
            calDataTable.DefaultCellStyle.SelectionForeColor = calDataTable.DefaultCellStyle.ForeColor
            calDataTable.DefaultCellStyle.BackColor = Me.BackColor
            calDataTable.BorderStyle = BorderStyle.None

        Else
            ' On either edit tab, the grid returns to the calibration container with editing,
            ' multi-select and the usual selection colours restored.
            calDataTable.Parent = calDataLocation1
            calDataTable.Location = New Point(0, 0)
            calDataTable.Size = calDataLocation1.Size
            calDataTable.ReadOnly = False
            calDataTable.MultiSelect = True
            calDataTable.SelectionMode = DataGridViewSelectionMode.CellSelect
            calDataTable.CellBorderStyle = DataGridViewCellBorderStyle.Single
            calDataTable.DefaultCellStyle.SelectionBackColor = Color.Blue
            calDataTable.DefaultCellStyle.SelectionForeColor = Color.White
            calDataTable.DefaultCellStyle.BackColor = Color.White
            calDataTable.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub

    'Validate general info when moving to the next tab
    Private Sub TabControl1_Deselecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Deselecting
        ' While Deselecting runs, SelectedTab is still the tab being left, so these branches test
        ' which page the user is leaving; leaving the review tab is not checked.
        If TabControl1.SelectedTab Is TabControl1.TabPages("generalTab") Then
            If Not validateGeneralTab() Then
                ' Cancelling keeps the current tab selected, whether the change came from a button
                ' setting SelectedIndex or from a click on a tab header.
                e.Cancel = True
                Exit Sub
            End If
        ElseIf TabControl1.SelectedTab Is TabControl1.TabPages("calTab") Then
            If Not validateCalTab() Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    'validate the general tab info
    Private Function validateGeneralTab() As Boolean
        ' All fields are checked so one message lists every problem; failing boxes are shaded
        ' salmon and passing ones are reset to white.
        Dim validate As Boolean = True
        Dim message As String = ""

        'need to check all the values have been entered and set the default units etc
        If manuTB.Text = "" Then
            message = message & "Please enter a value for Manufacturer" & vbCrLf
            manuTB.BackColor = Color.Salmon
            validate = False
        Else
            manuTB.BackColor = Color.White
        End If

        If modelTB.Text = "" Then
            message = message & "Please enter a value for Model" & vbCrLf
            validate = False
            modelTB.BackColor = Color.Salmon
        Else
            modelTB.BackColor = Color.White
        End If

        If snTB.Text = "" Then
            message = message & "Please enter a value for Serial" + " No." & vbCrLf
            validate = False
            snTB.BackColor = Color.Salmon
        Else
            snTB.BackColor = Color.White
        End If

        If fluidCbo.Text = "" Then
            message = message & "Please enter a value for test medium" & vbCrLf
            validate = False
            fluidCbo.BackColor = Color.Salmon
        Else
            fluidCbo.BackColor = Color.White
        End If

        If unitsCbo.Text = "" Then
            message = message & "Please select the default units" & vbCrLf
            validate = False
            unitsCbo.BackColor = Color.Salmon
        Else
            unitsCbo.BackColor = Color.White
        End If

        If minPTB.Text = "" Then
            message = message & "Please enter the minimum pressure" & vbCrLf
            validate = False
            minPTB.BackColor = Color.Salmon
        ElseIf Not IsNumeric(minPTB.Text) Then
            message = message & "The minimum pressure must be a number" & vbCrLf
            validate = False
            minPTB.BackColor = Color.Salmon
        Else
            minPTB.BackColor = Color.White
        End If

        If maxPTB.Text = "" Then
            message = message & "Please enter the maximum pressure" & vbCrLf
            validate = False
            maxPTB.BackColor = Color.Salmon
        ElseIf Not IsNumeric(maxPTB.Text) Then
            message = message & "The maximum pressure must be a number" & vbCrLf
            validate = False
            maxPTB.BackColor = Color.Salmon
        Else
            maxPTB.BackColor = Color.White
        End If

        ' The order check runs only when both bounds are numeric; equal bounds also fail, e.g.
        ' minimum 10 and maximum 10, and only the maximum box is highlighted.
        If IsNumeric(maxPTB.Text) And IsNumeric(minPTB.Text) Then
            If Val(maxPTB.Text) <= Val(minPTB.Text) Then
                message = message & "The maximum pressure must be greater than the minimum pressure" & vbCrLf
                validate = False
                maxPTB.BackColor = Color.Salmon
            End If
        End If

        ' The message box appears only on failure; the caller just receives the Boolean and
        ' cancels the tab change.
        If validate = False Then
            MsgBox(message, MsgBoxStyle.Exclamation)
        End If

        validateGeneralTab = validate
    End Function

    'validate the calibration tab info
    Private Function validateCalTab() As Boolean
        Dim validate As Boolean = True
        Dim message As String = ""

        'need to check all the values have been entered and set the default units etc
        If certTB.Text = "" Then
            message = message & "Please enter a value for Certificate No." & vbCrLf
            certTB.BackColor = Color.Salmon
            validate = False
        Else
            certTB.BackColor = Color.White
        End If

        'check the date is not in the future
        If dateCbo.Text = "" Then
            ' A calibration date after today is rejected; the due date in dueCbo is not checked
            ' here.
            message = message & "Please enter a value for calibration date" & vbCrLf
            dateCbo.BackColor = Color.Salmon
            validate = False
        ElseIf dateCbo.Value > Today Then

            message = message & "The calibration date specified has not occured yet. Please check." & vbCrLf
            dateCbo.BackColor = Color.Salmon
            validate = False
        Else
            dateCbo.BackColor = Color.White
        End If

        ' The calibration temperature and the temperature coefficient only need to be non-empty;
        ' unlike the pressure fields they are not tested with IsNumeric.
        If calTempTB.Text = "" Then
            message = message & "Please enter a value for calibration temperature." & vbCrLf
            calTempTB.BackColor = Color.Salmon
            validate = False
        Else
            calTempTB.BackColor = Color.White
        End If

        If tcTB.Text = "" Then
            message = message & "Please enter a value for temperature uncertainty coefficient." & vbCrLf
            tcTB.BackColor = Color.Salmon
            validate = False
        Else
            tcTB.BackColor = Color.White
        End If

        ' At least two rows are required; the grid background turns salmon as the cue, since there
        ' is no single box to highlight.
        If calDataTable.Rows.Count < 2 Then
            message = message & "You must specify at least 2 calibration points for an instrument." & vbCrLf
            calDataTable.BackColor = Color.Salmon
            validate = False
        Else
            calDataTable.BackColor = Color.White
        End If

        If validate = False Then
            MsgBox(message, MsgBoxStyle.Exclamation)
        End If

        validateCalTab = validate
    End Function

    'button to add the digital reference to the calveto xml file
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        'define some arrays of the xml data fields
        Dim itemElements As String() = New String() {"manufacturer", "model", "sn", "certNo", "certDate", "dueDate", "reference", "tempCoeff", "fluid", "minP", "maxP", "unit", "resolution", "caltemp", "convfactor", "notes"}
        ' Both arrays fix the order of child elements in the XML: item fields in itemElements
        ' order, and each point as direction, nomP, corr, unc, drift.
        Dim dataPElements As String() = New String() {"direction", "nomP", "corr", "unc", "drift"}

        Try
            'load the calveto file
            Dim calvetoFile2 As New XmlDocument
            ' The whole file is loaded, extended in memory and saved back over the same path, so
            ' nothing is written unless every step before Save succeeds.
            calvetoFile2.Load(PressureForm.calvetoFilePath)

            'create an element for calbration item
            Dim calItemElement As XmlNode = calvetoFile2.CreateElement("digitalref")
            Dim hashElement As XmlNode = calvetoFile2.CreateElement("HashCode")
            Dim dataElement As XmlNode = calvetoFile2.CreateElement("calpoints")
            ' The new digitalref becomes the last child of the root, and calpoints and HashCode
            ' are appended before the item fields, so they come first among its children.
            calvetoFile2.DocumentElement.AppendChild(calItemElement)
            calItemElement.AppendChild(dataElement)
            calItemElement.AppendChild(hashElement)

            'create sub elements for the data
            For Each item In itemElements
                'create the element
                Dim elem As XmlNode = calvetoFile2.CreateElement(item)
                ' Each name from itemElements picks its source; most come from the review labels,
                ' while unit, minP and maxP come straight from the input controls.
                If elem.Name = "manufacturer" Then
                    elem.InnerText = manuLbl.Text
                ElseIf elem.Name = "model" Then
                    elem.InnerText = modelLbl.Text
                ElseIf elem.Name = "sn" Then
                    elem.InnerText = snLbl.Text
                ElseIf elem.Name = "certNo" Then
                    elem.InnerText = certLbl.Text
                ElseIf elem.Name = "certDate" Then
                    elem.InnerText = dateLbl.Text
                ElseIf elem.Name = "dueDate" Then
                    elem.InnerText = dueLbl.Text
                ElseIf elem.Name = "reference" Then
                    elem.InnerText = refLvlLbl.Text
                ElseIf elem.Name = "tempCoeff" Then
                    elem.InnerText = tcLbL.Text
                ElseIf elem.Name = "caltemp" Then
                    elem.InnerText = caltempLbl.Text
                ElseIf elem.Name = "unit" Then
                    elem.InnerText = unitsCbo.Text
                ElseIf elem.Name = "convfactor" Then
                    ' The conversion factor is looked up in PressureForm.Units by the selected
                    ' unit name, whose entries Load copied from that collection's keys.
                    elem.InnerText = PressureForm.Units(unitsCbo.Text).ToString
                ElseIf elem.Name = "minP" Then
                    elem.InnerText = minPTB.Text
                ElseIf elem.Name = "maxP" Then
                    elem.InnerText = maxPTB.Text
                ElseIf elem.Name = "fluid" Then
                    elem.InnerText = mediumLbl.Text
                ElseIf elem.Name = "resolution" Then
                    elem.InnerText = resLbl.Text
                ElseIf elem.Name = "notes" Then
                    elem.InnerText = notesLbl.Text
                End If

                'add to the  element 
                calItemElement.AppendChild(elem)
            Next

            'this is for use in writing the string to generate the security code from below
            Dim points As Double = 0.0

            'now loop through the cal data points and add to the xml 
            For Each row As DataGridViewRow In calDataTable.Rows
                'create an element for the rising point and add the values
                Dim pointElement As XmlNode = calvetoFile2.CreateElement("point")

                'loop through data point properties and create a child element and add the value
                For Each prop In dataPElements
                    'create the element
                    Dim dataPElem As XmlNode = calvetoFile2.CreateElement(prop)
                    ' Each grid row produces two point elements, rising and falling, which share
                    ' the nominal pressure, uncertainty and drift and differ only in the
                    ' correction column used.
                    If dataPElem.Name = "direction" Then
                        dataPElem.InnerText = "rising"
                    ElseIf dataPElem.Name = "nomP" Then
                        ' Cells are read by index: 0 nominal pressure, 1 rising correction, 2
                        ' falling correction, 3 uncertainty, 4 drift, matching the order used by
                        ' addCalPoint; values are written as the cell's ToString, so a correction
                        ' formatted by formatTable keeps its "+" prefix and fixed decimals.
                        dataPElem.InnerText = row.Cells(0).Value.ToString
                    ElseIf dataPElem.Name = "corr" Then
                        dataPElem.InnerText = row.Cells(1).Value.ToString
                        ' Each correction adds its square, so after the loop points holds the sum
                        ' of squares of every rising and falling correction; e.g. one row with
                        ' -0.3 and -0.4 gives 0.09 + 0.16 = 0.25, whose square root 0.5 is
                        ' appended to the certificate and serial number text passed to MakeDesHash
                        ' for the HashCode element.
                        points = points + Math.Pow(Val(dataPElem.InnerText), 2)
                    ElseIf dataPElem.Name = "unc" Then
                        dataPElem.InnerText = row.Cells(3).Value.ToString
                    ElseIf dataPElem.Name = "drift" Then
                        dataPElem.InnerText = row.Cells(4).Value.ToString
                    End If

                    'add to the point element 
                    pointElement.AppendChild(dataPElem)
                Next

                'create an element for the falling point and add the values
                Dim pointElement2 As XmlNode = calvetoFile2.CreateElement("point")

                'loop through data point properties and create a child element and add the value
                For Each prop In dataPElements
                    'create the element
                    Dim dataPElem As XmlNode = calvetoFile2.CreateElement(prop)
                    If dataPElem.Name = "direction" Then
                        dataPElem.InnerText = "falling"
                    ElseIf dataPElem.Name = "nomP" Then
                        dataPElem.InnerText = row.Cells(0).Value.ToString
                    ElseIf dataPElem.Name = "corr" Then
                        dataPElem.InnerText = row.Cells(2).Value.ToString
                        ' The falling correction is accumulated the same way, so both directions
                        ' of every row contribute to the hash input.
                        points = points + Math.Pow(Val(dataPElem.InnerText), 2)
                    ElseIf dataPElem.Name = "unc" Then
                        dataPElem.InnerText = row.Cells(3).Value.ToString
                    ElseIf dataPElem.Name = "drift" Then
                        dataPElem.InnerText = row.Cells(4).Value.ToString
                    End If

                    'add to the point element 
                    pointElement2.AppendChild(dataPElem)
                Next

                'add the point to the element
                dataElement.AppendChild(pointElement)
                ' For each row the rising point is appended before the falling point, and rows
                ' follow the grid's ascending pressure order.
                dataElement.AppendChild(pointElement2)
            Next

            'write value for the security key string
            hashElement.InnerText = MakeDesHash(certLbl.Text & snLbl.Text & Math.Sqrt(points).ToString, "CHANGEME")

            'save the updated calveto file
            calvetoFile2.Save(PressureForm.calvetoFilePath)

            'refresh any open testers manage forms
            testerManage.PopulateGrid()

            'update the pressures list
            PressureForm.updatePistonList()

            'clean up and close (closing disposes the form; disposing it before Close leaves the
            'calling dialog disabled under Mono)
            Me.Close()

        Catch ex As Exception
            ' A failure before Save leaves the file unchanged; a failure in the refresh calls
            ' after Save still shows this message even though the new element has already been
            ' written, and the form stays open in both cases.
            MsgBox("Could not add the digital reference to the database. Please contact CALVETO. Error:" & ex.Message)
        End Try
    End Sub

    Private Sub digRefBuilder_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Reached from Me.Close in Button3 and from any other close of the window, so the form is
        ' disposed on every close path.
        Me.Dispose()
    End Sub
End Class
