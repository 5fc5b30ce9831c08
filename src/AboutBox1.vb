''' <summary>
''' Fills an About dialog from the assembly's metadata when it loads. The OK button closes the
''' dialog, and the link label opens the system's default mail handler. All the text is set once at
''' load, so the form keeps no other state.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim ApplicationTitle As String
        ' If the assembly's title attribute is empty, the title falls back to the assembly name
        ' with any extension removed.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        ' The description is fixed text, not assembly metadata, and each pair of vbCrLf leaves a
        ' blank line between paragraphs.
        Me.TextBoxDescription.Text = "This software is written and developed by Northwind Gauge Instruments Co. " & vbCrLf & vbCrLf & "It is not permissible to modify, copy, duplicate, distribute, reproduce, reverse engineer, license or sublicense the Software or associated documentation, or transfer or convey the Software or any right in the Software to anyone else without the prior written consent of Northwind Gauge Instruments Co." & vbCrLf & "CALVETO Pressure 2 is provided 'as is', without warranty of any kind, express or implied. In no event shall the authors or copyright holders be liable for any claim, damages or other liability, whether in an action of contract, tort or otherwise, arising from, out of or in connection with this software."

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with a mailto URI depends on shell execution to reach whichever mail
        ' client is registered.
        System.Diagnostics.Process.Start("mailto:sales@northwind-lab.example")
    End Sub
End Class
