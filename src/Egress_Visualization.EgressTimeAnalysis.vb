Imports System.IO

Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form


#Region "Egress Time Analysis"

    Private Sub LoadEgressAnalysisFile(ByVal SeriesNumber As Integer)
        Dim filehandle As StreamReader = Nothing

        ' flrs3 is zeroed while series 1 holds no points, and set again only by a series 1 load, so a
        ' series 0 load keeps the second run's floor count for the axes and the waiting-time handler.
        If Chart_WaitingTime.Series(1).Points.Count = 0 Then flrs3 = 0

        'This subrutine obtains egress time data for building
        'Occupant tracking visualization
        Dim numElevators As Integer = 0
        Dim numFloors As Integer = 0

        'Create Array to store data
        ReDim strarray2(1, 1)

        Dim filename As String
        filename = OpenFile()

        Dim counter1 As Long
        Dim counter2 As Long

        ' A cancelled dialog returns an empty name, and in that case nothing is cleared or drawn.
        If filename = "" Then
            errorloading = True

        Else
            Try
                filehandle = File.OpenText(filename)
            Catch ex2 As Exception
                MsgBox("Problem with the file. Check it. It may be open, invalid or corrupted.")
                errorloading = True
                Exit Sub
            End Try

            Dim count1, height1 As Long
            Dim count2, width1 As Long

            'Read file and put contents into strarray2 array 
            Dim text1 As String = filehandle.ReadToEnd()
            filehandle.Close()
            ' CChar keeps only the first character of Environment.NewLine, so with CR LF endings
            ' every piece after the first starts with a line feed. Val skips that character, but
            ' text comparisons see it in column 0.
            Dim textarray1() As String = text1.Split(CChar(Environment.NewLine))

            ' Example: 30 header lines, 100 data lines and a final line break split into elements
            ' 0 to 130, the last being just a line feed. Then height1 = 130 - 30 = 100 rows, read
            ' from elements 30 to 129.
            height1 = UBound(textarray1) - 30
            ' When the element at index height1 is a lone line feed, the row count drops by a
            ' further 31.
            If textarray1(height1) = Chr(10) Then
                height1 = height1 - 31
            End If

            ' The heading line fixes the column count. width1 is its highest column index, and
            ' every data line is read up to that index.
            Dim textarray2() As String = textarray1(29).Split(","c)
            width1 = UBound(textarray2)

            ReDim strarray2(height1, width1)
            'Clear Graphs
            Chart_LobbyEgress.Series(SeriesNumber).Points.Clear()
            Chart_WaitingTime.Series(SeriesNumber).Points.Clear()
            Chart_HallEgress.Series(SeriesNumber).Points.Clear()
            Chart_BuildingEgress.Series(SeriesNumber).Points.Clear()
            Chart_ElevatorEgress.Series(SeriesNumber).Points.Clear()
            Chart_RoomEgress.Series(SeriesNumber).Points.Clear()
            Chart_StairwellEgress.Series(SeriesNumber).Points.Clear()

            ' Each elevator has one "Destination" heading. The highest column index equals 3 per
            ' elevator plus 4 per floor plus 2, which gives the floor count. Example: 2 elevators
            ' and 10 floors give width1 = 6 + 40 + 2 = 48, and (48 - 6 - 2) / 4 = 10.
            For counter1 = 0 To width1
                If textarray2(counter1) = "Destination" Then
                    numElevators = numElevators + 1
                End If
            Next

            'rows: one for every time interval for every occupant 
            numFloors = CInt((width1 - (3 * numElevators) - 2) / 4)
            elvts2 = numElevators
            flrsX = numFloors
            ' Kept per series so the shared floor axes can span the larger building of the two
            ' runs.
            If SeriesNumber = 1 Then
                flrs3 = flrsX
            End If
            If SeriesNumber = 0 Then
                flrs2 = flrsX
            End If

            Dim stairsLine() As String = textarray1(10).Split(","c)
            strs2 = CInt(stairsLine(1))

            'Store building geometry data into strarrayInput for Occupant 1 only
            For count2 = 1 To 27
                ' Only column 1 of each header line from 1 to 27 is kept, stored in column count2
                ' - 1 of this series' row.
                Dim tempstrarray() As String = textarray1(count2).Split(","c)

                For counter2 = 0 To width1
                    strarrayInput(SeriesNumber + 1, count2 - 1) = tempstrarray(1)
                Next
            Next


            ' Data line count1 becomes row count1 - 30. A data line with fewer columns than the
            ' heading line raises an index-out-of-range error here.
            For count1 = 30 To (height1 + 29)
                Dim tempstrarray() As String = textarray1(count1).Split(","c)

                For counter2 = 0 To width1
                    strarray2(count1 - 30, counter2) = tempstrarray(counter2)
                Next
            Next

            ' maxheight1 is the last row index. A floor's lobby can change at most once per row, so
            ' maxwidth gives every change a slot, and at least the 50 slots that the car-visit bar reads.
            Dim maxheight1 As Integer = height1 - 1
            Dim maxwidth As Integer = Math.Max(50, maxheight1)

            ' Each dimension gets one extra slot so floors can be indexed from 1.
            ReDim Lobbies2(flrsX, maxheight1 + 1)
            ReDim Rooms2(flrsX, maxheight1 + 1)
            ReDim Halls2(flrsX, maxheight1 + 1)
            ReDim Stairs2(flrsX, maxheight1 + 1)

            ReDim EgressOuts2(maxheight1 + 1)
            ReDim EgressIns2(maxheight1 + 1)
            ReDim Elevatoregress(maxheight1 + 1)
            ReDim StairEgress(maxheight1 + 1)

            ' Only this series' waiting array is reset, so the other run's waiting data stays
            ' available to the scroll handler.
            If SeriesNumber = 0 Then
                ReDim WaitingTime2(flrsX, maxwidth)
            ElseIf SeriesNumber = 1 Then
                ReDim waitingtime3(flrsX, maxwidth)

            End If

            ReDim HallsEgress(flrsX)
            ReDim RoomsEgress(flrsX)
            ReDim LobbyEgress(flrsX)


            'Populate Lobby2, Rooms2, Halls2 and Stairs2 arrays

            For counter1 = 0 To maxheight1
                'population of Stairs2 array 
                For counter2 = 1 To flrsX
                    ' Floor groups run leftward from column 3 * elvts2 + 4 * flrsX - 1, three
                    ' columns per floor (stairs, halls, rooms). With 2 elevators and 10 floors,
                    ' floor 1 uses columns 45, 44 and 43, and floor 10 uses 18, 17 and 16.
                    Stairs2(counter2, counter1) = Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) - ((counter2 - 1) * 3) - 1))
                    Halls2(counter2, counter1) = Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) - ((counter2 - 1) * 3) - 2))
                    Rooms2(counter2, counter1) = Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) - ((counter2 - 1) * 3) - 3))
                Next

                'population of Lobbies2 array: 
                For counter2 = 2 To flrsX
                    ' Lobby columns follow the elevator columns in descending floor order. With 2
                    ' elevators and 10 floors, floor 10 is column 7 and floor 2 is column 15.
                    ' Floor 1 has no lobby column.
                    Lobbies2(counter2, counter1) = Val(strarray2(counter1, (elvts2 * 3) + flrsX - counter2 + 1))

                Next
            Next

            'Find Last 'Time Out' value of Halls2 array
            For counter2 = 1 To flrsX
                ' Scanning from the last row upward, the first nonzero value gives the last row at
                ' which the floor's hall column held a value. A column that is zero throughout
                ' leaves the entry at 0.
                For counter1 = maxheight1 To 0 Step -1
                    'Find last time sequence number in this column where hall egress time is not 0
                    If Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) - ((counter2 - 1) * 3) - 2)) <> 0 Then
                        HallsEgress(counter2) = counter1
                        Exit For
                    End If
                Next
            Next

            'Find Last 'Time Out' value of Rooms2 array
            For counter2 = 1 To flrsX
                ' Same backward scan, over each floor's room column.
                For counter1 = maxheight1 To 0 Step -1
                    'Find last time sequence number in this column where room egress time is not 0
                    If Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) - ((counter2 - 1) * 3) - 3)) <> 0 Then
                        RoomsEgress(counter2) = counter1
                        Exit For
                    End If
                Next
            Next

            'Find Last 'Time Out' value of Lobbys2 array
            For counter2 = 2 To flrsX
                ' Same backward scan over the lobby columns, for floors 2 and up only, so
                ' LobbyEgress(1) stays 0.
                For counter1 = maxheight1 To 0 Step -1
                    'Find last time sequence number in this column where lobby egress time is not 0
                    If Val(strarray2(counter1, (elvts2 * 3) + flrsX - counter2 + 1)) <> 0 Then
                        LobbyEgress(counter2) = counter1
                        Exit For
                    End If
                Next
            Next

            'This section of the code measures waiting time for this floor
            'waiting time is measured from when a call asking for a ride is first placed to
            'when this ride is granted by the assigned elevator. 
            Dim carVisit As Integer
            Dim WaitTimer As Integer
            'Increase counter by 1 when a change is detected

            For counter2 = 1 To flrsX
                ' Each floor's lobby column is split into runs. At each change, the count of
                ' unchanged steps before it is stored in the next slot, starting at slot 1. For
                ' values 0, 0, 0, 3, 3, 2 the timer goes to 1, then 2; 2 is stored in slot 1; the
                ' timer goes to 1 again; 1 is stored in slot 2. The run after the last change is
                ' never stored, and floor 1 records nothing because its lobby values stay 0.
                carVisit = 1
                WaitTimer = 0
                For counter1 = 1 To maxheight1
                    If Lobbies2(counter2, counter1) <> Lobbies2(counter2, counter1 - 1) Then
                        'Store WaitTimer
                        If SeriesNumber = 0 Then
                            WaitingTime2(counter2, carVisit) = WaitTimer
                        ElseIf SeriesNumber = 1 Then
                            waitingtime3(counter2, carVisit) = WaitTimer
                        End If
                        carVisit = carVisit + 1
                        WaitTimer = 0
                    Else
                        WaitTimer = WaitTimer + 1
                    End If
                Next
            Next

            'Attach data export from Macro to arrays
            'Total number of recorded egress and ingress into the building

            For counter1 = 0 To maxheight1
                ' Reads the column after the last floor group, at index 3 * elvts2 + 4 * flrsX +
                ' 1.
                EgressOuts2(counter1) = Val(strarray2(counter1, (elvts2 * 3) + (flrsX * 4) + 1))
            Next

            For counter1 = 0 To maxheight1
                ' Needs the last row's value, so this loop must run after the one above.
                EgressIns2(counter1) = EgressOuts2(maxheight1) - EgressOuts2(counter1)
            Next

            'Cumulative elevator egress time
            For counter1 = 0 To maxheight1
                'Initialize to 0
                Elevatoregress(counter1) = 0

                'Add every floor to the total elevator egress
                For counter2 = 1 To flrsX
                    ' Floor 1 adds 0 here, because its lobby entry is never filled.
                    Elevatoregress(counter1) = Elevatoregress(counter1) + Lobbies2(counter2, counter1)

                Next

            Next

            'Cumulative stairwell egress time 
            For counter1 = 0 To maxheight1
                'Initialize to 0
                StairEgress(counter1) = 0

                'Add every floor to the total stairwell egress
                For counter2 = 1 To flrsX
                    ' StairEgress keeps the unscaled sum; the strs2 factor is applied only when
                    ' plotting.
                    StairEgress(counter1) = StairEgress(counter1) + Rooms2(counter2, counter1) + Halls2(counter2, counter1) + Stairs2(counter2, counter1)

                Next

            Next

            'Set X axis on Passengers waiting plot
            Chart_LobbyEgress.ChartAreas(0).AxisX.Maximum = Math.Max(flrs2, flrs3)
            ' The floor charts share one axis, so its maximum is the larger floor count of the two
            ' series.
            Chart_HallEgress.ChartAreas(0).AxisX.Maximum = Math.Max(flrs2, flrs3)
            Chart_RoomEgress.ChartAreas(0).AxisX.Maximum = Math.Max(flrs2, flrs3)
            Chart_WaitingTime.ChartAreas(0).AxisX.Maximum = Math.Max(flrs2, flrs3)
            'Adjust Axis Scale
            If Math.Max(flrs2, flrs3) < 50 Then
                ' Every floor is labelled below 50 floors, every second floor from 50 to 100, and
                ' every fifth above 100. For example, 60 floors gives interval 2.
                Chart_LobbyEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
                Chart_HallEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
                Chart_RoomEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 1
                Chart_WaitingTime.ChartAreas(0).AxisX.LabelStyle.Interval = 1

            ElseIf Math.Max(flrs2, flrs3) >= 50 And Math.Max(flrs2, flrs3) <= 100 Then
                Chart_LobbyEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 2
                Chart_HallEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 2
                Chart_RoomEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 2
                Chart_WaitingTime.ChartAreas(0).AxisX.LabelStyle.Interval = 2

            ElseIf Math.Max(flrs2, flrs3) > 100 Then
                Chart_LobbyEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
                Chart_HallEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
                Chart_RoomEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 5
                Chart_WaitingTime.ChartAreas(0).AxisX.LabelStyle.Interval = 5

            End If

            'Set X axis on Building egress Timeplot
            Chart_BuildingEgress.ChartAreas(0).AxisX.Maximum = maxheight1 / 60
            ' Rows are shown divided by 60. The Y maximum is raised to the final EgressOuts2 value
            ' but never lowered, so a smaller second run keeps the larger run's scale.
            If Chart_BuildingEgress.ChartAreas(0).AxisY.Maximum < EgressOuts2(maxheight1) Then
                Chart_BuildingEgress.ChartAreas(0).AxisY.Maximum = EgressOuts2(maxheight1)
            End If
            Chart_HallEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 5
            Chart_RoomEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 5

            Chart_HallEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 1
            Chart_RoomEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 1


            Chart_BuildingEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_BuildingEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 100
            Chart_BuildingEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
            Chart_BuildingEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 200

            'Set X axis on elevator egress Timeplot
            Chart_ElevatorEgress.ChartAreas(0).AxisX.Maximum = maxheight1 / 60
            ' Same axis rules as the building chart; again the Y maximum is only ever raised.
            If Chart_ElevatorEgress.ChartAreas(0).AxisY.Maximum < EgressOuts2(maxheight1) Then
                Chart_ElevatorEgress.ChartAreas(0).AxisY.Maximum = EgressOuts2(maxheight1)
            End If
            Chart_ElevatorEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_ElevatorEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 100
            Chart_ElevatorEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
            Chart_ElevatorEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 200

            'Set X axis on stairwell egress Timeplot
            Chart_StairwellEgress.ChartAreas(0).AxisX.Maximum = maxheight1 / 60
            If Chart_StairwellEgress.ChartAreas(0).AxisY.Maximum < EgressOuts2(maxheight1) Then
                Chart_StairwellEgress.ChartAreas(0).AxisY.Maximum = EgressOuts2(maxheight1)
            End If
            Chart_StairwellEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
            Chart_StairwellEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 100
            Chart_StairwellEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
            Chart_StairwellEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 200

            'Write Lobby Egress data to graph
            Chart_LobbyEgress.Series(SeriesNumber).Points.AddY(0)
            ' Point 0 stands for floor 1, which has no lobby column, so on every floor chart the
            ' point index equals the floor minus 1.
            Chart_LobbyEgress.Series(SeriesNumber).Points(0).YValues = New Double() {0}
            For counter1 = 2 To flrsX
                Chart_LobbyEgress.Series(SeriesNumber).Points.AddY(LobbyEgress(counter1) / 60)
            Next
            'Write Hall and room egress data to graph
            For counter1 = 1 To flrsX
                ' Plots the row indexes from the backward scans, divided by 60 like the time axes.
                Chart_HallEgress.Series(SeriesNumber).Points.AddY(HallsEgress(counter1) / 60)
                Chart_RoomEgress.Series(SeriesNumber).Points.AddY(RoomsEgress(counter1) / 60)
            Next

            'Write waiting time plot data to graph
            For counter1 = 1 To flrsX
                ' Plots slot 1, the first interval of each floor. The car-visit scroll bar later
                ' replaces these points with other slots.
                If SeriesNumber = 0 Then
                    Chart_WaitingTime.Series(SeriesNumber).Points.AddY(WaitingTime2(counter1, 1) / 60)
                ElseIf SeriesNumber = 1 Then
                    Chart_WaitingTime.Series(SeriesNumber).Points.AddY(waitingtime3(counter1, 1) / 60)
                End If
            Next


            'Write Egress data to graph
            For counter1 = 0 To maxheight1
                ' X is the row divided by 60, and stairwell points are multiplied by strs2.
                ' Afterwards the time scroll bar maximum is only raised, never lowered.
                Chart_BuildingEgress.Series(SeriesNumber).Points.AddXY(counter1 / 60, EgressIns2(counter1))
                Chart_ElevatorEgress.Series(SeriesNumber).Points.AddXY(counter1 / 60, Elevatoregress(counter1))
                Chart_StairwellEgress.Series(SeriesNumber).Points.AddXY(counter1 / 60, StairEgress(counter1) * strs2)
            Next
            'Set maximum value of time scrollbar
            HScrollBar_Time2.Maximum = Math.Max(maxheight1, HScrollBar_Time2.Maximum)


            'When arrays are fully populated file has been entirely read and closed.
            errorloading = False

        End If

    End Sub
    ''' <summary>
    ''' Replaces every waiting-time point of both series with the interval in the slot picked by the
    ''' scroll bar, then shows the slot number. It indexes existing points, so both series must
    ''' already hold at least flrs2 and flrs3 points. The scroll value must stay between slot 0 and
    ''' slot 50.
    ''' </summary>
    Private Sub HScrollBar_CarVisits_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_CarVisits.Scroll

        'Display Passenger waiting time
        For counter1 As Integer = 1 To flrs2
            Chart_WaitingTime.Series(0).Points(counter1 - 1).YValues = New Double() {WaitingTime2(counter1, HScrollBar_CarVisits.Value) / 60}
        Next
        For counter1 As Integer = 1 To flrs3
            Chart_WaitingTime.Series(1).Points(counter1 - 1).YValues = New Double() {waitingtime3(counter1, HScrollBar_CarVisits.Value) / 60}
        Next

        TextBox_CarVisit.Text = CStr(HScrollBar_CarVisits.Value)

    End Sub
    ''' <summary>
    ''' Loads the second run into series 1, for comparison with series 0.
    ''' </summary>
    Private Sub Button_LoadB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoadB.Click
        'This section of the code reads the contents of the macro CSV file into series 1
        LoadEgressAnalysisFile(1)

    End Sub

    ''' <summary>
    ''' Opens a dialog in the current directory with the CSV filter preselected. Returns the chosen
    ''' path, or an empty string on cancel.
    ''' </summary>
    Function OpenFile() As String
        Dim OFile As OpenFileDialog
        Dim selectedfile As String = ""

        OFile = New OpenFileDialog
        OFile.Filter = "Comma Separated Values (*.csv)|*.csv|All Files(*.*)|"
        OFile.FilterIndex = 1
        OFile.InitialDirectory = CurDir()

        If OFile.ShowDialog = DialogResult.OK Then
            selectedfile = OFile.FileName
        End If

        Return selectedfile

    End Function

#End Region

    ''' <summary>
    ''' Sizes strarrayInput for two series of 27 header values, and hides the scale scroll bars.
    ''' </summary>
    Private Sub Egress_Visualization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialize input arrays 
        ReDim strarrayInput(2, 27)
        'set radio button to min speed to avoid screen flickering
        RadioButton_Step1.Checked = True

        'Scroll bars are not visible until all data has been loaded
        HScrollBar_ScaleLobbies.Visible = False
        HScrollBar_ScaleRooms.Visible = False
        HScrollBar_ScaleHalls.Visible = False
        HScrollBar_ScaleStairwells.Visible = False
        HScrollBar_ScaleBuildingEgress.Visible = False
        HScrollBar_ScaleElevatorEgress.Visible = False
        HScrollBar_ScaleLobbyEgress.Visible = False
        HScrollBar_ScaleRoomEgress.Visible = False
        HScrollBar_ScaleStairwellEgress.Visible = False
        HScrollBar_ScaleWaitingTime.Visible = False
        HScrollBar_ScaleHallEgress.Visible = False


    End Sub
    ''' <summary>
    ''' The Y maximum is 20 times the scroll value; for example, a value of 5 gives 100.
    ''' </summary>
    Private Sub HScrollBar_ScaleLobbies_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleLobbies.Scroll
        'scales lobbies
        Chart_Lobbies.ChartAreas(0).AxisY.Maximum = 20 * HScrollBar_ScaleLobbies.Value
    End Sub

    ''' <summary>
    ''' The Y maximum is 10 times the scroll value; for example, a value of 8 gives 80.
    ''' </summary>
    Private Sub HScrollBar_ScaleStairwells_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_ScaleStairwells.Scroll
        'scale stairwells
        Chart_Stairwells.ChartAreas(0).AxisY.Maximum = 10 * HScrollBar_ScaleStairwells.Value
    End Sub


End Class
