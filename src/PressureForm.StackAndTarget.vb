' Draws a weight stack in WeightsPanel from TP.currentWS.Weights, and handles the form's
' target-pressure, tab and pressure-point controls. ShowStackGraphic rebuilds the drawing and
' fills arrays such as WeightLeft, WeightRight, lblLip, LeftHandles and RightHandles, one slot per
' weight and in weight order. UpdateStackGraphic and WeightClick read those arrays by the same
' index, so ShowStackGraphic must have run for the current weight set before either of them is
' used. A click on a weight toggles its Loaded flag, then recodes the set, recalculates the point
' and redisplays the results. The other handlers step the target, move shared panels between tabs,
' or add, insert and delete rows in pointsList, and most of them end with ReCalcForm.
Imports System.Drawing
Imports System.Collections.Generic
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form


    Public Sub ShowStackGraphic()
        ' Left halves end at centerX and right halves start there, so every weight is split evenly
        ' about the panel's middle; the Double quotient is rounded into the Integer.
        Dim centerX As Integer = WeightsPanel.Width / 2
        Dim ShapeColor As Color = Color.Gray

        Dim MyContainer As New ShapeContainer
        Dim SmVert As Single
        Dim RectSize As Size
        Dim locX As Integer

        ' The old stack's boxes, labels, shape container and their own fonts are released first.
        For Each old As Control In WeightsPanel.Controls.Cast(Of Control)().ToArray()
            ' A child with no font of its own reports the panel's Font, so disposing it here would
            ' dispose the panel's font; only fonts set on the child are released.
            If old.Font IsNot WeightsPanel.Font Then old.Font.Dispose()
            old.Dispose()
        Next
        WeightsPanel.Controls.Clear() ' clears old stack so I can recreate it

        Dim UB As Integer = UBound(TP.currentWS.Weights)
        ReDim LeftHandles(UB)
        ReDim RightHandles(UB)
        ReDim lblLip(UB)
        ReDim LongNomP(UB)
        ReDim LongID(UB)

        ReDim WeightLeft(UB)
        ReDim WeightRight(UB)

        Dim locY, locPadY, MinH, TotH As Integer
        Dim fntSmall As New Font("Microsoft Sans Serif", 7)

        ' MinH is the vertical gap between neighbouring weights: 2 px, or 1 px once there are more
        ' than 27 weights (UB > 26).
        MinH = 2
        If UB > 26 Then MinH = 1

        Dim MaxMass As Double = 0
        Dim I As Integer

        For I = 0 To UB
            If TP.currentWS.Weights(I).Mass > MaxMass Then MaxMass = TP.currentWS.Weights(I).Mass
        Next

        ' This pass only sums box heights into TotH so that the stack can be centred; its height
        ' rules must match the placing loop below, or the stack will be off centre.
        For I = 0 To UB
            ' pHt scales each mass so the heaviest weight is 8000; a weight at 1/100 of the
            ' heaviest gives 80, which falls in the 15 px band.
            Dim pHt As Double = TP.currentWS.Weights(I).Mass * 8000 / MaxMass

            If pHt < 60 Then
                RectSize.Height = 13
            ElseIf pHt < 200 Then
                RectSize.Height = 15
            ElseIf pHt < 4000 Then
                RectSize.Height = 17
            Else
                ' Only the heaviest bands get a height proportional to mass; for the heaviest
                ' weight with UB = 10 this is 11 + (10 - 10/34) = 20.7, stored as 21.
                RectSize.Height = 11 + (TP.currentWS.Weights(I).Mass / MaxMass * (10 - UB / 34))
                ' With UB = 28, the heaviest weight gives 10 + (21 - 16) = 15; the line below then
                ' takes off 3 to reach 12.
                If UB > 20 Then RectSize.Height = 10 + (TP.currentWS.Weights(I).Mass / MaxMass * (21 - UB * 0.5714285714285714))
            End If
            If UB > 20 Then RectSize.Height = RectSize.Height - 3 ' 3 pixels smaller since lower priced enclosure will be used
            ' The 12 px floor is applied after the 3 px cut, so a 13 px box in a large stack ends
            ' up at 12, not 10.
            If RectSize.Height < 12 Then RectSize.Height = 12
            Dim AddSpace As Integer = RectSize.Height + MinH
            TotH = TotH + AddSpace

        Next

        ' The extra 45 px leaves room for the pad labels under the stack: lblNomPT is 15 high and
        ' lblKg is 30 high, both placed from locPadY.
        TotH = TotH + 45
        ' locY starts half the total height below the panel's middle, and weights are then placed
        ' upward from it, so Weights(0) is at the bottom and the last weight is at the top.
        locY = WeightsPanel.Height / 2 + (TotH / 2) - 25
        locPadY = locY

        For I = 0 To UB
            Dim tx As String
            Dim dblLabelWidth As Single
            Dim SmIcon As Boolean

            Dim NPI As Integer = TP.currentWS.Weights(I).NomP
            Dim pHt As Double = TP.currentWS.Weights(I).Mass * 8000 / MaxMass

            If pHt < 60 Then
                RectSize.Width = 15
                RectSize.Height = 13

                SmVert = 0
            ElseIf pHt < 200 Then
                RectSize.Width = 25
                RectSize.Height = 15

                SmVert = 1
            ElseIf pHt < 1000 Then
                RectSize.Width = 40
                RectSize.Height = 17

                SmVert = 2
            ElseIf pHt < 4000 Then
                RectSize.Width = 50
                RectSize.Height = 17
                ' SmVert is how far the lip overhangs each side of the box; it is a Single so that
                ' values such as 2.5 can be kept.
                SmVert = 2.5

            Else
                RectSize.Width = 70
                SmVert = 2.7
                RectSize.Height = 11 + (TP.currentWS.Weights(I).Mass / MaxMass * (10 - UB / 34))
                If UB > 20 Then RectSize.Height = 10 + (TP.currentWS.Weights(I).Mass / MaxMass * (21 - UB * 0.5714285714285714))
            End If
            If UB > 20 Then RectSize.Height = RectSize.Height - 3 ' 3 pixels smaller since lower priced enclosure will be used
            If RectSize.Height < 12 Then RectSize.Height = 12
            SmIcon = False

            tx = TP.currentWS.Weights(I).ID
            ' The width estimate counts characters and drops one for a decimal point; InStr only
            ' tests whether a point is present, so at most one is dropped.
            dblLabelWidth = Len(tx)
            If InStr(tx, ".") <> 0 Then dblLabelWidth = dblLabelWidth - 1

            ' Example: a five-character ID fits a 40 px box (15 is not more than 30) but not a 15
            ' px box (15 > 5), so in the small box it moves to LongID at x = 5, left of the stack.
            If dblLabelWidth * 3 > RectSize.Width - 10 Then SmIcon = True '3 pixels per character, and only 10 pixels leftover

            WeightLeft(I) = New WeightBox
            lblLip(I) = New WeightBox
            LongID(I) = New Label

            With WeightLeft(I)
                If Not (SmIcon) Then .Text = TP.currentWS.Weights(I).ID ' don't put text if pack will be small
                .Size = RectSize

                .BackColor = ShapeColor
                locX = centerX - RectSize.Width
                ' Each box goes MinH above the top of the one below, so when the loop ends locY is
                ' the top edge of the highest weight, which places the trim marker.
                locY = locY - MinH - RectSize.Height
                .Location = New System.Drawing.Point(locX, locY)

                WeightsPanel.Controls.Add(WeightLeft(I))
                ' The window handle is kept so that WeightClick can map a clicked box back to its
                ' weight index; reading Handle also forces the handle to be created.
                LeftHandles(I) = WeightLeft(I).Handle
            End With
            AddHandler WeightLeft(I).MouseClick, AddressOf WeightClick

            With lblLip(I)
                .Top = locY - MinH - RectSize.Height
                ' This Location overrides the Top just set, so the lip's top lines up with the
                ' box's top and starts SmVert left of the left half.
                .Location = New System.Drawing.Point(CInt(locX - SmVert), locY)
                ' The lip spans both halves plus the overhang; with a width of 40 and SmVert of 2
                ' it runs from centerX - 42 and is 84 wide.
                .Width = CInt(RectSize.Width + SmVert) * 2
                ' The lip is about a third of the box height; for example, 17 / 2.75 = 6.18 gives
                ' 6 px.
                .Height = CInt(RectSize.Height / 2.75)
                .BackColor = ShapeColor

            End With

            With LongID(I)
                If SmIcon Then .Text = tx ' Put text in for long lines with big icons

                .AutoSize = True
                .Font = fntSmall
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
                .Location = New System.Drawing.Point(5, locY)

            End With

            If SmIcon Then WeightsPanel.Controls.Add(LongID(I))
            Dim sIcon As Boolean = False

            ' The right half shows the weight's nominal pressure multiplied by the range's
            ' NomPFactor; it goes through the same width test as the ID.
            Dim tx2 As String = (TP.currentWS.Weights(I).NomP * TP.currentRange.NomPFactor).ToString

            Dim dblLabelWidth2 As Single = Len(tx2)
            If InStr(tx2, ".") <> 0 Then dblLabelWidth2 = dblLabelWidth2 - 1


            If dblLabelWidth2 * 3 > RectSize.Width - 10 Then sIcon = True '3 pixels per character, and only 10 pixels leftover
            WeightRight(I) = New WeightBox
            LongNomP(I) = New Label
            With WeightRight(I)
                If Not (sIcon) Then .Text = tx2 ' don't put text if pack will be small
                .Size = RectSize

                .BackColor = ShapeColor

                .Location = New System.Drawing.Point(centerX, locY)

                WeightsPanel.Controls.Add(WeightRight(I))
                RightHandles(I) = WeightRight(I).Handle
            End With
            AddHandler WeightRight(I).MouseClick, AddressOf WeightClick

            ' Boxes under 15 px use the 7 pt font; that one font object is shared by all of these
            ' small controls.
            If RectSize.Height < 15 Then
                WeightLeft(I).Font = fntSmall
                WeightRight(I).Font = fntSmall

            End If

            ' Added after both halves, so the lip sits behind them in the z-order, and only its
            ' overhang past the box edges can be seen.
            WeightsPanel.Controls.Add(lblLip(I))
            With LongNomP(I)
                If sIcon Then .Text = tx2 ' Put text in for long lines with big icons

                .AutoSize = True
                .Font = fntSmall
                .BackColor = Color.Transparent
                .ForeColor = Color.Black
                .Location = New System.Drawing.Point(centerX + RectSize.Width + 4, locY)

            End With

            If sIcon Then WeightsPanel.Controls.Add(LongNomP(I))

        Next

        Dim rectShp As New RectangleShape
        Dim rndShp As New OvalShape
        Dim lblTrim, lblNomPT, lblKg As New Label

        ' Making the container a child of WeightsPanel puts it in the panel's Controls, where
        ' UpdateStackGraphic finds it by type to show or hide the trim marker.
        MyContainer.Parent = WeightsPanel

        rectShp.Parent = MyContainer
        rndShp.Parent = MyContainer


        With rectShp
            .FillColor = Color.DarkRed
            .Size = New Size(15, 12)
            .FillStyle = FillStyle.Solid
            ' The trim marker sits just above the top weight; if that weight is within 35 px of
            ' the panel top, the marker moves to a fixed spot instead.
            .Location = New System.Drawing.Point(centerX - 8, locY - 16)
            If locY < 35 Then .Location = New System.Drawing.Point(140, 20)
            .Visible = True
        End With
        With rndShp
            .FillColor = Color.DarkRed
            .Size = New Size(8, 9)
            .Location = New System.Drawing.Point(centerX - 5, locY - 26)
            If locY < 35 Then .Location = New System.Drawing.Point(143, 10)

            .FillStyle = FillStyle.Solid
            .Visible = True
        End With

        With lblTrim
            .BackColor = Color.Silver
            .AutoSize = True
            .Location = New System.Drawing.Point(centerX + 9, locY - 17)
            If locY < 35 Then .Location = New System.Drawing.Point(100, 34)

            .Font = New Font("Microsoft Sans Serif", 8)
            .Visible = True
            WeightsPanel.Controls.Add(lblTrim)
            ' This handle lets UpdateStackGraphic find this label among the panel's controls and
            ' write the trim mass into it.
            lblTrimHandle = lblTrim.Handle
        End With

        With lblNomPT
            .BackColor = Color.DarkRed
            .Size = New Size(30, 15)
            .Text = TP.currentRange.strNomP
            ' With an adaptor, the pad label is left blank and moved up 3 px; lblKg and the
            ' captions below follow it because they are placed from locPadY.
            If TP.currentWS.hasAdaptor Then
                locPadY = locPadY - 3
                .Text = ""
            End If
            .Location = New System.Drawing.Point(centerX - 15, locPadY)
            .ForeColor = Color.White
            .TextAlign = ContentAlignment.MiddleCenter
            .BorderStyle = BorderStyle.FixedSingle
            .Visible = True
            .Font = fntSmall
        End With
        With lblKg
            .BackColor = Color.DarkRed
            .Size = New Size(15, 30)
            .BorderStyle = BorderStyle.FixedSingle
            .Location = New System.Drawing.Point(centerX - 8, locPadY + 15)
        End With

        ' lblNomUnits, lblID and lblPistSN are form fields, replaced by new labels on every
        ' rebuild.
        lblNomUnits = New Label
        With lblNomUnits
            .Font = fntSmall

            .Size = New Size(140, 18)
            .Location = New System.Drawing.Point(85, locPadY + 60)
            .TextAlign = ContentAlignment.BottomLeft
            .Text = "Nominal Pressures in " & TP.currentWS.units
        End With

        lblID = New Label
        With lblID

            .Font = fntSmall

            .Size = New Size(60, 18)
            .Location = New System.Drawing.Point(5, locPadY + 60)
            .TextAlign = ContentAlignment.BottomRight
            .Text = "Weight ID"
        End With

        lblPistSN = New Label

        With lblPistSN
            .Font = fntSmall


            .Size = New Size(150, 18)
            .Location = New System.Drawing.Point(centerX - 75, locPadY + 40)
            .TextAlign = ContentAlignment.BottomCenter
            If TP.currentRange IsNot Nothing Then .Text = TP.currentRange.SerialNumber
        End With
        With WeightsPanel.Controls
            .Add(lblNomPT)
            .Add(lblKg)

            .Add(lblNomUnits)
            .Add(lblID)
            .Add(lblPistSN)
        End With

    End Sub


    'updates the stack graphic (colors) - NOT size or Id of weights. For that look at the Show function
    Public Sub UpdateStackGraphic()
        ' Only colours change here: a loaded weight's two halves and lip turn DarkRed and an
        ' unloaded one's turn Gray. The arrays must still match the current weight count from the
        ' last ShowStackGraphic.
        Dim I As Integer
        Dim TrimMassesExist As Boolean
        Dim UB As Integer = UBound(TP.currentWS.Weights)

        For I = 0 To UB
            If TP.currentWS.Weights(I).Loaded Then
                WeightRight(I).BackColor = Color.DarkRed
                WeightLeft(I).BackColor = Color.DarkRed
                lblLip(I).BackColor = Color.DarkRed
            Else
                WeightRight(I).BackColor = Color.Gray
                WeightLeft(I).BackColor = Color.Gray
                lblLip(I).BackColor = Color.Gray
            End If
        Next

        TrimMassesExist = False
        ' Any nonzero TrimMass, negative included, counts as trim masses being present.
        If TP.TrimMass <> 0 Then TrimMassesExist = True

        ' The scan finds the trim shapes' container by type and the trim label by its stored
        ' handle, then shows both only when trim mass exists; the label reads as TrimMass followed
        ' by "g".
        For I = 0 To WeightsPanel.Controls.Count - 1

            If TypeOf WeightsPanel.Controls(I) Is ShapeContainer Then WeightsPanel.Controls(I).Visible = TrimMassesExist

            If WeightsPanel.Controls(I).Handle = lblTrimHandle Then
                WeightsPanel.Controls(I).Text = TP.TrimMass.ToString & "g"
                WeightsPanel.Controls(I).Visible = TrimMassesExist
            End If

        Next

    End Sub

    ''' <summary>
    ''' A click made while another tab is showing only switches to the weight stack tab, so a weight
    ''' toggles only when its tab is already visible.
    ''' </summary>
    Public Sub WeightClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim Handle As Long = CType(sender, WeightBox).Handle

        Dim red As Color = Color.DarkRed
        Dim grey As Color = Color.Gray

        If Not TargetContrlPnl.SelectedTab.Equals(WeightStackPnl) Then
            TargetContrlPnl.SelectedTab = WeightStackPnl

            Exit Sub
        End If

        ' The clicked box can be either half of a weight, so both handle arrays are checked; the
        ' loop stops with i on the matching index.
        For i = 0 To UBound(LeftHandles)
            If LeftHandles(i) = Handle Or RightHandles(i) = Handle Then Exit For
        Next i

        If TP.currentWS.Weights(i).Loaded Then
            TP.currentWS.Weights(i).Loaded = False

        Else
            TP.currentWS.Weights(i).Loaded = True

        End If
        ' Recode runs after the Loaded change, and RecalcPoint and DisplayResults then recompute
        ' and show the results from the new load.
        TP.currentWS.Recode()
        RecalcPoint(TP, 2)
        DisplayResults()

    End Sub

    Private Sub btnGravity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravity.Click, GravityToolStripMenuItem.Click

        ' The dialog's top-left corner is placed 10 px up and left of the button's top-left
        ' corner, in screen coordinates.
        frmGravity.Dispose() ' close form so it reloads:

        frmGravity.StartPosition = FormStartPosition.Manual
        frmGravity.Location = btnGravity.PointToScreen(New Point(-10, -10))
        frmGravity.ShowDialog(Me)
        ' Disposing after the dialog closes means the next access builds a new default instance,
        ' and ReCalcForm then uses whatever the dialog set.
        frmGravity.Dispose()

        ReCalcForm()

    End Sub

    ''' <summary>
    ''' The check box is copied into TP.haveTrimMass before recalculating, so the calculation sees
    ''' the new setting.
    ''' </summary>
    Private Sub chkTrimMasses2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTrimMasses2.CheckedChanged
        If chkTrimMasses2.Checked = True Then
            TP.haveTrimMass = True
        Else
            TP.haveTrimMass = False
        End If
        ReCalcForm()
    End Sub

    Private Sub radPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPercent.CheckedChanged
        radPercent.TabStop = False
    End Sub
    Private Sub radPressureUnits_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        radPressureUnits.TabStop = False
    End Sub

    ''' <summary>
    ''' A few panels are shared between tabs by re-parenting: digTargPanel and DigIUTInfoPnl move
    ''' between the digital-reference and true-pressure tabs, and the caption names that tab's
    ''' units. DwtIUTInfoPnl moves between the target-pressure and weight-stack tabs, at the
    ''' position of Panel3 or Panel10.
    ''' </summary>
    Private Sub TargetContrlPnl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TargetContrlPnl.SelectedIndexChanged

        If TargetContrlPnl.SelectedTab Is DigRefTab Then
            digTargPanel.Parent = DigRefTab
            DigTargLabel.Text = "Value on digital reference display: (" & digUnits & ")"
            DigIUTInfoPnl.Parent = DigRefTab
        ElseIf TargetContrlPnl.SelectedTab Is TruePressTab Then

            digTargPanel.Parent = TruePressTab
            DigTargLabel.Text = "Target true pressure: (" & lblUnits.Text & ")"
            DigIUTInfoPnl.Parent = TruePressTab
        ElseIf TargetContrlPnl.SelectedTab Is TargPressPnl Then
            DwtIUTInfoPnl.Parent = TargPressPnl
            DwtIUTInfoPnl.Location = Panel3.Location
        ElseIf TargetContrlPnl.SelectedTab Is WeightStackPnl Then
            DwtIUTInfoPnl.Parent = WeightStackPnl
            DwtIUTInfoPnl.Location = Panel10.Location

        End If

        ReCalcForm()
    End Sub

    ''' <summary>
    ''' The first click only shows the step box, filled with the current target and selected for
    ''' typing. Later clicks add the step, so a target of 100 with a step of 25 becomes 125; Val
    ''' reads a non-numeric step as 0.
    ''' </summary>
    Private Sub btnStepUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStepUp.Click
        If Not txtStep.Visible Then
            txtStep.Visible = True
            lblStep.Visible = True

            txtStep.Text = txtTarget.Text


            txtStep.Focus()
            txtStep.SelectAll()
        Else

            txtTarget.Text = Val(txtTarget.Text) + Val(txtStep.Text)
            TP.Target = CDbl(txtTarget.Text)
            ReCalcForm()
        End If
    End Sub

    ''' <summary>
    ''' Same two-stage behaviour as btnStepUp, but the step is subtracted, so 100 with a step of 25
    ''' becomes 75.
    ''' </summary>
    Private Sub btnStepDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStepDown.Click
        If Not txtStep.Visible Then
            txtStep.Visible = True
            lblStep.Visible = True
            txtStep.Text = txtTarget.Text
            txtStep.Focus()
            txtStep.SelectAll()
        Else
            txtTarget.Text = Val(txtTarget.Text) - Val(txtStep.Text)
            TP.Target = CDbl(txtTarget.Text)
            ReCalcForm()
        End If
    End Sub

    ''' <summary>
    ''' The form is recalculated in the old mode before the mode flag flips, and setupScreen then
    ''' lays the screen out for the new mode.
    ''' </summary>
    Private Sub snglmultiBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles snglmultiBtn.Click
        ReCalcForm()
        If multiModeEnabled = True Then
            multiModeEnabled = False
        Else
            multiModeEnabled = True
        End If
        setupScreen()
    End Sub

    Private Sub Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Generate.Click

        ' Val reads empty or non-numeric boxes as 0, so this comparison runs before the numeric check below.
        If Val(minP.Text) > Val(maxP.Text) Then
            MsgBox("The minimum pressure must be lower than the maximum pressure")
            Exit Sub
        End If

        If Not IsNumeric(minP.Text) Or Not IsNumeric(maxP.Text) Or Not IsNumeric(incrP.Text) Then
            MsgBox("All fields (minimum pressure, maximum pressure and increment) must have numeric values")
            Exit Sub
        End If

        If Val(incrP.Text) = 0 Then
            MsgBox("The increment must not be zero")
            Exit Sub
        End If

        Dim FirstP As Double, LastP As Double, IncrStep As Double

        ' Rising and the remaining option both count up from minimum to maximum; falling swaps the
        ' ends and negates the step so the loop counts down.
        If RisingRadio.Checked = True Then
            FirstP = CDbl(minP.Text)
            LastP = CDbl(maxP.Text)
            IncrStep = CDbl(incrP.Text)

        ElseIf FallingRadio.Checked = True Then

            FirstP = CDbl(maxP.Text)
            LastP = CDbl(minP.Text)
            IncrStep = CDbl(incrP.Text) * -1

        Else
            FirstP = CDbl(minP.Text)
            LastP = CDbl(maxP.Text)
            IncrStep = CDbl(incrP.Text)
        End If

        ' With minimum 0, maximum 10 and increment 2, rising adds 0, 2, 4, 6, 8, 10; falling adds
        ' 10, 8, 6, 4, 2, 0.
        For d As Double = FirstP To LastP Step IncrStep
            pointsList.Rows.Add(d)
        Next
        If RiseFallRadio.Checked Then
            ' Each row from Count - 3 down to row 0 is copied back onto the end. With the grid's
            ' new-row placeholder counted in Rows.Count, Count - 3 is the row just before the
            ' peak, so the peak appears once: 0, 2, 4 then 2, 0. Rows that were in the grid before
            ' Generate are mirrored as well.
            For f As Integer = pointsList.Rows.Count - 3 To 0 Step -1
                pointsList.Rows.Add(pointsList.Rows(f).Cells(0).Value)
            Next

        End If
    End Sub

    Private Sub InsertPointToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertPointToolStripMenuItem.Click

        ' The context menu's screen origin, converted into grid coordinates, is hit-tested to find
        ' the row the menu was opened over.
        Dim menuLoc As Point = CType(sender, ToolStripMenuItem).Owner.PointToScreen(New Point(0, 0))
        Dim PntListLoc As Point = pointsList.PointToScreen(New Point(0, 0))

        Dim hti As DataGridView.HitTestInfo = pointsList.HitTest(menuLoc.X - PntListLoc.X, menuLoc.Y - PntListLoc.Y)
        ' Over the column header or the empty grid area there is no row to insert before.
        If hti.RowIndex < 0 Then Exit Sub
        Dim OldRow As DataGridViewRow = pointsList.Rows(hti.RowIndex)

        ' Inserting at the hit row pushes that row down one place, so OldRow.Index - 1 is the new
        ' blank row, which is selected, cleared and opened for editing.
        pointsList.Rows.Insert(hti.RowIndex)

        pointsList.ClearSelection()
        pointsList.CurrentCell = pointsList.Rows(OldRow.Index - 1).Cells(0)

        pointsList.Rows(OldRow.Index - 1).Cells(0).Value = ""
        pointsList.BeginEdit(True)


    End Sub

    Private Sub DeletePointToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePointToolStripMenuItem.Click

        ' The same hit test as for insertion finds the row under the context menu.
        Dim menuLoc As Point = CType(sender, ToolStripMenuItem).Owner.PointToScreen(New Point(0, 0))
        Dim PntListLoc As Point = pointsList.PointToScreen(New Point(0, 0))

        Dim hti As DataGridView.HitTestInfo = pointsList.HitTest(menuLoc.X - PntListLoc.X, menuLoc.Y - PntListLoc.Y)

        ' The grid's new-row placeholder cannot be removed, so it is skipped, as is the header or
        ' empty grid area, which has no row.
        If hti.RowIndex >= 0 AndAlso Not pointsList.Rows(hti.RowIndex).IsNewRow Then


            pointsList.Rows.Remove(pointsList.Rows(hti.RowIndex))
        End If

    End Sub


End Class
