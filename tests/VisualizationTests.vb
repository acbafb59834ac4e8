' Drives the visualisation form through Driver and checks what it shows against the values that
' ResultFile writes. Each test opens its own form, usually loaded with the same 2-car, 3-floor,
' 40-row file. It then moves the time slider or clicks buttons, and reads the charts, text boxes
' and slider properties. Chart values are compared through Ys, so values derived by division match
' exact literals.
Imports System.Diagnostics
Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports Xunit

' Tab "Egress Visualization": one result file played over time. The file is ResultFile's with 2
' elevators, 3 floors, 40 rows and 2 stairs, so 78 people leave in all and the stair area is
' 2 flights * (1.5 - 0.3) * 2 stairs * 2.5 + 2 * 1.5 ^ 2 = 16.5.
Public Class VisualizationTests

    ''' <summary>
    ''' Message box text expected whenever the form refuses a file, as in the unreadable-file case
    ''' below.
    ''' </summary>
    Friend Const Refused = "Problem with the file. Check it. It may be open, invalid or corrupted."

    ''' <summary>
    ''' Returns the Y values of one series in point order, rounded to six places so that results
    ''' such as 1 + 2 * 0.6 compare equal to the literal 2.2.
    ''' </summary>
    Friend Shared Function Ys(chart As Chart, Optional series As Integer = 0) As Double()
        Return chart.Series(series).Points.Select(Function(p) Math.Round(p.YValues(0), 6)).ToArray()
    End Function

    ''' <summary>
    ''' Opens a form and loads the standard file through the first tab's load button; newLine picks
    ''' the line ending written into the file.
    ''' </summary>
    Private Shared Function Loaded(Optional newLine As String = vbLf) As Visualisator.Egress_Visualization
        Dim form = OpenForm()
        ClickAndOpen(form.Button_Load, ResultFile.Write(2, 3, 40, 2, newLine))
        Return form
    End Function

    <Fact>
    Public Sub StartKeepsRunningAndShowsOnlyTheLoadButtons()
        ' Starts the built program as its own process under mono, with the exe path quoted so that
        ' spaces in the output directory survive.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Visualisator.exe") & """") With {
            .UseShellExecute = False, .RedirectStandardError = True}
        Using program = Process.Start(start)
            ' Reading standard error starts before the wait, so the pipe is drained while the
            ' program runs.
            Dim errors = program.StandardError.ReadToEndAsync()
            ' WaitForExit returning False after 8 seconds means the program was still running and
            ' had not ended on its own.
            Assert.False(program.WaitForExit(8000))
            program.Kill()
            program.WaitForExit()
            ' Anything written to standard error fails the test, such as an unhandled exception
            ' trace.
            Assert.Equal("", errors.Result)
        End Using

        Using form = OpenForm()
            ' Before a file is loaded, the load button is the only visible control on each tab.
            Assert.Equal({"Button_Load"}, form.TabPage1.Controls.Cast(Of Control).Where(Function(c) c.Visible).Select(Function(c) c.Name))
            form.TabControl1.SelectedTab = form.TabPage2
            Application.DoEvents()
            Assert.Equal({"Button_LoadA"}, form.TabPage2.Controls.Cast(Of Control).Where(Function(c) c.Visible).Select(Function(c) c.Name))
        End Using
    End Sub

    <Fact>
    Public Sub LoadFileFillsTheChartsAndCancelLeavesTheFormAsItWas()
        Using form = OpenForm()
            ' Cancelling the dialog leaves the charts hidden and empty.
            ClickAndOpen(form.Button_Load, Nothing)
            Assert.False(form.Chart_Rooms.Visible)
            Assert.Equal(0, form.Chart_Rooms.Series(0).Points.Count)
            ' Nobody may read this file: the load stops with a message.
            Assert.Equal(Refused, ClickOpenAndRead(form.Button_Load, "/proc/sys/vm/drop_caches"))
            Assert.False(form.Chart_Rooms.Visible)

            ClickAndOpen(form.Button_Load, ResultFile.Write(2, 3, 40, 2))
            Assert.True(form.Chart_Rooms.Visible)
            ' Points run from floor 1 upward; at row 0 the lobbies are empty, rooms hold 4f, halls
            ' hold f and stairs hold r * f = 0.
            Assert.Equal({0.0, 0, 0}, Ys(form.Chart_Lobbies))
            Assert.Equal({4.0, 8, 12}, Ys(form.Chart_Rooms))
            Assert.Equal({1.0, 2, 3}, Ys(form.Chart_halls))
            Assert.Equal({0.0, 0, 0}, Ys(form.Chart_Stairwells))
            ' Car 1 is in recall at floor 1 and car 2 is loading at floor 2; the axes span the 2
            ' cars and the 3 floors.
            Assert.Equal({1.0, 2}, Ys(form.Chart_elevators))
            Assert.Equal(2, form.Chart_elevators.ChartAreas(0).AxisX.Maximum)
            Assert.Equal(3, form.Chart_elevators.ChartAreas(0).AxisY.Maximum)
            Assert.Equal(40, form.Chart_TotalEgress.Series(0).Points.Count)
            ' The total-egress curve plots the people still inside: 78 leave in all and 2r are out
            ' by row r, so row 10 gives 78 - 20 = 58.
            Assert.Equal(58, form.Chart_TotalEgress.Series(0).Points(10).YValues(0))
            Assert.Equal("78", form.TextBox_People.Text)
            ' The slider covers rows 0 to 39 of the 40-row file.
            Assert.Equal(39, form.HScrollBar_time.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub TimeSliderShowsTheChosenStep()
        Using form = Loaded()
            ScrollTo(form.HScrollBar_time, 7)
            Assert.Equal("7", form.TextBox_Time.Text)
            ' At row 7, 78 - 2 * 7 = 64 people remain; only lobby 2 is occupied (2 people in rows
            ' 5-8), and the stairs hold 7, 14 and 21.
            Assert.Equal("64", form.TextBox_People.Text)
            Assert.Equal({0.0, 2, 0}, Ys(form.Chart_Lobbies))
            Assert.Equal({7.0, 14, 21}, Ys(form.Chart_Stairwells))
            ' Floor 2 stairs: 14 people on an area of 16.5 gives a density of about 0.85.
            Assert.Equal(Color.LightBlue, form.Chart_Stairwells.Series(0).Points(1).Color)
            ' Car 1 rises from floor 1 to 3 over the five transit rows 5-9: 1 + 3 * 0.4 at row 7.
            Assert.Equal({2.2, 2}, Ys(form.Chart_elevators))
            ' Car 1 carries nobody while in transit and is drawn white; car 2, loading with 3
            ' people, is drawn blue.
            Assert.Equal(Color.White, form.Chart_elevators.Series(0).Points(0).MarkerColor)
            Assert.Equal(Color.Blue, form.Chart_elevators.Series(0).Points(1).MarkerColor)
            ' Series 1 marks the current time in minutes, so row 7 is 7/60; series 2 marks the 64
            ' people still inside.
            Assert.Equal(7 / 60, form.Chart_TotalEgress.Series(1).Points(0).XValue)
            Assert.Equal(64, form.Chart_TotalEgress.Series(2).Points(1).YValues(0))
        End Using
    End Sub

    <Fact>
    Public Sub ElevatorPositionFollowsItsStatus()
        Using form = Loaded()
            Dim positions As New List(Of Double)
            ' The rows hit each status phase, including the first and last rows of both transit
            ' runs.
            For Each row In {2, 5, 9, 12, 15, 19, 22, 30}
                ScrollTo(form.HScrollBar_time, row)
                positions.Add(Ys(form.Chart_elevators)(0))
            Next
            ' Recall, transit up, loading at the destination, transit down, unloading, standby.
            Assert.Equal({1, 1.4, 3, 3, 2.6, 1, 1, 1}, positions)
        End Using

        ' Both cars in transit in the first row: the file loads, and the later runs still move.
        Dim path = ResultFile.Write(2, 3, 40, 2)
        ' Edit's row 0 is the first data line, and columns 2 and 5 are the status cells of cars 1
        ' and 2, so both cars start in transit with no earlier row.
        ResultFile.Edit(path, 2, Function(r, cell) If(r = 0, "In transit to evac floor", cell))
        ResultFile.Edit(path, 5, Function(r, cell) If(r = 0, "In Transit to base floor", cell))
        Using form = OpenForm()
            ClickAndOpen(form.Button_Load, path)
            ' The edited file still loads fully, and car 1's position at row 7 matches the one
            ' from the unedited file.
            Assert.Equal("78", form.TextBox_People.Text)
            ScrollTo(form.HScrollBar_time, 7)
            Assert.Equal({2.2, 2}, Ys(form.Chart_elevators))
        End Using
    End Sub

    <Fact>
    Public Sub StairwellColourFollowsTheDensityBands()
        Using form = Loaded()
            Dim colours As New List(Of Color)
            ' Floors 1-3 hold r, 2r and 3r people on stairs of area 16.5.
            For Each row In {0, 10, 20, 30}
                ' Densities are about 0.61, 1.21 and 1.82 at row 10; 1.21, 2.42 and 3.64 at row
                ' 20; 1.82, 3.64 and 5.45 at row 30. Row 0 has no one on the stairs.
                ScrollTo(form.HScrollBar_time, row)
                colours.AddRange(form.Chart_Stairwells.Series(0).Points.Select(Function(p) p.Color))
            Next
            Assert.Equal({Color.LightCyan, Color.LightCyan, Color.LightCyan,
                          Color.LightBlue, Color.DeepSkyBlue, Color.LimeGreen,
                          Color.DeepSkyBlue, Color.Lime, Color.Red,
                          Color.LimeGreen, Color.Red, Color.Red}, colours)
        End Using
    End Sub

    <Fact>
    Public Sub StepButtonsSetTheSliderStep()
        Using form = Loaded()
            Dim steps As New List(Of Integer)
            ' Each radio button sets both the small and the large change of the slider to its
            ' step.
            For Each button In {form.RadioButton_Step5, form.RadioButton_Step10, form.RadioButton_Step1}
                button.Checked = True
                steps.Add(form.HScrollBar_time.SmallChange)
                steps.Add(form.HScrollBar_time.LargeChange)
            Next
            Assert.Equal({5, 5, 10, 10, 1, 1}, steps)
        End Using
    End Sub

    <Fact>
    Public Sub RunEgressPlaysToTheEndAndASecondClickStops()
        Using form = Loaded()
            ' With a step of 10, the loop below waits up to 10 seconds for the timer to stop by
            ' itself.
            form.RadioButton_Step10.Checked = True
            form.Button_RunEgress.PerformClick()
            Assert.Equal("Stop egress", form.Button_RunEgress.Text)
            Assert.Equal(Color.Red, form.Button_RunEgress.BackColor)
            Assert.False(form.Button_Load.Enabled)
            Dim until = DateTime.Now.AddSeconds(10)
            While form.Timer_RunEgress.Enabled AndAlso DateTime.Now < until
                Application.DoEvents()
            End While
            ' Playing ends at the slider maximum, then restores the button's text and colour and
            ' enables loading again.
            Assert.Equal(39, form.HScrollBar_time.Value)
            Assert.Equal("39", form.TextBox_Time.Text)
            Assert.Equal("Run egress", form.Button_RunEgress.Text)
            Assert.Equal(Color.LimeGreen, form.Button_RunEgress.BackColor)
            Assert.True(form.Button_Load.Enabled)

            ScrollTo(form.HScrollBar_time, 0)
            ' A second click while running stops the timer at once and restores the idle state.
            form.Button_RunEgress.PerformClick()
            form.Button_RunEgress.PerformClick()
            Assert.False(form.Timer_RunEgress.Enabled)
            Assert.Equal("Run egress", form.Button_RunEgress.Text)
            Assert.True(form.Button_Load.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InputParametersListTheFileParameters()
        Using form = Loaded()
            Dim text = ClickAndRead(form.Button_InputParameters)
            ' Parameter 1 (3 floors) heads the list, parameter 11 is the stair width, and
            ' parameter 27's value 127 is shown as the door type.
            Assert.StartsWith("Number of floor " & vbTab & vbTab & "3" & vbLf & vbCr, text)
            Assert.Contains("Stair width " & vbTab & vbTab & "1.5" & vbLf, text)
            Assert.Contains("Elevator door type " & vbTab & vbTab & "127" & vbLf, text)
            ' Parameter 9's value, 109, is not listed.
            Assert.DoesNotContain("109", text)
        End Using
    End Sub

    <Fact>
    Public Sub LobbyAndStairwellScaleBarsSetTheVerticalMaximum()
        Using form = Loaded()
            ScrollTo(form.HScrollBar_ScaleLobbies, 5)
            ScrollTo(form.HScrollBar_ScaleStairwells, 8)
            ' Lobby scale 5 gives a maximum of 100, and stairwell scale 8 gives 80.
            Assert.Equal(100, form.Chart_Lobbies.ChartAreas(0).AxisY.Maximum)
            Assert.Equal(80, form.Chart_Stairwells.ChartAreas(0).AxisY.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub FilesWithCrLfEndingsLoadTheSame()
        ' The same file is written with CR LF line ends, and its row-7 values must match those of
        ' the LF file.
        Using form = Loaded(vbCrLf)
            ScrollTo(form.HScrollBar_time, 7)
            Assert.Equal("64", form.TextBox_People.Text)
            Assert.Equal({2.2, 2}, Ys(form.Chart_elevators))
            Assert.Equal(Color.LightBlue, form.Chart_Stairwells.Series(0).Points(1).Color)
            form.TabControl1.SelectedTab = form.TabPage2
            ' The second tab's loader reads the same kind of file for the egress-time charts.
            ClickAndOpen(form.Button_LoadA, ResultFile.Write(2, 3, 40, 2, vbCrLf))
            ' Hall egress per floor is the last row whose halls hold people, in minutes. Halls on
            ' floor f are empty from row 10f + 2, which gives rows 11, 21 and 31 over 60.
            Assert.Equal({11 / 60, 21 / 60, 31 / 60}.Select(Function(v) Math.Round(v, 6)), Ys(form.Chart_HallEgress))
            Assert.Equal(172, form.Chart_StairwellEgress.Series(0).Points(10).YValues(0))
        End Using
    End Sub

End Class
