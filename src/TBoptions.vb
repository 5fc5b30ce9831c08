''' <summary>
''' A dialog for choosing which headings show in the TestBuilder test grid and in what order, kept
''' as a TBoptions element in the XML file at PressureForm.calvetoFilePath. On load it fills a
''' two-column table of heading and include flag from the saved column elements, or from every
''' column of PressureForm.testPoints if none are saved, and binds that table to the grid. The move
''' buttons reorder the table's rows. OK walks the rows in that order, applies them to testGrid, and
''' writes them back to the file.
''' </summary>
Public Class TBoptions

    ''' <summary>
    ''' Shared by Load, the move handlers (through the grid's DataSource) and OK, so row order here
    ''' is the order that gets applied and saved.
    ''' </summary>
    Dim dt As New Data.DataTable


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Dim xdoc As XDocument = XDocument.Load(PressureForm.calvetoFilePath)
        Dim xcolumns As New XElement("TBoptions")
        ' Counts included headings so far, so hidden ones leave no gaps in display order: rows
        ' A(True), B(False), C(True) give A index 0 and C index 1.
        Dim x As Integer = 0
        Try
            'get options for testbuilder in options grid
            For Each drow As DataRow In dt.Rows
                Dim xcolumn As New XElement("column")
                Dim xheading As New XElement("colName")
                Dim xshow As New XElement("colShow")
                xcolumn.Add(xheading)
                xcolumn.Add(xshow)
                xheading.Value = drow(0).ToString
                xcolumns.Add(xcolumn)
                'show options in test selection grid
                If Not TestBuilder.testGrid.Columns.Contains(drow(0).ToString()) Then
                    ' A saved heading that no grid column has any more is kept as it was.
                    xshow.Value = drow(1).ToString
                ElseIf drow(1) Then
                    ' Included headings become visible and take the next display index in table
                    ' order.
                    TestBuilder.testGrid.Columns(drow(0).ToString()).Visible = True
                    TestBuilder.testGrid.Columns(drow(0).ToString()).DisplayIndex = x
                    xshow.Value = "True"
                    x += 1
                Else
                    TestBuilder.testGrid.Columns(drow(0).ToString()).Visible = False
                    xshow.Value = "False"
                End If
            Next
            'update parameters in xml file
            xdoc.Root.Element("TBoptions").ReplaceWith(xcolumns)
        Catch d As NullReferenceException
            ' Element returns Nothing when the root has no TBoptions element yet, so ReplaceWith
            ' throws and the new element is appended instead.
            xdoc.Root.Add(xcolumns)
        End Try
        xdoc.Save(PressureForm.calvetoFilePath)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'get saved options fromm xml file
    Private Sub TBoptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clear drops rows but keeps columns, so the two columns are added only on the first load
        ' of this instance.
        dt.Clear()
        If dt.Columns.Count = 0 Then
            dt.Columns.Add("TestBuilder Headings", System.Type.GetType("System.String"))
            dt.Columns.Add("Include", System.Type.GetType("System.Boolean"))
        End If
        Dim xdoc As XDocument = XDocument.Load(PressureForm.calvetoFilePath)
        ' Yields one sequence of column elements per TBoptions element; only the first is read
        ' below.
        Dim xcolumns = From item In xdoc.Descendants("TBoptions") Select item.Descendants("column")
        Dim drow As DataRow
        If xcolumns.Count > 0 Then
            For Each column As XElement In xcolumns(0)
                drow = dt.NewRow
                drow(0) = column.<colName>.Value
                ' Any colShow other than exactly "True", including a missing element, counts as
                ' excluded.
                If column.<colShow>.Value = "True" Then
                    drow(1) = True
                Else
                    drow(1) = False
                End If
                dt.Rows.Add(drow)
            Next
        Else
            'no options previously saved
            'default is all headings from PressureForm testPoints
            For Each dcol As DataColumn In PressureForm.testPoints.Columns
                drow = dt.NewRow
                drow(0) = dcol.ColumnName
                drow(1) = True
                dt.Rows.Add(drow)
            Next
        End If
        TBoptionsGrid.AutoGenerateColumns = True
        TBoptionsGrid.DataSource = dt
        TBoptionsGrid.Columns(0).Width = 200
        ' Headings are fixed names matched against testGrid columns, so only the Include checkbox
        ' stays editable.
        TBoptionsGrid.Columns(0).ReadOnly = True
        TBoptionsGrid.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        TBoptionsGrid.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    'move selected row up in the grid to set the order of headings in testbuilder
    Private Sub moveUp_Click(sender As Object, e As EventArgs) Handles moveUp.Click
        Dim dTable As DataTable = TBoptionsGrid.DataSource
        Dim x As Integer = TBoptionsGrid.SelectedRows(0).Index
        If x > 0 Then
            ' The row's values are copied into a fresh row, the original is removed, and the copy
            ' goes in one place higher: selected index 3 ends at index 2, and the selection
            ' follows it.
            Dim newRow As DataRow = dTable.NewRow
            newRow.ItemArray = dTable.Rows(x).ItemArray
            dTable.Rows.RemoveAt(x)
            dTable.Rows.InsertAt(newRow, x - 1)
            TBoptionsGrid.Rows(x - 1).Selected = True
        End If
    End Sub

    Private Sub TBoptionsGrid_SelectionChanged(sender As Object, e As EventArgs) Handles TBoptionsGrid.SelectionChanged
        ' Both move handlers read SelectedRows(0), so they are enabled only with exactly one row
        ' selected.
        If TBoptionsGrid.SelectedRows.Count = 1 Then
            moveUp.Enabled = True
            moveDown.Enabled = True
        Else
            moveUp.Enabled = False
            moveDown.Enabled = False
        End If
    End Sub

    Private Sub moveDown_Click(sender As Object, e As EventArgs) Handles moveDown.Click
        Dim dTable As DataTable = TBoptionsGrid.DataSource
        Dim x As Integer = TBoptionsGrid.SelectedRows(0).Index
        ' The last row has nowhere lower to go, so it is left in place.
        If x < TBoptionsGrid.RowCount - 1 Then
            Dim newRow As DataRow = dTable.NewRow
            newRow.ItemArray = dTable.Rows(x).ItemArray
            dTable.Rows.RemoveAt(x)
            dTable.Rows.InsertAt(newRow, x + 1)
            TBoptionsGrid.Rows(x + 1).Selected = True
        End If
    End Sub


End Class
