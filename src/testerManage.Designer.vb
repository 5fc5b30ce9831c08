<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class testerManage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(testerManage))
        Me.existingGrid = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AddImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFromAPLxFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewDigitalReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.existingGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'existingGrid
        '
        Me.existingGrid.AllowUserToAddRows = False
        Me.existingGrid.AllowUserToDeleteRows = False
        Me.existingGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.existingGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.existingGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.existingGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.existingGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.existingGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.existingGrid.EnableHeadersVisualStyles = False
        Me.existingGrid.Location = New System.Drawing.Point(12, 55)
        Me.existingGrid.MultiSelect = False
        Me.existingGrid.Name = "existingGrid"
        Me.existingGrid.ReadOnly = True
        Me.existingGrid.RowHeadersVisible = False
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.existingGrid.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.existingGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.existingGrid.Size = New System.Drawing.Size(625, 269)
        Me.existingGrid.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddImportToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.DoneToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(649, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AddImportToolStripMenuItem
        '
        Me.AddImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFromAPLxFileToolStripMenuItem, Me.AddNewDigitalReferenceToolStripMenuItem})
        Me.AddImportToolStripMenuItem.Name = "AddImportToolStripMenuItem"
        Me.AddImportToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.AddImportToolStripMenuItem.Text = "Add / Import"
        '
        'LoadFromAPLxFileToolStripMenuItem
        '
        Me.LoadFromAPLxFileToolStripMenuItem.Name = "LoadFromAPLxFileToolStripMenuItem"
        Me.LoadFromAPLxFileToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.LoadFromAPLxFileToolStripMenuItem.Text = "Load from CALVETO(x) file"
        '
        'AddNewDigitalReferenceToolStripMenuItem
        '
        Me.AddNewDigitalReferenceToolStripMenuItem.Name = "AddNewDigitalReferenceToolStripMenuItem"
        Me.AddNewDigitalReferenceToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.AddNewDigitalReferenceToolStripMenuItem.Text = "Add new digital reference"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'DoneToolStripMenuItem
        '
        Me.DoneToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DoneToolStripMenuItem.Name = "DoneToolStripMenuItem"
        Me.DoneToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DoneToolStripMenuItem.Text = "Done"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Existing References:"
        '
        'testerManage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(649, 338)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.existingGrid)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "testerManage"
        Me.Text = "Tester Management"
        CType(Me.existingGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents existingGrid As DataGridView
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AddImportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadFromAPLxFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddNewDigitalReferenceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DoneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
End Class
