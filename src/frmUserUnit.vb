Imports System.Xml
Public Class frmUserUnit

    Dim filePath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\MivoLin\APLdata.aplx"
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtUnitname.Text = "" Then
            MsgBox("Unit name cannot be blank")
            Exit Sub
        End If

        If Not IsNumeric(txtConversion.Text) Then
            MsgBox("Conversion must be a number")
            Exit Sub
        End If

        Dim suffix As Boolean = False

        ' Units are keyed by the name plus " (custom)", so a custom unit can share a base name
        ' with a built-in unit without clashing.
        If PressureForm.Units.ContainsKey(txtUnitname.Text + " (custom)") Then
            MsgBox("A custom unit with this name already exists. Please specify a different name or remove the existing unit first.", , "Unit already exists")
            Exit Sub
        End If

        If suffix = True Then
            MsgBox("A custom unit already exists with this name. Your new units will be called " + txtUnitname.Text + " for clarity", MsgBoxStyle.Information, "Unit already exixts")
        End If
        'add newly made units to array and square selection
        PressureForm.Units.Add(txtUnitname.Text + " (custom)", CDbl(txtConversion.Text))
        PressureForm.cboUnits.Items.Add(txtUnitname.Text + " (custom)")

        'save new unit to file
        'if File is empty, create units node if it does not exist, then append new unit

        Dim xDoc As New XmlDocument

        Try
            ' The dictionary and combo box are already updated, so if loading or saving fails they
            ' keep the new unit that the file lacks.
            xDoc.Load(filePath)

            'build unit element
            Dim unitElement As XmlElement = xDoc.CreateElement("unitconversion")
            Dim possAttr As XmlAttribute = xDoc.CreateAttribute("Unit")
            ' The attribute holds the suffixed key, but the Unit child holds the bare name;
            ' populateTable and Delete read and match only the bare name.
            possAttr.Value = txtUnitname.Text + " (custom)"
            unitElement.Attributes.Append(possAttr)

            'sub elements
            Dim unitnamelement As XmlElement = xDoc.CreateElement("Unit")
            unitnamelement.InnerText = txtUnitname.Text
            Dim unitfactorElement As XmlElement = xDoc.CreateElement("Factor")
            ' The file keeps the factor as the start-up reads it with Val, in the invariant
            ' culture, so "1,000.5" typed is saved as 1000.5.
            unitfactorElement.InnerText = CDbl(txtConversion.Text).ToString(Globalization.CultureInfo.InvariantCulture)
            Dim unitReferenceElement As XmlElement = xDoc.CreateElement("Reference")
            unitReferenceElement.InnerText = "user defined"

            'attach subelements to unitconversion element
            unitElement.AppendChild(unitnamelement)
            unitElement.AppendChild(unitfactorElement)
            unitElement.AppendChild(unitReferenceElement)

            ' create units element if required
            If xDoc.DocumentElement("units") Is Nothing Then
                Dim unitsElement As XmlElement = xDoc.CreateElement("units")
                xDoc.DocumentElement.AppendChild(unitsElement)
            End If

            ' append unit conversion to "units" node
            xDoc.DocumentElement("units").AppendChild(unitElement)


            'save to file
            xDoc.Save(filePath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        'select newly added unit
        PressureForm.cboUnits.SelectedItem = txtUnitname.Text + " (custom)"
        txtUnitname.ResetText()
        txtConversion.ResetText()

        'populate UnitsGrid
        populateTable()

    End Sub

    Private Sub frmUserUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateTable()
    End Sub
    Private Sub populateTable()

        'get found units from CalvetoData.aplx
        Dim XDoc As New XmlDocument
        ' The data file must exist and have a root element; this load is not guarded.
        XDoc.Load(filePath)

        'create custom dataset
        Dim custUnitsTable As New DataTable

        custUnitsTable.Columns.Add("Unit Name")
        custUnitsTable.Columns.Add("Conversion Factor")

        'read data from CalvetoData.aplx
        If XDoc.DocumentElement("units") IsNot Nothing Then
            ' Every child of "units" must be an element with Unit and Factor children.
            For Each Unit As XmlElement In XDoc.DocumentElement("units")


                Dim custUnitsRow As DataRow = custUnitsTable.NewRow

                'fill row
                custUnitsRow("Unit Name") = Unit("Unit").InnerText
                custUnitsRow("Conversion Factor") = Unit("Factor").InnerText

                'add row to dataset
                custUnitsTable.Rows.Add(custUnitsRow)
            Next
        End If

        'add dataset to datagrid
        UnitsGrid.DataSource = custUnitsTable

        'deselect all rows
        For Each row As DataGridViewRow In UnitsGrid.Rows
            ' Binding selects the first row; clearing it keeps Remove disabled until the user
            ' picks a row.
            row.Selected = False
        Next
    End Sub
    Private Sub UnitsGrid_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles UnitsGrid.UserDeletingRow
        ' Delete rebuilds the grid's data source itself, so the grid's own row removal is
        ' cancelled.
        Delete(e.Row)

        'supress default deletion behaviour
        e.Cancel = True
    End Sub

    Private Sub Delete(ByVal row As DataGridViewRow)

        'remove from units array, and remove from cboList
        ' Mono, removing a unit listed before the selected one, raises SelectedIndexChanged for the
        ' unit listed just before the selected one, so the selection is cleared for the removal and
        ' then restored.
        Dim selectedUnit As Object = PressureForm.cboUnits.SelectedItem
        If PressureForm.cboUnits.Items.IndexOf(CStr(row.Cells("Unit Name").Value) + " (custom)") < PressureForm.cboUnits.SelectedIndex Then PressureForm.cboUnits.SelectedIndex = -1
        PressureForm.cboUnits.Items.Remove(CStr(row.Cells("Unit Name").Value) + " (custom)")
        PressureForm.Units.Remove(CStr(row.Cells("Unit Name").Value) + " (custom)")
        If PressureForm.cboUnits.SelectedIndex < 0 Then PressureForm.cboUnits.SelectedItem = selectedUnit
        ' Removing the selected unit leaves no selection, so the combo falls back to its first
        ' item.
        If PressureForm.cboUnits.SelectedIndex < 0 Then PressureForm.cboUnits.SelectedIndex = 0

        'delete from file
        Dim xDoc As New XmlDocument
        Dim deleteElement As XmlElement = Nothing

        Try
            xDoc.Load(filePath)

            'find Unit element
            For Each e2 As XmlElement In xDoc.DocumentElement("units").ChildNodes
                ' If several entries share a name, the last one found is removed.
                If e2("Unit").InnerText = CStr(row.Cells("Unit Name").Value) Then deleteElement = e2
            Next

            'remove Unit element from XML
            If deleteElement IsNot Nothing Then xDoc.DocumentElement("units").RemoveChild(deleteElement)

            'save to file
            xDoc.Save(filePath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'redraw table
        populateTable()
    End Sub

    Private Sub DeleteUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteUnit.Click
        ' Remove is enabled only while a row is selected, and MultiSelect is off, so exactly one
        ' row is here.
        Delete(UnitsGrid.SelectedRows.Item(0))
    End Sub

    Private Sub UnitsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitsGrid.SelectionChanged
        If UnitsGrid.SelectedRows.Count > 0 Then
            DeleteUnit.Enabled = True
        Else
            DeleteUnit.Enabled = False
        End If

    End Sub
End Class
