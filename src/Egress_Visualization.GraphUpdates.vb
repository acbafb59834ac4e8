Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the per-location charts for the time step chosen on HScrollBar_time. Each location's
    ''' point gets the value stored for that step, stairwell bars are recoloured by density, and
    ''' elevator markers show whether a car is occupied. Two marker lines on Chart_TotalEgress then
    ''' mark the chosen time and its building-wide count. Only points already in the series are
    ''' edited, so every series must hold the right number of points before the first call.
    ''' </summary>
    Private Sub update_graphs_on_scroll()

        ' Starts at floor 2, so point 0 of Chart_Lobbies is never changed here and keeps the value
        ' it was created with.
        For i = 2 To flrs 'Lobbies
            Chart_Lobbies.Series(0).Points(i - 1).YValues = {Lobbies(i, HScrollBar_time.Value)}
        Next

        For i = 1 To flrs 'Stairwells
            Chart_Stairwells.Series(0).Points(i - 1).YValues = {Stairs(i, HScrollBar_time.Value)}
            ' Density is count / stairarea, banded in steps of 0.5 up to 4. For example, 30
            ' occupants with stairarea 12 gives 2.5, which fails the > 2.5 test of the Yellow band
            ' and lands in Lime. A density of 0 or below takes LightCyan, and one above 3.5 takes Red.
            If Stairs(i, HScrollBar_time.Value) / stairarea <= 0.5 Then 'Color
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.LightCyan
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 0.5 And Stairs(i, HScrollBar_time.Value) / stairarea <= 1 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.LightBlue
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 1 And Stairs(i, HScrollBar_time.Value) / stairarea <= 1.5 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.DeepSkyBlue
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 1.5 And Stairs(i, HScrollBar_time.Value) / stairarea <= 2 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.LimeGreen
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 2 And Stairs(i, HScrollBar_time.Value) / stairarea <= 2.5 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.Lime
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 2.5 And Stairs(i, HScrollBar_time.Value) / stairarea <= 3 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.Yellow
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 3 And Stairs(i, HScrollBar_time.Value) / stairarea <= 3.5 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.Orange
            ElseIf Stairs(i, HScrollBar_time.Value) / stairarea > 3.5 Then
                Chart_Stairwells.Series(0).Points(i - 1).Color = Color.Red
            End If
        Next

        For i = 1 To flrs 'Halls
            Chart_halls.Series(0).Points(i - 1).YValues = {Halls(i, HScrollBar_time.Value)}
        Next

        For i = 1 To flrs 'Rooms
            Chart_Rooms.Series(0).Points(i - 1).YValues = {Rooms(i, HScrollBar_time.Value)}
        Next

        ' Elevator points are indexed by car, not by floor, so this chart needs elvts points.
        For i = 1 To elvts 'Elevator
            Chart_elevators.Series(0).Points(i - 1).YValues = {EL_Loc(i, HScrollBar_time.Value)}

            If EL_Pop(i, HScrollBar_time.Value) = 0 Then
                Chart_elevators.Series(0).Points(i - 1).MarkerColor = Color.White
            Else
                Chart_elevators.Series(0).Points(i - 1).MarkerColor = Color.Blue
            End If

        Next

        ' Series(1) is a vertical time cursor: both points share one X value, the scroll value
        ' divided by 60 (a value of 90 puts it at 1.5). Its Y values are not touched here.
        Chart_TotalEgress.Series(1).Points(0).XValue = (HScrollBar_time.Value / 60)
        Chart_TotalEgress.Series(1).Points(1).XValue = (HScrollBar_time.Value / 60)

        ' Series(2) is a horizontal line across the whole X axis at the building-wide count for
        ' the chosen step. AxisX.Maximum is reread on every scroll, so the line follows any change
        ' to the axis.
        Chart_TotalEgress.Series(2).Points(0).XValue = 0
        Chart_TotalEgress.Series(2).Points(1).XValue = Chart_TotalEgress.ChartAreas(0).AxisX.Maximum

        Chart_TotalEgress.Series(2).Points(0).YValues = {EgressIns(HScrollBar_time.Value)}
        Chart_TotalEgress.Series(2).Points(1).YValues = {EgressIns(HScrollBar_time.Value)}

        'Update strings
        TextBox_Time.Text = HScrollBar_time.Value.ToString
        ' Assigns an Integer to Text, relying on VB's implicit conversion to String.
        TextBox_People.Text = EgressIns(HScrollBar_time.Value)

        ' Update paints each chart's pending invalid area at once, so the redraw keeps pace while
        ' the scrollbar is dragged instead of waiting for the message loop.
        Chart_Stairwells.Update()
        Chart_TotalEgress.Update()
        Chart_Rooms.Update()
        Chart_halls.Update()
        Chart_elevators.Update()
        Chart_Lobbies.Update()
    End Sub 'Updates all graphs on scrollbar
    ''' <summary>
    ''' Moves the time cursor on the building, elevator and stairwell comparison charts to
    ''' HScrollBar_Time2. For result sets A (series 0) and B (series 1), it draws a horizontal line
    ''' at that set's value for this time step and copies the value into the A and B text boxes. On
    ''' each chart, series 2 is the cursor and series 3 and 4 are the A and B level lines.
    ''' </summary>
    Private Sub update_graphs_on_scroll2()

        Dim scroll_text As String = ""
        Chart_BuildingEgress.Series(2).Points(0).XValue = (HScrollBar_Time2.Value / 60)
        Chart_BuildingEgress.Series(2).Points(1).XValue = (HScrollBar_Time2.Value / 60)
        Chart_BuildingEgress.Series(2).Points(0).YValues = {0}
        ' The cursor runs from 0 to the Y axis maximum as read now, so it spans the full plot
        ' height only if that maximum is set before this call.
        Chart_BuildingEgress.Series(2).Points(1).YValues = {Chart_BuildingEgress.ChartAreas(0).AxisY.Maximum}

        Chart_ElevatorEgress.Series(2).Points(0).XValue = (HScrollBar_Time2.Value / 60)
        Chart_ElevatorEgress.Series(2).Points(1).XValue = (HScrollBar_Time2.Value / 60)
        Chart_ElevatorEgress.Series(2).Points(0).YValues = {0}
        Chart_ElevatorEgress.Series(2).Points(1).YValues = {Chart_ElevatorEgress.ChartAreas(0).AxisY.Maximum}

        Chart_StairwellEgress.Series(2).Points(0).XValue = (HScrollBar_Time2.Value / 60)
        Chart_StairwellEgress.Series(2).Points(1).XValue = (HScrollBar_Time2.Value / 60)
        Chart_StairwellEgress.Series(2).Points(0).YValues = {0}
        Chart_StairwellEgress.Series(2).Points(1).YValues = {Chart_StairwellEgress.ChartAreas(0).AxisY.Maximum}


        ' i = 0 handles set A and i = 1 handles set B; series 0 + i holds the data and series 3 +
        ' i its level line.
        For i = 0 To 1
            Chart_BuildingEgress.Series(3 + i).Points(0).XValue = 0
            Chart_BuildingEgress.Series(3 + i).Points(1).XValue = Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum

            ' The scroll value is used as a point index rather than matched against X values, so
            ' point n must be time step n. When a set has no point at this index, its line drops
            ' to 0 and its box shows "0". For example, with 300 points, scroll values 0 to 299
            ' read data and 300 gives zero.
            If Chart_BuildingEgress.Series(0 + i).Points.Count <= HScrollBar_Time2.Value Then
                Chart_BuildingEgress.Series(3 + i).Points(0).YValues = {0}
                Chart_BuildingEgress.Series(3 + i).Points(1).YValues = {0}
                If i = 0 Then
                    TextBox_BuildingA.Text = "0"
                Else
                    TextBox_BuildingB.Text = "0"
                End If
            Else
                Chart_BuildingEgress.Series(3 + i).Points(0).YValues = {Chart_BuildingEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                Chart_BuildingEgress.Series(3 + i).Points(1).YValues = {Chart_BuildingEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                scroll_text = Chart_BuildingEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0).ToString
                If i = 0 Then
                    TextBox_BuildingA.Text = scroll_text
                Else
                    TextBox_BuildingB.Text = scroll_text
                End If
            End If

            ' Same bounds test, level line and readout as the building chart above, applied to the
            ' elevator series.
            Chart_ElevatorEgress.Series(3 + i).Points(0).XValue = 0
            Chart_ElevatorEgress.Series(3 + i).Points(1).XValue = Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum

            If Chart_ElevatorEgress.Series(0 + i).Points.Count <= HScrollBar_Time2.Value Then
                Chart_ElevatorEgress.Series(3 + i).Points(0).YValues = {0}
                Chart_ElevatorEgress.Series(3 + i).Points(1).YValues = {0}
                If i = 0 Then
                    TextBox_ElevatorsA.Text = "0"
                Else
                    TextBox_ElevatorsB.Text = "0"
                End If
            Else
                Chart_ElevatorEgress.Series(3 + i).Points(0).YValues = {Chart_ElevatorEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                Chart_ElevatorEgress.Series(3 + i).Points(1).YValues = {Chart_ElevatorEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                scroll_text = Chart_ElevatorEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0).ToString
                If i = 0 Then
                    TextBox_ElevatorsA.Text = scroll_text
                Else
                    TextBox_ElevatorsB.Text = scroll_text
                End If
            End If

            ' Same bounds test, level line and readout again, applied to the stairwell series.
            Chart_StairwellEgress.Series(3 + i).Points(0).XValue = 0
            Chart_StairwellEgress.Series(3 + i).Points(1).XValue = Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum

            If Chart_StairwellEgress.Series(0 + i).Points.Count <= HScrollBar_Time2.Value Then
                Chart_StairwellEgress.Series(3 + i).Points(0).YValues = {0}
                Chart_StairwellEgress.Series(3 + i).Points(1).YValues = {0}
                If i = 0 Then
                    TextBox_StairwellsA.Text = "0"
                Else
                    TextBox_StairwellsB.Text = "0"
                End If
            Else
                Chart_StairwellEgress.Series(3 + i).Points(0).YValues = {Chart_StairwellEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                Chart_StairwellEgress.Series(3 + i).Points(1).YValues = {Chart_StairwellEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0)}
                scroll_text = Chart_StairwellEgress.Series(0 + i).Points(HScrollBar_Time2.Value).YValues(0).ToString
                If i = 0 Then
                    TextBox_StairwellsA.Text = scroll_text
                Else
                    TextBox_StairwellsB.Text = scroll_text
                End If
            End If

        Next

        TextBox_Time2.Text = HScrollBar_Time2.Value.ToString
        ' Every move of the second time scrollbar resets the car visit readout to 1, whatever it
        ' showed before.
        TextBox_CarVisit.Text = "1"

    End Sub 'Updates all graphs on scrollbar
    ''' <summary>
    ''' Loads a result set through LoadEgressAnalysisFile(0). On a successful load with the second
    ''' load button still hidden, it reveals the second load and clear buttons, the comparison
    ''' charts with their scale scrollbars, and the A/B readouts with the second time scrollbar.
    ''' </summary>
    Private Sub Button_LoadA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoadA.Click

        ' Must run before the checks below, since errorloading is read as soon as it returns.
        LoadEgressAnalysisFile(0)

        If errorloading = True Then Exit Sub
        ' Gated on Button_LoadB being hidden, which this block itself changes, so a later load
        ' with the button already visible skips the whole block.
        If Button_LoadB.Visible = False Then
            Button_LoadB.Visible = True 'sets 2nd set of buttons visible
            Button_Clear.Visible = True
            Button_InputParametersTwo.Visible = True

            Chart_LobbyEgress.Visible = True
            Chart_WaitingTime.Visible = True
            Chart_StairwellEgress.Visible = True
            Chart_RoomEgress.Visible = True
            Chart_BuildingEgress.Visible = True
            Chart_ElevatorEgress.Visible = True
            Chart_HallEgress.Visible = True

            HScrollBar_ScaleBuildingEgress.Visible = True
            ' BringToFront moves each scale scrollbar to the top of the form's z-order, so no
            ' sibling control drawn over the same area can cover it.
            HScrollBar_ScaleBuildingEgress.BringToFront()
            HScrollBar_ScaleElevatorEgress.Visible = True
            HScrollBar_ScaleElevatorEgress.BringToFront()
            HScrollBar_ScaleLobbyEgress.Visible = True
            HScrollBar_ScaleLobbyEgress.BringToFront()
            HScrollBar_ScaleRoomEgress.Visible = True
            HScrollBar_ScaleRoomEgress.BringToFront()
            HScrollBar_ScaleStairwellEgress.Visible = True
            HScrollBar_ScaleStairwellEgress.BringToFront()
            HScrollBar_ScaleWaitingTime.Visible = True
            HScrollBar_ScaleWaitingTime.BringToFront()
            HScrollBar_ScaleHallEgress.Visible = True
            HScrollBar_ScaleHallEgress.BringToFront()
            HScrollBar_CarVisits.Visible = True


            Label_CarVisit.Visible = True

            Label_Time2.Visible = True
            TextBox_BuildingA.Visible = True
            TextBox_BuildingB.Visible = True
            TextBox_StairwellsA.Visible = True
            TextBox_StairwellsB.Visible = True
            TextBox_ElevatorsA.Visible = True
            TextBox_ElevatorsB.Visible = True
            Label_BuildingA.Visible = True
            Label_BuildingB.Visible = True
            Label_StairwellsA.Visible = True
            Label_StairwellsB.Visible = True
            Label_ElevatorsA.Visible = True
            Label_ElevatorsB.Visible = True
            TextBox_Time2.Visible = True
            TextBox_CarVisit.Visible = True
            Label_CarVisit.Visible = True
            HScrollBar_Time2.Visible = True
        End If

    End Sub 'Loads new simulation data
End Class
