<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGravity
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGrav = New System.Windows.Forms.TextBox()
        Me.txtGravUnc = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblplusminus = New System.Windows.Forms.Label()
        Me.lblmpers = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 46)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter a new gravity value as well as an uncertainty in that value at the 95% conf" & _
    "idence interval."
        '
        'txtGrav
        '
        Me.txtGrav.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrav.Location = New System.Drawing.Point(12, 12)
        Me.txtGrav.Name = "txtGrav"
        Me.txtGrav.Size = New System.Drawing.Size(120, 24)
        Me.txtGrav.TabIndex = 3
        '
        'txtGravUnc
        '
        Me.txtGravUnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGravUnc.Location = New System.Drawing.Point(171, 13)
        Me.txtGravUnc.Name = "txtGravUnc"
        Me.txtGravUnc.Size = New System.Drawing.Size(100, 24)
        Me.txtGravUnc.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(320, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 25)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblplusminus
        '
        Me.lblplusminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplusminus.Location = New System.Drawing.Point(138, 15)
        Me.lblplusminus.Name = "lblplusminus"
        Me.lblplusminus.Size = New System.Drawing.Size(27, 23)
        Me.lblplusminus.TabIndex = 10
        Me.lblplusminus.Text = "+/-4"
        '
        'lblmpers
        '
        Me.lblmpers.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmpers.Location = New System.Drawing.Point(277, 15)
        Me.lblmpers.Name = "lblmpers"
        Me.lblmpers.Size = New System.Drawing.Size(44, 20)
        Me.lblmpers.TabIndex = 11
        Me.lblmpers.Text = "m/s"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(171, 99)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 24)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(251, 99)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 24)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnMore
        '
        Me.btnMore.Location = New System.Drawing.Point(12, 99)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(85, 24)
        Me.btnMore.TabIndex = 14
        Me.btnMore.Text = "More..."
        Me.btnMore.UseVisualStyleBackColor = True
        '
        'frmGravity
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(329, 131)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMore)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblmpers)
        Me.Controls.Add(Me.lblplusminus)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtGravUnc)
        Me.Controls.Add(Me.txtGrav)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimumSize = New System.Drawing.Size(331, 133)
        Me.Name = "frmGravity"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGrav As System.Windows.Forms.TextBox
    Friend WithEvents txtGravUnc As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblplusminus As System.Windows.Forms.Label
    Friend WithEvents lblmpers As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnMore As System.Windows.Forms.Button
End Class
