' Stand-in for the Steema TeeChart for .NET chart control, which no package registry here serves.
' It holds only the types and members that the program calls. TChart keeps its series, axes,
' header and settings and draws them plainly in OnPaint: the frame, the axes' ranges, each active
' line series (and its points when they are on) and the header text. 3D, rotation, gradients and
' the drawing tools are settings it keeps, not drawings it makes.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Steema.TeeChart.Drawing
Imports Steema.TeeChart.Styles

Namespace Steema.TeeChart.Drawing
    Public Enum BevelStyles
        None
        Lowered
        Raised
    End Enum

    Public Class Gradient
        Public Visible As Boolean
        Public Transparency As Integer
    End Class

    Public Class ChartBrush
        Public Color As Color = Color.Black
        Public Visible As Boolean = True
        Public ReadOnly Gradient As New Gradient
    End Class

    Public Class ChartFont
        Public Size As Integer = 8
        Public Underline As Boolean
        Public Color As Color = Color.Black
    End Class

    Public Class TextShape
        Public Lines As String() = New String() {}
        Public Visible As Boolean = True
        Public ReadOnly Font As New ChartFont
        Public ReadOnly Brush As New ChartBrush

        Public Property Text() As String
            Get
                Return String.Join(vbCrLf, Lines)
            End Get
            Set(ByVal value As String)
                Lines = New String() {value}
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class Bevel
        Public ColorOne, ColorTwo As Color
        Public Inner, Outer As BevelStyles
    End Class
End Namespace

