Partial Class PressureForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CALVETODataFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomUnitsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeadWeightTesterDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadDemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeadWeightTesterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GravityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReferenceDataFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomUnitsDataFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReferenceDataToAFilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllCustomUnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForSoftwareUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutMivoLinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutAustralianPressureLaboratoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.targetPoint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlPiston = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboModelRange = New System.Windows.Forms.ComboBox()
        Me.hideObs = New System.Windows.Forms.CheckBox()
        Me.btnAddDeletePiston = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboWeightSet = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dgTesterTxt = New System.Windows.Forms.Label()
        Me.dgWSTxt = New System.Windows.Forms.Label()
        Me.TesterInfoPnl = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TestSN = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CertNo = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CertDate = New System.Windows.Forms.Label()
        Me.dueLbl = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PressRange = New System.Windows.Forms.Label()
        Me.pnlEnvironment = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTemperature = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtTemperatureUnc = New System.Windows.Forms.TextBox()
        Me.lblDegC = New System.Windows.Forms.Label()
        Me.tmpHlpBtn = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtHead = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtHeadUnc = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboFluid = New System.Windows.Forms.ComboBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.grvLbl = New System.Windows.Forms.Label()
        Me.btnGravity = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cboUnits = New System.Windows.Forms.ComboBox()
        Me.unitsHlpBtn = New System.Windows.Forms.Button()
        Me.lblConversion = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.tbPanel = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TBhlpBtn = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBmemoryLbl = New System.Windows.Forms.Label()
        Me.AddPoint = New System.Windows.Forms.Button()
        Me.ShowTable = New System.Windows.Forms.Button()
        Me.ResetTB = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.snglmultiBtn = New System.Windows.Forms.Button()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TargetContrlPnl = New System.Windows.Forms.TabControl()
        Me.TargPressPnl = New System.Windows.Forms.TabPage()
        Me.lblTP = New System.Windows.Forms.Label()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.btnStepUp = New System.Windows.Forms.Button()
        Me.btnStepDown = New System.Windows.Forms.Button()
        Me.lblStep = New System.Windows.Forms.Label()
        Me.txtStep = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTolerance = New System.Windows.Forms.TextBox()
        Me.OnNomLbl = New System.Windows.Forms.Label()
        Me.radPercent = New System.Windows.Forms.RadioButton()
        Me.radPressureUnits = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.chkTrimMasses2 = New System.Windows.Forms.CheckBox()
        Me.lblInverted = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.WeightStackPnl = New System.Windows.Forms.TabPage()
        Me.lblWSC = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblTrimBox = New System.Windows.Forms.Label()
        Me.txtTrimMass = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.DigRefTab = New System.Windows.Forms.TabPage()
        Me.TruePressTab = New System.Windows.Forms.TabPage()
        Me.DwtIUTInfoPnl = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cboGaugeIndicator = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.instrReading = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtResolution = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtRepeatability = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cboOnOffNominal = New System.Windows.Forms.ComboBox()
        Me.digTargPanel = New System.Windows.Forms.Panel()
        Me.DigTargLabel = New System.Windows.Forms.Label()
        Me.digTargTB = New System.Windows.Forms.TextBox()
        Me.digStepUp = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.digStepTxt = New System.Windows.Forms.TextBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.DirUp = New System.Windows.Forms.RadioButton()
        Me.DirDown = New System.Windows.Forms.RadioButton()
        Me.DirAuto = New System.Windows.Forms.RadioButton()
        Me.DigIUTInfoPnl = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.digInstType = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.IUTReadingTB = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.digResTB = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.digRepTB = New System.Windows.Forms.TextBox()
        Me.pnlResult = New System.Windows.Forms.Panel()
        Me.resultSubPnl = New System.Windows.Forms.Panel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.lblPressure = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblUnc = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.lblWarningSign1 = New System.Windows.Forms.Label()
        Me.lblWarning1 = New System.Windows.Forms.Label()
        Me.lblWarningSign2 = New System.Windows.Forms.Label()
        Me.lblWarning2 = New System.Windows.Forms.Label()
        Me.IUTResultPnl = New System.Windows.Forms.Panel()
        Me.corrResultDesc = New System.Windows.Forms.RichTextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.IUTCorrection = New System.Windows.Forms.Label()
        Me.IUTCorrUnc = New System.Windows.Forms.Label()
        Me.wsResultPnl = New System.Windows.Forms.Panel()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblCodeResult = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblTrimResult = New System.Windows.Forms.Label()
        Me.WeightsPanel = New System.Windows.Forms.Panel()
        Me.digRefPnl = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.digitalRefDisp = New System.Windows.Forms.Label()
        Me.digUnitslbl = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MultiPanel = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.minP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.maxP = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.incrP = New System.Windows.Forms.TextBox()
        Me.RisingRadio = New System.Windows.Forms.RadioButton()
        Me.FallingRadio = New System.Windows.Forms.RadioButton()
        Me.RiseFallRadio = New System.Windows.Forms.RadioButton()
        Me.Generate = New System.Windows.Forms.Button()
        Me.Reset = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pointsList = New System.Windows.Forms.DataGridView()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.linklbl = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.pointsList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlPiston.SuspendLayout()
        Me.TesterInfoPnl.SuspendLayout()
        Me.pnlEnvironment.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tbPanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TargetContrlPnl.SuspendLayout()
        Me.TargPressPnl.SuspendLayout()
        Me.WeightStackPnl.SuspendLayout()
        Me.DwtIUTInfoPnl.SuspendLayout()
        Me.DigRefTab.SuspendLayout()
        Me.digTargPanel.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.DigIUTInfoPnl.SuspendLayout()
        Me.pnlResult.SuspendLayout()
        Me.resultSubPnl.SuspendLayout()
        Me.IUTResultPnl.SuspendLayout()
        Me.wsResultPnl.SuspendLayout()
        Me.digRefPnl.SuspendLayout()
        Me.MultiPanel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem2, Me.ManageMenuItem, Me.FileToolStripMenuItem3, Me.HelpToolStripMenuItem1, Me.HelpToolStripMenuItem3})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem1, Me.ExportToolStripMenuItem, Me.LoadDemoToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Text = "&File"
        '
        'ImportToolStripMenuItem1
        '
        Me.ImportToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CALVETODataFileToolStripMenuItem, Me.CustomUnitsToolStripMenuItem1})
        Me.ImportToolStripMenuItem1.Name = "ImportToolStripMenuItem1"
        Me.ImportToolStripMenuItem1.Text = "Import"
        '
        'CALVETODataFileToolStripMenuItem
        '
        Me.CALVETODataFileToolStripMenuItem.Name = "CALVETODataFileToolStripMenuItem"
        Me.CALVETODataFileToolStripMenuItem.Text = "Reference Data File..."
        '
        'CustomUnitsToolStripMenuItem1
        '
        Me.CustomUnitsToolStripMenuItem1.Name = "CustomUnitsToolStripMenuItem1"
        Me.CustomUnitsToolStripMenuItem1.Text = "Custom Units File..."
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeadWeightTesterDataToolStripMenuItem, Me.CustomUnitsToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'DeadWeightTesterDataToolStripMenuItem
        '
        Me.DeadWeightTesterDataToolStripMenuItem.Name = "DeadWeightTesterDataToolStripMenuItem"
        Me.DeadWeightTesterDataToolStripMenuItem.Text = "Reference Data..."
        '
        'CustomUnitsToolStripMenuItem
        '
        Me.CustomUnitsToolStripMenuItem.Name = "CustomUnitsToolStripMenuItem"
        Me.CustomUnitsToolStripMenuItem.Text = "Custom Units..."
        '
        'LoadDemoToolStripMenuItem
        '
        Me.LoadDemoToolStripMenuItem.Name = "LoadDemoToolStripMenuItem"
        Me.LoadDemoToolStripMenuItem.Text = "Load Demo Data"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'ManageMenuItem
        '
        Me.ManageMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeadWeightTesterToolStripMenuItem, Me.UnitsToolStripMenuItem, Me.GravityToolStripMenuItem})
        Me.ManageMenuItem.Name = "ManageMenuItem"
        Me.ManageMenuItem.Text = "&Manage"
        '
        'DeadWeightTesterToolStripMenuItem
        '
        Me.DeadWeightTesterToolStripMenuItem.Name = "DeadWeightTesterToolStripMenuItem"
        Me.DeadWeightTesterToolStripMenuItem.Text = "Testers and References..."
        '
        'UnitsToolStripMenuItem
        '
        Me.UnitsToolStripMenuItem.Name = "UnitsToolStripMenuItem"
        Me.UnitsToolStripMenuItem.Text = "Custom Units..."
        '
        'GravityToolStripMenuItem
        '
        Me.GravityToolStripMenuItem.Name = "GravityToolStripMenuItem"
        Me.GravityToolStripMenuItem.Text = "Gravity..."
        '
        'FileToolStripMenuItem3
        '
        Me.FileToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem2, Me.ExportToolStripMenuItem1, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem2, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem3.Name = "FileToolStripMenuItem3"
        Me.FileToolStripMenuItem3.Text = "&Data"
        '
        'ImportToolStripMenuItem2
        '
        Me.ImportToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReferenceDataFileToolStripMenuItem, Me.CustomUnitsDataFileToolStripMenuItem})
        Me.ImportToolStripMenuItem2.Name = "ImportToolStripMenuItem2"
        Me.ImportToolStripMenuItem2.Text = "Import"
        '
        'ReferenceDataFileToolStripMenuItem
        '
        Me.ReferenceDataFileToolStripMenuItem.Name = "ReferenceDataFileToolStripMenuItem"
        Me.ReferenceDataFileToolStripMenuItem.Text = "Reference Data File (Tester Manager)..."
        '
        'CustomUnitsDataFileToolStripMenuItem
        '
        Me.CustomUnitsDataFileToolStripMenuItem.Name = "CustomUnitsDataFileToolStripMenuItem"
        Me.CustomUnitsDataFileToolStripMenuItem.Text = "Custom Units Data File..."
        '
        'ExportToolStripMenuItem1
        '
        Me.ExportToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReferenceDataToAFilToolStripMenuItem, Me.AllCustomUnitsToolStripMenuItem})
        Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
        Me.ExportToolStripMenuItem1.Text = "Export"
        '
        'ReferenceDataToAFilToolStripMenuItem
        '
        Me.ReferenceDataToAFilToolStripMenuItem.Name = "ReferenceDataToAFilToolStripMenuItem"
        Me.ReferenceDataToAFilToolStripMenuItem.Text = "Reference Data to a File..."
        '
        'AllCustomUnitsToolStripMenuItem
        '
        Me.AllCustomUnitsToolStripMenuItem.Name = "AllCustomUnitsToolStripMenuItem"
        Me.AllCustomUnitsToolStripMenuItem.Text = "All Custom Units..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Text = "Exit"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem2, Me.ContactInformationToolStripMenuItem, Me.ToolStripMenuItem2, Me.CheckForSoftwareUpdatesToolStripMenuItem, Me.ToolStripSeparator2, Me.AboutMivoLinToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Text = "Help Topics"
        '
        'ContactInformationToolStripMenuItem
        '
        Me.ContactInformationToolStripMenuItem.Name = "ContactInformationToolStripMenuItem"
        Me.ContactInformationToolStripMenuItem.Text = "Contact Information"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Visit the Website"
        '
        'CheckForSoftwareUpdatesToolStripMenuItem
        '
        Me.CheckForSoftwareUpdatesToolStripMenuItem.Name = "CheckForSoftwareUpdatesToolStripMenuItem"
        Me.CheckForSoftwareUpdatesToolStripMenuItem.Text = "Check for Software Updates"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'AboutMivoLinToolStripMenuItem
        '
        Me.AboutMivoLinToolStripMenuItem.Name = "AboutMivoLinToolStripMenuItem"
        Me.AboutMivoLinToolStripMenuItem.Text = "About CALVETO Pressure"
        '
        'HelpToolStripMenuItem3
        '
        Me.HelpToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem4, Me.CheckForUpdatesToolStripMenuItem, Me.AboutAustralianPressureLaboratoryToolStripMenuItem, Me.ToolStripSeparator3, Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem3.Name = "HelpToolStripMenuItem3"
        Me.HelpToolStripMenuItem3.Text = "&?"
        '
        'HelpToolStripMenuItem4
        '
        Me.HelpToolStripMenuItem4.Name = "HelpToolStripMenuItem4"
        Me.HelpToolStripMenuItem4.Text = "Help"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'AboutAustralianPressureLaboratoryToolStripMenuItem
        '
        Me.AboutAustralianPressureLaboratoryToolStripMenuItem.Name = "AboutAustralianPressureLaboratoryToolStripMenuItem"
        Me.AboutAustralianPressureLaboratoryToolStripMenuItem.Text = "About the Laboratory"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertPointToolStripMenuItem, Me.DeletePointToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(140, 48)
        '
        'InsertPointToolStripMenuItem
        '
        Me.InsertPointToolStripMenuItem.Name = "InsertPointToolStripMenuItem"
        Me.InsertPointToolStripMenuItem.Text = "Insert Point"
        '
        'DeletePointToolStripMenuItem
        '
        Me.DeletePointToolStripMenuItem.Name = "DeletePointToolStripMenuItem"
        Me.DeletePointToolStripMenuItem.Text = "Delete Point"
        '
        'targetPoint
        '
        Me.targetPoint.HeaderText = "Target Pressure"
        Me.targetPoint.Name = "targetPoint"
        Me.targetPoint.Width = 150
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbPanel)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.pnlEnvironment)
        Me.Panel1.Controls.Add(Me.TesterInfoPnl)
        Me.Panel1.Controls.Add(Me.pnlPiston)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 713)
        '
        'pnlPiston
        '
        Me.pnlPiston.Controls.Add(Me.dgWSTxt)
        Me.pnlPiston.Controls.Add(Me.dgTesterTxt)
        Me.pnlPiston.Controls.Add(Me.Button1)
        Me.pnlPiston.Controls.Add(Me.cboWeightSet)
        Me.pnlPiston.Controls.Add(Me.Label2)
        Me.pnlPiston.Controls.Add(Me.btnAddDeletePiston)
        Me.pnlPiston.Controls.Add(Me.hideObs)
        Me.pnlPiston.Controls.Add(Me.cboModelRange)
        Me.pnlPiston.Controls.Add(Me.Label1)
        Me.pnlPiston.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPiston.Location = New System.Drawing.Point(3, 3)
        Me.pnlPiston.Name = "pnlPiston"
        Me.pnlPiston.Size = New System.Drawing.Size(322, 122)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Reference / tester:"
        '
        'cboModelRange
        '
        Me.cboModelRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModelRange.FormattingEnabled = True
        Me.cboModelRange.Location = New System.Drawing.Point(6, 24)
        Me.cboModelRange.Name = "cboModelRange"
        Me.cboModelRange.Size = New System.Drawing.Size(308, 21)
        '
        'hideObs
        '
        Me.hideObs.AutoSize = True
        Me.hideObs.Location = New System.Drawing.Point(6, 52)
        Me.hideObs.Name = "hideObs"
        Me.hideObs.Text = "Hide obsolete references"
        Me.hideObs.UseVisualStyleBackColor = True
        '
        'btnAddDeletePiston
        '
        Me.btnAddDeletePiston.Location = New System.Drawing.Point(228, 49)
        Me.btnAddDeletePiston.Name = "btnAddDeletePiston"
        Me.btnAddDeletePiston.Size = New System.Drawing.Size(86, 23)
        Me.btnAddDeletePiston.Text = "Manage..."
        Me.btnAddDeletePiston.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Weight set:"
        '
        'cboWeightSet
        '
        Me.cboWeightSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeightSet.FormattingEnabled = True
        Me.cboWeightSet.Location = New System.Drawing.Point(76, 78)
        Me.cboWeightSet.Name = "cboWeightSet"
        Me.cboWeightSet.Size = New System.Drawing.Size(212, 21)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(292, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 23)
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dgTesterTxt
        '
        Me.dgTesterTxt.AutoSize = True
        Me.dgTesterTxt.ForeColor = System.Drawing.Color.DarkRed
        Me.dgTesterTxt.Location = New System.Drawing.Point(4, 102)
        Me.dgTesterTxt.Name = "dgTesterTxt"
        Me.dgTesterTxt.Text = ""
        Me.dgTesterTxt.Visible = False
        '
        'dgWSTxt
        '
        Me.dgWSTxt.AutoSize = True
        Me.dgWSTxt.ForeColor = System.Drawing.Color.DarkRed
        Me.dgWSTxt.Location = New System.Drawing.Point(160, 102)
        Me.dgWSTxt.Name = "dgWSTxt"
        Me.dgWSTxt.Text = ""
        Me.dgWSTxt.Visible = False
        '
        'TesterInfoPnl
        '
        Me.TesterInfoPnl.Controls.Add(Me.PressRange)
        Me.TesterInfoPnl.Controls.Add(Me.Label25)
        Me.TesterInfoPnl.Controls.Add(Me.dueLbl)
        Me.TesterInfoPnl.Controls.Add(Me.CertDate)
        Me.TesterInfoPnl.Controls.Add(Me.Label19)
        Me.TesterInfoPnl.Controls.Add(Me.CertNo)
        Me.TesterInfoPnl.Controls.Add(Me.Label14)
        Me.TesterInfoPnl.Controls.Add(Me.TestSN)
        Me.TesterInfoPnl.Controls.Add(Me.Label6)
        Me.TesterInfoPnl.Controls.Add(Me.Label34)
        Me.TesterInfoPnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TesterInfoPnl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TesterInfoPnl.Location = New System.Drawing.Point(3, 129)
        Me.TesterInfoPnl.Name = "TesterInfoPnl"
        Me.TesterInfoPnl.Size = New System.Drawing.Size(322, 98)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(4, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Tester information (click for details)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Serial No.:"
        '
        'TestSN
        '
        Me.TestSN.AutoSize = True
        Me.TestSN.Location = New System.Drawing.Point(96, 22)
        Me.TestSN.Name = "TestSN"
        Me.TestSN.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(4, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Certificate:"
        '
        'CertNo
        '
        Me.CertNo.AutoSize = True
        Me.CertNo.Location = New System.Drawing.Point(96, 40)
        Me.CertNo.Name = "CertNo"
        Me.CertNo.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(4, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Cert. date:"
        '
        'CertDate
        '
        Me.CertDate.AutoSize = True
        Me.CertDate.Location = New System.Drawing.Point(96, 58)
        Me.CertDate.Name = "CertDate"
        Me.CertDate.Text = ""
        '
        'dueLbl
        '
        Me.dueLbl.AutoSize = True
        Me.dueLbl.Location = New System.Drawing.Point(180, 58)
        Me.dueLbl.Name = "dueLbl"
        Me.dueLbl.Text = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 76)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Range:"
        '
        'PressRange
        '
        Me.PressRange.AutoSize = True
        Me.PressRange.Location = New System.Drawing.Point(96, 76)
        Me.PressRange.Name = "PressRange"
        Me.PressRange.Text = ""
        '
        'pnlEnvironment
        '
        Me.pnlEnvironment.Controls.Add(Me.btnGravity)
        Me.pnlEnvironment.Controls.Add(Me.grvLbl)
        Me.pnlEnvironment.Controls.Add(Me.Button16)
        Me.pnlEnvironment.Controls.Add(Me.cboFluid)
        Me.pnlEnvironment.Controls.Add(Me.Label15)
        Me.pnlEnvironment.Controls.Add(Me.Button7)
        Me.pnlEnvironment.Controls.Add(Me.txtHeadUnc)
        Me.pnlEnvironment.Controls.Add(Me.Label45)
        Me.pnlEnvironment.Controls.Add(Me.txtHead)
        Me.pnlEnvironment.Controls.Add(Me.Label10)
        Me.pnlEnvironment.Controls.Add(Me.tmpHlpBtn)
        Me.pnlEnvironment.Controls.Add(Me.lblDegC)
        Me.pnlEnvironment.Controls.Add(Me.txtTemperatureUnc)
        Me.pnlEnvironment.Controls.Add(Me.Label44)
        Me.pnlEnvironment.Controls.Add(Me.txtTemperature)
        Me.pnlEnvironment.Controls.Add(Me.Label8)
        Me.pnlEnvironment.Controls.Add(Me.Label3)
        Me.pnlEnvironment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEnvironment.Location = New System.Drawing.Point(3, 231)
        Me.pnlEnvironment.Name = "pnlEnvironment"
        Me.pnlEnvironment.Size = New System.Drawing.Size(322, 146)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Environment"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Temperature:"
        '
        'txtTemperature
        '
        Me.txtTemperature.Location = New System.Drawing.Point(92, 24)
        Me.txtTemperature.Name = "txtTemperature"
        Me.txtTemperature.Size = New System.Drawing.Size(54, 20)
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(148, 27)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "±"
        '
        'txtTemperatureUnc
        '
        Me.txtTemperatureUnc.Location = New System.Drawing.Point(162, 24)
        Me.txtTemperatureUnc.Name = "txtTemperatureUnc"
        Me.txtTemperatureUnc.Size = New System.Drawing.Size(44, 20)
        '
        'lblDegC
        '
        Me.lblDegC.AutoSize = True
        Me.lblDegC.Location = New System.Drawing.Point(208, 27)
        Me.lblDegC.Name = "lblDegC"
        Me.lblDegC.Text = "°C"
        '
        'tmpHlpBtn
        '
        Me.tmpHlpBtn.Location = New System.Drawing.Point(292, 22)
        Me.tmpHlpBtn.Name = "tmpHlpBtn"
        Me.tmpHlpBtn.Size = New System.Drawing.Size(22, 23)
        Me.tmpHlpBtn.Text = "?"
        Me.tmpHlpBtn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Head (mm):"
        '
        'txtHead
        '
        Me.txtHead.Location = New System.Drawing.Point(92, 52)
        Me.txtHead.Name = "txtHead"
        Me.txtHead.Size = New System.Drawing.Size(54, 20)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(148, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "±"
        '
        'txtHeadUnc
        '
        Me.txtHeadUnc.Location = New System.Drawing.Point(162, 52)
        Me.txtHeadUnc.Name = "txtHeadUnc"
        Me.txtHeadUnc.Size = New System.Drawing.Size(44, 20)
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(292, 50)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(22, 23)
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Test fluid:"
        '
        'cboFluid
        '
        Me.cboFluid.Items.AddRange(New Object() {"Mineral Oil", "Sebacate", "Water", "Nitrogen", "Ambient Air"})
        Me.cboFluid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFluid.FormattingEnabled = True
        Me.cboFluid.Location = New System.Drawing.Point(92, 80)
        Me.cboFluid.Name = "cboFluid"
        Me.cboFluid.Size = New System.Drawing.Size(150, 21)
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(292, 78)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(22, 23)
        Me.Button16.Text = "?"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'grvLbl
        '
        Me.grvLbl.AutoSize = True
        Me.grvLbl.Location = New System.Drawing.Point(4, 115)
        Me.grvLbl.Name = "grvLbl"
        Me.grvLbl.Text = "Gravity:"
        '
        'btnGravity
        '
        Me.btnGravity.Location = New System.Drawing.Point(92, 109)
        Me.btnGravity.Name = "btnGravity"
        Me.btnGravity.Size = New System.Drawing.Size(198, 25)
        Me.btnGravity.Text = ""
        Me.btnGravity.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.lblConversion)
        Me.Panel2.Controls.Add(Me.unitsHlpBtn)
        Me.Panel2.Controls.Add(Me.cboUnits)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(3, 381)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 78)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Units:"
        '
        'cboUnits
        '
        Me.cboUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnits.FormattingEnabled = True
        Me.cboUnits.Location = New System.Drawing.Point(92, 6)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Size = New System.Drawing.Size(150, 21)
        '
        'unitsHlpBtn
        '
        Me.unitsHlpBtn.Location = New System.Drawing.Point(292, 4)
        Me.unitsHlpBtn.Name = "unitsHlpBtn"
        Me.unitsHlpBtn.Size = New System.Drawing.Size(22, 23)
        Me.unitsHlpBtn.Text = "?"
        Me.unitsHlpBtn.UseVisualStyleBackColor = True
        '
        'lblConversion
        '
        Me.lblConversion.AutoSize = True
        Me.lblConversion.Location = New System.Drawing.Point(4, 32)
        Me.lblConversion.Name = "lblConversion"
        Me.lblConversion.Text = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Add your own units: Manage > Custom Units"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(292, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 23)
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'tbPanel
        '
        Me.tbPanel.Controls.Add(Me.snglmultiBtn)
        Me.tbPanel.Controls.Add(Me.Button2)
        Me.tbPanel.Controls.Add(Me.ResetTB)
        Me.tbPanel.Controls.Add(Me.ShowTable)
        Me.tbPanel.Controls.Add(Me.AddPoint)
        Me.tbPanel.Controls.Add(Me.TBmemoryLbl)
        Me.tbPanel.Controls.Add(Me.Label30)
        Me.tbPanel.Controls.Add(Me.TBhlpBtn)
        Me.tbPanel.Controls.Add(Me.Label28)
        Me.tbPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPanel.Location = New System.Drawing.Point(3, 463)
        Me.tbPanel.Name = "tbPanel"
        Me.tbPanel.Size = New System.Drawing.Size(322, 132)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(4, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Test Builder"
        '
        'TBhlpBtn
        '
        Me.TBhlpBtn.Location = New System.Drawing.Point(292, 2)
        Me.TBhlpBtn.Name = "TBhlpBtn"
        Me.TBhlpBtn.Size = New System.Drawing.Size(22, 23)
        Me.TBhlpBtn.Text = "?"
        Me.TBhlpBtn.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Points stored:"
        '
        'TBmemoryLbl
        '
        Me.TBmemoryLbl.AutoSize = True
        Me.TBmemoryLbl.Location = New System.Drawing.Point(96, 26)
        Me.TBmemoryLbl.Name = "TBmemoryLbl"
        Me.TBmemoryLbl.Text = "Empty"
        '
        'AddPoint
        '
        Me.AddPoint.Location = New System.Drawing.Point(4, 46)
        Me.AddPoint.Name = "AddPoint"
        Me.AddPoint.Size = New System.Drawing.Size(150, 25)
        Me.AddPoint.Text = "Add Point (Ctrl+A)"
        Me.AddPoint.UseVisualStyleBackColor = True
        '
        'ShowTable
        '
        Me.ShowTable.Location = New System.Drawing.Point(160, 46)
        Me.ShowTable.Name = "ShowTable"
        Me.ShowTable.Size = New System.Drawing.Size(128, 25)
        Me.ShowTable.Text = "Show Test Builder"
        Me.ShowTable.UseVisualStyleBackColor = True
        '
        'ResetTB
        '
        Me.ResetTB.Location = New System.Drawing.Point(160, 74)
        Me.ResetTB.Name = "ResetTB"
        Me.ResetTB.Size = New System.Drawing.Size(128, 25)
        Me.ResetTB.Text = "Clear Test Builder"
        Me.ResetTB.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(292, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 23)
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'snglmultiBtn
        '
        Me.snglmultiBtn.Location = New System.Drawing.Point(4, 102)
        Me.snglmultiBtn.Name = "snglmultiBtn"
        Me.snglmultiBtn.Size = New System.Drawing.Size(284, 25)
        Me.snglmultiBtn.Text = "Switch to MultiPoint Mode"
        Me.snglmultiBtn.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(330, 24)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 713)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MultiPanel)
        Me.Panel5.Controls.Add(Me.digRefPnl)
        Me.Panel5.Controls.Add(Me.WeightsPanel)
        Me.Panel5.Controls.Add(Me.pnlResult)
        Me.Panel5.Controls.Add(Me.TargetContrlPnl)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(333, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(685, 713)
        '
        'TargetContrlPnl
        '
        Me.TargetContrlPnl.Controls.Add(Me.TargPressPnl)
        Me.TargetContrlPnl.Controls.Add(Me.WeightStackPnl)
        Me.TargetContrlPnl.Controls.Add(Me.DigRefTab)
        Me.TargetContrlPnl.Controls.Add(Me.TruePressTab)
        Me.TargetContrlPnl.Location = New System.Drawing.Point(6, 6)
        Me.TargetContrlPnl.Name = "TargetContrlPnl"
        Me.TargetContrlPnl.SelectedIndex = 0
        Me.TargetContrlPnl.Size = New System.Drawing.Size(345, 326)
        '
        'TargPressPnl
        '
        Me.TargPressPnl.Controls.Add(Me.DwtIUTInfoPnl)
        Me.TargPressPnl.Controls.Add(Me.Panel3)
        Me.TargPressPnl.Controls.Add(Me.lblInverted)
        Me.TargPressPnl.Controls.Add(Me.chkTrimMasses2)
        Me.TargPressPnl.Controls.Add(Me.Button4)
        Me.TargPressPnl.Controls.Add(Me.radPressureUnits)
        Me.TargPressPnl.Controls.Add(Me.radPercent)
        Me.TargPressPnl.Controls.Add(Me.OnNomLbl)
        Me.TargPressPnl.Controls.Add(Me.txtTolerance)
        Me.TargPressPnl.Controls.Add(Me.Label21)
        Me.TargPressPnl.Controls.Add(Me.Label37)
        Me.TargPressPnl.Controls.Add(Me.txtStep)
        Me.TargPressPnl.Controls.Add(Me.lblStep)
        Me.TargPressPnl.Controls.Add(Me.btnStepDown)
        Me.TargPressPnl.Controls.Add(Me.btnStepUp)
        Me.TargPressPnl.Controls.Add(Me.txtTarget)
        Me.TargPressPnl.Controls.Add(Me.lblTP)
        Me.TargPressPnl.Location = New System.Drawing.Point(4, 22)
        Me.TargPressPnl.Name = "TargPressPnl"
        Me.TargPressPnl.Padding = New System.Windows.Forms.Padding(3)
        Me.TargPressPnl.Size = New System.Drawing.Size(337, 300)
        Me.TargPressPnl.Text = "Target Pressure"
        Me.TargPressPnl.UseVisualStyleBackColor = True
        '
        'lblTP
        '
        Me.lblTP.AutoSize = True
        Me.lblTP.Location = New System.Drawing.Point(4, 10)
        Me.lblTP.Name = "lblTP"
        Me.lblTP.Text = "Target pressure:"
        '
        'txtTarget
        '
        Me.txtTarget.Location = New System.Drawing.Point(110, 7)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.Size = New System.Drawing.Size(100, 20)
        '
        'btnStepUp
        '
        Me.btnStepUp.Location = New System.Drawing.Point(216, 5)
        Me.btnStepUp.Name = "btnStepUp"
        Me.btnStepUp.Size = New System.Drawing.Size(26, 24)
        Me.btnStepUp.Text = "▲"
        Me.btnStepUp.UseVisualStyleBackColor = True
        '
        'btnStepDown
        '
        Me.btnStepDown.Location = New System.Drawing.Point(244, 5)
        Me.btnStepDown.Name = "btnStepDown"
        Me.btnStepDown.Size = New System.Drawing.Size(26, 24)
        Me.btnStepDown.Text = "▼"
        Me.btnStepDown.UseVisualStyleBackColor = True
        '
        'lblStep
        '
        Me.lblStep.AutoSize = True
        Me.lblStep.Location = New System.Drawing.Point(4, 36)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Text = "Step:"
        Me.lblStep.Visible = False
        '
        'txtStep
        '
        Me.txtStep.Location = New System.Drawing.Point(110, 33)
        Me.txtStep.Name = "txtStep"
        Me.txtStep.Size = New System.Drawing.Size(100, 20)
        Me.txtStep.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Tolerance:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(94, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "±"
        '
        'txtTolerance
        '
        Me.txtTolerance.Location = New System.Drawing.Point(110, 59)
        Me.txtTolerance.Name = "txtTolerance"
        Me.txtTolerance.Size = New System.Drawing.Size(60, 20)
        '
        'OnNomLbl
        '
        Me.OnNomLbl.AutoSize = False
        Me.OnNomLbl.BackColor = System.Drawing.Color.LightYellow
        Me.OnNomLbl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OnNomLbl.Location = New System.Drawing.Point(110, 59)
        Me.OnNomLbl.Name = "OnNomLbl"
        Me.OnNomLbl.Size = New System.Drawing.Size(60, 20)
        Me.OnNomLbl.Text = "On Nominal"
        Me.OnNomLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OnNomLbl.Visible = False
        '
        'radPercent
        '
        Me.radPercent.AutoSize = True
        Me.radPercent.Checked = True
        Me.radPercent.Location = New System.Drawing.Point(176, 60)
        Me.radPercent.Name = "radPercent"
        Me.radPercent.TabStop = True
        Me.radPercent.Text = "%"
        Me.radPercent.UseVisualStyleBackColor = True
        '
        'radPressureUnits
        '
        Me.radPressureUnits.AutoSize = True
        Me.radPressureUnits.Location = New System.Drawing.Point(216, 60)
        Me.radPressureUnits.Name = "radPressureUnits"
        Me.radPressureUnits.Text = "kPa"
        Me.radPressureUnits.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(292, 57)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 23)
        Me.Button4.Text = "?"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'chkTrimMasses2
        '
        Me.chkTrimMasses2.AutoSize = True
        Me.chkTrimMasses2.Location = New System.Drawing.Point(6, 86)
        Me.chkTrimMasses2.Name = "chkTrimMasses2"
        Me.chkTrimMasses2.Text = "Allow trim masses"
        Me.chkTrimMasses2.UseVisualStyleBackColor = True
        '
        'lblInverted
        '
        Me.lblInverted.AutoSize = True
        Me.lblInverted.ForeColor = System.Drawing.Color.Blue
        Me.lblInverted.Location = New System.Drawing.Point(150, 87)
        Me.lblInverted.Name = "lblInverted"
        Me.lblInverted.Text = "Inverted (vacuum) pressure"
        Me.lblInverted.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(4, 140)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(328, 30)
        Me.Panel3.Visible = False
        '
        'WeightStackPnl
        '
        Me.WeightStackPnl.Controls.Add(Me.Panel10)
        Me.WeightStackPnl.Controls.Add(Me.Label41)
        Me.WeightStackPnl.Controls.Add(Me.txtTrimMass)
        Me.WeightStackPnl.Controls.Add(Me.lblTrimBox)
        Me.WeightStackPnl.Controls.Add(Me.txtCode)
        Me.WeightStackPnl.Controls.Add(Me.lblWSC)
        Me.WeightStackPnl.Location = New System.Drawing.Point(4, 22)
        Me.WeightStackPnl.Name = "WeightStackPnl"
        Me.WeightStackPnl.Padding = New System.Windows.Forms.Padding(3)
        Me.WeightStackPnl.Size = New System.Drawing.Size(337, 300)
        Me.WeightStackPnl.Text = "Weight Stack"
        Me.WeightStackPnl.UseVisualStyleBackColor = True
        '
        'lblWSC
        '
        Me.lblWSC.AutoSize = True
        Me.lblWSC.Location = New System.Drawing.Point(4, 10)
        Me.lblWSC.Name = "lblWSC"
        Me.lblWSC.Text = "Weights loaded (code):"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(140, 7)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(150, 20)
        '
        'lblTrimBox
        '
        Me.lblTrimBox.AutoSize = True
        Me.lblTrimBox.Location = New System.Drawing.Point(4, 36)
        Me.lblTrimBox.Name = "lblTrimBox"
        Me.lblTrimBox.Text = "Trim mass (g):"
        '
        'txtTrimMass
        '
        Me.txtTrimMass.Location = New System.Drawing.Point(140, 33)
        Me.txtTrimMass.Name = "txtTrimMass"
        Me.txtTrimMass.Size = New System.Drawing.Size(80, 20)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 62)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Click the weights in the stack to load or unload them."
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(4, 140)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(328, 30)
        Me.Panel10.Visible = False
        '
        'DigRefTab
        '
        Me.DigRefTab.Controls.Add(Me.DigIUTInfoPnl)
        Me.DigRefTab.Controls.Add(Me.digTargPanel)
        Me.DigRefTab.Location = New System.Drawing.Point(4, 22)
        Me.DigRefTab.Name = "DigRefTab"
        Me.DigRefTab.Padding = New System.Windows.Forms.Padding(3)
        Me.DigRefTab.Size = New System.Drawing.Size(337, 300)
        Me.DigRefTab.Text = "Reference Display"
        Me.DigRefTab.UseVisualStyleBackColor = True
        '
        'TruePressTab
        '
        Me.TruePressTab.Location = New System.Drawing.Point(4, 22)
        Me.TruePressTab.Name = "TruePressTab"
        Me.TruePressTab.Padding = New System.Windows.Forms.Padding(3)
        Me.TruePressTab.Size = New System.Drawing.Size(337, 300)
        Me.TruePressTab.Text = "True Pressure"
        Me.TruePressTab.UseVisualStyleBackColor = True
        '
        'DwtIUTInfoPnl
        '
        Me.DwtIUTInfoPnl.Controls.Add(Me.cboOnOffNominal)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label43)
        Me.DwtIUTInfoPnl.Controls.Add(Me.txtRepeatability)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label40)
        Me.DwtIUTInfoPnl.Controls.Add(Me.txtResolution)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label39)
        Me.DwtIUTInfoPnl.Controls.Add(Me.instrReading)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label49)
        Me.DwtIUTInfoPnl.Controls.Add(Me.cboGaugeIndicator)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label38)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label31)
        Me.DwtIUTInfoPnl.Controls.Add(Me.Label63)
        Me.DwtIUTInfoPnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DwtIUTInfoPnl.Location = New System.Drawing.Point(4, 140)
        Me.DwtIUTInfoPnl.Name = "DwtIUTInfoPnl"
        Me.DwtIUTInfoPnl.Size = New System.Drawing.Size(328, 30)
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label63.Location = New System.Drawing.Point(4, 6)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "►"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(22, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Instrument under test"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 36)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Instrument type:"
        '
        'cboGaugeIndicator
        '
        Me.cboGaugeIndicator.Items.AddRange(New Object() {"Analogue", "Digital"})
        Me.cboGaugeIndicator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGaugeIndicator.FormattingEnabled = True
        Me.cboGaugeIndicator.Location = New System.Drawing.Point(104, 33)
        Me.cboGaugeIndicator.Name = "cboGaugeIndicator"
        Me.cboGaugeIndicator.Size = New System.Drawing.Size(100, 21)
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(212, 36)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Reading:"
        '
        'instrReading
        '
        Me.instrReading.Location = New System.Drawing.Point(262, 33)
        Me.instrReading.Name = "instrReading"
        Me.instrReading.Size = New System.Drawing.Size(60, 20)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 62)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Resolution:"
        '
        'txtResolution
        '
        Me.txtResolution.Location = New System.Drawing.Point(104, 59)
        Me.txtResolution.Name = "txtResolution"
        Me.txtResolution.Size = New System.Drawing.Size(80, 20)
        Me.txtResolution.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Repeatability:"
        '
        'txtRepeatability
        '
        Me.txtRepeatability.Location = New System.Drawing.Point(104, 85)
        Me.txtRepeatability.Name = "txtRepeatability"
        Me.txtRepeatability.Size = New System.Drawing.Size(80, 20)
        Me.txtRepeatability.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 114)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Testing:"
        '
        'cboOnOffNominal
        '
        Me.cboOnOffNominal.Items.AddRange(New Object() {"Off Nominal", "On Nominal"})
        Me.cboOnOffNominal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOnOffNominal.FormattingEnabled = True
        Me.cboOnOffNominal.Location = New System.Drawing.Point(104, 111)
        Me.cboOnOffNominal.Name = "cboOnOffNominal"
        Me.cboOnOffNominal.Size = New System.Drawing.Size(100, 21)
        '
        'digTargPanel
        '
        Me.digTargPanel.Controls.Add(Me.Panel17)
        Me.digTargPanel.Controls.Add(Me.digStepTxt)
        Me.digTargPanel.Controls.Add(Me.Label67)
        Me.digTargPanel.Controls.Add(Me.Button15)
        Me.digTargPanel.Controls.Add(Me.digStepUp)
        Me.digTargPanel.Controls.Add(Me.digTargTB)
        Me.digTargPanel.Controls.Add(Me.DigTargLabel)
        Me.digTargPanel.Location = New System.Drawing.Point(3, 3)
        Me.digTargPanel.Name = "digTargPanel"
        Me.digTargPanel.Size = New System.Drawing.Size(330, 96)
        '
        'DigTargLabel
        '
        Me.DigTargLabel.AutoSize = True
        Me.DigTargLabel.Location = New System.Drawing.Point(4, 6)
        Me.DigTargLabel.Name = "DigTargLabel"
        Me.DigTargLabel.Text = "Target true pressure:"
        '
        'digTargTB
        '
        Me.digTargTB.Location = New System.Drawing.Point(6, 26)
        Me.digTargTB.Name = "digTargTB"
        Me.digTargTB.Size = New System.Drawing.Size(120, 20)
        '
        'digStepUp
        '
        Me.digStepUp.Location = New System.Drawing.Point(132, 24)
        Me.digStepUp.Name = "digStepUp"
        Me.digStepUp.Size = New System.Drawing.Size(26, 24)
        Me.digStepUp.Text = "▲"
        Me.digStepUp.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(160, 24)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(26, 24)
        Me.Button15.Text = "▼"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(192, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Step:"
        Me.Label67.Visible = False
        '
        'digStepTxt
        '
        Me.digStepTxt.Location = New System.Drawing.Point(228, 26)
        Me.digStepTxt.Name = "digStepTxt"
        Me.digStepTxt.Size = New System.Drawing.Size(90, 20)
        Me.digStepTxt.Visible = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.DirAuto)
        Me.Panel17.Controls.Add(Me.DirDown)
        Me.Panel17.Controls.Add(Me.DirUp)
        Me.Panel17.Controls.Add(Me.Label70)
        Me.Panel17.Location = New System.Drawing.Point(4, 58)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(322, 30)
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(0, 7)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Direction:"
        '
        'DirUp
        '
        Me.DirUp.AutoSize = True
        Me.DirUp.Location = New System.Drawing.Point(66, 5)
        Me.DirUp.Name = "DirUp"
        Me.DirUp.Text = "Rising"
        Me.DirUp.UseVisualStyleBackColor = True
        '
        'DirDown
        '
        Me.DirDown.AutoSize = True
        Me.DirDown.Location = New System.Drawing.Point(136, 5)
        Me.DirDown.Name = "DirDown"
        Me.DirDown.Text = "Falling"
        Me.DirDown.UseVisualStyleBackColor = True
        '
        'DirAuto
        '
        Me.DirAuto.AutoSize = True
        Me.DirAuto.Checked = True
        Me.DirAuto.Location = New System.Drawing.Point(210, 5)
        Me.DirAuto.Name = "DirAuto"
        Me.DirAuto.TabStop = True
        Me.DirAuto.Text = "Auto"
        Me.DirAuto.UseVisualStyleBackColor = True
        '
        'DigIUTInfoPnl
        '
        Me.DigIUTInfoPnl.Controls.Add(Me.digRepTB)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label72)
        Me.DigIUTInfoPnl.Controls.Add(Me.digResTB)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label71)
        Me.DigIUTInfoPnl.Controls.Add(Me.IUTReadingTB)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label73)
        Me.DigIUTInfoPnl.Controls.Add(Me.digInstType)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label69)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label68)
        Me.DigIUTInfoPnl.Controls.Add(Me.Label24)
        Me.DigIUTInfoPnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DigIUTInfoPnl.Location = New System.Drawing.Point(3, 104)
        Me.DigIUTInfoPnl.Name = "DigIUTInfoPnl"
        Me.DigIUTInfoPnl.Size = New System.Drawing.Size(328, 30)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Location = New System.Drawing.Point(4, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "►"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(22, 6)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Instrument under test"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(4, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Instrument type:"
        '
        'digInstType
        '
        Me.digInstType.Items.AddRange(New Object() {"Analogue", "Digital"})
        Me.digInstType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.digInstType.FormattingEnabled = True
        Me.digInstType.Location = New System.Drawing.Point(104, 33)
        Me.digInstType.Name = "digInstType"
        Me.digInstType.Size = New System.Drawing.Size(100, 21)
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(212, 36)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Reading:"
        '
        'IUTReadingTB
        '
        Me.IUTReadingTB.Location = New System.Drawing.Point(262, 33)
        Me.IUTReadingTB.Name = "IUTReadingTB"
        Me.IUTReadingTB.Size = New System.Drawing.Size(60, 20)
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(4, 62)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Resolution:"
        '
        'digResTB
        '
        Me.digResTB.Location = New System.Drawing.Point(104, 59)
        Me.digResTB.Name = "digResTB"
        Me.digResTB.Size = New System.Drawing.Size(80, 20)
        Me.digResTB.Text = "0"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(4, 88)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Repeatability:"
        '
        'digRepTB
        '
        Me.digRepTB.Location = New System.Drawing.Point(104, 85)
        Me.digRepTB.Name = "digRepTB"
        Me.digRepTB.Size = New System.Drawing.Size(80, 20)
        Me.digRepTB.Text = "0"
        '
        'pnlResult
        '
        Me.pnlResult.Controls.Add(Me.wsResultPnl)
        Me.pnlResult.Controls.Add(Me.IUTResultPnl)
        Me.pnlResult.Controls.Add(Me.lblWarning2)
        Me.pnlResult.Controls.Add(Me.lblWarningSign2)
        Me.pnlResult.Controls.Add(Me.lblWarning1)
        Me.pnlResult.Controls.Add(Me.lblWarningSign1)
        Me.pnlResult.Controls.Add(Me.resultSubPnl)
        Me.pnlResult.BackColor = System.Drawing.Color.White
        Me.pnlResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlResult.Location = New System.Drawing.Point(6, 336)
        Me.pnlResult.Name = "pnlResult"
        Me.pnlResult.Size = New System.Drawing.Size(345, 340)
        '
        'resultSubPnl
        '
        Me.resultSubPnl.Controls.Add(Me.Label74)
        Me.resultSubPnl.Controls.Add(Me.lblUnc)
        Me.resultSubPnl.Controls.Add(Me.Label7)
        Me.resultSubPnl.Controls.Add(Me.lblUnits)
        Me.resultSubPnl.Controls.Add(Me.lblPressure)
        Me.resultSubPnl.Controls.Add(Me.Button5)
        Me.resultSubPnl.Controls.Add(Me.RichTextBox1)
        Me.resultSubPnl.Location = New System.Drawing.Point(0, 0)
        Me.resultSubPnl.Name = "resultSubPnl"
        Me.resultSubPnl.Size = New System.Drawing.Size(343, 104)
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(4, 6)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(300, 20)
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = "The reference pressure at the test point is:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(316, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(22, 23)
        Me.Button5.Text = "?"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'lblPressure
        '
        Me.lblPressure.AutoSize = False
        Me.lblPressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.Location = New System.Drawing.Point(4, 28)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(210, 36)
        Me.lblPressure.Text = ""
        Me.lblPressure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits.Location = New System.Drawing.Point(218, 38)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Text = "kPa"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Uncertainty (k=2):  ±"
        '
        'lblUnc
        '
        Me.lblUnc.AutoSize = True
        Me.lblUnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnc.Location = New System.Drawing.Point(124, 74)
        Me.lblUnc.Name = "lblUnc"
        Me.lblUnc.Text = ""
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(218, 76)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "kPa"
        '
        'lblWarningSign1
        '
        Me.lblWarningSign1.AutoSize = False
        Me.lblWarningSign1.BackColor = System.Drawing.Color.Red
        Me.lblWarningSign1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningSign1.ForeColor = System.Drawing.Color.White
        Me.lblWarningSign1.Location = New System.Drawing.Point(4, 108)
        Me.lblWarningSign1.Name = "lblWarningSign1"
        Me.lblWarningSign1.Size = New System.Drawing.Size(20, 20)
        Me.lblWarningSign1.Text = "!"
        Me.lblWarningSign1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarningSign1.Visible = False
        '
        'lblWarning1
        '
        Me.lblWarning1.AutoSize = False
        Me.lblWarning1.ForeColor = System.Drawing.Color.Red
        Me.lblWarning1.Location = New System.Drawing.Point(28, 110)
        Me.lblWarning1.Name = "lblWarning1"
        Me.lblWarning1.Size = New System.Drawing.Size(310, 30)
        Me.lblWarning1.Text = ""
        '
        'lblWarningSign2
        '
        Me.lblWarningSign2.AutoSize = False
        Me.lblWarningSign2.BackColor = System.Drawing.Color.Green
        Me.lblWarningSign2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningSign2.ForeColor = System.Drawing.Color.White
        Me.lblWarningSign2.Location = New System.Drawing.Point(4, 142)
        Me.lblWarningSign2.Name = "lblWarningSign2"
        Me.lblWarningSign2.Size = New System.Drawing.Size(20, 20)
        Me.lblWarningSign2.Text = "!"
        Me.lblWarningSign2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarningSign2.Visible = False
        '
        'lblWarning2
        '
        Me.lblWarning2.AutoSize = False
        Me.lblWarning2.ForeColor = System.Drawing.Color.Green
        Me.lblWarning2.Location = New System.Drawing.Point(28, 144)
        Me.lblWarning2.Name = "lblWarning2"
        Me.lblWarning2.Size = New System.Drawing.Size(310, 30)
        Me.lblWarning2.Text = ""
        '
        'IUTResultPnl
        '
        Me.IUTResultPnl.Controls.Add(Me.IUTCorrUnc)
        Me.IUTResultPnl.Controls.Add(Me.IUTCorrection)
        Me.IUTResultPnl.Controls.Add(Me.Label76)
        Me.IUTResultPnl.Controls.Add(Me.corrResultDesc)
        Me.IUTResultPnl.Location = New System.Drawing.Point(4, 178)
        Me.IUTResultPnl.Name = "IUTResultPnl"
        Me.IUTResultPnl.Size = New System.Drawing.Size(335, 74)
        Me.IUTResultPnl.Visible = False
        '
        'corrResultDesc
        '
        Me.corrResultDesc.BackColor = System.Drawing.Color.White
        Me.corrResultDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.corrResultDesc.Location = New System.Drawing.Point(2, 2)
        Me.corrResultDesc.Name = "corrResultDesc"
        Me.corrResultDesc.ReadOnly = True
        Me.corrResultDesc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.corrResultDesc.Size = New System.Drawing.Size(330, 30)
        Me.corrResultDesc.TabStop = False
        Me.corrResultDesc.Text = "At this pressure the correction of the instrument under test is:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(2, 36)
        Me.Label76.Name = "Label76"
        Me.Label76.Text = "Correction:"
        '
        'IUTCorrection
        '
        Me.IUTCorrection.AutoSize = True
        Me.IUTCorrection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IUTCorrection.Location = New System.Drawing.Point(80, 34)
        Me.IUTCorrection.Name = "IUTCorrection"
        Me.IUTCorrection.Text = ""
        '
        'IUTCorrUnc
        '
        Me.IUTCorrUnc.AutoSize = True
        Me.IUTCorrUnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IUTCorrUnc.Location = New System.Drawing.Point(80, 52)
        Me.IUTCorrUnc.Name = "IUTCorrUnc"
        Me.IUTCorrUnc.Text = ""
        '
        'wsResultPnl
        '
        Me.wsResultPnl.Controls.Add(Me.lblTrimResult)
        Me.wsResultPnl.Controls.Add(Me.Label42)
        Me.wsResultPnl.Controls.Add(Me.lblCodeResult)
        Me.wsResultPnl.Controls.Add(Me.Label36)
        Me.wsResultPnl.Controls.Add(Me.RichTextBox3)
        Me.wsResultPnl.Location = New System.Drawing.Point(4, 178)
        Me.wsResultPnl.Name = "wsResultPnl"
        Me.wsResultPnl.Size = New System.Drawing.Size(335, 74)
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.Color.White
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Location = New System.Drawing.Point(2, 2)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox3.Size = New System.Drawing.Size(330, 20)
        Me.RichTextBox3.TabStop = False
        Me.RichTextBox3.Text = "The weights to load for this pressure:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(2, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Weights:"
        '
        'lblCodeResult
        '
        Me.lblCodeResult.AutoSize = True
        Me.lblCodeResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeResult.Location = New System.Drawing.Point(90, 28)
        Me.lblCodeResult.Name = "lblCodeResult"
        Me.lblCodeResult.Text = ""
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(2, 50)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Trim mass (g):"
        '
        'lblTrimResult
        '
        Me.lblTrimResult.AutoSize = True
        Me.lblTrimResult.Location = New System.Drawing.Point(90, 50)
        Me.lblTrimResult.Name = "lblTrimResult"
        Me.lblTrimResult.Text = ""
        '
        'WeightsPanel
        '
        Me.WeightsPanel.BackColor = System.Drawing.Color.White
        Me.WeightsPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WeightsPanel.Location = New System.Drawing.Point(357, 6)
        Me.WeightsPanel.Name = "WeightsPanel"
        Me.WeightsPanel.Size = New System.Drawing.Size(310, 670)
        '
        'digRefPnl
        '
        Me.digRefPnl.Controls.Add(Me.PictureBox3)
        Me.digRefPnl.Controls.Add(Me.digUnitslbl)
        Me.digRefPnl.Controls.Add(Me.digitalRefDisp)
        Me.digRefPnl.Controls.Add(Me.Label52)
        Me.digRefPnl.BackColor = System.Drawing.Color.White
        Me.digRefPnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.digRefPnl.Location = New System.Drawing.Point(357, 6)
        Me.digRefPnl.Name = "digRefPnl"
        Me.digRefPnl.Size = New System.Drawing.Size(310, 330)
        Me.digRefPnl.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(6, 6)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Digital reference display"
        '
        'digitalRefDisp
        '
        Me.digitalRefDisp.AutoSize = False
        Me.digitalRefDisp.BackColor = System.Drawing.Color.Black
        Me.digitalRefDisp.Font = CustomFont.GetInstance(36.0!, System.Drawing.FontStyle.Regular)
        Me.digitalRefDisp.ForeColor = System.Drawing.Color.Lime
        Me.digitalRefDisp.Location = New System.Drawing.Point(6, 28)
        Me.digitalRefDisp.Name = "digitalRefDisp"
        Me.digitalRefDisp.Size = New System.Drawing.Size(296, 64)
        Me.digitalRefDisp.Text = ""
        Me.digitalRefDisp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'digUnitslbl
        '
        Me.digUnitslbl.AutoSize = True
        Me.digUnitslbl.Location = New System.Drawing.Point(6, 96)
        Me.digUnitslbl.Name = "digUnitslbl"
        Me.digUnitslbl.Text = ""
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.MivoLin.My.Resources.Resources.DigitalReferenceNoP
        Me.PictureBox3.Location = New System.Drawing.Point(6, 120)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(296, 200)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        '
        'MultiPanel
        '
        Me.MultiPanel.Controls.Add(Me.linklbl)
        Me.MultiPanel.Controls.Add(Me.Button10)
        Me.MultiPanel.Controls.Add(Me.Panel6)
        Me.MultiPanel.Controls.Add(Me.Reset)
        Me.MultiPanel.Controls.Add(Me.Generate)
        Me.MultiPanel.Controls.Add(Me.RiseFallRadio)
        Me.MultiPanel.Controls.Add(Me.FallingRadio)
        Me.MultiPanel.Controls.Add(Me.RisingRadio)
        Me.MultiPanel.Controls.Add(Me.incrP)
        Me.MultiPanel.Controls.Add(Me.Label26)
        Me.MultiPanel.Controls.Add(Me.maxP)
        Me.MultiPanel.Controls.Add(Me.Label12)
        Me.MultiPanel.Controls.Add(Me.minP)
        Me.MultiPanel.Controls.Add(Me.Label11)
        Me.MultiPanel.Controls.Add(Me.Label20)
        Me.MultiPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MultiPanel.Enabled = False
        Me.MultiPanel.Location = New System.Drawing.Point(357, 6)
        Me.MultiPanel.Name = "MultiPanel"
        Me.MultiPanel.Size = New System.Drawing.Size(310, 670)
        Me.MultiPanel.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Multipoint test list"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Minimum:"
        '
        'minP
        '
        Me.minP.Location = New System.Drawing.Point(84, 29)
        Me.minP.Name = "minP"
        Me.minP.Size = New System.Drawing.Size(80, 20)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Maximum:"
        '
        'maxP
        '
        Me.maxP.Location = New System.Drawing.Point(84, 55)
        Me.maxP.Name = "maxP"
        Me.maxP.Size = New System.Drawing.Size(80, 20)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 84)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Increment:"
        '
        'incrP
        '
        Me.incrP.Location = New System.Drawing.Point(84, 81)
        Me.incrP.Name = "incrP"
        Me.incrP.Size = New System.Drawing.Size(80, 20)
        '
        'RisingRadio
        '
        Me.RisingRadio.AutoSize = True
        Me.RisingRadio.Checked = True
        Me.RisingRadio.Location = New System.Drawing.Point(176, 30)
        Me.RisingRadio.Name = "RisingRadio"
        Me.RisingRadio.TabStop = True
        Me.RisingRadio.Text = "Rising"
        Me.RisingRadio.UseVisualStyleBackColor = True
        '
        'FallingRadio
        '
        Me.FallingRadio.AutoSize = True
        Me.FallingRadio.Location = New System.Drawing.Point(176, 54)
        Me.FallingRadio.Name = "FallingRadio"
        Me.FallingRadio.Text = "Falling"
        Me.FallingRadio.UseVisualStyleBackColor = True
        '
        'RiseFallRadio
        '
        Me.RiseFallRadio.AutoSize = True
        Me.RiseFallRadio.Location = New System.Drawing.Point(176, 78)
        Me.RiseFallRadio.Name = "RiseFallRadio"
        Me.RiseFallRadio.Text = "Rising then falling"
        Me.RiseFallRadio.UseVisualStyleBackColor = True
        '
        'Generate
        '
        Me.Generate.Location = New System.Drawing.Point(6, 108)
        Me.Generate.Name = "Generate"
        Me.Generate.Size = New System.Drawing.Size(96, 25)
        Me.Generate.Text = "Generate"
        Me.Generate.UseVisualStyleBackColor = True
        '
        'Reset
        '
        Me.Reset.Location = New System.Drawing.Point(108, 108)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(96, 25)
        Me.Reset.Text = "Clear List"
        Me.Reset.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.pointsList)
        Me.Panel6.Location = New System.Drawing.Point(6, 140)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(296, 480)
        '
        'pointsList
        '
        Me.pointsList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.targetPoint})
        Me.pointsList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.pointsList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.pointsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pointsList.Location = New System.Drawing.Point(0, 0)
        Me.pointsList.Name = "pointsList"
        Me.pointsList.Size = New System.Drawing.Size(296, 480)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(6, 630)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(150, 27)
        Me.Button10.Text = "Build Test Points"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'linklbl
        '
        Me.linklbl.AutoSize = True
        Me.linklbl.Location = New System.Drawing.Point(170, 637)
        Me.linklbl.Name = "linklbl"
        Me.linklbl.Text = "Back to single point"
        Me.linklbl.Visible = False
        '
        'PressureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1018, 737)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "PressureForm"
        Me.Text = "CALVETO Pressure"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.pointsList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlPiston.ResumeLayout(False)
        Me.pnlPiston.PerformLayout()
        Me.TesterInfoPnl.ResumeLayout(False)
        Me.TesterInfoPnl.PerformLayout()
        Me.pnlEnvironment.ResumeLayout(False)
        Me.pnlEnvironment.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tbPanel.ResumeLayout(False)
        Me.tbPanel.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TargetContrlPnl.ResumeLayout(False)
        Me.TargetContrlPnl.PerformLayout()
        Me.TargPressPnl.ResumeLayout(False)
        Me.TargPressPnl.PerformLayout()
        Me.WeightStackPnl.ResumeLayout(False)
        Me.WeightStackPnl.PerformLayout()
        Me.DwtIUTInfoPnl.ResumeLayout(False)
        Me.DwtIUTInfoPnl.PerformLayout()
        Me.DigRefTab.ResumeLayout(False)
        Me.DigRefTab.PerformLayout()
        Me.digTargPanel.ResumeLayout(False)
        Me.digTargPanel.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.DigIUTInfoPnl.ResumeLayout(False)
        Me.DigIUTInfoPnl.PerformLayout()
        Me.pnlResult.ResumeLayout(False)
        Me.pnlResult.PerformLayout()
        Me.resultSubPnl.ResumeLayout(False)
        Me.resultSubPnl.PerformLayout()
        Me.IUTResultPnl.ResumeLayout(False)
        Me.IUTResultPnl.PerformLayout()
        Me.wsResultPnl.ResumeLayout(False)
        Me.wsResultPnl.PerformLayout()
        Me.digRefPnl.ResumeLayout(False)
        Me.digRefPnl.PerformLayout()
        Me.MultiPanel.ResumeLayout(False)
        Me.MultiPanel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub





    Friend WithEvents pnlPiston As System.Windows.Forms.Panel
    Friend WithEvents cboModelRange As System.Windows.Forms.ComboBox
    Friend WithEvents pnlEnvironment As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboWeightSet As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAddDeletePiston As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtHead As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTemperature As System.Windows.Forms.TextBox
    Friend WithEvents grvLbl As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblDegC As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculationDescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeightsPanel As System.Windows.Forms.Panel
    Friend WithEvents pnlPressure As System.Windows.Forms.Panel
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents HeadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemperatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblUnc As System.Windows.Forms.Label
    Friend WithEvents pnlResult As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GravityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents welcomeText As System.Windows.Forms.RichTextBox
    Friend WithEvents rapidChk As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgWSTxt As System.Windows.Forms.Label
    Friend WithEvents dgTesterTxt As System.Windows.Forms.Label
    Friend WithEvents ManagePistonsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyTestPointToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressiveStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestPointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeadingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DeadWeightTestersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PnuematicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HydraulicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccesoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
