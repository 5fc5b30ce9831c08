' Builds the table of test points that TestBuilder shows, and also handles the points-list
' editing, the test builder memory and the import and export of the XML data file. A point can
' come from the targets typed into pointsList or from the point TP currently shown. For the list,
' each target is worked on as a clone of TP: a digital reference is recalculated rising and then
' falling, and any other reference is recalculated once with a tolerance. Rows with alarms are
' marked, and the rest go into a staging table with testPoints' layout, which is copied into
' testPoints (the source of TestBuilder's grid) only when the user accepts. The file functions
' load the document at calvetoFilePath and either merge unit conversions into it or save copies
' with chosen sections removed.
Imports System.IO
Imports System.Xml.Serialization
Imports MivoLin.Module1

Partial Public Class PressureForm
    Inherits Form

    'Build test point table

    'View test builder
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' proceed turns False when any row has an alarm, and it decides whether the user is asked
        ' before anything is committed to testPoints.
        Dim proceed = True
        ' These receive the rising and falling results from recalcBothDirections; fillPointRow
        ' reads them only for a digital reference.
        Dim calculatedPressureRising, calculatedDisplayRising, calculatedDisplayFalling As Double

        ' When CheckInputs returns False, nothing is built and nothing is shown.
        If CheckInputs() Then
            Dim tempTable As New System.Data.DataTable
            Try
                ' Clone copies testPoints' columns but no rows, so each staged row lines up column
                ' for column with testPoints when it is copied across after the loop.
                tempTable = testPoints.Clone()
                For Each r As DataGridViewRow In pointsList.Rows
                    ' Empty cells and the "Enter a new value" placeholder are skipped; all other
                    ' text has already been turned into a number, or "0", by the CellParsing
                    ' handler.
                    If CStr(r.Cells(0).Value) <> "" And CStr(r.Cells(0).Value) <> "Enter a new value" Then
                        Dim tempTP As New TestPoint
                        ' RecalcPoint then writes its results into the copy and not into TP,
                        ' although the tolerance below is still stored on TP first.
                        tempTP = TP.Clone()
                        tempTP.Target = r.Cells(0).Value
                        If TP.PressRef.isDigital Then
                            recalcBothDirections(tempTP, calculatedPressureRising, calculatedDisplayRising, calculatedDisplayFalling)

                        Else
                            ' With the second On/Off Nominal entry and instrument details given,
                            ' the tolerance comes from the resolution and not from the tolerance
                            ' box: a resolution of 0.1 gives 0.1 / 8 = 0.0125.
                            If (cboOnOffNominal.SelectedIndex = 1) And (IUTInfoProvided = True) Then
                                ' CSng throws InvalidCastException on non-numeric text. That ends
                                ' in the handler at the end of this method, so no rows are added
                                ' and the user is told.
                                TP.Tolerance = CSng(txtResolution.Text) / 8
                            Else
                                ' A "%" anywhere in the tolerance text makes it a percentage, even
                                ' when radPercent is not checked.
                                Dim TolTestPt = txtTolerance.Text
                                If InStr(txtTolerance.Text, "%") <> 0 Then
                                    ' Removes the first "%" by joining the text on either side of
                                    ' it; "0.5%" becomes "0.5", and with a target of 200 the
                                    ' tolerance is 0.5 / 100 * 200 = 1.
                                    TolTestPt = Mid(TolTestPt, 1, InStr(TolTestPt, "%") - 1) + Mid(TolTestPt, InStr(TolTestPt, "%") + 1)
                                    If Not IsNumeric(TolTestPt) Then
                                        MsgBox("Tolerance is not set correctly")
                                        ' Leaving here shows nothing and commits no rows, but
                                        ' cells already coloured earlier in this loop keep their
                                        ' colour.
                                        Exit Sub
                                    End If
                                    TP.Tolerance = CSng(TolTestPt) / 100 * CSng(tempTP.Target)
                                ElseIf radPercent.Checked Then
                                    If Not (IsNumeric(TolTestPt)) Then
                                        MsgBox("Tolerance is not set correctly")
                                        Exit Sub
                                    End If
                                    ' With no sign in the text the same percentage rule applies:
                                    ' "2" with a target of 50 gives 2 / 100 * 50 = 1.
                                    TP.Tolerance = CSng(TolTestPt) / 100 * CSng(tempTP.Target)
                                Else
                                    ' Here the text is an absolute tolerance; text that is not
                                    ' numeric makes CSng throw, and that lands in the handler at
                                    ' the end of this method.
                                    TP.Tolerance = CSng(TolTestPt)
                                End If
                            End If
                            ' Each row sets TP.Tolerance before copying it, so after the loop TP
                            ' keeps the tolerance of the last row processed.
                            tempTP.Tolerance = TP.Tolerance
                            ' The second argument is 1 here, the same value recalcBothDirections
                            ' passes when TruePressTab is selected.
                            RecalcPoint(tempTP, 1)
                        End If

                        Dim newRow = tempTable.NewRow()
                        ' A zero target on a non-digital reference is written directly, with a
                        ' calculated pressure and head of 0, and the alarm branches below are
                        ' never reached for it.
                        If tempTP.Target = 0 And tempTP.PressRef.isDigital = False Then
                            r.Cells(0).Style.ForeColor = Color.Black
                            r.Cells(0).Style.Font = New Font(pointsList.DefaultCellStyle.Font, FontStyle.Regular)
                            newRow("Target Pressure") = tempTP.Target
                            newRow("Calculated Pressure") = 0
                            newRow("Ref. Uncertainty") = NumStr(tempTP.Uncertainty, 2)
                            newRow("Test Units") = cboUnits.Text
                            newRow("Conversion Factor") = tempTP.UnitFactor
                            newRow("Weights Loaded") = tempTP.currentWS.Code
                            newRow("Trim Mass (g)") = tempTP.TrimMass
                            newRow("Gravity (m/s²)") = tempTP.Gravity
                            newRow("Gravity Uncert (m/s²)") = tempTP.GravityUnc
                            newRow("Temperature (ºC)") = tempTP.Temperature
                            newRow("Temperature Uncert (ºC)") = tempTP.TempUnc
                            newRow("Head (mm)") = 0
                            newRow("Head Uncert (mm)") = tempTP.HeadUnc
                            newRow("Reference") = cboModelRange.Text
                            newRow("Weight Set") = cboWeightSet.Text
                            newRow("Certificate") = getSelectedDWT.CertNo
                            newRow("Test Medium") = cboFluid.Text
                            If IUTInfoProvided = True Then
                                newRow("Repeatability") = txtRepeatability.Text
                                newRow("Instr. Type") = cboGaugeIndicator.Text
                                newRow("Resolution") = txtResolution.Text
                                newRow("On/Off Nominal") = cboOnOffNominal.Text
                                ' "Corr. Uncertainty" is set only when instrument details exist;
                                ' without them the column keeps its default.
                                newRow("Corr. Uncertainty") = NumStr(getCorrectionUncertainty(tempTP), 2)
                            Else
                                newRow("Repeatability") = 0
                                newRow("Instr. Type") = "N/A"
                                newRow("Resolution") = 0
                                newRow("On/Off Nominal") = "N/A"
                            End If
                            tempTable.Rows.Add(newRow)
                        ElseIf tempTP.Alarm1 <> "" Then
                            r.Cells(0).Style.ForeColor = Color.Red
                            r.Cells(0).Style.Font = New Font(pointsList.DefaultCellStyle.Font, FontStyle.Bold)
                            proceed = False
                        ElseIf tempTP.Alarm2 <> "" Then
                            r.Cells(0).Style.ForeColor = Color.Green
                            r.Cells(0).Style.Font = New Font(pointsList.DefaultCellStyle.Font, FontStyle.Bold)
                            proceed = False
                        Else
                            r.Cells(0).Style.ForeColor = Color.Black
                            r.Cells(0).Style.Font = New Font(pointsList.DefaultCellStyle.Font, FontStyle.Regular)
                            ' The pressure and display values passed here were filled by
                            ' recalcBothDirections for this row when the reference is digital.
                            fillPointRow(newRow, tempTP, calculatedPressureRising, calculatedDisplayRising, calculatedDisplayFalling)
                            tempTable.Rows.Add(newRow)
                        End If
                    End If
                Next

                ' With no alarms, res stays Yes, so the rows are committed without asking.
                Dim res = MsgBoxResult.Yes
                If Not proceed Then
                    res = MsgBox("Some test points were unable to be calculated with the selected tester and weights, within the specified tolerance. " & vbCrLf & "These points are highlighted in the list. " & vbCrLf & vbCrLf & "Tips to prevent this occurring:" & vbCrLf & "- For points highlighted green, broaden the target tolerance. or allow trim masses if you have them." & vbCrLf & "- For points highlighted red, the target is outside the range of the tester. Use a different tester for these points if possible." & vbCrLf & vbCrLf & "Do you want to continue with the remaining points?", MsgBoxStyle.YesNo, "Unable to calculate some points")
                End If


                ' On No, the staged rows are discarded and testPoints keeps only what it had
                ' before this click.
                If res = MsgBoxResult.Yes Then
                    For Each r As DataRow In tempTable.Rows
                        Dim newRow = testPoints.NewRow()
                        ' Copying by ItemArray depends on the staging table having been cloned
                        ' from testPoints, so the values fall into the same columns in the same
                        ' order.
                        newRow.ItemArray = r.ItemArray
                        testPoints.Rows.Add(newRow)
                    Next
                    ' Rebinding each time makes the grid show testPoints with its current rows and
                    ' columns.
                    TestBuilder.testGrid.AutoGenerateColumns = True
                    TestBuilder.testGrid.DataSource = testPoints
                    TestBuilder.Show()
                End If

            Catch ex As InvalidCastException
                ' Only InvalidCastException is caught here, from CSng on bad tolerance or
                ' resolution text; testPoints is not touched before the loop ends, so nothing
                ' partial is committed.
                MsgBox("Tolerance or resolution is not set correctly")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Works out a digital reference's point rising, then falling. Each RecalcPoint call overwrites
    ''' Pressure and DigDisplay on the same object, so the rising results are read out before
    ''' isRising is flipped; the point keeps the falling results.
    ''' </summary>
    Private Sub recalcBothDirections(tempTP As TestPoint, ByRef pressureRising As Double, ByRef displayRising As Double, ByRef displayFalling As Double)
        ' The selected tab only picks the second argument given to RecalcPoint.
        Dim findStack As Integer = If(TargetContrlPnl.SelectedTab Is TruePressTab, 1, 0)
        tempTP.isRising = True
        RecalcPoint(tempTP, findStack)
        pressureRising = tempTP.Pressure
        displayRising = tempTP.DigDisplay
        tempTP.isRising = False
        RecalcPoint(tempTP, findStack)
        ' The pressure from this falling pass stays on tempTP and is not read out; callers report
        ' the rising pressure.
        displayFalling = tempTP.DigDisplay
    End Sub

    ''' <summary>
    ''' Writes a calculated point into a row of testPoints' layout. For a digital reference the
    ''' pressure and the displays for both directions come from the caller.
    ''' </summary>
    Private Sub fillPointRow(newRow As DataRow, tempTP As TestPoint, calculatedPressureRising As Double, calculatedDisplayRising As Double, calculatedDisplayFalling As Double)
        newRow("Target Pressure") = tempTP.Target
        newRow("Ref. Uncertainty") = NumStr(tempTP.Uncertainty, 2)
        newRow("Test Units") = cboUnits.Text
        newRow("Conversion Factor") = tempTP.UnitFactor
        If Not tempTP.PressRef.isDigital Then
            ' Non-digital points fill only "Calculated Pressure"; a digital reference also
            ' has its display for both directions.
            newRow("Calculated Pressure") = NumStr(tempTP.Pressure, 6)
            ' Weights, trim mass and gravity are written only for non-digital points; a digital
            ' row leaves these columns at their defaults.
            newRow("Weights Loaded") = tempTP.currentWS.Code
            newRow("Trim Mass (g)") = tempTP.TrimMass
            newRow("Gravity (m/s²)") = tempTP.Gravity
            newRow("Gravity Uncert (m/s²)") = tempTP.GravityUnc

        Else
            ' tempTP has been left holding the falling pass, so the list builder passes the
            ' rising-pass pressure in here.
            newRow("Calculated Pressure") = calculatedPressureRising
            newRow("Dig. Ref. Display (Rising)") = calculatedDisplayRising
            newRow("Dig. Ref. Display (Falling)") = calculatedDisplayFalling
            ' digUnits is form state and is not taken from the point.
            newRow("Dig. Ref. Units") = digUnits
        End If
        newRow("Temperature (ºC)") = tempTP.Temperature
        newRow("Temperature Uncert (ºC)") = tempTP.TempUnc
        newRow("Head (mm)") = tempTP.Head
        newRow("Head Uncert (mm)") = tempTP.HeadUnc

        newRow("Reference") = cboModelRange.Text
        newRow("Weight Set") = cboWeightSet.Text
        newRow("Certificate") = getSelectedDWT.CertNo
        newRow("Test Medium") = cboFluid.Text
        ' Without instrument details, "Corr. Uncertainty" stays at its default and the other
        ' instrument columns get the fixed values 0 and "N/A".
        If IUTInfoProvided Then
            newRow("Corr. Uncertainty") = NumStr(getCorrectionUncertainty(tempTP), 2)
            If tempTP.PressRef.isDigital Then
                ' A digital reference reads its instrument details from the digital-reference
                ' controls and always reports "On Nominal".
                newRow("Repeatability") = digRepTB.Text
                newRow("Instr. Type") = digInstType.Text
                newRow("Resolution") = digResTB.Text
                newRow("On/Off Nominal") = "On Nominal"
            Else
                newRow("Repeatability") = txtRepeatability.Text
                newRow("Instr. Type") = cboGaugeIndicator.Text
                newRow("Resolution") = txtResolution.Text
                newRow("On/Off Nominal") = cboOnOffNominal.Text
            End If
        Else
            newRow("Repeatability") = 0
            newRow("Instr. Type") = "N/A"
            newRow("Resolution") = 0
            newRow("On/Off Nominal") = "N/A"
        End If
    End Sub

    ''' <summary>
    ''' Adds the point shown to TestBuilder as one row, written as a point of a list is written.
    ''' A point with an alarm is not added.
    ''' </summary>
    Private Sub AddTable_Click(sender As Object, e As EventArgs) Handles AddPoint.Click
        If TP.Alarm1 <> "" Or TP.Alarm2 <> "" Then Exit Sub
        Dim newRow = testPoints.NewRow()
        fillShownPointRow(newRow)
        ' Unlike the list build, there is no staging table and no question: the row goes straight
        ' into testPoints.
        testPoints.Rows.Add(newRow)
        TestBuilder.testGrid.AutoGenerateColumns = True
        TestBuilder.testGrid.DataSource = testPoints
        TestBuilder.Show()
    End Sub

    ''' <summary>
    ''' Writes the point shown into a row of testPoints' layout, as Add Point adds it.
    ''' </summary>
    Private Sub fillShownPointRow(newRow As DataRow)
        Dim displayRising, displayFalling As Double
        If TP.PressRef.isDigital Then
            ' A list point gets the reference display for both directions, so the shown point does too.
            Dim pressureRising As Double
            ' Working on a clone leaves TP's own Pressure and DigDisplay as shown; only the two
            ' displays are used, and pressureRising is discarded.
            recalcBothDirections(TP.Clone(), pressureRising, displayRising, displayFalling)
        End If
        ' For a non-digital reference the two displays stay 0 and fillPointRow does not read them.
        fillPointRow(newRow, TP, TP.Pressure, displayRising, displayFalling)
        ' fillPointRow always writes tempTP.Target into this column, so on the weight-stack tab it
        ' is overwritten with "-" afterwards.
        If TargetContrlPnl.SelectedTab Is WeightStackPnl Then newRow("Target Pressure") = "-"
    End Sub

    Private Sub ShowTable_Click(sender As Object, e As EventArgs) Handles ShowTable.Click
        TestBuilder.Show()
        ' BringToFront raises the window when it is already open behind this form.
        TestBuilder.BringToFront()
    End Sub

    Private Sub pointsList_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles pointsList.DefaultValuesNeeded
        ' This is the same placeholder that the builder skips and that CellClick clears.
        e.Row.Cells(0).Value = "Enter a new value"
    End Sub

    Private Sub pointsList_Cell(sender As Object, e As DataGridViewCellParsingEventArgs) Handles pointsList.CellParsing
        ' Text that is not numeric, other than the placeholder, is stored as "0", so that row
        ' later goes through the zero-target branch of the builder.
        If IsNumeric(e.Value) = False And CStr(e.Value) <> "Enter a new value" Then
            e.Value = "0"
            e.ParsingApplied = True
        End If
        ' Editing a cell clears any red or green alarm marking left by the last build.
        pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.ForeColor = Color.Black
        pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.Font = New Font(pointsList.DefaultCellStyle.Font, FontStyle.Regular)
    End Sub


    Private Sub Reset_Click(sender As Object, e As EventArgs) Handles Reset.Click
        pointsList.Rows.Clear()
    End Sub

    Private Sub pointsList_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles pointsList.RowsAdded
        ' Rows that arrive with an empty first cell get the placeholder, so that no blank row
        ' shows.
        If CStr(pointsList.Rows(e.RowIndex).Cells(0).Value) = "" Then pointsList.Rows(e.RowIndex).Cells(0).Value = "Enter a new value"
    End Sub

    Private Sub pointsList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles pointsList.CellClick
        'allows to start editing now, as well as erasing "enter a new value"
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        ' Clicking the placeholder clears it and opens the cell for typing; BeginEdit(False) does
        ' not select the cell's text.
        If CStr(pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "Enter a new value" Then
            pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
            pointsList.BeginEdit(False)
        End If
    End Sub


    Private Sub pointsList_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles pointsList.CellLeave
        ' Puts the placeholder back when a cell is left empty.
        If CStr(pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "" Then
            pointsList.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "Enter a new value"
        End If

    End Sub

    Private Sub ResetTB_Click(sender As Object, e As EventArgs) Handles ResetTB.Click
        'Resets test builder memory and contents
        testPoints.Clear()
        ' testPoints.Clear removes only rows, so its columns survive for the next build to clone.
        TestBuilder.Reset()
    End Sub

    Private Sub TBmemoryLbl_TextChanged(sender As Object, e As EventArgs) Handles TBmemoryLbl.TextChanged
        ' Setting "Empty" raises TextChanged again, and that second pass colours the label black;
        ' any other text, meaning points are held, shows red.
        If TBmemoryLbl.Text = "0" Then TBmemoryLbl.Text = "Empty"
        If TBmemoryLbl.Text <> "Empty" Then
            TBmemoryLbl.ForeColor = Color.Red
        Else
            TBmemoryLbl.ForeColor = Color.Black
        End If
    End Sub

    Private Sub BatchRun_Click(sender As Object, e As EventArgs)
        ' Switches to the multi-point panel when it is hidden, then opens the last row's first
        ' cell empty for typing.
        If MultiPanel.Visible = False Then snglmultiBtn.PerformClick()
        pointsList.CurrentCell = pointsList.Rows(pointsList.Rows.GetLastRow(DataGridViewElementStates.None)).Cells(0)
        pointsList.CurrentCell.Value = ""
        pointsList.BeginEdit(False)
    End Sub

    Private Sub linklbl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linklbl.LinkClicked
        ' The link opens the same panel switch as the button.
        snglmultiBtn.PerformClick()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click, QuitToolStripMenuItem.Click, ExitToolStripMenuItem2.Click
        ' Three menu items share this handler, and all of them close the form.
        Me.Close()
    End Sub

    Private Sub UnitsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnitsToolStripMenuItem.Click
        frmUserUnit.ShowDialog()
    End Sub

    Private Sub minP_Leave(sender As Object, e As EventArgs) Handles minP.Leave
        ' Non-numeric text becomes "0", and numeric text is rewritten in CDbl's form, so "05.50"
        ' becomes "5.5".
        If Not IsNumeric(minP.Text) Then minP.Text = "0"
        minP.Text = CDbl(minP.Text).ToString
    End Sub

    Private Sub maxP_Leave(sender As Object, e As EventArgs) Handles maxP.Leave
        ' Same normalisation as minP.
        If Not IsNumeric(maxP.Text) Then maxP.Text = "0"
        maxP.Text = CDbl(maxP.Text).ToString
    End Sub

    Private Sub incrP_Leave(sender As Object, e As EventArgs) Handles incrP.Leave
        ' Same normalisation as minP.
        If Not IsNumeric(incrP.Text) Then incrP.Text = "0"
        incrP.Text = CDbl(incrP.Text).ToString
    End Sub

    Private Sub CALVETODataFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CALVETODataFileToolStripMenuItem.Click
        ' True asks ImportCALVETOFile to show its prompts.
        ImportCALVETOFileDialog(True)
    End Sub

    ''' <summary>
    ''' Merges the unitconversion elements of a chosen file into the document at calvetoFilePath. It
    ''' returns False when the user cancels or when any step fails, and True once the document is
    ''' saved.
    ''' </summary>
    Public Function ImportUnitsFile() As Boolean
        Dim openFile As New OpenFileDialog()
        openFile.Filter = "CALVETO data files(*.aplx)|*.aplx|All files (*.*)|*.*"
        openFile.FilterIndex = 1
        openFile.Multiselect = False
        openFile.RestoreDirectory = True
        If openFile.ShowDialog() = DialogResult.OK Then
            Try
                ' The query gives one sequence per units element, and only units(0), the first
                ' one, is used; a file with no units element makes units(0) throw, which the
                ' handler turns into False.
                Dim units = From item In XDocument.Load(openFile.FileName).Descendants("units") Select item.Elements("unitconversion")
                Dim newFile As XDocument = XDocument.Load(calvetoFilePath)
                Dim newRoot = From item In newFile.Root.Elements("units") Select item
                ' When the data file has no units element, an empty one is added and the query is
                ' run again so that newRoot(0) exists.
                If newRoot.Count = 0 Then
                    Dim newXE = New XElement("units")
                    newFile.Root.Add(newXE)
                    newRoot = From item In newFile.Root.Elements("units") Select item
                End If
                Dim found = False
                For Each uc In units(0)
                    found = False
                    ' The check compares against every attribute of every element under units, so
                    ' an incoming unit is skipped when any attribute value equals its Unit name;
                    ' an incoming element with no Unit attribute throws and ends in the handler.
                    For Each c In newRoot(0).Elements.Attributes
                        If c.Value = uc.Attribute("Unit").Value Then
                            found = True
                            Exit For
                        End If
                    Next
                    If Not found Then newRoot(0).Add(uc)
                Next
                ' The save happens only after the whole merge, so a failure partway leaves the
                ' file on disk as it was.
                newFile.Save(calvetoFilePath)
            Catch ex As Exception
                MsgBox("CALVETO Pressure was unable to load units from this file.", MsgBoxStyle.Critical, "Unable to load units")
                Return False
            End Try
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Saves a copy of the data file without its units and savedOnExit sections; it returns False
    ''' on cancel or error.
    ''' </summary>
    Public Function ExportCALVETOFile() As Boolean
        Dim newFile As XDocument
        Dim saveFile As New SaveFileDialog()
        saveFile.Filter = "CALVETO data files(*.aplx)|*.aplx|All files (*.*)|*.*"
        saveFile.FilterIndex = 1
        saveFile.RestoreDirectory = True
        saveFile.AddExtension = True
        saveFile.DefaultExt = "aplx"
        If saveFile.ShowDialog() = DialogResult.OK Then
            Try
                Dim oldFile As XDocument = XDocument.Load(calvetoFilePath)
                ' The new XDocument is a copy, so removing sections from it leaves oldFile and the
                ' file at calvetoFilePath unchanged.
                newFile = New XDocument(oldFile)
                Try
                    ' Remove on an empty sequence does nothing, so a file that lacks either
                    ' section is still exported.
                    newFile.Root.Elements("units").Remove()
                    newFile.Root.Elements("savedOnExit").Remove()
                Catch ex As ArgumentNullException
                End Try
                newFile.Save(saveFile.FileName)
            Catch ex As Exception
                MsgBox("CALVETO Pressure was unable to export this file.", MsgBoxStyle.Critical, "Unable to load units")
                Return False
            End Try
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns False on cancel or error and True after saving; the file at calvetoFilePath is only
    ''' read.
    ''' </summary>
    Public Function ExportUnitsFile() As Boolean
        Dim newFile As XDocument
        Dim saveFile As New SaveFileDialog()
        saveFile.Filter = "CALVETO data files(*.aplx)|*.aplx|All files (*.*)|*.*"
        saveFile.FilterIndex = 1
        saveFile.RestoreDirectory = True
        saveFile.AddExtension = True
        saveFile.DefaultExt = "aplx"
        If saveFile.ShowDialog() = DialogResult.OK Then
            Try
                Dim oldFile As XDocument = XDocument.Load(calvetoFilePath)
                ' The removals below act on this copy and not on oldFile.
                newFile = New XDocument(oldFile)
                Try
                    ' This is the complement of ExportCALVETOFile: pressure balance data and
                    ' savedOnExit are removed and the units are kept.
                    newFile.Root.Elements("pressurebalance").Remove()
                    newFile.Root.Elements("savedOnExit").Remove()
                Catch ex As ArgumentNullException
                End Try
                newFile.Save(saveFile.FileName)
            Catch ex As Exception
                MsgBox("CALVETO Pressure was unable to export this file.", MsgBoxStyle.Critical, "Unable to load units")
                Return False
            End Try
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Multiselect is not set, so FileNames holds one name and showSettings is that file's result.
    ''' It stays False when the dialog is cancelled, although updatePistonList still runs.
    ''' </summary>
    Public Function ImportCALVETOFileDialog(showPrompts As Boolean) As Boolean
        Dim ofd As New OpenFileDialog
        Dim showSettings = False
        ofd.Filter = "CALVETO data files(*.calveto;*.aplx)|*.calveto;*.aplx|All files (*.*)|*.*"
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        If ofd.ShowDialog() = DialogResult.OK Then
            For Each f In ofd.FileNames
                showSettings = ImportCALVETOFile(f, showPrompts)
            Next
        End If
        updatePistonList()
        Return showSettings
    End Function

End Class
