''' <summary>
''' Lists the pressure balances and digital references stored in the XML file at
''' PressureForm.calvetoFilePath in a grid, and removes selected entries from that file.
''' PopulateGrid rebuilds the grid from the file every time it runs, so the file is the only store
''' and the grid is never edited directly. Deleting loads the file, removes the matching elements,
''' saves the file, rebuilds the grid and then asks PressureForm to update its piston list, in that
''' order. Importing follows the same pattern of changing the file first and refreshing the grid
''' afterwards.
''' </summary>
Public Class testerManage
    'Populate grid
    Private Sub testerManage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateGrid()
    End Sub
    Public Sub PopulateGrid()
        'Datatable to populate
        Dim testerTable As DataTable = Nothing
        testerTable = New DataTable
        'Datatable columns
        testerTable.Columns.Add("Certificate")
        testerTable.Columns.Add("Date")
        testerTable.Columns.Add("Make & Model")
        testerTable.Columns.Add("Serial No.")
        testerTable.Columns.Add("Piston(s)")
        'Fill the pressure balance rows
        Dim xmlFile As XDocument = XDocument.Load(PressureForm.calvetoFilePath)
        'Query the entries
        Dim queryLinq = From pressureStandard In xmlFile.Descendants("pressurebalance")
                        Select pressureStandard
        'Fill the datatable
        For Each pressureStandard In queryLinq
            'Create a new row
            Dim row As DataRow = testerTable.NewRow
            'Add the cell data
            row.Item("Certificate") = pressureStandard.<certNo>.Value
            row.Item("Date") = pressureStandard.<certDate>.Value
            row.Item("Make & Model") = pressureStandard.<manufacturer>.Value & " " & pressureStandard.<model>.Value
            row.Item("Serial No.") = pressureStandard.<sn>.Value
            'Get all of the pistons
            For Each piston In pressureStandard.Elements("piston")
                ' A new row's Piston(s) cell is DBNull, whose ToString is empty, so the first
                ' piston is written without a leading newline. For example, pistons A and B give
                ' "A sn1", a newline, then "B sn2".
                If row.Item("Piston(s)").ToString = "" Then
                    row.Item("Piston(s)") = piston.<range>.@name & " " & piston.<range>.<sn>.Value
                Else
                    row.Item("Piston(s)") = row.Item("Piston(s)").ToString() & ControlChars.NewLine & piston.<range>.@name & " " & piston.<range>.<sn>.Value
                End If

            Next
            'Add the row
            testerTable.Rows.Add(row)
        Next
        'Fill the digital references
        queryLinq = From pressureStandard In xmlFile.Descendants("digitalref")
                    Select pressureStandard
        'Fill the datatable
        For Each pressureStandard In queryLinq
            'Create a new row
            Dim row As DataRow = testerTable.NewRow
            'Add the cell data
            row.Item("Certificate") = pressureStandard.<certNo>.Value
            row.Item("Date") = pressureStandard.<certDate>.Value
            ' The delete handler matches digital references against this exact "manufacturer
            ' model" join, so the two formats must stay in step.
            row.Item("Make & Model") = pressureStandard.<manufacturer>.Value & " " & pressureStandard.<model>.Value
            row.Item("Serial No.") = pressureStandard.<sn>.Value
            ' Digital references have no pistons, so a fixed placeholder fills the cell.
            row.Item("Piston(s)") = "N/A"
            'Add the row
            testerTable.Rows.Add(row)
        Next
        'Set the datasource
        Me.existingGrid.DataSource = testerTable
    End Sub

    Private Sub existingGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles existingGrid.SelectionChanged
        ' Delete is enabled only while a row is selected, because the delete handler reads
        ' SelectedRows(0).
        If Me.existingGrid.SelectedRows.Count <> 0 Then
            Me.DeleteToolStripMenuItem.Enabled = True
        Else
            Me.DeleteToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for both the menu item and the grid's own row-delete key, acting only on the first
    ''' selected row. Pressure balances match on certificate number alone, so every one sharing that
    ''' number is removed. Digital references must also match on make and model and on serial
    ''' number.
    ''' </summary>
    Private Sub deleteBtn_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles DeleteToolStripMenuItem.Click, existingGrid.UserDeletingRow
        'Delete the rows
        Dim xmlFile As XDocument = XDocument.Load(PressureForm.calvetoFilePath)
        'Select the rows
        Dim queryLinq = From pressureStandard In xmlFile.Descendants("pressurebalance")
                Where pressureStandard.<certNo>.Value = CStr(Me.existingGrid.SelectedRows(0).Cells("Certificate").Value)
        'Delete all entries
        While queryLinq.Count <> 0
            ' The query is deferred, so Count re-evaluates it after each Remove. Each pass removes
            ' one match until none remain, and the sequence is never changed while being
            ' enumerated.
            queryLinq(0).Remove()
        End While
        'digital references
        queryLinq = From pressureStandard In xmlFile.Descendants("digitalref")
                Where pressureStandard.<certNo>.Value = CStr(Me.existingGrid.SelectedRows(0).Cells("Certificate").Value) And _
                      pressureStandard.<manufacturer>.Value & " " & pressureStandard.<model>.Value = CStr(Me.existingGrid.SelectedRows(0).Cells("Make & Model").Value) And pressureStandard.<sn>.Value = CStr(Me.existingGrid.SelectedRows(0).Cells("Serial No.").Value)
        'Delete all entries
        While queryLinq.Count <> 0
            queryLinq(0).Remove()
        End While
        'Save the file
        xmlFile.Save(PressureForm.calvetoFilePath)
        'Refresh the grid

        PopulateGrid()
        'Update the piston list
        PressureForm.updatePistonList()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoneToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LoadFromAPLxFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromAPLxFileToolStripMenuItem.Click
        'Open the files
        PressureForm.ImportCALVETOFileDialog(True)
        ' The grid is rebuilt after the import dialog returns, so any entries the import added to
        ' the file are shown.
        PopulateGrid()
    End Sub

    Private Sub AddNewDigitalReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDigitalReferenceToolStripMenuItem.Click
        'show the form
        digRefBuilder.ShowDialog()
    End Sub
End Class