Namespace Steema.TeeChart
    Public Class Aspect
        Public View3D As Boolean = True
        Public Zoom As Integer = 100
        Public Rotation As Integer = 345
    End Class

    Public Class AxisLabels
        Public ValueFormat As String = "#,##0.###"
        Public Visible As Boolean = True
    End Class

    Public Class Axis
        Inherits Component
        Public Horizontal, OtherSide As Boolean
        Public AutomaticMaximum As Boolean = True
        Public AutomaticMinimum As Boolean = True
        ''' <summary>The chart that draws the axis: it repaints when the range or Automatic changes.</summary>
        Friend Chart As Control
        Private mAutomatic As Boolean = True
        Private mMinimum, mMaximum As Double

        Public Property Automatic As Boolean
            Get
                Return mAutomatic
            End Get
            Set(ByVal value As Boolean)
                mAutomatic = value
                Chart?.Invalidate()
            End Set
        End Property

        Public Property Minimum As Double
            Get
                Return mMinimum
            End Get
            Set(ByVal value As Double)
                mMinimum = value
                Chart?.Invalidate()
            End Set
        End Property

        Public Property Maximum As Double
            Get
                Return mMaximum
            End Get
            Set(ByVal value As Double)
                mMaximum = value
                Chart?.Invalidate()
            End Set
        End Property
        Public Visible As Boolean = True
        Public ReadOnly Labels As New AxisLabels
        Public ReadOnly Title As New TextShape

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The range drawn: the set one, or that of the values shown on the axis.</summary>
        Friend Sub Range(ByVal values As IEnumerable(Of Double), ByRef low As Double, ByRef high As Double)
            low = Minimum : high = Maximum
            If Not Automatic Then Return
            Dim found As Boolean = False
            For Each v As Double In values
                If Not found Then low = v : high = v : found = True
                low = Math.Min(low, v) : high = Math.Max(high, v)
            Next
            If high = low Then high = low + 1
        End Sub
    End Class

    Public Class Axes
        Public ReadOnly Left As New Axis With {.Horizontal = False}
        Public ReadOnly Right As New Axis With {.Horizontal = False, .OtherSide = True}
        Public ReadOnly Top As New Axis With {.Horizontal = True, .OtherSide = True}
        Public ReadOnly Bottom As New Axis With {.Horizontal = True}
    End Class

    Public Class Legend
        ''' <summary>
        ''' Visible is only kept: this stub never draws a legend, while TeeChart draws one whenever
        ''' the legend is visible.
        ''' </summary>
        Public Visible As Boolean = True
        Public ReadOnly Shadow As New Legend.ShadowSetting

        Public Class ShadowSetting
            Public Visible As Boolean = True
        End Class
    End Class

    Public Class Panel
        Public ReadOnly Bevel As New Bevel
        Public ReadOnly Brush As New ChartBrush With {.Color = Color.White}
        Public ReadOnly Gradient As New Gradient
    End Class

    Public Class Wall
        Public Visible As Boolean = True
    End Class

    Public Class Walls
        Public Visible As Boolean = True
        Public ReadOnly Back As New Wall
        Public ReadOnly Bottom As New Wall
        Public ReadOnly Left As New Wall
    End Class

    Public Class TChart
        Inherits Control
        Public ReadOnly Aspect As New Aspect
        Public ReadOnly Axes As New Axes
        Public ReadOnly Header As New TextShape
        Public ReadOnly Legend As New Legend
        Public ReadOnly Panel As New Panel
        Public ReadOnly Walls As New Walls
        Public ReadOnly Series As New List(Of Series)
        Public ReadOnly Tools As New List(Of Tools.Tool)
        ''' <summary>Shows the MarksTip tools' point values under the mouse.</summary>
        Public ReadOnly ToolTip As New ToolTip
        Private mPlot As Rectangle
        Private mXLow, mXHigh As Double

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            For Each side As Axis In New Axis() {Axes.Left, Axes.Right, Axes.Top, Axes.Bottom}
                side.Chart = Me
            Next
        End Sub

        ''' <summary>The chart as a picture of its current size.</summary>
        Public Function Bitmap() As Bitmap
            Dim image As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            DrawToBitmap(image, New Rectangle(0, 0, image.Width, image.Height))
            Return image
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(Panel.Brush.Color)
            Dim plot As New Rectangle(60, 30, Math.Max(Width - 120, 10), Math.Max(Height - 70, 10))
            g.DrawRectangle(Pens.Black, plot)
            Using font As New Font(Me.Font.FontFamily, Math.Max(Header.Font.Size, 6), If(Header.Font.Underline, FontStyle.Underline, FontStyle.Regular))
                g.DrawString(Header.Text, font, New SolidBrush(Header.Font.Color), 60, 5)
            End Using

            Dim shown As List(Of Series) = Series.FindAll(Function(s) s.Active AndAlso s.Count > 0)
            Dim xLow, xHigh As Double
            ' Every shown series is scaled against the bottom axis's range, whatever its HorizAxis
            ' says, while TeeChart scales a series whose HorizAxis is Top against the top axis
            ' instead.
            Axes.Bottom.Range(shown.SelectMany(Function(s) s.XValues.Items), xLow, xHigh)
            mPlot = plot : mXLow = xLow : mXHigh = xHigh
            For Each side As Axis In New Axis() {Axes.Left, Axes.Right}
                Dim onSide As List(Of Series) = shown.FindAll(Function(s) (s.VertAxis = VerticalAxis.Right) = side.OtherSide OrElse s.VertAxis = VerticalAxis.Both)
                Dim yLow, yHigh As Double
                side.Range(onSide.SelectMany(Function(s) s.YValues.Items), yLow, yHigh)
                Dim labelX As Integer = If(side.OtherSide, plot.Right + 4, 2)
                ' The left and right range labels and titles are drawn even when the axis or its
                ' Labels is set not visible, unlike TeeChart, which hides them.
                g.DrawString(yHigh.ToString(side.Labels.ValueFormat), Me.Font, Brushes.Black, labelX, plot.Top)
                g.DrawString(yLow.ToString(side.Labels.ValueFormat), Me.Font, Brushes.Black, labelX, plot.Bottom - 12)
                g.DrawString(side.Title.Text, Me.Font, Brushes.Black, labelX, plot.Top + plot.Height \ 2)
                For Each s As Series In onSide
                    Dim points As New List(Of PointF)
                    For i As Integer = 0 To s.Count - 1
                        points.Add(New PointF(CSng(plot.Left + (s.XValues(i) - xLow) / (xHigh - xLow) * plot.Width), CSng(plot.Bottom - (s.YValues(i) - yLow) / (yHigh - yLow) * plot.Height)))
                    Next
                    Dim previous As Region = g.Clip
                    g.SetClip(plot)
                    If points.Count > 1 Then g.DrawLines(New Pen(s.Color), points.ToArray())
                    ' Points are always drawn as small squares and Pointer.Style is ignored,
                    ' whereas TeeChart draws the Circle style as circles.
                    If s.Pointer.Visible Then
                        For Each p As PointF In points
                            g.FillRectangle(New SolidBrush(s.Pointer.Brush.Color), p.X - 2, p.Y - 2, 4, 4)
                        Next
                    End If
                    g.Clip = previous
                Next
            Next
            If Axes.Bottom.Labels.Visible Then
                g.DrawString(xLow.ToString(Axes.Bottom.Labels.ValueFormat), Me.Font, Brushes.Black, plot.Left, plot.Bottom + 2)
                g.DrawString(xHigh.ToString(Axes.Bottom.Labels.ValueFormat), Me.Font, Brushes.Black, plot.Right - 30, plot.Bottom + 2)
            End If
            g.DrawString(Axes.Bottom.Title.Text, Me.Font, Brushes.Black, plot.Left + plot.Width \ 2 - 40, plot.Bottom + 16)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Each active MarksTip shows the value of its series' point nearest the mouse.</summary>
        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            Dim x As Double = mXLow + (e.X - mPlot.Left) / Math.Max(mPlot.Width, 1) * (mXHigh - mXLow)
            For Each tip As Tools.MarksTip In Tools.OfType(Of Tools.MarksTip)()
                If tip.Active AndAlso tip.Series IsNot Nothing AndAlso tip.Series.Count > 0 Then
                    Dim nearest As Integer = Enumerable.Range(0, tip.Series.Count).OrderBy(Function(i) Math.Abs(tip.Series.XValues(i) - x)).First()
                    Dim text As String = tip.Series.YValues(nearest).ToString("0.###")
                    If tip.Style = MarksStyles.XY Then text = tip.Series.XValues(nearest).ToString("0.###") & " " & text
                    ToolTip.SetToolTip(Me, text)
                End If
            Next
            MyBase.OnMouseMove(e)
        End Sub

    End Class
End Namespace

Namespace Steema.TeeChart.Styles
    Public Enum HorizontalAxis
        Top
        Bottom
        Both
    End Enum

    Public Enum VerticalAxis
        Left
        Right
        Both
    End Enum

    Public Enum PointerStyles
        Rectangle
        Circle
    End Enum

    Public Enum MarksStyles
        Value
        XY
    End Enum

    Public Enum ValueListOrder
        None
        Ascending
        Descending
    End Enum

    Public Class ValueList
        Public Order As ValueListOrder
        Friend ReadOnly Items As New List(Of Double)

        Default Public Property Value(ByVal index As Integer) As Double
            Get
                Return Items(index)
            End Get
            Set(ByVal value As Double)
                Items(index) = value
            End Set
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    Public Class SeriesPointer
        Public Visible As Boolean = True
        Public Style As PointerStyles
        Public ReadOnly Brush As New ChartBrush
    End Class

    Public Class Series
        Public Title As String
        Public Active As Boolean = True
        Public Dark3D As Boolean = True
        Public HorizAxis As HorizontalAxis = HorizontalAxis.Bottom
        Public VertAxis As VerticalAxis = VerticalAxis.Left
        Public [Function] As Functions.[Function]
        Public ReadOnly Brush As New ChartBrush
        Public ReadOnly Pointer As New SeriesPointer
        Public ReadOnly XValues As New ValueList
        Public ReadOnly YValues As New ValueList

        ''' <summary>The line colour, kept in the series' brush.</summary>
        Public Property Color() As Color
            Get
                Return Brush.Color
            End Get
            Set(ByVal value As Color)
                Brush.Color = value
            End Set
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return XValues.Count
            End Get
        End Property

        ''' <summary>
        ''' Points are appended in call order and ValueList.Order is never read, unlike TeeChart,
        ''' which keeps ascending X values sorted as they are added; TeeChart's Add also returns the
        ''' new point's index, and this one returns nothing.
        ''' </summary>
        Public Sub Add(ByVal x As Double, ByVal y As Double)
            XValues.Items.Add(x)
            YValues.Items.Add(y)
        End Sub

        Public Sub Clear()
            XValues.Items.Clear()
            YValues.Items.Clear()
        End Sub
    End Class

    Public Class Line
        Inherits Series
    End Class
End Namespace

Namespace Steema.TeeChart.Functions
    Public Class [Function]
    End Class

    ''' <summary>
    ''' Assigning this function to a series computes nothing here, whereas in TeeChart a function
    ''' fills its series from a data source.
    ''' </summary>
    Public Class High
        Inherits [Function]
    End Class
End Namespace

Namespace Steema.TeeChart.Tools
    ''' <summary>
    ''' Active is only kept: apart from OnMouseMove reading the MarksTip tools, no tool here reacts
    ''' to the mouse, while TeeChart's Rotate, DragPoint and DrawLine tools act on mouse input.
    ''' </summary>
    Public Class Tool
        Public Active As Boolean = True
    End Class

    Public Class MarksTip
        Inherits Tool
        Public Series As Series
        Public Style As MarksStyles
    End Class

    Public Class Rotate
        Inherits Tool
    End Class

    Public Class AxisArrow
        Inherits Tool
    End Class

    Public Class DrawLine
        Inherits Tool
        Public EnableDraw As Boolean = True
        Public EnableSelect As Boolean = True
        Public Series As Series
    End Class

    Public Class DragPoint
        Inherits Tool
        Public Cursor As Cursor
    End Class
End Namespace
