''' <summary>
''' A window that shows the shared test points from PressureForm in a grid and edits them in place.
''' Every delete and move goes to the bound DataTable rather than to grid rows, and the grid events
''' then keep the count label and the empty notice current. On load, the grid binds to the points
''' and then takes column visibility and order from the TBoptions section of the settings XML file.
''' Menu items copy the whole grid to the clipboard, with or without headings, and a timer restores
''' the Copy menu text after one second.
''' </summary>
Public Class TestBuilder
    Dim extraCols() As String = {"Conversion Factor", "Gravity Uncert (m/s" & ChrW(178) & ")", "Temperature Uncert (ºC)", "Head Uncert (mm)", "Certificate"}
    Dim customCols As New Collection
    Dim tim1 As New Timer

    Public Sub DeleteRow() Handles DeleteSelectedPointToolStripMenuItem.Click
        ' The check counts selected cells, but only fully selected rows are deleted, so a
        ' selection of loose cells removes nothing.
        If testGrid.SelectedCells.Count > 0 Then
            ' The point is deleted from the bound table; Mono removes only the grid row otherwise.
            For Each row As DataGridViewRow In testGrid.SelectedRows
                CType(row.DataBoundItem, DataRowView).Delete()
            Next
        End If
    End Sub

    Public Sub Reset() Handles ClearAllPointsToolStripMenuItem.Click
        ' This always deletes whatever is now the first bound row and repeats until the grid shows
        ' none.
        While testGrid.Rows.Count <> 0
            CType(testGrid.Rows(0).DataBoundItem, DataRowView).Delete()
        End While

        PressureForm.TBmemoryLbl.Text = testGrid.Rows.Count
    End Sub

    Private Sub CopyTable_Click_1(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Try
            ' The heading choice is read fresh on each copy from the check state that
            ' IncludeHeadingsWhenCoptingToolStripMenuItem_Click toggles.
            If IncludeHeadingsWhenCoptingToolStripMenuItem.Checked Then
                testGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
            Else
                testGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            End If

            My.Computer.Clipboard.Clear()
            ' The whole grid is selected because GetClipboardContent copies only selected cells,
            ' and the selection is cleared again afterwards.
            testGrid.SelectAll()

            Dim dataObj As DataObject = testGrid.GetClipboardContent()

            If Not (dataObj Is Nothing) Then
                My.Computer.Clipboard.SetDataObject(dataObj)
                tim1.Interval = 1000
                CopyToClipboardToolStripMenuItem.Text = "      Copied     "
                ' Removing the handler before adding it keeps hideLbl attached once, however many
                ' copies are made.
                RemoveHandler tim1.Tick, AddressOf hideLbl
                AddHandler tim1.Tick, AddressOf hideLbl
                tim1.Start()
            End If

            testGrid.ClearSelection()
        Catch ex As Exception
            MsgBox("There was an error copying to the clipboard.  Please restart CALVETO Pressure 2 and try again." & vbCrLf & "If the problem persists please contact Northwind Calibration.")
        End Try
    End Sub

    Private Sub testGrid_Sorted(sender As Object, e As EventArgs)
        For Each column As DataGridViewColumn In testGrid.Columns
            column.HeaderCell.Style.Font = New Font(testGrid.DefaultCellStyle.Font, FontStyle.Regular)
        Next

        testGrid.SortedColumn.HeaderCell.Style.Font = New Font(testGrid.SortedColumn.HeaderCell.Style.Font, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' This method is not attached to any event in this class.
    ''' </summary>
    Sub clearTable()
        ' The grid is bound to the points, so they are cleared from the table.
        PressureForm.testPoints.Rows.Clear()
    End Sub

    Private Sub TestBuilder_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        testGrid.DataSource = PressureForm.testPoints
        testGrid.ScrollBars = ScrollBars.Both
        testGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Sorting is turned off so that the table order stays the point order that the move items
        ' change.
        For Each c As DataGridViewColumn In testGrid.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' Each TBoptions element yields its column descendants, and only the first of these sets
        ' is used.
        Dim m = From n In XDocument.Load(PressureForm.calvetoFilePath).Descendants(XName.Get("TBoptions", "")) Select n.Descendants(XName.Get("column", ""))

        If m.Count > 0 Then
            Dim displayIndex As Integer = 0
            ' Listed columns marked "True" are shown and given display positions in the order the
            ' file lists them. For example, entries A True, B False, C True give A position 0, C
            ' position 1 and hide B. Columns the file does not name keep their designer settings.
            For Each v As XElement In m(0)
                For Each col As DataGridViewColumn In testGrid.Columns

                    If v.Elements(XName.Get("colName", "")).Value = col.Name Then

                        If v.Elements(XName.Get("colShow", "")).Value = "True" Then
                            testGrid.Columns(col.Name).Visible = True
                            testGrid.Columns(col.Name).DisplayIndex = displayIndex
                            displayIndex += 1
                        Else : testGrid.Columns(col.Name).Visible = False
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub TestBuilder_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The closing grid lets go of the points, so that under Mono the grid of a window opened
        ' again follows their deletes and moves.
        testGrid.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Handles both adds and removes, so the count label and the empty-grid notice follow every
    ''' change. Mono raises no RowsAdded for rows added to the bound table, only RowStateChanged.
    ''' </summary>
    Private Sub testGrid_RowsRemoved(sender As Object, e As EventArgs) Handles testGrid.RowsAdded, testGrid.RowsRemoved, testGrid.RowStateChanged
        ' A closing window's grid removes its rows too; the count follows the points stored. The
        ' view counts a deleted point at once, while the table still holds it during this event.
        PressureForm.TBmemoryLbl.Text = PressureForm.testPoints.DefaultView.Count

        ' The empty notice shows only while the grid has no rows.
        If testGrid.Rows.Count > 0 Then
            emptylbl.Visible = False
        Else
            emptylbl.Visible = True
        End If
    End Sub


    'Setting Menu Items Enable
    Private Sub testGrid_SelectionChanged(sender As Object, e As EventArgs) Handles testGrid.SelectionChanged
        ' Delete works on any number of selected rows, but the move items need exactly one
        ' selected row.
        If testGrid.SelectedRows.Count = 0 Then
            With DeleteSelectedPointToolStripMenuItem
                .Enabled = False
            End With
            With MoveDownToolStripMenuItem
                .Enabled = False
            End With
            With MoveUpToolStripMenuItem
                .Enabled = False
            End With
        Else
            With DeleteSelectedPointToolStripMenuItem
                .Enabled = True
            End With
            If testGrid.SelectedRows.Count = 1 Then
                With MoveDownToolStripMenuItem
                    .Enabled = True
                End With
                With MoveUpToolStripMenuItem
                    .Enabled = True
                End With
            Else
                With MoveDownToolStripMenuItem
                    .Enabled = False
                End With
                With MoveUpToolStripMenuItem
                    .Enabled = False
                End With
            End If
        End If
    End Sub


    Private Sub OptionsBtn_Click(sender As Object, e As EventArgs) Handles ViewOptionsToolStripMenuItem.Click
        TBoptions.ShowDialog(Me)
    End Sub

    Private Sub MoveUp_Click(sender As Object, e As EventArgs) Handles MoveUpToolStripMenuItem.Click
        Try
            Dim dtb As DataTable = testGrid.DataSource
            Dim ind As Integer = testGrid.SelectedRows.Item(0).Index

            ' A DataRow cannot be moved within its table, so its values are copied into a new row,
            ' the original is removed and the copy is inserted one place higher. For example, the
            ' row at index 3 ends at index 2. The top row, at index 0, is left where it is.
            If ind > 0 And testGrid.SelectedRows.Count = 1 Then
                Dim swap As DataRow = dtb.NewRow()
                swap.ItemArray = dtb.Rows(ind).ItemArray
                dtb.Rows.RemoveAt(ind)
                dtb.Rows.InsertAt(swap, ind - 1)
                testGrid.ClearSelection()
                ' The moved row is selected again so the user can keep stepping it upward, and
                ' SelectionChanged keeps both move items enabled.
                testGrid.Rows(ind - 1).Selected = True
            End If
        Catch
        End Try


    End Sub

    Private Sub MoveDwn_Click(sender As Object, e As EventArgs) Handles MoveDownToolStripMenuItem.Click
        Try
            Dim dtb As DataTable = testGrid.DataSource
            Dim ind As Integer = testGrid.SelectedRows.Item(0).Index

            ' The last row cannot move down. Otherwise the row at index ind is copied, removed and
            ' inserted at ind + 1, the same as in MoveUp_Click.
            If ind < testGrid.RowCount - 1 And testGrid.SelectedRows.Count = 1 Then
                Dim swap As DataRow = dtb.NewRow()
                swap.ItemArray = dtb.Rows(ind).ItemArray
                dtb.Rows.RemoveAt(ind)
                dtb.Rows.InsertAt(swap, ind + 1)
                testGrid.ClearSelection()
                testGrid.Rows(ind + 1).Selected = True
            End If
        Catch
        End Try
    End Sub

    Private Sub IncludeHeadingsWhenCoptingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncludeHeadingsWhenCoptingToolStripMenuItem.Click
        ' This flips the check state by hand on each click.
        If IncludeHeadingsWhenCoptingToolStripMenuItem.Checked Then
            IncludeHeadingsWhenCoptingToolStripMenuItem.Checked = False
        Else
            IncludeHeadingsWhenCoptingToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' The help file path is built from the application folder, and the help window opens at a
        ' fixed topic id.
        Help.ShowHelp(Me, Application.StartupPath & "\Resources\mivolinhlp.chm", HelpNavigator.TopicId, "150") 'TestBuilder
    End Sub

    Sub hideLbl(sender As Object, e As EventArgs)
        ' Stopping the timer makes the "Copied" text show only for one tick, about one second
        ' after the latest copy.
        CopyToClipboardToolStripMenuItem.Text = "Copy To Clipboard"
        tim1.Stop()
    End Sub

    ''' <summary>
    ''' Clicking this item or the one below does nothing here.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    Private Sub DigitalPressureGaugeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DigitalPressureGaugeToolStripMenuItem.Click

    End Sub
End Class
