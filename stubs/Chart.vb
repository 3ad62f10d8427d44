' Stand-in for the Windows Forms chart control (System.Windows.Forms.DataVisualization.Charting):
' Mono's own throws NotImplementedException as soon as a chart area is added. This one draws its
' series as lines over two axes, with the lowest and highest value at each axis and the legend
' text under the plot, on the screen, into a JPEG file and onto a printed page alike.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartValueType
        Auto = 0
        [Date] = 1
    End Enum

    Public Enum Docking
        Bottom = 2
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
    End Enum

    Public Class ChartArea
        Public Property Name() As String
    End Class

    Public Class Legend
        Public Property Name() As String
        Public Property Docking() As Docking
    End Class

    Public Class DataPoint
        Public Property XValue() As Double
        Public Property YValue() As Double
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>Adds a point; a date X is kept as its OLE Automation date.</summary>
        Public Sub AddXY(ByVal xValue As Object, ByVal yValue As Object)
            Dim x As Double = If(TypeOf xValue Is Date, CDate(xValue).ToOADate(), CDbl(xValue))
            Add(New DataPoint With {.XValue = x, .YValue = CDbl(yValue)})
        End Sub
    End Class

    Public Class Series
        Public Property Name() As String
        Public Property ChartArea() As String
        Public Property Legend() As String
        Public Property LegendText() As String
        Public Property XValueType() As ChartValueType
        Public ReadOnly Property Points() As New DataPointCollection
    End Class

    Public Class PrintingManager
        Private ReadOnly owner As Chart

        Friend Sub New(ByVal owner As Chart)
            Me.owner = owner
        End Sub

        ''' <summary>Draws the chart into the given box of a page.</summary>
        Public Sub PrintPaint(ByVal graphics As Graphics, ByVal position As Rectangle)
            owner.Draw(graphics, position)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas() As New Collection(Of ChartArea)
        Public ReadOnly Property Legends() As New Collection(Of Legend)
        Public ReadOnly Property Series() As New Collection(Of Series)
        Public ReadOnly Property Printing() As PrintingManager

        Public Sub New()
            Printing = New PrintingManager(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' The format argument is ignored, and the file is always JPEG; the real Chart writes the
        ''' format asked for.
        ''' </summary>
        Public Sub SaveImage(ByVal imageFileName As String, ByVal format As ChartImageFormat)
            Using picture As New Bitmap(Width, Height)
                Using graphics As Graphics = Graphics.FromImage(picture)
                    Draw(graphics, New Rectangle(0, 0, Width, Height))
                End Using
                picture.Save(imageFileName, ImageFormat.Jpeg)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>
        ''' Every series is drawn as a line in one plot, scaled over all series together, and
        ''' Legend.Docking and each series' ChartArea name go unused; the real Chart draws each
        ''' series by its own chart type within its named chart area.
        ''' </summary>
        Friend Sub Draw(ByVal graphics As Graphics, ByVal bounds As Rectangle)
            Dim lineHeight As Integer = CInt(Math.Ceiling(Font.GetHeight(graphics)))
            Dim plot As New Rectangle(bounds.Left + 60, bounds.Top + lineHeight, bounds.Width - 90, bounds.Height - 5 * lineHeight)
            graphics.FillRectangle(Brushes.White, bounds)
            graphics.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            graphics.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            Dim points As List(Of DataPoint) = Series.SelectMany(Function(s) s.Points).ToList()
            If points.Count = 0 Then Return
            Dim minX As Double = points.Min(Function(p) p.XValue)
            Dim maxX As Double = points.Max(Function(p) p.XValue)
            Dim minY As Double = points.Min(Function(p) p.YValue)
            Dim maxY As Double = points.Max(Function(p) p.YValue)
            Dim spanX As Double = If(maxX > minX, maxX - minX, 1)
            Dim spanY As Double = If(maxY > minY, maxY - minY, 1)

            Dim legendY As Single = plot.Bottom + lineHeight + 4
            For Each s As Series In Series
                Dim line As PointF() = s.Points.Select(Function(p) New PointF( _
                    CSng(plot.Left + (p.XValue - minX) / spanX * plot.Width), _
                    CSng(plot.Bottom - (p.YValue - minY) / spanY * plot.Height))).ToArray()
                If line.Length > 1 Then
                    graphics.DrawLines(Pens.SteelBlue, line)
                End If
                graphics.DrawString(If(s.LegendText, s.Name), Font, Brushes.Black, plot.Left, legendY)
                legendY += lineHeight
            Next

            Dim isDate As Boolean = Series.Any(Function(s) s.XValueType = ChartValueType.Date)
            Dim lowX As String = If(isDate, Date.FromOADate(minX).ToShortDateString(), minX.ToString())
            Dim highX As String = If(isDate, Date.FromOADate(maxX).ToShortDateString(), maxX.ToString())
            graphics.DrawString(lowX, Font, Brushes.Black, plot.Left, plot.Bottom + 2)
            graphics.DrawString(highX, Font, Brushes.Black, plot.Right - graphics.MeasureString(highX, Font).Width, plot.Bottom + 2)
            graphics.DrawString(minY.ToString(), Font, Brushes.Black, bounds.Left + 2, plot.Bottom - lineHeight)
            graphics.DrawString(maxY.ToString(), Font, Brushes.Black, bounds.Left + 2, plot.Top)
        End Sub
    End Class

End Namespace
