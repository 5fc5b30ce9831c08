<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestBuilder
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.emptylbl = New System.Windows.Forms.Label()
        Me.testGrid = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllPointsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveSelectedPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChooseTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MechanicalPressureGaugeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalPressureGaugeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressureTransmitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoTemplatesListedClickToAddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.testGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'emptylbl
        '
        Me.emptylbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.emptylbl.BackColor = System.Drawing.Color.Gainsboro
        Me.emptylbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emptylbl.Location = New System.Drawing.Point(23, 112)
        Me.emptylbl.Name = "emptylbl"
        Me.emptylbl.Size = New System.Drawing.Size(956, 324)
        Me.emptylbl.TabIndex = 0
        Me.emptylbl.Text = "TestBuilder currently contains no data. Please add points using the TestBuilder C" & _
    "ontrols or by switching to MultiMode."
        '
        'testGrid
        '
        Me.testGrid.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.testGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.testGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.testGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.testGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.testGrid.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.testGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.testGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.testGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.testGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.testGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.testGrid.EnableHeadersVisualStyles = False
        Me.testGrid.Location = New System.Drawing.Point(8, 36)
        Me.testGrid.Name = "testGrid"
        Me.testGrid.ReadOnly = True
        Me.testGrid.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testGrid.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.testGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ' Mono doesn't grow the rows to their text, so they start tall enough for it.
        Me.testGrid.RowTemplate.Height = 20
        Me.testGrid.RowTemplate.ReadOnly = True
        Me.testGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.testGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.testGrid.ShowEditingIcon = False
        Me.testGrid.Size = New System.Drawing.Size(1000, 413)
        Me.testGrid.TabIndex = 116
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem, Me.EditToolStripMenuItem, Me.MoveTestToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 119
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy To Clipboard"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.BackColor = System.Drawing.Color.Gainsboro
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllPointsToolStripMenuItem, Me.DeleteSelectedPointToolStripMenuItem, Me.MoveSelectedPointToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ClearAllPointsToolStripMenuItem
        '
        Me.ClearAllPointsToolStripMenuItem.Name = "ClearAllPointsToolStripMenuItem"
        Me.ClearAllPointsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ClearAllPointsToolStripMenuItem.Text = "Clear all points"
        '
        'DeleteSelectedPointToolStripMenuItem
        '
        Me.DeleteSelectedPointToolStripMenuItem.Enabled = False
        Me.DeleteSelectedPointToolStripMenuItem.Name = "DeleteSelectedPointToolStripMenuItem"
        Me.DeleteSelectedPointToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteSelectedPointToolStripMenuItem.Text = "Delete selected points"
        '
        'MoveSelectedPointToolStripMenuItem
        '
        Me.MoveSelectedPointToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveUpToolStripMenuItem, Me.MoveDownToolStripMenuItem})
        Me.MoveSelectedPointToolStripMenuItem.Name = "MoveSelectedPointToolStripMenuItem"
        Me.MoveSelectedPointToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.MoveSelectedPointToolStripMenuItem.Text = "Move selected point"
        '
        'MoveUpToolStripMenuItem
        '
        Me.MoveUpToolStripMenuItem.Enabled = False
        Me.MoveUpToolStripMenuItem.Name = "MoveUpToolStripMenuItem"
        Me.MoveUpToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MoveUpToolStripMenuItem.Text = "Move Up"
        '
        'MoveDownToolStripMenuItem
        '
        Me.MoveDownToolStripMenuItem.Enabled = False
        Me.MoveDownToolStripMenuItem.Name = "MoveDownToolStripMenuItem"
        Me.MoveDownToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MoveDownToolStripMenuItem.Text = "Move Down"
        '
        'MoveTestToolStripMenuItem
        '
        Me.MoveTestToolStripMenuItem.BackColor = System.Drawing.Color.Gainsboro
        Me.MoveTestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncludeHeadingsWhenCoptingToolStripMenuItem, Me.ViewOptionsToolStripMenuItem})
        Me.MoveTestToolStripMenuItem.Name = "MoveTestToolStripMenuItem"
        Me.MoveTestToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.MoveTestToolStripMenuItem.Text = "Options"
        '
        'IncludeHeadingsWhenCoptingToolStripMenuItem
        '
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem.Checked = True
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem.Name = "IncludeHeadingsWhenCoptingToolStripMenuItem"
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.IncludeHeadingsWhenCoptingToolStripMenuItem.Text = "Include headings when copying"
        '
        'ViewOptionsToolStripMenuItem
        '
        Me.ViewOptionsToolStripMenuItem.Name = "ViewOptionsToolStripMenuItem"
        Me.ViewOptionsToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ViewOptionsToolStripMenuItem.Text = "Customise TestBuilder"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.Gainsboro
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChooseTemplateToolStripMenuItem, Me.AddAToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(120, 20)
        Me.ToolStripMenuItem1.Text = "Export To Template"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ChooseTemplateToolStripMenuItem
        '
        Me.ChooseTemplateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MechanicalPressureGaugeToolStripMenuItem, Me.DigitalPressureGaugeToolStripMenuItem, Me.PressureTransmitterToolStripMenuItem, Me.NoTemplatesListedClickToAddToolStripMenuItem})
        Me.ChooseTemplateToolStripMenuItem.Name = "ChooseTemplateToolStripMenuItem"
        Me.ChooseTemplateToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ChooseTemplateToolStripMenuItem.Text = "Choose Template"
        '
        'MechanicalPressureGaugeToolStripMenuItem
        '
        Me.MechanicalPressureGaugeToolStripMenuItem.Name = "MechanicalPressureGaugeToolStripMenuItem"
        Me.MechanicalPressureGaugeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.MechanicalPressureGaugeToolStripMenuItem.Text = "Mechanical Pressure Gauge"
        '
        'DigitalPressureGaugeToolStripMenuItem
        '
        Me.DigitalPressureGaugeToolStripMenuItem.Name = "DigitalPressureGaugeToolStripMenuItem"
        Me.DigitalPressureGaugeToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.DigitalPressureGaugeToolStripMenuItem.Text = "Digital Pressure Gauge"
        '
        'PressureTransmitterToolStripMenuItem
        '
        Me.PressureTransmitterToolStripMenuItem.Name = "PressureTransmitterToolStripMenuItem"
        Me.PressureTransmitterToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.PressureTransmitterToolStripMenuItem.Text = "Pressure Transmitter"
        '
        'NoTemplatesListedClickToAddToolStripMenuItem
        '
        Me.NoTemplatesListedClickToAddToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoTemplatesListedClickToAddToolStripMenuItem.Name = "NoTemplatesListedClickToAddToolStripMenuItem"
        Me.NoTemplatesListedClickToAddToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.NoTemplatesListedClickToAddToolStripMenuItem.Text = "Click to Add"
        '
        'AddAToolStripMenuItem
        '
        Me.AddAToolStripMenuItem.Name = "AddAToolStripMenuItem"
        Me.AddAToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AddAToolStripMenuItem.Text = "Manage Templates"
        '
        'TestBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1018, 461)
        Me.Controls.Add(Me.emptylbl)
        Me.Controls.Add(Me.testGrid)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TestBuilder"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TestBuilder"
        CType(Me.testGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents emptylbl As System.Windows.Forms.Label
    Friend WithEvents testGrid As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllPointsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedPointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveSelectedPointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncludeHeadingsWhenCoptingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChooseTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoTemplatesListedClickToAddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MechanicalPressureGaugeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalPressureGaugeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressureTransmitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
