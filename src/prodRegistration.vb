Imports System.Xml

''' <summary>
''' Registration window. It keeps one prodReg node in the data file, and its regcompleted value is
''' "true" after Register, "trial" after Register Later, or "false" once the trial has expired.
''' </summary>
Public Class prodRegistration
    'Used for registration and trial validation
    Dim filePath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\MivoLin\APLdata.aplx"
    ''' <summary>
    ''' The window is shown owned by this form, so it stays in front of this TopMost window instead
    ''' of behind it.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim licens As String = My.Resources.Software_License
        licenseForm.rtbox.Rtf = licens
        licenseForm.Show(Me)
    End Sub
    Private Sub regBtn_Click(sender As Object, e As EventArgs) Handles regBtn.Click
        'Validate entries performed here
        If validateInput() = True Then
            'User filled out all fields
            sendRegistration()
        Else
            'user did not fill out the appropriate fields
            completeMsg.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The registration is saved and the form closes whether or not the email goes out. The sentOK
    ''' value records which of the two happened.
    ''' </summary>
    Private Sub sendRegistration()
        Dim emailAddress As String
        Dim smtp As New System.Net.Mail.SmtpClient
        Dim msg As New System.Net.Mail.MailMessage
        ' Both buttons are disabled before the blocking ping and send, so the user cannot cancel
        ' or submit twice while they run.
        cnlBtn.Enabled = False
        regBtn.Enabled = False
        Cursor.Current = Cursors.WaitCursor
        regBtn.Text = "Please Wait..."
        ' Send blocks the UI thread, so without an explicit Refresh the "Please Wait..." text
        ' would not be painted until afterwards.
        regBtn.Refresh()
        Dim pingStatus As Boolean = True
        Try
            ' The ping waits at most 1000 ms. Any exception, such as no network or a failed name
            ' lookup, counts as offline.
            If My.Computer.Network.Ping("smtp.gmail.com", 1000) Then
                pingStatus = True
            Else
                pingStatus = False
            End If
        Catch ex As Exception
            pingStatus = False
        End Try

        emailAddress = "registration@vendor.example"
        smtp.Host = "smtp.gmail.com"
        smtp.EnableSsl = True
        smtp.Port = 587
        smtp.Credentials = New System.Net.NetworkCredential("sales@vendor.example", "YOUR_SMTP_PASSWORD")
        ' A send can block the window for up to 15 seconds before it throws.
        smtp.Timeout = 15000
        msg.To.Add(emailAddress)
        msg.From = New System.Net.Mail.MailAddress("sender@vendor.example", "CALVETO Pressure Product Registration")
        msg.IsBodyHtml = True
        msg.Body = "<HTML><p>CALVETO Pressure Software Registration</p>" & "<p>First Name: " & fName.Text & "</p>" & "<p>Last Name: " & lName.Text & "</p>" & "<p>Orginisation: " & orgName.Text & "</p>" & "<p>Street Address: " & address.Text & "</p>" & "<p>City: " & suburb.Text & "</p>" & "<p>Post Code: " & pcode.Text & "</p>" & "<p>Country: " & country.Text & "</p>" & "<p>State: " & state.Text & "</p>" & "<p>Email: " & emailAdd.Text & "</p>" & "<p>Phone: " & phoneNo.Text & "</p>" & "<p>Allowed to contact me: " & contactMe.Checked & "</p></HTML>"
        msg.Subject = "Registration from " & country.Text & ". version " & VersionNumber()

        ' The send is only tried when the ping succeeded. A failed send clears the same flag, so
        ' one value covers both no network and a rejected send.
        If pingStatus = True Then
            'there IS internet
            Try
                smtp.Send(msg)
            Catch ex As Exception
                pingStatus = False
            End Try
        End If
        If pingStatus = False Then
            MsgBox("Registration has failed. You can continue using the product but you will not be alerted of important product updates. Please email your registration information to registration@vendor.example.", , "Unable to send registration")
        End If
        Cursor.Current = Cursors.Default
        ' regcompleted is saved as "true" even when sending failed.
        saveRegistration(pingStatus)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' This replaces any existing prodReg node with the full contact details. The file must already
    ''' exist with a root element. Any failure is only reported in a message box, and the form still
    ''' closes.
    ''' </summary>
    Sub saveRegistration(sendSuccess As Boolean)
        'create nodes for the product registration section
        Dim docConfig As New XmlDocument
        Try
            'write to the file (xml format)
            docConfig.Load(filePath)

            'check for existing reg information in the file
            Dim remNodes As XmlNodeList = docConfig.SelectNodes("descendant::prodReg")

            'remove the existing registration node (refreshing with new info)
            If remNodes.Count > 0 Then
                docConfig.LastChild.RemoveChild(remNodes.Item(0))
            End If

            'create new product registration node
            Dim regToolsChild As XmlElement = docConfig.CreateElement("prodReg")

            'create all value nodes
            Dim regComplete As XmlElement = docConfig.CreateElement("regcompleted")
            regComplete.InnerText = "true"
            Dim sendComplete As XmlElement = docConfig.CreateElement("sentOK")
            ' Boolean.ToString writes "True"/"False" with a capital letter, unlike the lowercase
            ' "true" in regcompleted.
            sendComplete.InnerText = sendSuccess.ToString
            Dim firstName As XmlElement = docConfig.CreateElement("firstName")
            firstName.InnerText = fName.Text
            Dim lastName As XmlElement = docConfig.CreateElement("lastname")
            lastName.InnerText = lName.Text
            Dim organisation As XmlElement = docConfig.CreateElement("orginisation")
            organisation.InnerText = orgName.Text
            Dim street As XmlElement = docConfig.CreateElement("streetAddress")
            street.InnerText = address.Text
            Dim city As XmlElement = docConfig.CreateElement("city")
            city.InnerText = suburb.Text
            Dim stateElement As XmlElement = docConfig.CreateElement("state")
            stateElement.InnerText = state.Text
            Dim postCode As XmlElement = docConfig.CreateElement("postCode")
            postCode.InnerText = pcode.Text
            Dim phone As XmlElement = docConfig.CreateElement("telephone")
            phone.InnerText = phoneNo.Text
            Dim email As XmlElement = docConfig.CreateElement("email")
            email.InnerText = emailAdd.Text
            Dim contact As XmlElement = docConfig.CreateElement("contactMe")
            contact.InnerText = contactMe.Checked.ToString

            'append each value node to the product registration node
            regToolsChild.AppendChild(regComplete)
            regToolsChild.AppendChild(sendComplete)
            regToolsChild.AppendChild(firstName)
            regToolsChild.AppendChild(lastName)
            regToolsChild.AppendChild(organisation)
            regToolsChild.AppendChild(street)
            regToolsChild.AppendChild(city)
            regToolsChild.AppendChild(stateElement)
            regToolsChild.AppendChild(postCode)
            regToolsChild.AppendChild(phone)
            regToolsChild.AppendChild(email)
            regToolsChild.AppendChild(contact)

            'append the registration node to the parent node
            docConfig.DocumentElement.AppendChild(regToolsChild)

            'save the xml file
            docConfig.Save(filePath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This returns True only if every check passes. Every field is checked, so all bad fields are
    ''' highlighted at once. Fields that pass are reset to white, which clears any earlier
    ''' highlight.
    ''' </summary>
    Private Function validateInput() As Boolean
        Dim errors As Boolean = True
        Dim errorColor As System.Drawing.Color
        errorColor = New Color
        errorColor = Drawing.Color.PeachPuff

        ' Only the fields marked * are checked for being empty. Text made only of spaces passes.
        If fName.Text = "" Then
            errors = False
            fName.BackColor = errorColor
        Else
            fName.BackColor = Drawing.Color.White
        End If
        If lName.Text = "" Then
            errors = False
            lName.BackColor = errorColor
        Else
            lName.BackColor = Drawing.Color.White
        End If
        If orgName.Text = "" Then
            errors = False
            orgName.BackColor = errorColor
        Else
            orgName.BackColor = Drawing.Color.White
        End If
        If country.Text = "" Then
            errors = False
            country.BackColor = errorColor
        Else
            country.BackColor = Drawing.Color.White
        End If

        'Regex for phone
        Dim phonePattern As String = "^[+()]?[() \d]+$"

        'Regex for email address must contain @ and . (period)
        Dim emailPattern As String = "^[A-Za-z0-9_\.-]+@[A-Za-z0-9_\.-]+[A-Za-z0-9_][A-Za-z0-9_].[A-Za-z0-9_\.-]+[A-Za-z0-9_][A-Za-z0-9_]" & "$"

        'validate phone 
        If System.Text.RegularExpressions.Regex.Match(phoneNo.Text, phonePattern).Success Then
            ' "+61 (3) 9555 0100" passes. Empty text fails, and so does text with dashes such as
            ' "03-9555".
            phoneNo.BackColor = Drawing.Color.White
        Else
            errors = False
            phoneNo.BackColor = errorColor
        End If

        If System.Text.RegularExpressions.Regex.Match(emailAdd.Text, emailPattern).Success Then
            'valid email
            emailAdd.BackColor = Drawing.Color.White
        Else
            errors = False
            'invalid email
            emailAdd.BackColor = errorColor
        End If

        Return errors
    End Function

    ''' <summary>
    ''' The data file and an installdate element must exist before the form loads. This part is not
    ''' inside a Try, so a missing file or element throws here.
    ''' </summary>
    Private Sub prodRegistration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'calculates days user has to register
        Dim trialPeriod As Integer = 30 'days
        ' Only the first installdate found is used.
        Dim installDateQuery = From c As XElement In XDocument.Load(filePath).Descendants("installdate")
                               Select c.Value
        Dim installDate As IEnumerable(Of String) = installDateQuery

        'installDate(0) is the value of the date when app was installed for the user
        Dim DaysLapsed As Integer = Today.Subtract(installDate(0)).Days
        ' For example, with an install 10 days ago this gives 30 - 10 = 20 days. Day 30 still
        ' shows 0 days, and the trial only counts as expired from day 31.
        Dim daysLeftText As Integer = trialPeriod - DaysLapsed
        If daysLeftText < 0 Then
            'trial period has expired
            'write to xml file to prevent following through to the program
            daysLeft.Text = "The trial period has expired"
            ' Once the trial has expired, only Register or Cancel remain.
            regLtr.Enabled = False
            'create an object of the current xmlfile
            Dim docConfig As New XmlDocument
            Try
                'read from the file (xml format) and get the values
                docConfig.Load(filePath)

                'check if complete already
                Dim remNodes As XmlNodeList = docConfig.SelectNodes("descendant::prodReg")

                'remove the existing registration node (refreshing with new info)
                If remNodes.Count > 0 Then
                    ' Any existing prodReg node is replaced by one that holds only regcompleted =
                    ' "false".
                    docConfig.LastChild.RemoveChild(remNodes.Item(0))
                End If

                'create new parent node
                Dim regToolsChild As XmlElement = docConfig.CreateElement("prodReg")

                'create node to assign value in XML tree...then populate value into xml tree
                Dim regComplete As XmlElement = docConfig.CreateElement("regcompleted")
                regComplete.InnerText = "false"

                'append daughter node to parent node
                regToolsChild.AppendChild(regComplete)

                'append parent node to the document root in XML tree
                docConfig.DocumentElement.AppendChild(regToolsChild)

                'save the xml file
                docConfig.Save(filePath)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' This is reached for 0 to 30 remaining days.
            daysLeft.Text = daysLeftText & " days of trial remaining"
        End If

    End Sub

    ''' <summary>
    ''' This overwrites prodReg with only regcompleted = "trial", so any contact details stored
    ''' earlier are dropped.
    ''' </summary>
    Private Sub regLtr_Click(sender As Object, e As EventArgs) Handles regLtr.Click
        Dim filePath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\MivoLin\APLdata.aplx"
        Dim docConfig As New XmlDocument
        Try
            'read from the file (xml format) and get the values
            docConfig.Load(filePath)

            'check if complete already
            Dim remNodes As XmlNodeList = docConfig.SelectNodes("descendant::prodReg")

            'remove the existing registration node (refreshing with new info)
            If remNodes.Count > 0 Then
                docConfig.LastChild.RemoveChild(remNodes.Item(0))
            End If

            'create new parent node
            Dim regToolsChild As XmlElement = docConfig.CreateElement("prodReg")

            'create node to assign value in XML tree...then populate value into xml tree
            Dim regComplete As XmlElement = docConfig.CreateElement("regcompleted")
            regComplete.InnerText = "trial"

            'append daughter node to parent node
            regToolsChild.AppendChild(regComplete)

            'append parent node to the document root in XML tree
            docConfig.DocumentElement.AppendChild(regToolsChild)

            'save the xml file
            docConfig.Save(filePath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The form closes even if the save failed.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
