<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class digRefBuilder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.generalTab = New System.Windows.Forms.TabPage()
        Me.refLvlTB = New System.Windows.Forms.ComboBox()
        Me.resCbo = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.unitslbl2 = New System.Windows.Forms.Label()
        Me.unitslbl1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.maxPTB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.minPTB = New System.Windows.Forms.TextBox()
        Me.unitsCbo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.fluidCbo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.notesTB = New System.Windows.Forms.TextBox()
        Me.snTB = New System.Windows.Forms.TextBox()
        Me.modelTB = New System.Windows.Forms.TextBox()
        Me.manuTB = New System.Windows.Forms.TextBox()
        Me.calTab = New System.Windows.Forms.TabPage()
        Me.calDataLocation1 = New System.Windows.Forms.Panel()
        Me.calDataTable = New System.Windows.Forms.DataGridView()
        Me.NomPress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RisingCorr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FallCorr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Uncertainty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Drift = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.calTempTB = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tcTB = New System.Windows.Forms.TextBox()
        Me.dueCbo = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dateCbo = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.certTB = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.driftTB = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.uncTB = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.fallCorrTB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.riseCorrTB = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nomPTB = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.reviewTab = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.calDataLocation2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tcLbL = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.caltempLbl = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.dueLbl = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dateLbl = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.certLbl = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rangeLbl = New System.Windows.Forms.Label()
        Me.resLbl = New System.Windows.Forms.Label()
        Me.notesLbl = New System.Windows.Forms.Label()
        Me.manuLbl = New System.Windows.Forms.Label()
        Me.modelLbl = New System.Windows.Forms.Label()
        Me.snLbl = New System.Windows.Forms.Label()
        Me.mediumLbl = New System.Windows.Forms.Label()
        Me.refLvlLbl = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.generalTab.SuspendLayout()
        Me.calTab.SuspendLayout()
        Me.calDataLocation1.SuspendLayout()
        CType(Me.calDataTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.reviewTab.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.generalTab)
        Me.TabControl1.Controls.Add(Me.calTab)
        Me.TabControl1.Controls.Add(Me.reviewTab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(482, 485)
        Me.TabControl1.TabIndex = 1
        '
        'generalTab
        '
        Me.generalTab.Controls.Add(Me.refLvlTB)
        Me.generalTab.Controls.Add(Me.resCbo)
        Me.generalTab.Controls.Add(Me.Label10)
        Me.generalTab.Controls.Add(Me.unitslbl2)
        Me.generalTab.Controls.Add(Me.unitslbl1)
        Me.generalTab.Controls.Add(Me.Label9)
        Me.generalTab.Controls.Add(Me.maxPTB)
        Me.generalTab.Controls.Add(Me.Label8)
        Me.generalTab.Controls.Add(Me.minPTB)
        Me.generalTab.Controls.Add(Me.unitsCbo)
        Me.generalTab.Controls.Add(Me.Label7)
        Me.generalTab.Controls.Add(Me.Button1)
        Me.generalTab.Controls.Add(Me.fluidCbo)
        Me.generalTab.Controls.Add(Me.Label6)
        Me.generalTab.Controls.Add(Me.Label5)
        Me.generalTab.Controls.Add(Me.Label4)
        Me.generalTab.Controls.Add(Me.Label3)
        Me.generalTab.Controls.Add(Me.Label2)
        Me.generalTab.Controls.Add(Me.Label1)
        Me.generalTab.Controls.Add(Me.notesTB)
        Me.generalTab.Controls.Add(Me.snTB)
        Me.generalTab.Controls.Add(Me.modelTB)
        Me.generalTab.Controls.Add(Me.manuTB)
        Me.generalTab.Location = New System.Drawing.Point(4, 25)
        Me.generalTab.Name = "generalTab"
        Me.generalTab.Padding = New System.Windows.Forms.Padding(3)
        Me.generalTab.Size = New System.Drawing.Size(474, 456)
        Me.generalTab.TabIndex = 0
        Me.generalTab.Text = "General Information"
        Me.generalTab.UseVisualStyleBackColor = True
        '
        'refLvlTB
        '
        Me.refLvlTB.FormattingEnabled = True
        Me.refLvlTB.Items.AddRange(New Object() {"Connection Port", "Marked reference line"})
        Me.refLvlTB.Location = New System.Drawing.Point(126, 142)
        Me.refLvlTB.Name = "refLvlTB"
        Me.refLvlTB.Size = New System.Drawing.Size(312, 21)
        Me.refLvlTB.TabIndex = 27
        '
        'resCbo
        '
        Me.resCbo.FormattingEnabled = True
        Me.resCbo.Items.AddRange(New Object() {"1", "0.1", "0.01", "0.001", "0.0001", "0.00001"})
        Me.resCbo.Location = New System.Drawing.Point(351, 300)
        Me.resCbo.Name = "resCbo"
        Me.resCbo.Size = New System.Drawing.Size(87, 21)
        Me.resCbo.TabIndex = 26
        Me.resCbo.Text = ".01"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(262, 303)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Max. Resolution"
        '
        'unitslbl2
        '
        Me.unitslbl2.AutoSize = True
        Me.unitslbl2.Location = New System.Drawing.Point(86, 370)
        Me.unitslbl2.Name = "unitslbl2"
        Me.unitslbl2.Size = New System.Drawing.Size(29, 13)
        Me.unitslbl2.TabIndex = 24
        Me.unitslbl2.Text = "units"
        '
        'unitslbl1
        '
        Me.unitslbl1.AutoSize = True
        Me.unitslbl1.Location = New System.Drawing.Point(86, 337)
        Me.unitslbl1.Name = "unitslbl1"
        Me.unitslbl1.Size = New System.Drawing.Size(29, 13)
        Me.unitslbl1.TabIndex = 23
        Me.unitslbl1.Text = "units"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 370)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Max. Pressure"
        '
        'maxPTB
        '
        Me.maxPTB.Location = New System.Drawing.Point(126, 367)
        Me.maxPTB.Name = "maxPTB"
        Me.maxPTB.Size = New System.Drawing.Size(130, 20)
        Me.maxPTB.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 337)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Min. Pressure"
        '
        'minPTB
        '
        Me.minPTB.Location = New System.Drawing.Point(126, 334)
        Me.minPTB.Name = "minPTB"
        Me.minPTB.Size = New System.Drawing.Size(130, 20)
        Me.minPTB.TabIndex = 19
        '
        'unitsCbo
        '
        Me.unitsCbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.unitsCbo.FormattingEnabled = True
        Me.unitsCbo.Location = New System.Drawing.Point(126, 300)
        Me.unitsCbo.Name = "unitsCbo"
        Me.unitsCbo.Size = New System.Drawing.Size(130, 21)
        Me.unitsCbo.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Calibrated Units"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(391, 425)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Next"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fluidCbo
        '
        Me.fluidCbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fluidCbo.Items.AddRange(New Object() {"Nitrogen", "Ambient Air", "Mineral Oil", "Water"})
        Me.fluidCbo.Location = New System.Drawing.Point(126, 263)
        Me.fluidCbo.Name = "fluidCbo"
        Me.fluidCbo.Size = New System.Drawing.Size(130, 21)
        Me.fluidCbo.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 266)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Default Test Medium"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Internal Notes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Reference Level"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Serial Number"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Model"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Manufacturer"
        '
        'notesTB
        '
        Me.notesTB.Location = New System.Drawing.Point(126, 184)
        Me.notesTB.Multiline = True
        Me.notesTB.Name = "notesTB"
        Me.notesTB.Size = New System.Drawing.Size(312, 64)
        Me.notesTB.TabIndex = 4
        '
        'snTB
        '
        Me.snTB.Location = New System.Drawing.Point(126, 105)
        Me.snTB.Name = "snTB"
        Me.snTB.Size = New System.Drawing.Size(199, 20)
        Me.snTB.TabIndex = 2
        '
        'modelTB
        '
        Me.modelTB.Location = New System.Drawing.Point(126, 67)
        Me.modelTB.Name = "modelTB"
        Me.modelTB.Size = New System.Drawing.Size(199, 20)
        Me.modelTB.TabIndex = 1
        '
        'manuTB
        '
        Me.manuTB.Location = New System.Drawing.Point(126, 32)
        Me.manuTB.Name = "manuTB"
        Me.manuTB.Size = New System.Drawing.Size(199, 20)
        Me.manuTB.TabIndex = 0
        '
        'calTab
        '
        Me.calTab.AccessibleDescription = ""
        Me.calTab.Controls.Add(Me.calDataLocation1)
        Me.calTab.Controls.Add(Me.Label34)
        Me.calTab.Controls.Add(Me.Label32)
        Me.calTab.Controls.Add(Me.calTempTB)
        Me.calTab.Controls.Add(Me.Label30)
        Me.calTab.Controls.Add(Me.Label28)
        Me.calTab.Controls.Add(Me.tcTB)
        Me.calTab.Controls.Add(Me.dueCbo)
        Me.calTab.Controls.Add(Me.Label27)
        Me.calTab.Controls.Add(Me.dateCbo)
        Me.calTab.Controls.Add(Me.Label26)
        Me.calTab.Controls.Add(Me.Label25)
        Me.calTab.Controls.Add(Me.certTB)
        Me.calTab.Controls.Add(Me.GroupBox1)
        Me.calTab.Controls.Add(Me.Button4)
        Me.calTab.Controls.Add(Me.Button2)
        Me.calTab.Location = New System.Drawing.Point(4, 25)
        Me.calTab.Name = "calTab"
        Me.calTab.Padding = New System.Windows.Forms.Padding(3)
        Me.calTab.Size = New System.Drawing.Size(474, 456)
        Me.calTab.TabIndex = 1
        Me.calTab.Text = "Calibration Data"
        Me.calTab.UseVisualStyleBackColor = True
        '
        'calDataLocation1
        '
        Me.calDataLocation1.Controls.Add(Me.calDataTable)
        Me.calDataLocation1.Location = New System.Drawing.Point(18, 160)
        Me.calDataLocation1.Name = "calDataLocation1"
        Me.calDataLocation1.Size = New System.Drawing.Size(434, 205)
        Me.calDataLocation1.TabIndex = 34
        '
        'calDataTable
        '
        Me.calDataTable.AllowUserToAddRows = False
        Me.calDataTable.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.calDataTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.calDataTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.calDataTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomPress, Me.RisingCorr, Me.FallCorr, Me.Uncertainty, Me.Drift})
        Me.calDataTable.Location = New System.Drawing.Point(43, 28)
        Me.calDataTable.Name = "calDataTable"
        Me.calDataTable.RowHeadersVisible = False
        Me.calDataTable.Size = New System.Drawing.Size(434, 199)
        Me.calDataTable.TabIndex = 19
        Me.calDataTable.TabStop = False
        '
        'NomPress
        '
        Me.NomPress.HeaderText = "Nom. Press."
        Me.NomPress.Name = "NomPress"
        Me.NomPress.ReadOnly = True
        Me.NomPress.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RisingCorr
        '
        Me.RisingCorr.HeaderText = "Rising Correction"
        Me.RisingCorr.Name = "RisingCorr"
        Me.RisingCorr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FallCorr
        '
        Me.FallCorr.HeaderText = "Falling Correction"
        Me.FallCorr.Name = "FallCorr"
        Me.FallCorr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Uncertainty
        '
        Me.Uncertainty.HeaderText = "Uncertainty"
        Me.Uncertainty.Name = "Uncertainty"
        Me.Uncertainty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Drift
        '
        Me.Drift.HeaderText = "Drift Allowance"
        Me.Drift.Name = "Drift"
        Me.Drift.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(224, 375)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 13)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "ºC"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(24, 374)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(119, 13)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Calibration Temperature"
        '
        'calTempTB
        '
        Me.calTempTB.Location = New System.Drawing.Point(150, 371)
        Me.calTempTB.Name = "calTempTB"
        Me.calTempTB.Size = New System.Drawing.Size(71, 20)
        Me.calTempTB.TabIndex = 31
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(224, 400)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(140, 13)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "(pressure uncertainty per ºC)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 400)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 13)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "Temperature Coefficient"
        '
        'tcTB
        '
        Me.tcTB.Location = New System.Drawing.Point(150, 397)
        Me.tcTB.Name = "tcTB"
        Me.tcTB.Size = New System.Drawing.Size(71, 20)
        Me.tcTB.TabIndex = 28
        '
        'dueCbo
        '
        Me.dueCbo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dueCbo.Location = New System.Drawing.Point(328, 33)
        Me.dueCbo.Name = "dueCbo"
        Me.dueCbo.Size = New System.Drawing.Size(102, 20)
        Me.dueCbo.TabIndex = 27
        Me.dueCbo.Value = New Date(2013, 11, 7, 0, 0, 0, 0)
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(239, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 13)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Re-Cal Due:"
        '
        'dateCbo
        '
        Me.dateCbo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateCbo.Location = New System.Drawing.Point(328, 6)
        Me.dateCbo.Name = "dateCbo"
        Me.dateCbo.Size = New System.Drawing.Size(102, 20)
        Me.dateCbo.TabIndex = 25
        Me.dateCbo.Value = New Date(2012, 11, 7, 0, 0, 0, 0)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(239, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 13)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "Certificate Date"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(24, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "Certificate No."
        '
        'certTB
        '
        Me.certTB.Location = New System.Drawing.Point(119, 7)
        Me.certTB.Name = "certTB"
        Me.certTB.Size = New System.Drawing.Size(102, 20)
        Me.certTB.TabIndex = 21
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.driftTB)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.uncTB)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.fallCorrTB)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.riseCorrTB)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.nomPTB)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 100)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add Calibration Data Point"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(221, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Drift Allowance"
        '
        'driftTB
        '
        Me.driftTB.Location = New System.Drawing.Point(310, 46)
        Me.driftTB.Name = "driftTB"
        Me.driftTB.Size = New System.Drawing.Size(102, 20)
        Me.driftTB.TabIndex = 18
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(310, 72)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(102, 22)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "Add"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(238, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Uncertainty"
        '
        'uncTB
        '
        Me.uncTB.Location = New System.Drawing.Point(310, 20)
        Me.uncTB.Name = "uncTB"
        Me.uncTB.Size = New System.Drawing.Size(102, 20)
        Me.uncTB.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Falling Correction"
        '
        'fallCorrTB
        '
        Me.fallCorrTB.Location = New System.Drawing.Point(101, 73)
        Me.fallCorrTB.Name = "fallCorrTB"
        Me.fallCorrTB.Size = New System.Drawing.Size(102, 20)
        Me.fallCorrTB.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Rising Correction"
        '
        'riseCorrTB
        '
        Me.riseCorrTB.Location = New System.Drawing.Point(101, 46)
        Me.riseCorrTB.Name = "riseCorrTB"
        Me.riseCorrTB.Size = New System.Drawing.Size(102, 20)
        Me.riseCorrTB.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Nominal Pressure"
        '
        'nomPTB
        '
        Me.nomPTB.Location = New System.Drawing.Point(101, 20)
        Me.nomPTB.Name = "nomPTB"
        Me.nomPTB.Size = New System.Drawing.Size(102, 20)
        Me.nomPTB.TabIndex = 10
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(312, 425)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Back"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(391, 425)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Next"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'reviewTab
        '
        Me.reviewTab.Controls.Add(Me.Panel2)
        Me.reviewTab.Controls.Add(Me.Panel1)
        Me.reviewTab.Controls.Add(Me.GroupBox2)
        Me.reviewTab.Location = New System.Drawing.Point(4, 25)
        Me.reviewTab.Name = "reviewTab"
        Me.reviewTab.Padding = New System.Windows.Forms.Padding(3)
        Me.reviewTab.Size = New System.Drawing.Size(474, 456)
        Me.reviewTab.TabIndex = 2
        Me.reviewTab.Text = "Review & Add"
        Me.reviewTab.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.calDataLocation2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 136)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(468, 288)
        Me.Panel2.TabIndex = 36
        '
        'calDataLocation2
        '
        Me.calDataLocation2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calDataLocation2.Location = New System.Drawing.Point(0, 66)
        Me.calDataLocation2.Name = "calDataLocation2"
        Me.calDataLocation2.Size = New System.Drawing.Size(468, 222)
        Me.calDataLocation2.TabIndex = 23
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tcLbL)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.caltempLbl)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.dueLbl)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.dateLbl)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.certLbl)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 44)
        Me.Panel3.TabIndex = 22
        '
        'tcLbL
        '
        Me.tcLbL.Location = New System.Drawing.Point(285, 23)
        Me.tcLbL.Name = "tcLbL"
        Me.tcLbL.Size = New System.Drawing.Size(74, 14)
        Me.tcLbL.TabIndex = 45
        Me.tcLbL.Text = "Temp"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(199, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 13)
        Me.Label38.TabIndex = 44
        Me.Label38.Text = "Temp. Coeff:"
        '
        'caltempLbl
        '
        Me.caltempLbl.Location = New System.Drawing.Point(83, 23)
        Me.caltempLbl.Name = "caltempLbl"
        Me.caltempLbl.Size = New System.Drawing.Size(74, 14)
        Me.caltempLbl.TabIndex = 43
        Me.caltempLbl.Text = "Temp"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(8, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 13)
        Me.Label36.TabIndex = 42
        Me.Label36.Text = "Cal. Temp:"
        '
        'dueLbl
        '
        Me.dueLbl.Location = New System.Drawing.Point(388, 6)
        Me.dueLbl.Name = "dueLbl"
        Me.dueLbl.Size = New System.Drawing.Size(74, 14)
        Me.dueLbl.TabIndex = 41
        Me.dueLbl.Text = "Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(344, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 13)
        Me.Label33.TabIndex = 40
        Me.Label33.Text = "Due:"
        '
        'dateLbl
        '
        Me.dateLbl.Location = New System.Drawing.Point(243, 6)
        Me.dateLbl.Name = "dateLbl"
        Me.dateLbl.Size = New System.Drawing.Size(74, 14)
        Me.dateLbl.TabIndex = 39
        Me.dateLbl.Text = "Date"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(199, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "Date:"
        '
        'certLbl
        '
        Me.certLbl.Location = New System.Drawing.Point(83, 6)
        Me.certLbl.Name = "certLbl"
        Me.certLbl.Size = New System.Drawing.Size(103, 14)
        Me.certLbl.TabIndex = 37
        Me.certLbl.Text = "Certificate"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 36
        Me.Label29.Text = "Certificate:"
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(468, 22)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "Calibration Data"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 424)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(468, 29)
        Me.Panel1.TabIndex = 35
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(307, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Back"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(388, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Add"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rangeLbl)
        Me.GroupBox2.Controls.Add(Me.resLbl)
        Me.GroupBox2.Controls.Add(Me.notesLbl)
        Me.GroupBox2.Controls.Add(Me.manuLbl)
        Me.GroupBox2.Controls.Add(Me.modelLbl)
        Me.GroupBox2.Controls.Add(Me.snLbl)
        Me.GroupBox2.Controls.Add(Me.mediumLbl)
        Me.GroupBox2.Controls.Add(Me.refLvlLbl)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(468, 133)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Instrument Summary"
        '
        'rangeLbl
        '
        Me.rangeLbl.Location = New System.Drawing.Point(323, 25)
        Me.rangeLbl.Name = "rangeLbl"
        Me.rangeLbl.Size = New System.Drawing.Size(134, 14)
        Me.rangeLbl.TabIndex = 42
        Me.rangeLbl.Text = "Pressure Range"
        '
        'resLbl
        '
        Me.resLbl.Location = New System.Drawing.Point(323, 42)
        Me.resLbl.Name = "resLbl"
        Me.resLbl.Size = New System.Drawing.Size(133, 14)
        Me.resLbl.TabIndex = 41
        Me.resLbl.Text = "Max. Resolution"
        '
        'notesLbl
        '
        Me.notesLbl.Location = New System.Drawing.Point(271, 59)
        Me.notesLbl.Name = "notesLbl"
        Me.notesLbl.Size = New System.Drawing.Size(191, 69)
        Me.notesLbl.TabIndex = 40
        Me.notesLbl.Text = "Notes"
        '
        'manuLbl
        '
        Me.manuLbl.Location = New System.Drawing.Point(110, 25)
        Me.manuLbl.Name = "manuLbl"
        Me.manuLbl.Size = New System.Drawing.Size(109, 14)
        Me.manuLbl.TabIndex = 35
        Me.manuLbl.Text = "Manufacturer"
        '
        'modelLbl
        '
        Me.modelLbl.Location = New System.Drawing.Point(110, 42)
        Me.modelLbl.Name = "modelLbl"
        Me.modelLbl.Size = New System.Drawing.Size(109, 14)
        Me.modelLbl.TabIndex = 36
        Me.modelLbl.Text = "Model"
        '
        'snLbl
        '
        Me.snLbl.Location = New System.Drawing.Point(110, 59)
        Me.snLbl.Name = "snLbl"
        Me.snLbl.Size = New System.Drawing.Size(109, 14)
        Me.snLbl.TabIndex = 37
        Me.snLbl.Text = "Serial Number"
        '
        'mediumLbl
        '
        Me.mediumLbl.Location = New System.Drawing.Point(110, 76)
        Me.mediumLbl.Name = "mediumLbl"
        Me.mediumLbl.Size = New System.Drawing.Size(109, 14)
        Me.mediumLbl.TabIndex = 39
        Me.mediumLbl.Text = "Default Test Medium"
        '
        'refLvlLbl
        '
        Me.refLvlLbl.Location = New System.Drawing.Point(110, 93)
        Me.refLvlLbl.Name = "refLvlLbl"
        Me.refLvlLbl.Size = New System.Drawing.Size(109, 35)
        Me.refLvlLbl.TabIndex = 38
        Me.refLvlLbl.Text = "Reference Level"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(225, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Pressure Range"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Manufacturer"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(225, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Max. Resolution"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(225, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Notes"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 13)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Model"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 13)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Serial Number"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Test Medium"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Reference Level"
        '
        'digRefBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(482, 485)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "digRefBuilder"
        Me.ShowIcon = False
        Me.Text = "Digital Reference Wizard"
        Me.TabControl1.ResumeLayout(False)
        Me.generalTab.ResumeLayout(False)
        Me.generalTab.PerformLayout()
        Me.calTab.ResumeLayout(False)
        Me.calTab.PerformLayout()
        Me.calDataLocation1.ResumeLayout(False)
        CType(Me.calDataTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.reviewTab.ResumeLayout(False)
        Me.reviewTab.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents generalTab As System.Windows.Forms.TabPage
    Friend WithEvents calTab As System.Windows.Forms.TabPage
    Friend WithEvents reviewTab As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents notesTB As System.Windows.Forms.TextBox
    Friend WithEvents snTB As System.Windows.Forms.TextBox
    Friend WithEvents modelTB As System.Windows.Forms.TextBox
    Friend WithEvents manuTB As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fluidCbo As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents unitsCbo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents maxPTB As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents minPTB As System.Windows.Forms.TextBox
    Friend WithEvents unitslbl2 As System.Windows.Forms.Label
    Friend WithEvents unitslbl1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents calDataTable As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents driftTB As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents uncTB As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents fallCorrTB As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents riseCorrTB As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents nomPTB As System.Windows.Forms.TextBox
    Friend WithEvents resCbo As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents rangeLbl As System.Windows.Forms.Label
    Friend WithEvents resLbl As System.Windows.Forms.Label
    Friend WithEvents notesLbl As System.Windows.Forms.Label
    Friend WithEvents manuLbl As System.Windows.Forms.Label
    Friend WithEvents modelLbl As System.Windows.Forms.Label
    Friend WithEvents snLbl As System.Windows.Forms.Label
    Friend WithEvents mediumLbl As System.Windows.Forms.Label
    Friend WithEvents refLvlLbl As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents certTB As System.Windows.Forms.TextBox
    Friend WithEvents dueCbo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dateCbo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents dateLbl As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents certLbl As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dueLbl As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tcTB As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents calTempTB As System.Windows.Forms.TextBox
    Friend WithEvents tcLbL As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents caltempLbl As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents calDataLocation2 As System.Windows.Forms.Panel
    Friend WithEvents calDataLocation1 As System.Windows.Forms.Panel
    Friend WithEvents NomPress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RisingCorr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FallCorr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Uncertainty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Drift As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents refLvlTB As System.Windows.Forms.ComboBox
End Class
