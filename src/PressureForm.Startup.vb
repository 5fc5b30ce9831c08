Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each measurement becomes one row of this table. Load defines its columns before anything
    ''' reads it.
    ''' </summary>
    Public testPoints As New DataTable 'Datatable to hold all measurements
    ''' <summary>
    ''' Maps each unit name to kPa per unit and is filled once in Load.
    ''' cboUnits_SelectedIndexChanged looks factors up here by the selected name.
    ''' </summary>
    Public Units As New Dictionary(Of String, Double)
    ''' <summary>
    ''' This per-user application data folder holds the data file, the downloaded message file and
    ''' installer, and the Inbox, Processed and Failed folders used for the start-up import.
    ''' </summary>
    Public aplfileDir As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\MivoLin"
    ''' <summary>
    ''' The data file is reloaded from disk by the registration check, the last-point query and
    ''' getAllUnitConversions, so each of them sees what the others have written.
    ''' </summary>
    Public calvetoFilePath As String = aplfileDir & "\APLdata.aplx"
    Public EncriptaplFilePath As String = aplfileDir & "\EncryptCALVETO.aplx"
    ''' <summary>
    ''' Load sets this flag only as its last step before CheckInputs, so any code that reads it can
    ''' tell that start-up has not finished.
    ''' </summary>
    Public loadingCompleted As Boolean = False
    Private hasDigitalRefLicence As Boolean = True
    Private IUTInfoProvided As Boolean = False
    ''' <summary>
    ''' Shared calculation state. Load fills its environment values, the unit handler sets its unit
    ''' factors, and the weight stack and target controls change its weights and target before a
    ''' recalculation.
    ''' </summary>
    Friend TP As New TestPoint 'variable to hold the data for the measured point, loaded from the measured point form
    ''' <summary>
    ''' snglmultiBtn_Click flips this flag, and setupScreen reads it to choose between the
    ''' multi-point and single-point layouts.
    ''' </summary>
    Public multiModeEnabled As Boolean = False 'allows for multi mode when in ytpical searhc mode false-pure profile measurement
    ''' <summary>
    ''' While this is True, TriggerEvent ignores every event it handles, so no validation or
    ''' recalculation runs.
    ''' </summary>
    Private haltValidation As Boolean = False

    Public WithEvents cboOnOffNominal As ComboBox

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Setup"
    ''' <summary>
    ''' The steps run in order. First the data file is checked and registration is confirmed. Then
    ''' the table columns and unit list are built, the last saved point or the defaults are
    ''' restored, updates are checked and Inbox files are imported. Start-up only continues once at
    ''' least one range exists, and then the screen is set to match the reference type.
    ''' </summary>
    Private Sub PressureForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.DoubleBuffered = True
        Me.Text = "CALVETO Pressure v2.1 - Calculator for Dead Weight Testers"
        lblDegC.Text = Chr(176) & "C"
        ' The built-in standard data must be parsed before getAllUnitConversions reads its units
        ' below.
        standardData = XDocument.Parse(My.Resources.standard)
        ' If the data file is missing, it is created together with the Inbox folder. Any exception
        ' here is caught with no action, and start-up goes on to load the file anyway.
        If checkIfXMLexists(calvetoFilePath) = False Then 'create xml file if it does not exist
            Try
                createCALVETOFile(aplfileDir, "\APLdata.aplx")
                My.Computer.FileSystem.CreateDirectory(aplfileDir & "\Inbox\")
            Catch ex As Exception

            End Try
        End If
        ' Registration and trial: the program goes on only once registered or, within the trial,
        ' registered later.
        Dim regCompleted = Function() (From r In XDocument.Load(calvetoFilePath).Descendants("regcompleted") Select r.Value).FirstOrDefault
        ' regCompleted reloads the file on each call, so after the dialog it sees what the dialog
        ' wrote. The program exits unless the dialog returns OK and the stored value is not
        ' "false".
        If regCompleted() <> "true" Then
            If prodRegistration.ShowDialog() <> DialogResult.OK OrElse regCompleted() = "false" Then Environment.Exit(0)
            prodRegistration.Dispose()
        End If
        ' This query is deferred, so each Count or lastPoint(0) below runs it again against a
        ' fresh load of the file.
        Dim lastPoint = From nm In XDocument.Load(calvetoFilePath).Descendants("savedOnExit")
                        Select pist = nm.Element("pist").Value,
                        split = nm.Element("split").Value,
                        regime = nm.Element("regime").Value,
                        ws = nm.Element("ws").Value,
                        ambTemp = nm.Element("ambTemp").Value,
                        ambTempU = nm.Element("ambTempU").Value,
                        grav = nm.Element("grav").Value,
                        gravU = nm.Element("gravU").Value,
                        head = nm.Element("head").Value,
                        headU = nm.Element("headU").Value,
                        hideObselete = nm.Element("hideObselete").Value
        ' Columns created without a type default to String, while the numeric measurement columns
        ' are typed Decimal.
        With testPoints.Columns
            .Add("Target Pressure", System.Type.GetType("System.String"))
            .Add("Calculated Pressure", System.Type.GetType("System.Decimal"))
            .Add("Dig. Ref. Display (Rising)", System.Type.GetType("System.Decimal"))
            .Add("Dig. Ref. Display (Falling)", System.Type.GetType("System.Decimal"))
            .Add("Dig. Ref. Units")
            .Add("Ref. Uncertainty")
            .Add("Corr. Uncertainty")
            .Add("Test Units")
            .Add("Weights Loaded", System.Type.GetType("System.String"))
            .Add("Trim Mass (g)")
            .Add("Gravity (m/s²)", System.Type.GetType("System.Decimal"))
            .Add("Gravity Uncert (m/s²)", System.Type.GetType("System.Decimal"))
            .Add("Temperature (ºC)", System.Type.GetType("System.Decimal"))
            .Add("Temperature Uncert (ºC)", System.Type.GetType("System.Decimal"))
            .Add("Head (mm)", System.Type.GetType("System.Decimal"))
            .Add("Head Uncert (mm)", System.Type.GetType("System.Decimal"))
            .Add("Reference")
            .Add("Weight Set")
            .Add("Certificate")
            .Add("Conversion Factor")
            .Add("Test Medium")
            .Add("Instr. Type")
            .Add("Resolution", System.Type.GetType("System.Decimal"))
            .Add("Repeatability", System.Type.GetType("System.Decimal"))
            .Add("On/Off Nominal")
        End With
        Units = getAllUnitConversions()
        If Units.Count > 0 Then
            For Each kvps As KeyValuePair(Of String, Double) In Units
                cboUnits.Items.Add(kvps.Key)
                ' At most 12 units are listed, followed by "More....". Choosing that entry makes
                ' the selection handler list every unit. With 20 units, the box first shows 12 of
                ' them plus "More....".
                If cboUnits.Items.Count = 12 Then
                    cboUnits.Items.Add("More....")
                    Exit For
                End If
            Next
        End If
        ' The range list must be filled before the saved index is applied to cboModelRange.
        updatePistonList()
        ' The saved values are strings and are converted implicitly on assignment. Empty values
        ' leave the current TP values as they are.
        If lastPoint.Count > 0 Then 'load last point
            Try
                ' pist is the index in the list as shown, so the hidden entries are hidden first.
                If lastPoint(0).hideObselete <> "" Then
                    hideObs.Checked = lastPoint(0).hideObselete
                End If
                ' Both saved selections are list indexes, not identifiers, so they only match if
                ' the lists are built in the same order as when they were saved.
                cboModelRange.SelectedIndex = lastPoint(0).pist
                cboWeightSet.SelectedIndex = CInt(lastPoint(0).ws)
                If lastPoint(0).ambTemp <> "" Then
                    TP.Temperature = lastPoint(0).ambTemp
                End If
                If lastPoint(0).ambTempU <> "" Then
                    TP.TempUnc = lastPoint(0).ambTempU
                End If
                If lastPoint(0).grav <> "" Then
                    TP.Gravity = lastPoint(0).grav
                End If
                If lastPoint(0).gravU <> "" Then
                    TP.GravityUnc = lastPoint(0).gravU
                End If
                If lastPoint(0).head <> "" Then
                    TP.Head = lastPoint(0).head
                End If
                If lastPoint(0).headU <> "" Then
                    TP.HeadUnc = lastPoint(0).headU
                End If
            Catch
                ' If any restore step throws, the environment values fall back to the defaults,
                ' but any combo selections made before the failure stay in place.
                TP.Temperature = 20
                TP.TempUnc = 1
                TP.Gravity = standardGrav
                TP.GravityUnc = 0.001
                TP.HeadUnc = 10
                TP.Head = 0
            End Try
        Else
            ' The defaults are 20 °C ± 1, standard gravity ± 0.001 m/s² and a head of 0 ± 10 mm.
            TP.Temperature = 20
            TP.TempUnc = 1
            TP.Gravity = standardGrav
            TP.GravityUnc = 0.001
            TP.HeadUnc = 10
            TP.Head = 0
        End If
        'setup the start point to check for validity at end
        startGrav = TP.Gravity
        startGravU = TP.GravityUnc
        startHead = TP.Head
        startHeadU = TP.HeadUnc
        startTemp = TP.Temperature
        startTempU = TP.TempUnc
        ' This runs before the Inbox import and the first-use loop. It can close the form to start
        ' an installer, or end the program.
        checkForUpdates()
        TesterInfoPnl.ForeColor = Color.Black
        txtTarget.ForeColor = Color.Black
        txtTolerance.Text = "0.5"
        ' Chr(177) is ± and Chr(178) is ², so the button shows gravity and its uncertainty with
        ' their unit.
        btnGravity.Text = NumStr(TP.Gravity, 7) & " " & Chr(177) & " " & NumStr(TP.GravityUnc, 2) & " m/s" & Chr(178)
        txtTemperature.Text = TP.Temperature.ToString
        txtTemperatureUnc.Text = TP.TempUnc.ToString
        ' The "###0" format shows whole numbers only, so a head of 12.6 is shown as 13.
        txtHead.Text = Format(TP.Head, "###0")
        txtHeadUnc.Text = Format(TP.HeadUnc, "###0")
        Try 'look in inbox and process 
            ' Each imported file is moved to Processed or Failed according to what
            ' ImportCALVETOFile returns, and the range list is refreshed after each one. The first
            ' exception stops the loop for any remaining files and shows a single message.
            For Each f As String In IO.Directory.GetFiles(aplfileDir & "\Inbox\", "*.calveto")
                If ImportCALVETOFile(f, False) Then
                    IO.File.Move(f, aplfileDir & "\Processed\" & IO.Path.GetFileName(f))
                Else
                    IO.File.Move(f, aplfileDir & "\Failed\" & IO.Path.GetFileName(f))
                End If
                updatePistonList()
            Next
        Catch ex As Exception
            MsgBox("Error pre-loading your reference file. " & ex.Message & ". Contact Gaugecal Support.")
        End Try
        ' Start-up cannot go on without a range, so the first-use dialog is shown again until the
        ' list has an entry. Cancel ends the program.
        Do While cboModelRange.Items.Count = 0
            Dim firstUseResult = firstUseFrm.ShowDialog()
            updatePistonList()
            If firstUseResult = DialogResult.Cancel Then
                Environment.Exit(0)
            End If
        Loop
        Me.Size = New Size(1034, 776)
        cboGaugeIndicator.SelectedIndex = 0
        cboOnOffNominal.SelectedIndex = 0
        digInstType.SelectedIndex = 0
        radPercent.TabStop = False
        radPressureUnits.TabStop = False
        Label44.Text = Chr(177)
        Label21.Text = Chr(177)
        Label45.Text = Chr(177)
        ' Digital references open on the true pressure tab. Dead weight testers open on the target
        ' pressure tab.
        If TP.PressRef.isDigital Then
            TargetContrlPnl.SelectedTab = TruePressTab
        Else
            TargetContrlPnl.SelectedTab = TargPressPnl
        End If
        IUTInfoShrink()
        ' bold declarations in error groups
        RichTextBox1.Select(4, 18)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.Font, FontStyle.Bold)
        ' These start and length pairs are fixed character offsets into the designer-set texts, so
        ' changing those texts moves the bold span.
        corrResultDesc.Select(21, 10)
        corrResultDesc.SelectionFont = New Font(RichTextBox1.Font, FontStyle.Bold)
        RichTextBox3.Select(4, 15)
        RichTextBox3.SelectionFont = New Font(RichTextBox1.Font, FontStyle.Bold)
        ' The flag is set before CheckInputs, so anything CheckInputs calls already sees start-up
        ' as complete.
        loadingCompleted = True
        CheckInputs()
    End Sub
    ''' <summary>
    ''' Returns True when the downloaded notice has a message, upgrade or kill keyword for this
    ''' build. These keywords are checked in that order, and more than one may apply. Any exception,
    ''' including a download failure or no matching version element, makes query(0) or the load
    ''' throw, and the Catch returns False.
    ''' </summary>
    Public Function checkForUpdates() As Boolean
        Dim ReTurnV As Boolean = False
        Dim filePath = aplfileDir & "\calveto_messages.dat"
        Try
            ' The arguments are an anonymous user with an empty password, no progress UI, a 4000
            ' ms timeout and overwrite on, so the last copy is replaced each run.
            My.Computer.Network.DownloadFile(My.Settings.UpdateMessagesUrl, filePath, "anonymous", "", False, 4000, True)
            If checkIfXMLexists(filePath) Then
                Dim query = From nm In XDocument.Load(filePath).Descendants("version") Where nm.Attribute("ID").Value = "2.0.4" 'new version goes here
                If query(0) IsNot Nothing Then
                    If InStr(LCase(query(0).Value), "message") Then
                        ' Only the text after the last colon is shown, so "message: Back soon"
                        ' shows " Back soon".
                        MsgBox(Split(query(0).Value, ":", -1, CompareMethod.Text).Last)
                        ReTurnV = True
                    End If
                    If InStr(LCase(query(0).Value), "upgrade") Then 'load the path of upgrade
                        ReTurnV = True
                        If MsgBox(Split(query(0).Value, ":", -1, CompareMethod.Text).Last & vbCrLf & "Do you want to download and install the update now?", vbYesNo) = vbYes Then
                            Try
                                ' If the installer downloads within 20 s, it is started and the
                                ' form closes. Any failure in this step only shows the manual
                                ' download message.
                                My.Computer.Network.DownloadFile(My.Settings.UpdateInstallerUrl, aplfileDir & "\CALVETO2download.exe", "anonymous", "", False, 20000, True)
                                System.Diagnostics.Process.Start(aplfileDir & "\CALVETO2download.exe")
                                Me.Close()
                            Catch
                                MsgBox("An error occured and the update could not be installed. Please visit www.gaugecal.example and download the latest version manually.")
                            End Try
                        End If
                    End If
                    ' A kill notice shows its text and then End stops the whole program at once.
                    If InStr(LCase(query(0).Value), "kill") Then
                        ReTurnV = True
                        MsgBox(Split(query(0).Value, ":", -1, CompareMethod.Text).Last)
                        End
                    End If
                End If
            End If

        Catch ex As Exception
            ReTurnV = False
        End Try

        Return ReTurnV
    End Function
    ''' <summary>
    ''' Makes the data folder and a new data file holding only the install date, which the trial
    ''' counts from, and the Inbox, Processed and Failed folders of the start-up import.
    ''' </summary>
    Private Sub createCALVETOFile(ByVal dir As String, ByVal fileName As String)
        My.Computer.FileSystem.CreateDirectory(dir)
        Dim newFile As New XDocument(New XElement("aplxdata", New XElement("installdate", Today.ToString("yyyy-MM-dd"))))
        newFile.Save(dir & fileName)
        My.Computer.FileSystem.CreateDirectory(dir & "\Inbox")
        My.Computer.FileSystem.CreateDirectory(dir & "\Processed")
        My.Computer.FileSystem.CreateDirectory(dir & "\Failed")
    End Sub
#End Region
    ''' <summary>
    ''' Returns the reference that owns the selected range, or Nothing when there is no reference
    ''' list or the range has no parent.
    ''' </summary>
    Friend Function getSelectedDWT() As PressureReference
        If ReferenceList IsNot Nothing Then
            If CType(cboModelRange.SelectedItem, Range).Parent IsNot Nothing Then
                Return CType(cboModelRange.SelectedItem, Range).Parent
            Else
                Return Nothing
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' The selected item is returned as a Range through an implicit conversion.
    ''' </summary>
    Friend Function getSelectedRange() As Range
        If ReferenceList IsNot Nothing Then
            Return cboModelRange.SelectedItem
        End If
        Return Nothing
    End Function
    Friend Function getSelectedWeightSet() As WeightSet
        If ReferenceList IsNot Nothing Then
            Return cboWeightSet.SelectedItem
        End If
        Return Nothing
    End Function
