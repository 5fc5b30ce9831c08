<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class prodRegistration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(prodRegistration))
        Me.fName = New System.Windows.Forms.TextBox()
        Me.country = New System.Windows.Forms.TextBox()
        Me.address = New System.Windows.Forms.TextBox()
        Me.orgName = New System.Windows.Forms.TextBox()
        Me.lName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.suburb = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.state = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pcode = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.regBtn = New System.Windows.Forms.Button()
        Me.cnlBtn = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.emailAdd = New System.Windows.Forms.TextBox()
        Me.contactMe = New System.Windows.Forms.CheckBox()
        Me.completeMsg = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.phoneNo = New System.Windows.Forms.TextBox()
        Me.regLtr = New System.Windows.Forms.Button()
        Me.daysLeft = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'fName
        '
        Me.fName.Location = New System.Drawing.Point(133, 95)
        Me.fName.Name = "fName"
        Me.fName.Size = New System.Drawing.Size(144, 20)
        Me.fName.TabIndex = 0
        '
        'country
        '
        Me.country.Location = New System.Drawing.Point(133, 313)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(197, 20)
        Me.country.TabIndex = 7
        '
        'address
        '
        Me.address.Location = New System.Drawing.Point(133, 173)
        Me.address.Multiline = True
        Me.address.Name = "address"
        Me.address.Size = New System.Drawing.Size(197, 53)
        Me.address.TabIndex = 3
        '
        'orgName
        '
        Me.orgName.Location = New System.Drawing.Point(133, 147)
        Me.orgName.Name = "orgName"
        Me.orgName.Size = New System.Drawing.Size(197, 20)
        Me.orgName.TabIndex = 2
        '
        'lName
        '
        Me.lName.Location = New System.Drawing.Point(133, 121)
        Me.lName.Name = "lName"
        Me.lName.Size = New System.Drawing.Size(144, 20)
        Me.lName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "First Name *"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Last Name *"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Organisation *"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Street Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(46, 235)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "City / Suburb"
        '
        'suburb
        '
        Me.suburb.Location = New System.Drawing.Point(133, 232)
        Me.suburb.Name = "suburb"
        Me.suburb.Size = New System.Drawing.Size(144, 20)
        Me.suburb.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(46, 261)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "State"
        '
        'state
        '
        Me.state.Location = New System.Drawing.Point(133, 258)
        Me.state.Name = "state"
        Me.state.Size = New System.Drawing.Size(144, 20)
        Me.state.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Post Code"
        '
        'pcode
        '
        Me.pcode.Location = New System.Drawing.Point(133, 287)
        Me.pcode.Name = "pcode"
        Me.pcode.Size = New System.Drawing.Size(68, 20)
        Me.pcode.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(46, 316)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Country *"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(53, 39)
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(29, 47)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(397, 30)
        Me.LinkLabel1.TabIndex = 20
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "This software requires registration. Please view the License Agreement and Privacy" &
    " Statement prior to registration."
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(405, 18)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Welcome to the CALVETO Pressure Dead Weight Tester Program"
        '
        'regBtn
        '
        Me.regBtn.Location = New System.Drawing.Point(68, 439)
        Me.regBtn.Name = "regBtn"
        Me.regBtn.Size = New System.Drawing.Size(90, 41)
        Me.regBtn.TabIndex = 11
        Me.regBtn.Text = "Register"
        Me.regBtn.UseVisualStyleBackColor = True
        '
        'cnlBtn
        '
        Me.cnlBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cnlBtn.Location = New System.Drawing.Point(179, 439)
        Me.cnlBtn.Name = "cnlBtn"
        Me.cnlBtn.Size = New System.Drawing.Size(90, 41)
        Me.cnlBtn.TabIndex = 12
        Me.cnlBtn.Text = "Cancel"
        Me.cnlBtn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(46, 371)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Email Address *"
        '
        'emailAdd
        '
        Me.emailAdd.Location = New System.Drawing.Point(133, 368)
        Me.emailAdd.Name = "emailAdd"
        Me.emailAdd.Size = New System.Drawing.Size(197, 20)
        Me.emailAdd.TabIndex = 9
        '
        'contactMe
        '
        Me.contactMe.Location = New System.Drawing.Point(133, 394)
        Me.contactMe.Name = "contactMe"
        Me.contactMe.Size = New System.Drawing.Size(197, 33)
        Me.contactMe.TabIndex = 10
        Me.contactMe.Text = "Please contact me regarding important software updates"
        Me.contactMe.UseVisualStyleBackColor = True
        '
        'completeMsg
        '
        Me.completeMsg.ForeColor = System.Drawing.Color.Maroon
        Me.completeMsg.Location = New System.Drawing.Point(108, 487)
        Me.completeMsg.Name = "completeMsg"
        Me.completeMsg.Size = New System.Drawing.Size(239, 20)
        Me.completeMsg.TabIndex = 26
        Me.completeMsg.Text = "Please complete all required fields for registration"
        Me.completeMsg.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(46, 345)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Telephone No. *"
        '
        'phoneNo
        '
        Me.phoneNo.Location = New System.Drawing.Point(133, 342)
        Me.phoneNo.Name = "phoneNo"
        Me.phoneNo.Size = New System.Drawing.Size(197, 20)
        Me.phoneNo.TabIndex = 8
        '
        'regLtr
        '
        Me.regLtr.Location = New System.Drawing.Point(290, 439)
        Me.regLtr.Name = "regLtr"
        Me.regLtr.Size = New System.Drawing.Size(90, 41)
        Me.regLtr.TabIndex = 30
        Me.regLtr.Text = "Register Later"
        Me.regLtr.UseVisualStyleBackColor = True
        '
        'daysLeft
        '
        Me.daysLeft.Location = New System.Drawing.Point(382, 439)
        Me.daysLeft.Name = "daysLeft"
        Me.daysLeft.Size = New System.Drawing.Size(73, 56)
        Me.daysLeft.TabIndex = 31
        '
        'prodRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.cnlBtn
        Me.ClientSize = New System.Drawing.Size(457, 518)
        Me.Controls.Add(Me.daysLeft)
        Me.Controls.Add(Me.regLtr)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.phoneNo)
        Me.Controls.Add(Me.completeMsg)
        Me.Controls.Add(Me.contactMe)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.emailAdd)
        Me.Controls.Add(Me.cnlBtn)
        Me.Controls.Add(Me.regBtn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pcode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.state)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.suburb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lName)
        Me.Controls.Add(Me.orgName)
        Me.Controls.Add(Me.address)
        Me.Controls.Add(Me.country)
        Me.Controls.Add(Me.fName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "prodRegistration"
        Me.Text = "Product Registration"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents fName As System.Windows.Forms.TextBox
    Friend WithEvents country As System.Windows.Forms.TextBox
    Friend WithEvents address As System.Windows.Forms.TextBox
    Friend WithEvents orgName As System.Windows.Forms.TextBox
    Friend WithEvents lName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents suburb As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents state As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pcode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents regBtn As System.Windows.Forms.Button
    Friend WithEvents cnlBtn As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents emailAdd As System.Windows.Forms.TextBox
    Friend WithEvents contactMe As System.Windows.Forms.CheckBox
    Friend WithEvents completeMsg As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents phoneNo As System.Windows.Forms.TextBox
    Friend WithEvents regLtr As System.Windows.Forms.Button
    Friend WithEvents daysLeft As System.Windows.Forms.Label
End Class
