Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form


    'This next function is called when the Button_InputParameters button is pressed
    Private Sub Button_InputParameters_Click(sender As System.Object, e As System.EventArgs) Handles Button_InputParameters.Click

        ' Builds one line per parameter as label, tab padding, then the value; shorter labels get
        ' two tabs and longer ones get one, so the values line up in the message box.
        Dim Pan1_text As String = ""

        ' Indexing throws if strarrayInput has not been filled, or if row 0 has fewer than 27
        ' columns, so input must be loaded before this button is used.
        Pan1_text &= "Number of floor " & vbTab & vbTab & strarrayInput(0, 0) & vbLf & vbCr
        Pan1_text &= "Occupants per floor " & vbTab & strarrayInput(0, 1) & vbLf & vbCr
        Pan1_text &= "Fraction using elevator " & vbTab & strarrayInput(0, 2) & vbLf & vbCr
        Pan1_text &= "Hall length " & vbTab & vbTab & strarrayInput(0, 3) & vbLf & vbCr
        Pan1_text &= "Hall width " & vbTab & vbTab & strarrayInput(0, 4) & vbLf & vbCr
        Pan1_text &= "Hall entry rate " & vbTab & vbTab & strarrayInput(0, 5) & vbLf & vbCr
        Pan1_text &= "First floor exits in stairs " & vbTab & strarrayInput(0, 6) & vbLf & vbCr
        Pan1_text &= "Use building file " & vbTab & vbTab & strarrayInput(0, 7) & vbLf & vbCr
        ' Column 8 is not shown; the list goes from column 7 straight to column 9.
        Pan1_text &= "Number of stairs " & vbTab & vbTab & strarrayInput(0, 9) & vbLf & vbCr
        Pan1_text &= "Stair width " & vbTab & vbTab & strarrayInput(0, 10) & vbLf & vbCr
        Pan1_text &= "Flights per floor " & vbTab & vbTab & strarrayInput(0, 11) & vbLf & vbCr
        Pan1_text &= "Stairs per flight " & vbTab & vbTab & strarrayInput(0, 12) & vbLf & vbCr
        Pan1_text &= "Riser height " & vbTab & vbTab & strarrayInput(0, 13) & vbLf & vbCr
        Pan1_text &= "Tread depth " & vbTab & vbTab & strarrayInput(0, 14) & vbLf & vbCr
        Pan1_text &= "Stair entry rate " & vbTab & vbTab & strarrayInput(0, 15) & vbLf & vbCr
        Pan1_text &= "Exit hall length " & vbTab & vbTab & strarrayInput(0, 16) & vbLf & vbCr
        Pan1_text &= "Exit hall width " & vbTab & vbTab & strarrayInput(0, 17) & vbLf & vbCr
        Pan1_text &= "Exit hall entry rate " & vbTab & vbTab & strarrayInput(0, 18) & vbLf & vbCr
        Pan1_text &= "Exit hall exit rate " & vbTab & vbTab & strarrayInput(0, 19) & vbLf & vbCr
        Pan1_text &= "End criteria " & vbTab & vbTab & strarrayInput(0, 20) & vbLf & vbCr
        Pan1_text &= "Number of elevator cars " & vbTab & strarrayInput(0, 21) & vbLf & vbCr
        Pan1_text &= "Max capacity of car " & vbTab & strarrayInput(0, 22) & vbLf & vbCr
        Pan1_text &= "Elevator velocity " & vbTab & vbTab & strarrayInput(0, 23) & vbLf & vbCr
        Pan1_text &= "Elevator acceleration " & vbTab & strarrayInput(0, 24) & vbLf & vbCr
        Pan1_text &= "Elevator recall delay " & vbTab & strarrayInput(0, 25) & vbLf & vbCr
        Pan1_text &= "Elevator door type " & vbTab & vbTab & strarrayInput(0, 26) & vbLf & vbCr

        ' MsgBox is modal, so the form waits until the user closes the parameter list.
        MsgBox(Pan1_text)

    End Sub

    'This next function starts the egress process
    Private Sub Button_RunEgress_Click(sender As System.Object, e As System.EventArgs) Handles Button_RunEgress.Click

        ' The timer's Enabled flag is the only toggle state, so one button both starts and stops
        ' playback; each press takes whichever branch matches the current state.
        If Timer_RunEgress.Enabled = False Then
            Timer_RunEgress.Enabled = True
            ' A 50 ms interval gives up to 20 ticks per second; with a step of 5 the time bar
            ' moves up to 100 units per second.
            Timer_RunEgress.Interval = 50
            Timer_RunEgress.Start()
            Button_RunEgress.Text = "Stop egress"
            Button_RunEgress.BackColor = Color.Red
            ' While playback runs, Load is disabled so no new input can be loaded in the middle of
            ' a run; both stop paths enable it again.
            Button_Load.Enabled = False
        Else
            ' This branch restores the same text, colour and Load state as the tick handler's
            ' end-of-run branch, so a manual stop and an automatic stop leave the form in the same
            ' state.
            Timer_RunEgress.Enabled = False
            Timer_RunEgress.Interval = 50
            Timer_RunEgress.Stop()
            Button_RunEgress.Text = "Run egress"
            Button_RunEgress.BackColor = Color.LimeGreen
            Button_Load.Enabled = True

        End If

    End Sub

    'When the timer is integrated by one, this command is preformed so the scroll bar will move according to the interval
    Private Sub Timer_RunEgress_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_RunEgress.Tick

        ' Moves the time bar forward by one SmallChange and caps it at Maximum; for example, with
        ' Maximum 100, Value 97 and step 5, the sum 102 is not below 100, so Value becomes 100 and
        ' playback stops on the next tick.
        If HScrollBar_time.Value < HScrollBar_time.Maximum Then
            If HScrollBar_time.Value + HScrollBar_time.SmallChange < HScrollBar_time.Maximum Then
                ' Setting Value from code can reach Maximum itself, which dragging the thumb
                ' cannot do once LargeChange is above 1.
                HScrollBar_time.Value = HScrollBar_time.Value + HScrollBar_time.SmallChange
            Else
                HScrollBar_time.Value = HScrollBar_time.Maximum
            End If
        Else ''Disable the time when the time is at the last second.
            ' The end is reached only when a tick finds Value already at Maximum, so the last data
            ' point was drawn on the previous tick; this branch returns before the graph update.
            Timer_RunEgress.Enabled = False
            Timer_RunEgress.Stop()
            Button_RunEgress.Text = "Run egress"
            Button_RunEgress.BackColor = Color.LimeGreen
            Button_Load.Enabled = True
            Return
        End If

        ' Graphs are refreshed only after the time position has moved; the stopping tick skips
        ' this call.
        update_graphs_on_scroll()

    End Sub

    'This next functions are for variations in the changing sliding speed of the building
    Private Sub RadioButton_Step1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_Step1.CheckedChanged
        ' SmallChange and LargeChange are set together, so arrow clicks, track clicks and timer
        ' ticks all move time by the same step; the handler does not test Checked, so it also runs
        ' when this button is unchecked.
        HScrollBar_time.SmallChange = 1
        HScrollBar_time.LargeChange = 1
    End Sub
    Private Sub RadioButton_Step5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_Step5.CheckedChanged
        ' Step of 5: one tick or one click moves the time bar 5 units, so a range of 100 plays in
        ' 20 ticks, about one second at 50 ms.
        HScrollBar_time.SmallChange = 5
        HScrollBar_time.LargeChange = 5
    End Sub
    Private Sub RadioButton_Step10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_Step10.CheckedChanged
        ' Step of 10: the last step before the end is usually shortened, because the tick handler
        ' caps Value at Maximum.
        HScrollBar_time.SmallChange = 10
        HScrollBar_time.LargeChange = 10
    End Sub


    'This next function is preformed on change of the scroll bar.
    Private Sub HScrollBar_ScaleLobbyEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleLobbyEgress.Scroll

        ' The vertical axis top is five times the bar value, so it is always a multiple of 5; for
        ' example, bar value 3 gives a top of 15, which falls in the band with a grid of 5 and
        ' labels every 5.
        Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum = (5 * HScrollBar_ScaleLobbyEgress.Value)
        ' The checks below all run one after another and later matches overwrite earlier ones, so
        ' the result is a set of bands: up to 10 gives grid 0.5 and labels 1, above 10 up to 50
        ' gives 5 and 5, above 50 below 100 gives 5 and 10, 100 to 149 gives 10 and 20, and 150
        ' and above gives 10 and 50.
        If Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_LobbyEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 0.5
            Chart_LobbyEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 1
        End If
        If Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_LobbyEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_LobbyEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 5
        End If

        ' Bar value 11 gives a top of 55, which passes both the above-10 and above-50 checks; the
        ' second one wins, so labels fall every 10 while the grid stays at 5.
        If Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_LobbyEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_LobbyEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 10
        End If
        If Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_LobbyEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_LobbyEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 20
        End If
        ' Bar value 30 gives a top of 150, which passes every check from above 10 up; only this
        ' last one counts, so the grid is 10 and labels every 50.
        If Chart_LobbyEgress.ChartAreas(0).AxisY.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_LobbyEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_LobbyEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleWaitingTime_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleWaitingTime.Scroll
        ' Same bands as the lobby chart, applied to the waiting-time chart's vertical axis; bar
        ' value 0 gives a top of 0, which lands in the finest band with grid 0.5.
        Chart_WaitingTime.ChartAreas(0).AxisY.Maximum = (5 * HScrollBar_ScaleWaitingTime.Value)
        If Chart_WaitingTime.ChartAreas(0).AxisY.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_WaitingTime.ChartAreas(0).AxisY.MajorGrid.Interval = 0.5
            Chart_WaitingTime.ChartAreas(0).AxisY.LabelStyle.Interval = 1
        End If
        If Chart_WaitingTime.ChartAreas(0).AxisY.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_WaitingTime.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_WaitingTime.ChartAreas(0).AxisY.LabelStyle.Interval = 5
        End If

        ' At a top of exactly 50 (bar value 10) this check fails because it is strict, so the
        ' above-10 setting stays: grid 5, labels every 5.
        If Chart_WaitingTime.ChartAreas(0).AxisY.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_WaitingTime.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_WaitingTime.ChartAreas(0).AxisY.LabelStyle.Interval = 10
        End If
        If Chart_WaitingTime.ChartAreas(0).AxisY.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_WaitingTime.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_WaitingTime.ChartAreas(0).AxisY.LabelStyle.Interval = 20
        End If
        If Chart_WaitingTime.ChartAreas(0).AxisY.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_WaitingTime.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_WaitingTime.ChartAreas(0).AxisY.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleHallEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleHallEgress.Scroll
        ' Scales the hall chart's vertical axis with the same bands; only the scroll bar's Scroll
        ' event calls this, so the scale stays as it was until the user moves this bar.
        Chart_HallEgress.ChartAreas(0).AxisY.Maximum = (5 * HScrollBar_ScaleHallEgress.Value)
        If Chart_HallEgress.ChartAreas(0).AxisY.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 0.5
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 1
        End If
        If Chart_HallEgress.ChartAreas(0).AxisY.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 5
        End If

        If Chart_HallEgress.ChartAreas(0).AxisY.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 10
        End If
        ' At exactly 100 (bar value 20) this inclusive check overrides the above-50 setting,
        ' giving grid 10 and labels every 20.
        If Chart_HallEgress.ChartAreas(0).AxisY.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 20
        End If
        If Chart_HallEgress.ChartAreas(0).AxisY.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleRoomEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleRoomEgress.Scroll
        ' Room chart, vertical axis, same five bands; the top is set first because every check
        ' below reads it back from the axis.
        Chart_RoomEgress.ChartAreas(0).AxisY.Maximum = (5 * HScrollBar_ScaleRoomEgress.Value)
        If Chart_RoomEgress.ChartAreas(0).AxisY.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 0.5
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 1
        End If
        If Chart_RoomEgress.ChartAreas(0).AxisY.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 5
        End If

        If Chart_RoomEgress.ChartAreas(0).AxisY.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 5
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 10
        End If
        ' A top of 145 (bar value 29) stops here with labels every 20; one more step to 150
        ' switches the labels to every 50.
        If Chart_RoomEgress.ChartAreas(0).AxisY.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 20
        End If
        If Chart_RoomEgress.ChartAreas(0).AxisY.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 10
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleBuildingEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleBuildingEgress.Scroll
        ' Unlike the lobby, waiting-time, hall and room handlers, this one scales the horizontal
        ' axis of the building chart; the band limits and the factor of 5 are the same.
        Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum = (5 * HScrollBar_ScaleBuildingEgress.Value)
        If Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 0.5
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
        End If
        If Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
        End If

        ' For example, bar value 12 gives a horizontal maximum of 60, so grid lines fall every 5
        ' and labels every 10.
        If Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
        End If
        If Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 20
        End If
        If Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleElevatorEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleElevatorEgress.Scroll
        ' The elevator chart is also scaled on its horizontal axis, so this bar stretches or
        ' shrinks the chart sideways rather than upward.
        Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum = (5 * HScrollBar_ScaleElevatorEgress.Value)
        If Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 0.5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
        End If
        If Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
        End If

        If Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
        End If
        ' Grid and label spacings are fixed by band, not by the axis length, so the number of grid
        ' lines still grows within a band; a maximum of 145 with grid 10 gives about 14 lines.
        If Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 20
        End If
        If Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 50
        End If

    End Sub

    'See HScrollBar_ScaleLobbyEgress_Scroll code, same with a different graph
    Private Sub HScrollBar_ScaleStairwellEgress_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleStairwellEgress.Scroll
        ' The stairwell chart, like the building and elevator charts, is scaled on its horizontal
        ' axis by five times the bar value.
        Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum = (5 * HScrollBar_ScaleStairwellEgress.Value)
        If Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum <= 10 Then 'Set the major grid interval at .5
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 0.5
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
        End If
        If Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum > 10 Then 'Set the major grid interval at 5
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
        End If

        If Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum > 50 Then 'Set the major grid interval at 5
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 5
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
        End If
        If Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum >= 100 Then 'Set the major grid interval at 10
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 20
        End If
        ' At 150 and above no larger band exists, so a very large maximum still uses grid 10 and
        ' labels every 50, and the number of grid lines keeps growing with the bar value.
        If Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum >= 150 Then 'Set the major grid interval at 10
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 50
        End If

    End Sub

End Class