#Region "Unit Management"
    ''' <summary>
    ''' Unit name to kPa per unit: the built-in units of the standard data first, then the custom
    ''' units of the data file, as frmUserUnit and ImportUnitsFile write them.
    ''' </summary>
    Public Function getAllUnitConversions() As Dictionary(Of String, Double)
        ' The standard data is read first and the data file second. Assigning by key lets a custom
        ' unit with the same name as a built-in one replace its factor instead of throwing on a
        ' duplicate.
        Dim conversions As New Dictionary(Of String, Double)
        For Each root In {standardData.Root, XDocument.Load(calvetoFilePath).Root}
            For Each uc In root.Elements("units").Elements("unitconversion")
                conversions(uc.@Unit) = Val(uc.Elements("Factor").Value)
            Next
        Next
        Return conversions
    End Function
    Private Sub cboUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnits.SelectedIndexChanged
        ' Mono raises this when the selected unit is removed from the list, leaving none selected.
        If cboUnits.SelectedItem Is Nothing Then Exit Sub
        Try
            Select Case cboUnits.SelectedItem.ToString
                ' The short list is replaced by every unit plus "User Defined". Setting index 0
                ' raises this handler again for the first unit, and the list is then dropped open
                ' for the user to choose.
                Case "More...."
                    If Units.Count > 0 Then 'Add in user defined units
                        cboUnits.Items.Clear()
                        For Each kvps As KeyValuePair(Of String, Double) In Units
                            cboUnits.Items.Add(kvps.Key)
                        Next
                        cboUnits.Items.Add("User Defined")
                        cboUnits.SelectedIndex = 0
                        cboUnits.DroppedDown = True
                    End If
                ' After the dialog closes, the code goes on to the digital check and the target
                ' reset below, just as it does for any other choice.
                Case "User Defined"
                    frmUserUnit.ShowDialog()
                Case Else
                    If cboUnits.SelectedItem.ToString <> "kPa" Then
                        ' With a factor of 100 for a unit named bar, the label reads "1 bar = 100
                        ' kPa". kPa itself gets no conversion line.
                        lblConversion.Text = "1 " & cboUnits.SelectedItem.ToString & " = " & Units(cboUnits.SelectedItem.ToString).ToString & " kPa"
                    Else
                        lblConversion.Text = ""
                    End If
                    lblUnits.Text = cboUnits.SelectedItem.ToString
                    radPressureUnits.Text = lblUnits.Text
                    TP.UnitFactor = Units(cboUnits.SelectedItem.ToString)
            End Select
            ' For a digital reference, a unit that differs from the range's native unit is settled
            ' by frmDigitalUnits. Cancel reverts to the native unit everywhere. No keeps the
            ' chosen display unit but reads the digital display in the native unit. Any other
            ' result uses the chosen unit for both.
            If TP.PressRef IsNot Nothing Then
                If TP.PressRef.isDigital Then
                    If lblUnits.Text <> TP.currentRange.nativeUnit Then 'this means the unit is being changed and the unit factor need to be considered
                        'prompt the user that as the indicator is digital vacuum the settings calculator may be used for correct configuration
                        Select Case frmDigitalUnits.ShowDialog()
                            Case DialogResult.Cancel
                                digResolution = TP.currentRange.Resolution
                                digUnits = TP.currentRange.nativeUnit 'this means the user wants to use the native unit for the instrument
                                ' Setting SelectedItem raises this handler again with the native
                                ' unit, which then takes the matching-unit branch.
                                cboUnits.SelectedItem = TP.currentRange.nativeUnit
                                TP.UnitFactor = Units(cboUnits.SelectedItem.ToString)
                                TP.digUnitFactor = TP.UnitFactor
                            Case DialogResult.No
                                digResolution = TP.currentRange.Resolution
                                digUnits = TP.currentRange.nativeUnit
                                TP.digUnitFactor = getUnitConversion(digUnits)
                            Case Else
                                digUnits = cboUnits.SelectedItem.ToString
                                TP.digUnitFactor = getUnitConversion(digUnits)
                        End Select
                    Else
                        ' On the Cancel, No and matching-unit paths the resolution is reset to the
                        ' range's own value. The remaining path keeps whatever was set before.
                        digResolution = TP.currentRange.Resolution
                        TP.digUnitFactor = TP.UnitFactor
                        digUnits = TP.currentRange.nativeUnit
                    End If
                    digUnitslbl.Text = digUnits
                End If
            End If
        Catch ex As Exception
            MsgBox("Error encountered during unit selection: " & ex.Message)
        End Try
        ' Every path, including a caught error, ends by clearing the target and the test point, so
        ' no result is left computed in the old unit.
        txtTarget.Text = ""
        ClearTestPoint()
    End Sub
