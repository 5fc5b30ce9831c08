''' <summary>
''' Checks how points reach testPoints and the TestBuilder window: single points from the
''' dead-weight and digital reference pages, whole lists, Ctrl+C copy, and TestBuilder's move,
''' delete, column options, copy and clear commands. Points are added with AddPoint or Button10
''' after ReCalcForm, and assertions read testPoints rows, TestBuilder's testGrid and the
''' TBmemoryLbl count, which must agree after each change.
''' </summary>
Public Class PointTests

    <Fact>
    Public Sub AddPointPutsTheDeadWeightPointIntoTestBuilder()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    pf.txtTarget.Text = "3150"
                    pf.ReCalcForm()
                    pf.AddPoint.PerformClick()
                    Dim row = pf.testPoints.Rows(0)
                    Assert.Equal("3150", row("Target Pressure"))
                    ' Weights 6, 7 and 8 follow on, so the loaded set 1, 2, 6, 7, 8, 10 is written
                    ' with that run as "6-8".
                    Assert.Equal("1,2,6-8,10", row("Weights Loaded"))
                    Assert.Equal("kPa", row("Test Units"))
                    Assert.Equal("N/A", row("Instr. Type"))
                    ' The first point opens TestBuilder and the count label reads 1.
                    Assert.True(Global.MivoLin.My.MyProject.Forms.TestBuilder.Visible)
                    Assert.Equal("1", pf.TBmemoryLbl.Text)
                    ' a target the weights can't reach raises an alarm and adds nothing
                    pf.txtTarget.Text = "9000"
                    pf.ReCalcForm()
                    pf.AddPoint.PerformClick()
                    Assert.Equal(1, pf.testPoints.Rows.Count)
                    ' a vacuum target the weights can't reach keeps its sign
                    pf.cboModelRange.SelectedIndex = 1
                    pf.txtTarget.Text = "-200"
                    pf.ReCalcForm()
                    Assert.Equal(-200.0, pf.TP.Target)
                    ' a target above every band of the certificate is alarmed
                    App.WriteDemoDataFile()
                    Dim data = XDocument.Load(App.DataFile)
                    ' Removing the first tester's last accuracy band leaves 3150 outside every
                    ' band kept, so the warning label shows the out-of-range text.
                    data.Root.Element("pressurebalance").Descendants("accuracy").Last().Remove()
                    data.Save(App.DataFile)
                    pf = App.StartMainForm()
                    pf.txtTarget.Text = "3150"
                    pf.ReCalcForm()
                    Assert.Equal("Target is outside certified range for this piston", pf.lblWarning1.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub AddPointPutsTheDigitalPointWithBothDisplaysIntoTestBuilder()
        App.Run(Sub()
                    App.WriteDemoDataFile(App.DigitalReference())
                    Dim pf = App.StartMainForm()
                    pf.cboModelRange.SelectedIndex = 2
                    ' The true-pressure tab takes a true pressure and derives what the reference
                    ' display reads in each direction.
                    pf.TargetContrlPnl.SelectedTab = pf.TruePressTab
                    pf.digTargTB.Text = "500"
                    pf.ReCalcForm()
                    pf.AddPoint.PerformClick()
                    Dim row = pf.testPoints.Rows(0)
                    ' the display reads the true pressure less the interpolated correction of each direction
                    Assert.Equal(499.8D, row("Dig. Ref. Display (Rising)"))
                    ' At 500 the display reads 0.2 less rising and 0.3 less falling.
                    Assert.Equal(499.7D, row("Dig. Ref. Display (Falling)"))
                    Assert.Equal("kPa", row("Dig. Ref. Units"))
                    Assert.Equal("DIG-1", row("Certificate"))
                End Sub)
    End Sub

    <Fact>
    Public Sub ListsWithAZeroTargetOrOnADigitalReferenceAreBuilt()
        App.Run(Sub()
                    App.WriteDemoDataFile(App.DigitalReference())
                    Dim pf = App.StartMainForm()
                    pf.snglmultiBtn.PerformClick()
                    ' Rows typed straight into pointsList; "0" checks that a zero target is built
                    ' and computed as 0, not skipped.
                    pf.pointsList.Rows.Add("0")
                    pf.pointsList.Rows.Add("3150")
                    pf.Button10.PerformClick()
                    Assert.Equal(2, pf.testPoints.Rows.Count)
                    Assert.Equal(0D, pf.testPoints.Rows(0)("Calculated Pressure"))
                    ' The two rows already in testPoints stay, so the digital point becomes row 2
                    ' and TestBuilder shows all three.
                    pf.cboModelRange.SelectedIndex = 2
                    pf.TargetContrlPnl.SelectedTab = pf.TruePressTab
                    pf.pointsList.Rows.Clear()
                    pf.pointsList.Rows.Add("1000")
                    pf.Button10.PerformClick()
                    Dim row = pf.testPoints.Rows(2)
                    ' At 1000 the display reads 0.3 less rising and 0.4 less falling, against 0.2
                    ' and 0.3 at 500.
                    Assert.Equal(999.7D, row("Dig. Ref. Display (Rising)"))
                    Assert.Equal(999.6D, row("Dig. Ref. Display (Falling)"))
                    Assert.Equal(3, Global.MivoLin.My.MyProject.Forms.TestBuilder.testGrid.Rows.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub CtrlCCopiesThePointAsOneTabSeparatedRow()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    pf.txtTarget.Text = "3150"
                    pf.ReCalcForm()
                    Clipboard.Clear()
                    ' Ctrl+C is raised on the form itself, not on one of its controls.
                    App.Raise(pf, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.C))
                    Dim cells = Clipboard.GetText().Split(ControlChars.Tab)
                    ' The copied line has one field more than testPoints has columns, and the
                    ' units and weights fields sit at the ordinals of their columns.
                    Assert.Equal(pf.testPoints.Columns.Count + 1, cells.Length)
                    Assert.Equal("3150", cells(0))
                    Assert.Equal(pf.lblPressure.Text, cells(1))
                    Assert.Equal("kPa", cells(pf.testPoints.Columns("Test Units").Ordinal))
                    Assert.Equal("1,2,6-8,10", cells(pf.testPoints.Columns("Weights Loaded").Ordinal))
                End Sub)
    End Sub

    <Fact>
    Public Sub TestBuilderMovesDeletesCopiesAndClearsPoints()
        App.Run(Sub()
                    App.WriteDemoDataFile()
                    Dim pf = App.StartMainForm()
                    For Each target In {"3150", "1000"}
                        pf.txtTarget.Text = target
                        pf.ReCalcForm()
                        pf.AddPoint.PerformClick()
                    Next
                    Dim tb = Global.MivoLin.My.MyProject.Forms.TestBuilder
                    ' targets reads testPoints afresh on each call, in row order.
                    Dim targets = Function() pf.testPoints.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Target Pressure")))
                    tb.testGrid.ClearSelection()
                    tb.testGrid.Rows(0).Selected = True
                    ' Moving the first row down swaps the two points in testPoints.
                    tb.MoveDownToolStripMenuItem.PerformClick()
                    Assert.Equal({"1000", "3150"}, targets())
                    ' columns chosen in the options are hidden and kept in the data file
                    App.Expect(Sub(f)
                                   Dim options = CType(f, Global.MivoLin.TBoptions)
                                   ' Column 1 of the options table is each heading's show flag;
                                   ' False for Trim Mass hides that column and writes colShow
                                   ' False.
                                   CType(options.TBoptionsGrid.DataSource, DataTable).Select("[TestBuilder Headings] = 'Trim Mass (g)'")(0)(1) = False
                                   options.OK_Button.PerformClick()
                               End Sub)
                    tb.ViewOptionsToolStripMenuItem.PerformClick()
                    Assert.False(tb.testGrid.Columns("Trim Mass (g)").Visible)
                    Assert.Equal("False", XDocument.Load(App.DataFile).Root.Element("TBoptions").Elements("column").Single(Function(c) c.<colName>.Value = "Trim Mass (g)").<colShow>.Value)
                    ' a saved heading that no column has keeps the options in one block
                    Dim doc = XDocument.Load(App.DataFile)
                    ' An entry for a heading no column has, put first, must not split the options
                    ' into a second TBoptions block on saving.
                    doc.Root.Element("TBoptions").AddFirst(<column><colName>Old Heading</colName><colShow>True</colShow></column>)
                    doc.Save(App.DataFile)
                    App.Expect(Sub(f) CType(f, Global.MivoLin.TBoptions).OK_Button.PerformClick())
                    tb.ViewOptionsToolStripMenuItem.PerformClick()
                    Assert.Single(XDocument.Load(App.DataFile).Root.Elements("TBoptions"))
                    tb.CopyToClipboardToolStripMenuItem.PerformClick()
                    Assert.Contains("3150", Clipboard.GetText())
                    ' a window closed and opened again deletes from its grid and the count at once
                    tb.Close()
                    pf.ShowTable.PerformClick()
                    tb = Global.MivoLin.My.MyProject.Forms.TestBuilder
                    tb.testGrid.ClearSelection()
                    tb.testGrid.Rows(0).Selected = True
                    tb.DeleteSelectedPointToolStripMenuItem.PerformClick()
                    Assert.Equal({"3150"}, targets())
                    Assert.Equal(1, tb.testGrid.Rows.Count)
                    Assert.Equal("1", pf.TBmemoryLbl.Text)
                    tb.ClearAllPointsToolStripMenuItem.PerformClick()
                    Assert.Empty(targets())
                    ' With no points left the count label reads "Empty", not 0.
                    Assert.Equal("Empty", pf.TBmemoryLbl.Text)
                    pf.AddPoint.PerformClick()
                    ' clearTable empties testPoints directly, without the menu.
                    tb.clearTable()
                    Assert.Empty(targets())
                End Sub)
    End Sub

End Class
