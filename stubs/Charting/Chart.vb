' Stand-in for the chart control of System.Windows.Forms.DataVisualization, whose Mono build throws
' NotImplementedException: it keeps what the program sets and paints it plainly, nothing more.
Public Enum SeriesChartType
    Line
    Point
End Enum

Public Class ElementPosition
    Public X, Y, Width, Height As Single
    Public Sub New(x As Single, y As Single, width As Single, height As Single)
        Me.X = x : Me.Y = y : Me.Width = width : Me.Height = height
    End Sub
End Class

Public Class LabelStyle
    Public Font As Font
End Class

Public Class Axis
    ''' <summary>
    ''' Minimum and Maximum start at 0 in this stub, whereas the library starts them at NaN and
    ''' scales the axis to the data; OnPaint divides by Maximum minus Minimum, so both must be set
    ''' before a paint.
    ''' </summary>
    Public Minimum, Maximum As Double
    Public Title As String
    Public TitleAlignment As StringAlignment
    Public LabelStyle As New LabelStyle
End Class

Public Class ChartArea
    Public AxisX As New Axis, AxisY As New Axis
    Public BackColor As Color
End Class

Public Class Legend
    Public Position As ElementPosition
    Public BackColor As Color
    Public BorderWidth As Integer
End Class

Public Class DataPoint
    Public XValue As Double, YValues As Double()
End Class

Public Class DataPointCollection
    Inherits List(Of DataPoint)
    Public Sub AddXY(x As Double, y As Double)
        Add(New DataPoint With {.XValue = x, .YValues = {y}})
    End Sub
End Class

Public Class Series
    Public Name As String
    Public Points As New DataPointCollection
    Public Color As Color
    Public BorderWidth As Integer
    Public ChartType As SeriesChartType
    Public Sub New(name As String)
        Me.Name = name
    End Sub
End Class

Public Class Chart
    Inherits Control
    Public ChartAreas As New List(Of ChartArea), Legends As New List(Of Legend)
    Public BorderColor As Color = Color.Black
    Private ReadOnly _series As New List(Of Series)

    Public Sub New()
        BackColor = Color.White
    End Sub

    ' The series are changed through this property, so reading it repaints the chart.
    Public ReadOnly Property Series As List(Of Series)
        Get
            Invalidate()
            Return _series
        End Get
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics, a = ChartAreas(0), l = Legends(0), x = a.AxisX, y = a.AxisY
        Dim r As New Rectangle(70, 10, Width - 90, Height - 60)
        g.FillRectangle(New SolidBrush(a.BackColor), r)
        g.DrawRectangle(New Pen(BorderColor), r)
        For Each s In _series
            Dim pts = s.Points.Select(Function(p) New PointF(
                r.Left + CSng((p.XValue - x.Minimum) / (x.Maximum - x.Minimum) * r.Width),
                r.Bottom - CSng((p.YValues(0) - y.Minimum) / (y.Maximum - y.Minimum) * r.Height))).ToArray()
            If s.ChartType = SeriesChartType.Line Then
                g.DrawLines(New Pen(s.Color, s.BorderWidth), pts)
            Else
                Dim w = s.BorderWidth + 1
                For Each p In pts
                    g.FillEllipse(New SolidBrush(s.Color), p.X - w, p.Y - w, 2 * w, 2 * w)
                Next
            End If
        Next
        ' The legend is drawn only after Position has been set, while the library places a legend
        ' without a set position automatically.
        If l.Position IsNot Nothing Then
            Dim p = l.Position, lr As New Rectangle(p.X * Width / 100, p.Y * Height / 100, p.Width * Width / 100, p.Height * Height / 100)
            g.FillRectangle(New SolidBrush(l.BackColor), lr)
            g.DrawRectangle(New Pen(Color.Black, l.BorderWidth), lr)
            For i = 0 To _series.Count - 1
                g.DrawString(_series(i).Name, Font, New SolidBrush(_series(i).Color), lr.X + 4, lr.Y + 4 + i * Font.Height)
            Next
        End If
        g.DrawString(x.Title, Font, Brushes.Black, New RectangleF(r.Left, r.Bottom + 30, r.Width, 20), New StringFormat With {.Alignment = x.TitleAlignment})
        g.TranslateTransform(0, r.Bottom)
        g.RotateTransform(-90)
        g.DrawString(y.Title, Font, Brushes.Black, New RectangleF(0, 0, r.Height, 45), New StringFormat With {.Alignment = y.TitleAlignment})
    End Sub
End Class
