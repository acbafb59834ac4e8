' Stand-in for System.Windows.Forms.DataVisualization.Charting, which Mono ships as an empty shell.
' It holds the chart areas, axes, series and points that the program sets and reads back; it is no
' renderer, so a chart draws nothing beyond the control itself.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum AxisEnabled
        [False]
        [True]
    End Enum

    Public Enum SeriesChartType
        Point
        Line
        Bar
    End Enum

    Public Enum ChartDashStyle
        Dash
    End Enum

    Public Enum TextOrientation
        Horizontal
    End Enum

    Public Enum TickMarkStyle
        None
    End Enum

    Public Enum DateTimeIntervalType
        Auto
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' This stub's collections are indexed only by position. The library's ChartAreas and
        ''' Series collections can also be indexed by name.
        ''' </summary>
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New Collection(Of Series)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Position As New ElementPosition
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Axis
        Public Property Enabled As AxisEnabled
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean
        Public Property LabelAutoFitMaxFontSize As Integer
        Public Property LabelAutoFitMinFontSize As Integer
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New TickMark
        ''' <summary>
        ''' Maximum starts at 0 in this stub. In the library it starts at Double.NaN, which means
        ''' the axis is sized automatically.
        ''' </summary>
        Public Property Maximum As Double
        Public Property Minimum As Double
        Public Property TextOrientation As TextOrientation
        Public Property Title As String
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalOffsetType As DateTimeIntervalType
    End Class

    Public Class Grid
        Public Property Interval As Double
        Public Property LineColor As Color
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean
        Public Property TickMarkStyle As TickMarkStyle
    End Class

    Public Class Series
        Public Property BorderWidth As Integer
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ChartArea As String
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property MarkerSize As Integer
        Public Property MarkerColor As Color
        Public Property MarkerBorderColor As Color
        Public Property Name As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Function AddY(y As Double) As Integer
            Return AddXY(0, y)
        End Function

        Public Function AddXY(x As Double, y As Double) As Integer
            Add(New DataPoint(x, y))
            Return Count - 1
        End Function
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property Color As Color
        Public Property MarkerColor As Color

        Public Sub New(x As Double, y As Double)
            XValue = x
            YValues = {y}
        End Sub
    End Class

End Namespace
