' Exercises the form's two-file comparison tab. Each test selects that tab and loads generated
' result files through the A and B buttons, then reads back chart series, readouts, axis settings
' and visibility. File A fills series 0 of each chart and file B fills series 1. The time slider
' moves cursor series and readouts, the car-visit slider redraws waiting times, and Clear resets
' the tab. Times are expected in minutes, as row counts divided by 60.
Imports System.Linq
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports Xunit

' Tab "Egress Analysis": two result files compared. File A is ResultFile's with 2 elevators, 3 floors,
' 40 rows and 2 stairs (78 people); file B has 1 elevator, 2 floors, 35 rows and 3 stairs (68 people).
Public Class AnalysisTests

    ''' <summary>
    ''' Rounds to six decimals, so 8 rows becomes 0.133333. The assertions compare exactly, so the
    ''' charted values must carry the same rounding.
    ''' </summary>
    Private Shared Function Minutes(ParamArray rows As Double()) As Double()
        Return rows.Select(Function(r) Math.Round(r / 60, 6)).ToArray()
    End Function

    ''' <summary>
    ''' Reuses the single-file tests' reader, so both test classes read Y values the same way.
    ''' </summary>
    Private Shared Function Ys(chart As Chart, Optional series As Integer = 0) As Double()
        Return VisualizationTests.Ys(chart, series)
    End Function

    ''' <summary>
    ''' DoEvents runs pending window messages, so the tab switch is handled before the caller starts
    ''' clicking.
    ''' </summary>
    Private Shared Function OnTab2() As Visualisator.Egress_Visualization
        Dim form = OpenForm()
        form.TabControl1.SelectedTab = form.TabPage2
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' A must be loaded first, because the B button only becomes visible after a successful A load.
    ''' </summary>
    Private Shared Function LoadedAB() As Visualisator.Egress_Visualization
        Dim form = OnTab2()
        ClickAndOpen(form.Button_LoadA, ResultFile.Write(2, 3, 40, 2))
        ClickAndOpen(form.Button_LoadB, ResultFile.Write(1, 2, 35, 3))
        Return form
    End Function

    ''' <summary>
    ''' These are the seven charts that a load shows and Clear hides and empties together.
    ''' </summary>
    Private Shared Function Charts(form As Visualisator.Egress_Visualization) As Chart()
        Return {form.Chart_LobbyEgress, form.Chart_WaitingTime, form.Chart_HallEgress, form.Chart_RoomEgress,
                form.Chart_BuildingEgress, form.Chart_ElevatorEgress, form.Chart_StairwellEgress}
    End Function

    ''' <summary>
    ''' Checks that a cancelled dialog and a file that exists but cannot be read both leave B
    ''' hidden, and that only a real load reveals the comparison.
    ''' </summary>
    <Fact>
    Public Sub LoadFileAFillsTheFirstSeriesAndCancelLeavesTheComparisonHidden()
        Using form = OnTab2()
            ClickAndOpen(form.Button_LoadA, Nothing)
            Assert.False(form.Button_LoadB.Visible)
            Assert.False(form.Chart_BuildingEgress.Visible)
            ' This path is write-only for ordinary users, so opening it for reading fails and the
            ' form's refusal message is expected.
            Assert.Equal(VisualizationTests.Refused, ClickOpenAndRead(form.Button_LoadA, "/proc/sys/vm/drop_caches"))
            Assert.False(form.Button_LoadB.Visible)

            ClickAndOpen(form.Button_LoadA, ResultFile.Write(2, 3, 40, 2))
            Assert.True(form.Button_LoadB.Visible)
            Assert.True(form.HScrollBar_Time2.Visible)
            Assert.True(Charts(form).All(Function(c) c.Visible))
            ' Last rows with people: lobbies 8 and 6, halls 10f + 1, rooms 10f - 1.
            Assert.Equal(Minutes(0, 8, 6), Ys(form.Chart_LobbyEgress))
            Assert.Equal(Minutes(11, 21, 31), Ys(form.Chart_HallEgress))
            Assert.Equal(Minutes(9, 19, 29), Ys(form.Chart_RoomEgress))
            Assert.Equal(Minutes(0, 2, 0), Ys(form.Chart_WaitingTime))
            ' There is one building point per row of A's 40 rows.
            Assert.Equal(40, form.Chart_BuildingEgress.Series(0).Points.Count)
            Assert.Equal(58, form.Chart_BuildingEgress.Series(0).Points(10).YValues(0))
            Assert.Equal(9, form.Chart_ElevatorEgress.Series(0).Points(3).YValues(0))
            ' Rooms 0 + 8 + 12, halls 1 + 2 + 3, stairs 10 + 20 + 30, times 2 stairs.
            Assert.Equal(172, form.Chart_StairwellEgress.Series(0).Points(10).YValues(0))
            ' The hall chart's X axis ends at A's floor count.
            Assert.Equal(3, form.Chart_HallEgress.ChartAreas(0).AxisX.Maximum)
        End Using
    End Sub

    ''' <summary>
    ''' Loading B must fill series 1 and leave A's series 0 and A's axis settings as they were.
    ''' </summary>
    <Fact>
    Public Sub LoadFileBFillsTheSecondSeries()
        Using form = LoadedAB()
            Assert.Equal(Minutes(0, 8), Ys(form.Chart_LobbyEgress, 1))
            Assert.Equal(Minutes(11, 21), Ys(form.Chart_HallEgress, 1))
            Assert.Equal(Minutes(9, 19), Ys(form.Chart_RoomEgress, 1))
            Assert.Equal(Minutes(0, 2), Ys(form.Chart_WaitingTime, 1))
            Assert.Equal(35, form.Chart_BuildingEgress.Series(1).Points.Count)
            Assert.Equal(48, form.Chart_BuildingEgress.Series(1).Points(10).YValues(0))
            Assert.Equal(2, form.Chart_ElevatorEgress.Series(1).Points(5).YValues(0))
            ' Rooms 4 + 8, halls 1 + 2, stairs 5 + 10, times 3 stairs.
            Assert.Equal(90, form.Chart_StairwellEgress.Series(1).Points(5).YValues(0))
            Assert.Equal(40, form.Chart_BuildingEgress.Series(0).Points.Count)
            Assert.Equal(3, form.Chart_HallEgress.ChartAreas(0).AxisX.Maximum)
            ' The axis still reads 78, A's total, after B's smaller total of 68 is loaded.
            Assert.Equal(78, form.Chart_BuildingEgress.ChartAreas(0).AxisY.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub TimeSlider2MovesTheCursorAndTheReadouts()
        Using form = LoadedAB()
            ScrollTo(form.HScrollBar_Time2, 5)
            ' In order: the slider row, then A and B pairs for the building, elevator and
            ' stairwell readouts.
            Assert.Equal({"5", "68", "58", "8", "2", "120", "90"},
                         {form.TextBox_Time2.Text, form.TextBox_BuildingA.Text, form.TextBox_BuildingB.Text,
                          form.TextBox_ElevatorsA.Text, form.TextBox_ElevatorsB.Text,
                          form.TextBox_StairwellsA.Text, form.TextBox_StairwellsB.Text})
            ' Series 2 is the time cursor. It sits at row 5 over 60 and reaches up to A's total of
            ' 78.
            Assert.Equal(5 / 60, form.Chart_BuildingEgress.Series(2).Points(0).XValue)
            Assert.Equal(78, form.Chart_BuildingEgress.Series(2).Points(1).YValues(0))
            ' Series 4 holds the point matching B's building readout of 58.
            Assert.Equal(58, form.Chart_BuildingEgress.Series(4).Points(0).YValues(0))

            ' Row 37 is past B's 35 rows: B reads 0.
            ScrollTo(form.HScrollBar_Time2, 37)
            Assert.Equal({"4", "0", "0", "0", "444", "0"},
                         {form.TextBox_BuildingA.Text, form.TextBox_BuildingB.Text,
                          form.TextBox_ElevatorsA.Text, form.TextBox_ElevatorsB.Text,
                          form.TextBox_StairwellsA.Text, form.TextBox_StairwellsB.Text})
            ' Past B's last row, B's cursor value on the stairwell chart drops to 0 as well.
            Assert.Equal(0, form.Chart_StairwellEgress.Series(4).Points(1).YValues(0))
        End Using
    End Sub

    ''' <summary>
    ''' The car-visit slider picks which change in each lobby's count is charted as a wait. Series 0
    ''' and 1 give A's and B's lobbies.
    ''' </summary>
    <Fact>
    Public Sub CarVisitSliderShowsTheWaitingTimesOfThatVisit()
        Using form = LoadedAB()
            ' Lobby 2 holds 0 0 0 3 3 2 2 2 2 0...: waits of 2, 1 and 3 steps; lobby 3 holds 0 6 6 6 6 6 6 0...
            ScrollTo(form.HScrollBar_CarVisits, 2)
            Assert.Equal("2", form.TextBox_CarVisit.Text)
            Assert.Equal(Minutes(0, 1, 5), Ys(form.Chart_WaitingTime, 0))
            Assert.Equal(Minutes(0, 1), Ys(form.Chart_WaitingTime, 1))
            ' Visit 3 is lobby 2's third wait of 3 steps, and lobby 3 has no third visit, so it
            ' reads 0.
            ScrollTo(form.HScrollBar_CarVisits, 3)
            Assert.Equal(Minutes(0, 3, 0), Ys(form.Chart_WaitingTime, 0))
            ScrollTo(form.HScrollBar_CarVisits, 4)
            Assert.Equal(Minutes(0, 0, 0), Ys(form.Chart_WaitingTime, 0))

            ' A again, now with lobby 2 changing every second row, 54 times: B still follows the slider.
            ClickAndOpen(form.Button_LoadA, ResultFile.Edit(ResultFile.Write(1, 2, 110, 1), 4, Function(r, cell) ((r \ 2) Mod 2).ToString()))
            ScrollTo(form.HScrollBar_CarVisits, 2)
            ' B's series still shows its visit-2 value of 1 step after A is replaced.
            Assert.Equal(Minutes(0, 1), Ys(form.Chart_WaitingTime, 1))
            ScrollTo(form.HScrollBar_CarVisits, 49)
            ' Visit 49 still exists in the new A, and each of its waits lasts 1 step.
            Assert.Equal(Minutes(0, 1), Ys(form.Chart_WaitingTime, 0))
        End Using
    End Sub

    <Fact>
    Public Sub InputParametersTwoListAAndB()
        Using form = LoadedAB()
            Dim text = ClickAndRead(form.Button_InputParametersTwo)
            ' The header and each row are tab-separated, with A's value before B's, and each line
            ' ends in a line feed followed by a carriage return.
            Assert.StartsWith("Parameters" & vbTab & vbTab & "File A" & vbTab & "File B" & vbLf & vbCr, text)
            Assert.Contains(vbCr & "Number of floor " & vbTab & vbTab & "3" & vbTab & "2" & vbLf, text)
            Assert.Contains(vbCr & "Number of stairs " & vbTab & vbTab & "2" & vbTab & "3" & vbLf, text)
            Assert.Contains(vbCr & "Number of elevator cars " & vbTab & "2" & vbTab & "1" & vbLf, text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSeriesAndHidesTheComparison()
        ' Clear must empty both series of all seven charts, hide the B controls and leave only the
        ' A button to start over.
        Using form = LoadedAB()
            form.Button_Clear.PerformClick()
            Assert.True(Charts(form).All(Function(c) Not c.Visible AndAlso c.Series(0).Points.Count = 0 AndAlso c.Series(1).Points.Count = 0))
            Assert.False(form.Button_LoadB.Visible)
            Assert.False(form.HScrollBar_Time2.Visible)
            Assert.True(form.Button_LoadA.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ScaleBarsSetTheAxisMaximumWithItsGridAndLabelBands()
        Using form = LoadedAB()
            ' The first four bars scale the Y axis and the last three scale the X axis.
            Dim bars = {
                (form.HScrollBar_ScaleLobbyEgress, form.Chart_LobbyEgress.ChartAreas(0).AxisY),
                (form.HScrollBar_ScaleWaitingTime, form.Chart_WaitingTime.ChartAreas(0).AxisY),
                (form.HScrollBar_ScaleHallEgress, form.Chart_HallEgress.ChartAreas(0).AxisY),
                (form.HScrollBar_ScaleRoomEgress, form.Chart_RoomEgress.ChartAreas(0).AxisY),
                (form.HScrollBar_ScaleBuildingEgress, form.Chart_BuildingEgress.ChartAreas(0).AxisX),
                (form.HScrollBar_ScaleElevatorEgress, form.Chart_ElevatorEgress.ChartAreas(0).AxisX),
                (form.HScrollBar_ScaleStairwellEgress, form.Chart_StairwellEgress.ChartAreas(0).AxisX)}
            For Each bar In bars
                Dim seen As New List(Of Double)
                ' Bars whose Maximum is below 30 cannot reach 30, so that step is left out for
                ' them.
                For Each value In If(bar.Item1.Maximum >= 30, {2, 4, 10, 11, 20, 30}, {2, 4, 10, 11, 20})
                    ScrollTo(bar.Item1, value)
                    seen.AddRange({bar.Item2.Maximum, bar.Item2.MajorGrid.Interval, bar.Item2.LabelStyle.Interval})
                Next
                ' The values come in triples of axis maximum, grid interval and label interval.
                ' The maximum is five times the slider value, for example 11 gives 55, with grid 5
                ' and labels 10.
                Dim expected As New List(Of Double) From {10, 0.5, 1, 20, 5, 5, 50, 5, 5, 55, 5, 10, 100, 10, 20}
                If bar.Item1.Maximum >= 30 Then expected.AddRange({150, 10, 50})
                Assert.Equal(expected, seen)
            Next
        End Using
    End Sub

End Class