#End Region
#Region "Central Calculation and Form Interface Structure"
    ''' <summary>
    ''' Enter in any of these boxes is swallowed so it makes no beep. It runs the same check and
    ''' recalculation as leaving the box, then selects the text so the next value can be typed
    ''' straight over it.
    ''' </summary>
    Private Sub EnterEvent(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHead.KeyPress, txtTemperature.KeyPress, txtHeadUnc.KeyPress, txtTemperatureUnc.KeyPress, txtTarget.KeyPress, txtCode.KeyPress, txtTrimMass.KeyPress, digTargTB.KeyPress, digRepTB.KeyPress, digResTB.KeyPress, IUTReadingTB.KeyPress, instrReading.KeyPress, txtRepeatability.KeyPress, _
txtResolution.KeyPress, txtTolerance.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Dim s = CType(sender, TextBox)
            TriggerEvent()
            s.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' A recalculation only happens once CheckInputs accepts every input, so a half-filled form
    ''' does nothing.
    ''' </summary>
    Private Sub TriggerEvent() Handles cboFluid.SelectedIndexChanged, txtTarget.Validated, txtCode.Leave, txtTrimMass.Leave, digTargTB.Leave, digRepTB.Leave, digResTB.Leave, txtTolerance.Leave, txtTemperatureUnc.Validated, txtTemperature.Validated, txtHeadUnc.Validated, _
        txtHead.Validated, IUTReadingTB.Validated
        If haltValidation = False Then
            If CheckInputs() Then ' cant do anything until everything is properly input
                ReCalcForm()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tabs are added to or removed from the tab control by setting their Parent. Digital
    ''' references get the true pressure and digital reference tabs, and dead weight testers get the
    ''' target pressure and weight stack tabs. Multi mode is applied afterwards and overrides parts
    ''' of that layout.
    ''' </summary>
    Sub setupScreen()
        If TP.PressRef.isDigital Then
            TargPressPnl.Parent = Nothing
            WeightStackPnl.Parent = Nothing
            TruePressTab.Parent = TargetContrlPnl
            DigRefTab.Parent = TargetContrlPnl
            cboWeightSet.Enabled = False
            cboWeightSet.Visible = False
            btnGravity.Enabled = False
            grvLbl.Enabled = False
            Button1.Visible = False
            Label2.Visible = False
            digRefPnl.Show()
            WeightsPanel.Hide()
            wsResultPnl.Visible = False
            TargetContrlPnl.SelectedTab = DigRefTab
        Else
            TargPressPnl.Parent = TargetContrlPnl
            WeightStackPnl.Parent = TargetContrlPnl
            DigRefTab.Parent = Nothing
            TruePressTab.Parent = Nothing
            cboWeightSet.Enabled = True
            cboWeightSet.Visible = True
            Button1.Visible = True
            grvLbl.Enabled = True
            btnGravity.Enabled = True
            Label2.Visible = True
            digRefPnl.Hide()
            WeightsPanel.Show()
            WeightsPanel.BringToFront()
            wsResultPnl.Visible = True
            If TargetContrlPnl.SelectedTab.Name Is Nothing Then
                TargetContrlPnl.SelectedTab = TargPressPnl
            End If
        End If


        ' Multi mode disables single-target entry and stepping, hides the weight stack and its
        ' tab, and places MultiPanel where WeightsPanel sits.
        If multiModeEnabled = True Then 'multi mode can only be enabled when the measurment form is mod MASTER
            linklbl.Visible = True
            MultiPanel.Enabled = True
            MultiPanel.Visible = True
            txtTarget.Enabled = False
            btnStepDown.Enabled = False
            btnStepUp.Enabled = False
            txtStep.Enabled = False
            instrReading.Enabled = False
            instrReading.Text = ""
            IUTResultPnl.Visible = False
            WeightsPanel.Hide()
            MultiPanel.BringToFront()
            MultiPanel.Location = WeightsPanel.Location
            WeightStackPnl.Parent = Nothing
            snglmultiBtn.Text = "Switch to SinglePoint Mode"
            AddPoint.Enabled = False
            MultiPanel.Visible = True
            wsResultPnl.Visible = False
            resultSubPnl.Visible = False
            digRefPnl.Hide()
        Else
            linklbl.Visible = False
            txtTarget.Enabled = True
            MultiPanel.Enabled = False
            MultiPanel.Visible = False
            txtTarget.Enabled = True
            btnStepDown.Enabled = True
            btnStepUp.Enabled = True
            txtStep.Enabled = True
            instrReading.Enabled = True
            instrReading.Text = ""
            ' The instrument result panel comes back only if instrument information has been
            ' provided.
            If IUTInfoProvided Then
                IUTResultPnl.Visible = True
            End If
            resultSubPnl.Visible = True
            AddPoint.Enabled = True
            snglmultiBtn.Text = "Switch to MultiPoint Mode"
        End If
        ' Mono keeps the selected index when pages are swapped and leaves the page shown that was
        ' there before, so only the selected page is shown here.
        For Each page As Control In TargetContrlPnl.TabPages
            page.Visible = page Is TargetContrlPnl.SelectedTab
        Next
    End Sub
#End Region
End Class
