Imports System.IO
Imports System.Linq

' Writes small result files in the layout that the program reads (title, 27 parameters, a free line,
' headings, one line per time step). Values per row r and floor f:
'   elevator 1: In Recall (rows 0-4, floor 1), In transit to evac floor (5-9, destination 3),
'               Loading (10-14, 3), In Transit to base floor (15-19, 1), Unloading (20-24, 1),
'               Elevator in Standby (25-, 1); 5 people aboard in rows 10-24, else none
'   other elevators: Loading at floor 2 with 3 people
'   lobby floor 2: 3 in rows 3-4, 2 in rows 5-8; lobby floor 3: 6 in rows 1-6; else 0
'   rooms 4f while r < 10f; halls f while r < 10f + 2; stairs r * f; people out 2r
Friend Module ResultFile

    Friend Function Write(elevators As Integer, floors As Integer, rows As Integer, stairs As Integer, Optional newLine As String = vbLf) As String
        Dim lines As New List(Of String) From {"Egress simulation results"}
        For p = 1 To 27
            lines.Add("Parameter " & p & "," & Parameter(p, floors, elevators, stairs))
        Next
        lines.Add("")
        Dim heading As New List(Of String) From {"Time"}
        For e = 1 To elevators
            heading.AddRange({"People", "Status", "Destination"})
        Next
        For f = floors To 2 Step -1
            heading.Add("Lobby " & f)
        Next
        For f = floors To 1 Step -1
            heading.AddRange({"Rooms " & f, "Halls " & f, "Stairs " & f})
        Next
        heading.AddRange({"In", "Out", "End"})
        lines.Add(String.Join(",", heading))
        For r = 0 To rows - 1
            Dim cells As New List(Of String) From {r.ToString()}
            For e = 1 To elevators
                cells.AddRange(Elevator(e, r))
            Next
            For f = floors To 2 Step -1
                cells.Add(Lobby(f, r).ToString())
            Next
            For f = floors To 1 Step -1
                cells.AddRange({If(r < 10 * f, 4 * f, 0).ToString(), If(r < 10 * f + 2, f, 0).ToString(), (r * f).ToString()})
            Next
            cells.AddRange({"0", (2 * r).ToString(), "0"})
            lines.Add(String.Join(",", cells))
        Next
        Dim path = IO.Path.GetTempFileName() & ".csv"
        File.WriteAllText(path, String.Join(newLine, lines) & newLine)
        Return path
    End Function

    ' Rewrites one column of every data line: cell(row, old value) gives the new value.
    Friend Function Edit(path As String, column As Integer, cell As Func(Of Integer, String, String)) As String
        Dim lines = File.ReadAllLines(path)
        For r = 30 To lines.Length - 1
            Dim cells = lines(r).Split(","c)
            cells(column) = cell(r - 30, cells(column))
            lines(r) = String.Join(",", cells)
        Next
        File.WriteAllText(path, String.Join(vbLf, lines) & vbLf)
        Return path
    End Function

    ' Line 1 the floors, 10 the stairs, 11 stair width, 12 flights per floor, 15 tread depth, 22 the cars.
    Private Function Parameter(p As Integer, floors As Integer, elevators As Integer, stairs As Integer) As String
        Select Case p
            Case 1 : Return floors.ToString()
            Case 10 : Return stairs.ToString()
            Case 11 : Return "1.5"
            Case 12 : Return "2"
            Case 15 : Return "2.5"
            Case 22 : Return elevators.ToString()
            Case Else : Return (100 + p).ToString()
        End Select
    End Function

    Private Function Elevator(e As Integer, r As Integer) As String()
        If e > 1 Then Return {"3", "Loading", "2"}
        If r < 5 Then Return {"0", "In Recall", "1"}
        If r < 10 Then Return {"0", "In transit to evac floor", "3"}
        If r < 15 Then Return {"5", "Loading", "3"}
        If r < 20 Then Return {"5", "In Transit to base floor", "1"}
        If r < 25 Then Return {"5", "Unloading", "1"}
        Return {"0", "Elevator in Standby", "1"}
    End Function

    Private Function Lobby(f As Integer, r As Integer) As Integer
        If f = 2 AndAlso r >= 3 AndAlso r <= 4 Then Return 3
        If f = 2 AndAlso r >= 5 AndAlso r <= 8 Then Return 2
        If f = 3 AndAlso r >= 1 AndAlso r <= 6 Then Return 6
        Return 0
    End Function

End Module
