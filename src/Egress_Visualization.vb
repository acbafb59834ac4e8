Imports System.Drawing.Color
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Egress_Visualization
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_StairwellsA As System.Windows.Forms.Label
    Friend WithEvents TextBox_StairwellsA As System.Windows.Forms.TextBox
    Friend WithEvents Label_ElevatorsB As System.Windows.Forms.Label
    Friend WithEvents TextBox_ElevatorsB As System.Windows.Forms.TextBox
    Friend WithEvents Label_ElevatorsA As System.Windows.Forms.Label
    Friend WithEvents TextBox_ElevatorsA As System.Windows.Forms.TextBox
    Friend WithEvents Label_BuildingB As System.Windows.Forms.Label
    Friend WithEvents TextBox_BuildingB As System.Windows.Forms.TextBox
    Friend WithEvents Label_BuildingA As System.Windows.Forms.Label
    Friend WithEvents Label_Time2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_BuildingA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Time2 As System.Windows.Forms.TextBox
    Friend WithEvents HScrollBar_Time2 As System.Windows.Forms.HScrollBar
    Friend WithEvents TextBox_CarVisit As System.Windows.Forms.TextBox

    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until a ReDim or an assignment
    ''' gives it storage. Reading an element or calling GetUpperBound before that throws a
    ''' NullReferenceException. Being Protected, they are visible to any form derived from this one.
    ''' </summary>
    Protected strarrayInput(,) As String
    Protected strarray(,) As String
    ''' <summary>
    ''' Most of these grids are Integer, but EL_Loc and StairDensities are Double, so fractional
    ''' positions and densities keep their decimals here. Copying them into an Integer array would
    ''' round them.
    ''' </summary>
    Protected EL_Pop(,) As Integer
    Protected EL_Stat(,) As Integer
    Protected EL_Loc(,) As Double
    Protected El_Dest(,) As Integer
    Protected Lobbies(,) As Integer
    Protected Rooms(,) As Integer
    Protected Halls(,) As Integer
    Protected Stairs(,) As Integer
    Protected StairDensities(,) As Double
    ''' <summary>
    ''' These are one-dimensional counterparts to the grids above. They also start as Nothing and
    ''' have no fixed length until they are sized.
    ''' </summary>
    Protected EgressOuts() As Integer
    Protected EgressIns() As Integer
    ''' <summary>
    ''' Scalar counts start at 0. Any loop that runs from 0 to one of these before it is set makes a
    ''' single pass, and any division by one of them throws or yields infinity until it is given a
    ''' value.
    ''' </summary>
    Protected elvts As Integer
    Protected flrs As Integer
    Protected stairarea As Double
    Protected time As Integer

    ''' <summary>
    ''' The explicit False matches the Boolean default, so a new form starts with the flag cleared
    ''' until some code sets it.
    ''' </summary>
    Protected errorloading As Boolean = False  'error loading flag

    ''' <summary>
    ''' Most fields in this block repeat a name and array shape from the first set with a 2 suffix.
    ''' Filling one set therefore leaves the other untouched, and both can be held side by side.
    ''' </summary>
    Protected strarray2(,) As String
    Protected Lobbies2(,) As Integer
    Protected Rooms2(,) As Integer
    Protected Halls2(,) As Integer
    Protected EgressOuts2() As Integer
    Protected EgressIns2() As Integer
    Protected elvts2 As Integer
    Protected flrs2 As Integer
    ''' <summary>
    ''' flrsX and flrs3 are extra Integer counts alongside flrs2. Like the other scalars, they read
    ''' 0 until they are assigned.
    ''' </summary>
    Protected flrsX As Integer
    Protected flrs3 As Integer
    Protected time2 As Integer
    Protected strs2 As Integer
    ''' <summary>
    ''' These one-dimensional Integer arrays, like the other arrays, stay Nothing until sized, so
    ''' any code that indexes them must run after they are filled.
    ''' </summary>
    Protected Elevatoregress() As Integer
    Protected StairEgress() As Integer
    Protected Stairs2(,) As Integer
    Protected LobbyEgress() As Integer
    Protected RoomsEgress() As Integer
    Protected HallsEgress() As Integer
    ''' <summary>
    ''' These are two separate two-dimensional Integer grids. Neither shares storage with the other,
    ''' so writing to one never changes the other.
    ''' </summary>
    Protected WaitingTime2(,) As Integer
    Protected waitingtime3(,) As Integer

    ''' <summary>
    ''' InitializeComponent runs first. Any setup added to this constructor that uses the controls
    ''' should come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws, so the Form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be finalized, so the container is touched only on an explicit
            ' Dispose. The Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form choose between full managed cleanup and
            ' finalizer-only cleanup in the same way.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
