<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContact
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
        Me.companyLbl = New System.Windows.Forms.Label()
        Me.webLbl = New System.Windows.Forms.Label()
        Me.webLink = New System.Windows.Forms.LinkLabel()
        Me.salesLbl = New System.Windows.Forms.Label()
        Me.salesLink = New System.Windows.Forms.LinkLabel()
        Me.registrationLbl = New System.Windows.Forms.Label()
        Me.registrationLink = New System.Windows.Forms.LinkLabel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'companyLbl
        '
        Me.companyLbl.AutoSize = True
        Me.companyLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.companyLbl.Location = New System.Drawing.Point(12, 14)
        Me.companyLbl.Name = "companyLbl"
        Me.companyLbl.Size = New System.Drawing.Size(250, 16)
        Me.companyLbl.TabIndex = 0
        Me.companyLbl.Text = "Northwind Gauge Instruments Co."
        '
        'webLbl
        '
        Me.webLbl.AutoSize = True
        Me.webLbl.Location = New System.Drawing.Point(13, 48)
        Me.webLbl.Name = "webLbl"
        Me.webLbl.Size = New System.Drawing.Size(52, 13)
        Me.webLbl.TabIndex = 1
        Me.webLbl.Text = "Web site:"
        '
        'webLink
        '
        Me.webLink.AutoSize = True
        Me.webLink.Location = New System.Drawing.Point(130, 48)
        Me.webLink.Name = "webLink"
        Me.webLink.Size = New System.Drawing.Size(104, 13)
        Me.webLink.TabIndex = 2
        Me.webLink.TabStop = True
        Me.webLink.Text = "www.vendor.example"
        '
        'salesLbl
        '
        Me.salesLbl.AutoSize = True
        Me.salesLbl.Location = New System.Drawing.Point(13, 72)
        Me.salesLbl.Name = "salesLbl"
        Me.salesLbl.Size = New System.Drawing.Size(97, 13)
        Me.salesLbl.TabIndex = 3
        Me.salesLbl.Text = "Sales and support:"
        '
        'salesLink
        '
        Me.salesLink.AutoSize = True
        Me.salesLink.Location = New System.Drawing.Point(130, 72)
        Me.salesLink.Name = "salesLink"
        Me.salesLink.Size = New System.Drawing.Size(160, 13)
        Me.salesLink.TabIndex = 4
        Me.salesLink.TabStop = True
        Me.salesLink.Text = "sales@northwind-lab.example"
        '
        'registrationLbl
        '
        Me.registrationLbl.AutoSize = True
        Me.registrationLbl.Location = New System.Drawing.Point(13, 96)
        Me.registrationLbl.Name = "registrationLbl"
        Me.registrationLbl.Size = New System.Drawing.Size(107, 13)
        Me.registrationLbl.TabIndex = 5
        Me.registrationLbl.Text = "Product registration:"
        '
        'registrationLink
        '
        Me.registrationLink.AutoSize = True
        Me.registrationLink.Location = New System.Drawing.Point(130, 96)
        Me.registrationLink.Name = "registrationLink"
        Me.registrationLink.Size = New System.Drawing.Size(150, 13)
        Me.registrationLink.TabIndex = 6
        Me.registrationLink.TabStop = True
        Me.registrationLink.Text = "registration@vendor.example"
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(247, 130)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'frmContact
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(334, 165)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.registrationLink)
        Me.Controls.Add(Me.registrationLbl)
        Me.Controls.Add(Me.salesLink)
        Me.Controls.Add(Me.salesLbl)
        Me.Controls.Add(Me.webLink)
        Me.Controls.Add(Me.webLbl)
        Me.Controls.Add(Me.companyLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContact"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents companyLbl As System.Windows.Forms.Label
    Friend WithEvents webLbl As System.Windows.Forms.Label
    Friend WithEvents webLink As System.Windows.Forms.LinkLabel
    Friend WithEvents salesLbl As System.Windows.Forms.Label
    Friend WithEvents salesLink As System.Windows.Forms.LinkLabel
    Friend WithEvents registrationLbl As System.Windows.Forms.Label
    Friend WithEvents registrationLink As System.Windows.Forms.LinkLabel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
