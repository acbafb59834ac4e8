Imports System.IO
Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any earlier chart points are cleared, so loading a second file replaces the first rather
    ''' than adding to it.
    ''' </summary>
    Public Sub Button_Load_Click(sender As Object, e As EventArgs) Handles Button_Load.Click
        Dim time As Long
        Dim strarray_length As Long
        Dim elvcount As Integer = 0
        ' These defaults are replaced once the header row has been counted.
        elvts = 10 'Initial Values
        flrs = 30 'Initial Values
        Dim flrcount As Integer = 0
        stairarea = 8
        Dim stairlength As Double
        strarray = New String(1, 1) {}
        Dim length As Double
        Dim timestep As Double
        Dim stairwidth As Double
        Dim flrdens As Double
        Dim floorctr As Double
        Dim carr As Double
        Dim elvctr As Double

        Dim openstr As String = OpenFile()
        Dim filehandle As StreamReader
        Dim arr() As String
        Dim arr1() As String

        ' An empty path from OpenFile ends the load with the form unchanged.
        If openstr = "" Then
            Return
        Else
            Try
                filehandle = File.OpenText(openstr)
            Catch ex As Exception
                MsgBox("Problem with the file. Check it. It may be open, invalid or corrupted.")
                Return
            End Try
        End If

        Chart_TotalEgress.Visible = True
        Chart_elevators.Visible = True
        Chart_Lobbies.Visible = True
        Chart_Stairwells.Visible = True
        Chart_Rooms.Visible = True
        Chart_halls.Visible = True
        HScrollBar_time.Visible = True
        Button_InputParameters.Visible = True
        Button_RunEgress.Visible = True

        GroupBox_FlowDensityScale.Visible = True
        GroupBox_Timestep.Visible = True

        Label_time.Visible = True
        Label_People.Visible = True

        TextBox_Time.Visible = True
        TextBox_People.Visible = True

        HScrollBar_ScaleLobbies.Visible = True
        HScrollBar_ScaleRooms.Visible = True
        HScrollBar_ScaleHalls.Visible = True
        HScrollBar_ScaleStairwells.Visible = True

        Chart_TotalEgress.Series(0).Points.Clear()
        Chart_elevators.Series(0).Points.Clear()
        Chart_Lobbies.Series(0).Points.Clear()
        Chart_Stairwells.Series(0).Points.Clear()
        Chart_Rooms.Series(0).Points.Clear()
        Chart_halls.Series(0).Points.Clear()
        Dim inputstr As String = filehandle.ReadToEnd
        filehandle.Close()

        arr1 = inputstr.Split(Environment.NewLine)

        strarray_length = UBound(arr1) - 30

        ' A blank line becomes a piece holding only a line feed, and this check catches such a
        ' line at that index.
        If arr1(strarray_length) = vbLf Then
            strarray_length -= 32
        End If

        For i As Integer = 1 To (27) Step 1


            arr = arr1(i).Split(",")

            For j As Integer = 0 To (time) Step 1

                strarrayInput(0, i - 1) = arr(1)
            Next

        Next


        arr = arr1(10).Split(",")

        timestep = arr(1)

        arr = arr1(22).Split(",")
        length = arr(1)

        arr = arr1(10).Split(",")
        flrdens = arr(1)

        arr = arr1(11).Split(",")
        stairwidth = arr(1)

        arr = arr1(12).Split(",")
        stairlength = arr(1)

        arr = arr1(13).Split(",")
        floorctr = arr(1)

        arr = arr1(14).Split(",")
        carr = arr(1)

        arr = arr1(15).Split(",")
        elvctr = arr(1)

        ' Replaces the starting stairarea of 8 with a value derived from the stair and density
        ' parameters read above.
        stairarea = stairlength * (stairwidth - 0.3) * flrdens * elvctr + 2 * stairwidth ^ 2

        arr = arr1(29).Split(",")
        ' time becomes the last column index of the header row. Each elevator's status column is
        ' headed "Destination", so counting those cells gives the elevator count.
        time = UBound(arr)

        ReDim strarray(strarray_length, time)

        For i As Long = 0 To time Step 1
            If arr(i) = "Destination" Then
                elvcount = elvcount + 1
            End If
        Next

        ' Each elevator has 3 columns and each floor has 4, plus 2 more, and time is one less than
        ' the column count. With 10 elevators and 30 floors, time is 151, and (151 - 30 - 2) / 4 =
        ' 29.75, which rounds to 30 when stored in an Integer.
        flrcount = (time - (3 * (elvcount)) - 2) / (4)

        elvts = elvcount
        flrs = flrcount

        'Building tab file copied into array
        For i As Integer = 30 To (strarray_length + 29)

            arr = arr1(i).Split(",")

            For j As Integer = 0 To (time) Step 1

                strarray(i - 30, j) = arr(j)
            Next
        Next

        ' The loops below read rows 0 to persctr, while the arrays are sized one larger.
        Dim persctr As Integer = strarray_length - 1 'minus 1 to compensate for the end line storage
        ReDim EL_Pop(elvts, persctr + 1)
        ReDim EL_Stat(elvts, persctr + 1)
        ReDim EL_Loc(elvts, persctr + 1)
        ReDim El_Dest(elvts, persctr + 1)
        ReDim Lobbies(flrs, persctr + 1)
        ReDim Rooms(flrs, persctr + 1)
        ReDim Halls(flrs, persctr + 1)
        ReDim Stairs(flrs, persctr + 1)
        ReDim StairDensities(flrs, persctr + 1)
        ReDim EgressOuts(persctr + 1)
        ReDim EgressIns(persctr + 1)


        For i As Integer = 0 To (persctr) Step 1


            'insert population data
            For j As Integer = 1 To (elvts) Step 1

                ' Elevator j uses columns (j-1)*3+1 to +3 for population, status and destination
                ' floor. Elevator 2, for example, uses columns 4, 5 and 6.
                EL_Pop(j, i) = Val(strarray(i, (j - 1) * 3 + 1))

                'insert evalator destination floor 
                El_Dest(j, i) = Val(strarray(i, (j - 1) * 3 + 3))


                'Elevator 'status'
                If strarray(i, (j - 1) * 3 + 2) = "In Recall" Then
                    ' Status text is mapped to codes 1–6. Text that matches none of them leaves 0,
                    ' and the position pass then leaves that elevator's location at 0.
                    EL_Stat(j, i) = 1
                ElseIf strarray(i, (j - 1) * 3 + 2) = "In transit to evac floor" Then
                    EL_Stat(j, i) = 2
                ElseIf strarray(i, (j - 1) * 3 + 2) = "Loading" Then
                    EL_Stat(j, i) = 3
                ElseIf strarray(i, (j - 1) * 3 + 2) = "In Transit to base floor" Then
                    EL_Stat(j, i) = 4
                ElseIf strarray(i, (j - 1) * 3 + 2) = "Unloading" Then
                    EL_Stat(j, i) = 5
                ElseIf strarray(i, (j - 1) * 3 + 2) = "Elevator in Standby" Then
                    EL_Stat(j, i) = 6
                End If


            Next

            ' Floors are read backwards from column elvts*3+flrs*4, three columns per floor. With
            ' 10 elevators and 30 floors, floor 1 uses columns 147–149 and floor 2 uses 144–146.
            For j As Integer = 1 To (flrs) Step 1

                'insert stairwell data
                Stairs(j, i) = Val(strarray(i, elvts * 3 + flrs * 4 - (j - 1) * 3 - 1))

                'insert hall data
                Halls(j, i) = Val(strarray(i, elvts * 3 + flrs * 4 - (j - 1) * 3 - 2))

                'insert room data
                Rooms(j, i) = Val(strarray(i, elvts * 3 + flrs * 4 - (j - 1) * 3 - 3))
            Next

            ' Floor 1 has no lobby column. With 10 elevators and 30 floors, floor 2 reads column
            ' 59 and floor 30 reads column 31.
            For j As Integer = 2 To flrs

                'insert lobby data
                Lobbies(j, i) = Val(strarray(i, elvts * 3 + flrs - j + 1))


            Next
            EgressOuts(i) = Val(strarray(i, elvts * 3 + flrs * 4 + 1))


        Next


        'Egress Ins determination
        For i As Integer = 0 To (persctr) Step 1
            ' People still inside equals the final evacuated count minus those out so far. If the
            ' final count is 500 and 120 are out at row i, the value is 380.
            EgressIns(i) = EgressOuts(persctr) - EgressOuts(i)
        Next


        TextBox_People.Text = EgressIns(0)
        TextBox_Time.Text = "0"

        'Individual Egress Movement Calcs
        For i As Integer = 1 To elvts Step 1
            For j As Integer = 0 To persctr Step 1

                ' Recall and standby place the car at floor 1, and loading and unloading place it
                ' at its destination.
                If EL_Stat(i, j) = 1 Then
                    EL_Loc(i, j) = 1
                ElseIf EL_Stat(i, j) = 2 Then
                    Dim nextstop As Integer
                    ' Only the first row of a transit run does the work. It scans forward to the
                    ' first row with another status, then spreads the change in destination evenly
                    ' across the run. For example, a destination change from 1 to 21 over rows 100
                    ' to 110 adds 2 per row. A run that starts in row 0 has no row before it to
                    ' start from, so it keeps location 0.
                    If j > 0 AndAlso EL_Stat(i, j - 1) <> 2 Then
                        nextstop = j
                        Do Until EL_Stat(i, nextstop) <> 2
                            nextstop = nextstop + 1
                        Loop

                        ' This also writes the row where the run ends. That row is set again when
                        ' the outer loop reaches it, if its status is loading or unloading.
                        For k As Integer = j To nextstop Step 1
                            EL_Loc(i, k) = EL_Loc(i, (k - 1)) + ((El_Dest(i, j) - El_Dest(i, (j - 1))) / (nextstop - j))
                        Next

                    End If

                ElseIf EL_Stat(i, j) = 3 Then
                    EL_Loc(i, j) = El_Dest(i, j)
                ElseIf EL_Stat(i, j) = 4 Then
                    If j > 0 AndAlso EL_Stat(i, (j - 1)) <> 4 Then
                        Dim nextstop As Integer
                        nextstop = j
                        Do Until EL_Stat(i, nextstop) <> 4
                            nextstop = nextstop + 1
                        Loop

                        For k As Integer = j To nextstop Step 1
                            EL_Loc(i, k) = EL_Loc(i, (k - 1)) + ((El_Dest(i, j) - El_Dest(i, (j - 1))) / (nextstop - j))
                        Next
                    End If

                ElseIf EL_Stat(i, j) = 5 Then
                    EL_Loc(i, j) = El_Dest(i, j)
                ElseIf EL_Stat(i, j) = 6 Then
                    EL_Loc(i, j) = 1
                End If

            Next
        Next
        ' Slider positions map directly to data row indices.
        HScrollBar_time.Maximum = persctr
        Chart_Lobbies.ChartAreas(0).AxisX.Maximum = flrs
        Chart_halls.ChartAreas(0).AxisX.Maximum = flrs
        Chart_Stairwells.ChartAreas(0).AxisX.Maximum = flrs
        Chart_Rooms.ChartAreas(0).AxisX.Maximum = flrs
        ' Rows are plotted at i/60 on the X axis, so 120 rows span 2 units.
        Chart_TotalEgress.ChartAreas(0).AxisX.Maximum = (persctr / 60)
        Chart_TotalEgress.ChartAreas(0).AxisY.Maximum = EgressOuts(persctr)

        Chart_TotalEgress.ChartAreas(0).AxisX.MajorGrid.Interval = 10
        Chart_TotalEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 100
        Chart_TotalEgress.ChartAreas(0).AxisX.LabelStyle.Interval = 10
        Chart_TotalEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 100

        ' A zero point stands in for floor 1, which has no lobby. This keeps point index n lined
        ' up with floor n+1, as on the other floor charts.
        Chart_Lobbies.Series(0).Points.AddY(0)
        Chart_Lobbies.Series(0).Points(0).YValues = {0}


        For i As Integer = 2 To flrs Step 1
            Chart_Lobbies.Series(0).Points.AddY(Lobbies(i, 0))
        Next

        For i As Integer = 1 To flrs Step 1
            Chart_Stairwells.Series(0).Points.AddY(Stairs(i, 0))
            Chart_halls.Series(0).Points.AddY(Halls(i, 0))
            Chart_Rooms.Series(0).Points.AddY(Rooms(i, 0))
        Next


        For i As Integer = 0 To (persctr) Step 1
            Chart_TotalEgress.Series(0).Points.AddXY((i / 60), EgressIns(i))
        Next

        Chart_elevators.ChartAreas(0).AxisX.Maximum = elvts
        Chart_elevators.ChartAreas(0).AxisY.Maximum = flrs
        ' At 100 floors or more, only every second floor is labeled.
        If flrs >= 100 Then
            Chart_elevators.ChartAreas(0).AxisY.LabelStyle.Interval = 2
            Chart_Lobbies.ChartAreas(0).AxisX.LabelStyle.Interval = 2
            Chart_halls.ChartAreas(0).AxisX.LabelStyle.Interval = 2
            Chart_Stairwells.ChartAreas(0).AxisX.LabelStyle.Interval = 2
            Chart_Rooms.ChartAreas(0).AxisX.LabelStyle.Interval = 2
        Else
            Chart_elevators.ChartAreas(0).AxisY.LabelStyle.Interval = 1
            Chart_Lobbies.ChartAreas(0).AxisX.LabelStyle.Interval = 1
            Chart_halls.ChartAreas(0).AxisX.LabelStyle.Interval = 1
            Chart_Stairwells.ChartAreas(0).AxisX.LabelStyle.Interval = 1
            Chart_Rooms.ChartAreas(0).AxisX.LabelStyle.Interval = 1
        End If


        For i As Integer = 1 To elvts
            Chart_elevators.Series(0).Points.AddY(EL_Loc(i, 0))
        Next

        ' Series(1) must already hold two points. They are set to a vertical line at X 0, running
        ' from 0 up to the total evacuee count.
        Chart_TotalEgress.Series(1).Points(0).XValue = 0
        Chart_TotalEgress.Series(1).Points(0).YValues = {0}

        Chart_TotalEgress.Series(1).Points(1).XValue = 0
        Chart_TotalEgress.Series(1).Points(1).YValues = {EgressOuts(persctr)}

        ' If the total is exactly 10000, no branch matches and the interval of 100 set above
        ' stays.
        If EgressOuts(persctr) < 1000 Then
            Chart_TotalEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 50
            Chart_TotalEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 50
        ElseIf EgressOuts(persctr) < 10000 Then
            Chart_TotalEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 200
            Chart_TotalEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 100
        ElseIf EgressOuts(persctr) > 10000 Then
            Chart_TotalEgress.ChartAreas(0).AxisY.LabelStyle.Interval = 500

            Chart_TotalEgress.ChartAreas(0).AxisY.MajorGrid.Interval = 200
        End If

        HScrollBar_time.Value = 0

    End Sub


    ''' <summary>
    ''' The slider's Maximum is set only by a load, so the time rows it steps through come from the
    ''' most recently loaded file.
    ''' </summary>
    Private Sub HScrollBar_time_scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar_time.Scroll
        update_graphs_on_scroll()

    End Sub

End Class
