Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a three-column text table (parameter name, file A value, file B value) from
    ''' strarrayInput and shows it in one message box. Values are the raw stored strings, with no
    ''' parsing, rounding or units.
    ''' </summary>
    Private Sub Button_InputParametersTwo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_InputParametersTwo.Click


        Dim outputstr As String = ""
        ' Header row; every later row must keep the same name, tab, A value, tab, B value layout
        ' so the values stay under their headings.
        outputstr &= "Parameters" & vbTab & vbTab & "File A" & vbTab & "File B" & vbLf & vbCr
        outputstr &= "-----------------------------------------------------------------" & vbLf & vbCr
        ' Labels are padded with one or two tabs to line up the value columns: "Number of floor "
        ' gets two tabs, while the longer "Occupants per floor " gets one. Changing a label's
        ' length may mean changing its tab count.
        outputstr &= "Number of floor " & vbTab & vbTab & strarrayInput(1, 0) & vbTab & strarrayInput(2, 0) & vbLf & vbCr
        outputstr &= "Occupants per floor " & vbTab & strarrayInput(1, 1) & vbTab & strarrayInput(2, 1) & vbLf & vbCr
        outputstr &= "Fraction using elevator " & vbTab & strarrayInput(1, 2) & vbTab & strarrayInput(2, 2) & vbLf & vbCr
        outputstr &= "Hall length " & vbTab & vbTab & strarrayInput(1, 3) & vbTab & strarrayInput(2, 3) & vbLf & vbCr
        outputstr &= "Hall width " & vbTab & vbTab & strarrayInput(1, 4) & vbTab & strarrayInput(2, 4) & vbLf & vbCr
        outputstr &= "Hall entry rate " & vbTab & vbTab & strarrayInput(1, 5) & vbTab & strarrayInput(2, 5) & vbLf & vbCr
        outputstr &= "First floor exits in stairs " & vbTab & strarrayInput(1, 6) & vbTab & strarrayInput(2, 6) & vbLf & vbCr
        outputstr &= "Use building file " & vbTab & vbTab & strarrayInput(1, 7) & vbTab & strarrayInput(2, 7) & vbLf & vbCr

        ' Column 8 is skipped, so the stair block runs from column 9 to column 20, right after
        ' "Use building file" at column 7.
        outputstr &= "Number of stairs " & vbTab & vbTab & strarrayInput(1, 9) & vbTab & strarrayInput(2, 9) & vbLf & vbCr
        outputstr &= "Stair width " & vbTab & vbTab & strarrayInput(1, 10) & vbTab & strarrayInput(2, 10) & vbLf & vbCr
        outputstr &= "Flights per floor " & vbTab & vbTab & strarrayInput(1, 11) & vbTab & strarrayInput(2, 11) & vbLf & vbCr
        outputstr &= "Stairs per flight " & vbTab & vbTab & strarrayInput(1, 12) & vbTab & strarrayInput(2, 12) & vbLf & vbCr
        outputstr &= "Riser height " & vbTab & vbTab & strarrayInput(1, 13) & vbTab & strarrayInput(2, 13) & vbLf & vbCr
        outputstr &= "Tread depth " & vbTab & vbTab & strarrayInput(1, 14) & vbTab & strarrayInput(2, 14) & vbLf & vbCr
        outputstr &= "Stair entry rate " & vbTab & vbTab & strarrayInput(1, 15) & vbTab & strarrayInput(2, 15) & vbLf & vbCr
        outputstr &= "Exit hall length " & vbTab & vbTab & strarrayInput(1, 16) & vbTab & strarrayInput(2, 16) & vbLf & vbCr
        outputstr &= "Exit hall width " & vbTab & vbTab & strarrayInput(1, 17) & vbTab & strarrayInput(2, 17) & vbLf & vbCr
        outputstr &= "Exit hall entry rate " & vbTab & vbTab & strarrayInput(1, 18) & vbTab & strarrayInput(2, 18) & vbLf & vbCr
        outputstr &= "Exit hall exit rate " & vbTab & vbTab & strarrayInput(1, 19) & vbTab & strarrayInput(2, 19) & vbLf & vbCr
        outputstr &= "End criteria " & vbTab & vbTab & strarrayInput(1, 20) & vbTab & strarrayInput(2, 20) & vbLf & vbCr

        ' Elevator settings take the last columns, 21 through 26, so strarrayInput needs an upper
        ' bound of at least 26 in its second dimension.
        outputstr &= "Number of elevator cars " & vbTab & strarrayInput(1, 21) & vbTab & strarrayInput(2, 21) & vbLf & vbCr
        outputstr &= "Max capacity of car " & vbTab & strarrayInput(1, 22) & vbTab & strarrayInput(2, 22) & vbLf & vbCr
        outputstr &= "Elevator velocity " & vbTab & vbTab & strarrayInput(1, 23) & vbTab & strarrayInput(2, 23) & vbLf & vbCr
        outputstr &= "Elevator acceleration " & vbTab & strarrayInput(1, 24) & vbTab & strarrayInput(2, 24) & vbLf & vbCr
        outputstr &= "Elevator recall delay " & vbTab & strarrayInput(1, 25) & vbTab & strarrayInput(2, 25) & vbLf & vbCr
        outputstr &= "Elevator door type " & vbTab & vbTab & strarrayInput(1, 26) & vbTab & strarrayInput(2, 26) & vbLf & vbCr

        ' MsgBox is modal, so the form gets no input until the box is dismissed; any Nothing entry
        ' in the array joins in as empty text.
        MsgBox(outputstr)
    End Sub

    ''' <summary>
    ''' Returns the form to its empty state: it empties both series of all seven charts, then hides
    ''' every result control, including the load, clear and parameter buttons. It does not touch
    ''' strarrayInput, scroll bar values or text box contents, so loaded parameters stay in memory
    ''' while hidden. With these buttons hidden, they cannot be clicked again until other code shows
    ''' them.
    ''' </summary>
    Private Sub Button_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Clear.Click
        Chart_LobbyEgress.Series(0).Points.Clear()
        Chart_WaitingTime.Series(0).Points.Clear()
        Chart_HallEgress.Series(0).Points.Clear()
        Chart_BuildingEgress.Series(0).Points.Clear()
        Chart_ElevatorEgress.Series(0).Points.Clear()
        Chart_RoomEgress.Series(0).Points.Clear()
        Chart_StairwellEgress.Series(0).Points.Clear()
        ' Series 1 of each chart is cleared only after every series 0, so a chart missing its
        ' second series throws after the first-series points are already gone.
        Chart_LobbyEgress.Series(1).Points.Clear()
        Chart_WaitingTime.Series(1).Points.Clear()
        Chart_HallEgress.Series(1).Points.Clear()
        Chart_BuildingEgress.Series(1).Points.Clear()
        Chart_ElevatorEgress.Series(1).Points.Clear()
        Chart_RoomEgress.Series(1).Points.Clear()
        Chart_StairwellEgress.Series(1).Points.Clear()


        ' Controls are hidden rather than disposed or reset, so showing them again brings back
        ' their old values, scroll positions and text.
        HScrollBar_ScaleBuildingEgress.Visible = False
        HScrollBar_ScaleElevatorEgress.Visible = False
        HScrollBar_ScaleLobbyEgress.Visible = False
        HScrollBar_ScaleRoomEgress.Visible = False
        HScrollBar_ScaleStairwellEgress.Visible = False
        HScrollBar_ScaleWaitingTime.Visible = False
        HScrollBar_ScaleHallEgress.Visible = False
        HScrollBar_CarVisits.Visible = False
        Label_CarVisit.Visible = False
        Button_LoadB.Visible = False
        ' Hiding the button that raised this click is allowed; the handler still runs to the end.
        Button_Clear.Visible = False
        Button_InputParametersTwo.Visible = False
        Chart_LobbyEgress.Visible = False
        Chart_WaitingTime.Visible = False
        Chart_StairwellEgress.Visible = False
        Chart_RoomEgress.Visible = False
        Chart_BuildingEgress.Visible = False
        Chart_ElevatorEgress.Visible = False
        Chart_HallEgress.Visible = False
        TextBox_BuildingA.Visible = False
        TextBox_BuildingB.Visible = False
        TextBox_StairwellsA.Visible = False
        TextBox_StairwellsB.Visible = False
        TextBox_ElevatorsA.Visible = False
        TextBox_ElevatorsB.Visible = False

        Label_BuildingA.Visible = False
        Label_BuildingB.Visible = False
        Label_StairwellsA.Visible = False
        Label_StairwellsB.Visible = False
        Label_ElevatorsA.Visible = False
        Label_ElevatorsB.Visible = False

        TextBox_Time2.Visible = False
        TextBox_CarVisit.Visible = False
        Label_CarVisit.Visible = False
        Label_Time2.Visible = False
        HScrollBar_Time2.Visible = False

        ' Both counters go back to 5 on every clear, whatever they held before.
        flrs2 = 5
        flrs3 = 5

    End Sub
    ''' <summary>
    ''' HScrollBar raises Scroll several times for one user action, including an EndScroll event
    ''' after each move and repeated events while the thumb is dragged. e.Type is not checked, so
    ''' the graphs are redrawn for every one of them.
    ''' </summary>
    Private Sub HScrollBar_Time2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar_Time2.Scroll
        update_graphs_on_scroll2()
    End Sub
End Class

Public Class EgressData

End Class
