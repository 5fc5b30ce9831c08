<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class firstUseFrm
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
        Me.welcomeLbl = New System.Windows.Forms.Label()
        Me.demoBtn = New System.Windows.Forms.Button()
        Me.importBtn = New System.Windows.Forms.Button()
        Me.digRefBtn = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'welcomeLbl
        '
        Me.welcomeLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welcomeLbl.Location = New System.Drawing.Point(12, 12)
        Me.welcomeLbl.Name = "welcomeLbl"
        Me.welcomeLbl.Size = New System.Drawing.Size(360, 64)
        Me.welcomeLbl.TabIndex = 4
        Me.welcomeLbl.Text = "Welcome. No tester is loaded yet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load the demo data, import a data file, or add a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "digital reference to begin."
        '
        'demoBtn
        '
        Me.demoBtn.Location = New System.Drawing.Point(92, 86)
        Me.demoBtn.Name = "demoBtn"
        Me.demoBtn.Size = New System.Drawing.Size(200, 27)
        Me.demoBtn.TabIndex = 0
        Me.demoBtn.Text = "Load demo data"
        Me.demoBtn.UseVisualStyleBackColor = True
        '
        'importBtn
        '
        Me.importBtn.Location = New System.Drawing.Point(92, 119)
        Me.importBtn.Name = "importBtn"
        Me.importBtn.Size = New System.Drawing.Size(200, 27)
        Me.importBtn.TabIndex = 1
        Me.importBtn.Text = "Import a data file"
        Me.importBtn.UseVisualStyleBackColor = True
        '
        'digRefBtn
        '
        Me.digRefBtn.Location = New System.Drawing.Point(92, 152)
        Me.digRefBtn.Name = "digRefBtn"
        Me.digRefBtn.Size = New System.Drawing.Size(200, 27)
        Me.digRefBtn.TabIndex = 2
        Me.digRefBtn.Text = "Add a digital reference"
        Me.digRefBtn.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(297, 196)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'firstUseFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(384, 231)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.digRefBtn)
        Me.Controls.Add(Me.importBtn)
        Me.Controls.Add(Me.demoBtn)
        Me.Controls.Add(Me.welcomeLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "firstUseFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents welcomeLbl As System.Windows.Forms.Label
    Friend WithEvents demoBtn As System.Windows.Forms.Button
    Friend WithEvents importBtn As System.Windows.Forms.Button
    Friend WithEvents digRefBtn As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
