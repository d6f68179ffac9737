' Stand-in for the chart control (a renderer that Mono leaves unimplemented): it keeps what the
' designers set and draws only the chart's title; the series are not drawn.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum GradientStyle
        None
        LeftRight
        TopBottom
        Center
        DiagonalLeft
        DiagonalRight
        HorizontalCenter
        VerticalCenter
    End Enum

    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
        Grayscale
        Excel
        Light
        Pastel
        EarthTones
        SemiTransparent
        Berry
        Chocolate
        Fire
        SeaGreen
        BrightPastel
    End Enum

    Public Enum SeriesChartType
        Point
        FastPoint
        Bubble
        Line
        Spline
        StepLine
        FastLine
        Bar
        StackedBar
        StackedBar100
        Column
        StackedColumn
        StackedColumn100
        Area
        Pie
    End Enum

    Public Class Axis
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AxisY2 As New Axis
        Public Property BackColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property ShadowColor As Color
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Font As Font
        Public Property LabelAngle As Integer
        Public Property MarkerSize As Integer
    End Class

    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' Plain collections, so these can only be indexed by position; the library's chart
        ''' collections also take a name, as in Series("name").
        ''' </summary>
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Series As New Collection(Of Series)
        Public ReadOnly Property Titles As New Collection(Of Title)
        Public Property BackGradientStyle As GradientStyle
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = {}

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Titles.Count > 0 Then
                ' Only the first title is drawn, at a fixed spot with the control's own font and
                ' color, and its Name shows when Text is empty; the library's Chart draws every
                ' title with its own font and docking.
                Dim texto = If(Titles(0).Text <> "", Titles(0).Text, Titles(0).Name)
                TextRenderer.DrawText(e.Graphics, texto, Font, New Point(4, 4), ForeColor)
            End If
        End Sub
    End Class
End Namespace
