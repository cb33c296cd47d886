' Stand-in for the Chart control (System.Windows.Forms.DataVisualization.Charting), because Mono's assembly of that
' name is an empty shell. It keeps only what frmGraph uses: chart areas, legends, series of X/Y points, and paints
' the series' points as grouped columns over a value axis, with a legend of the series names.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits System.Collections.ObjectModel.Collection(Of DataPoint)
        Friend Owner As Series

        ' Y strings are read as invariant numbers; like the real control, any other string is an ArgumentException.
        Public Function AddXY(ByVal xValue As Object, ByVal ParamArray yValue() As Object) As Integer
            Dim p As New DataPoint
            p.XValue = If(xValue Is Nothing OrElse TypeOf xValue Is DBNull, 0, Convert.ToDouble(xValue, Globalization.CultureInfo.InvariantCulture))
            Dim ys(yValue.Length - 1) As Double
            For i As Integer = 0 To yValue.Length - 1
                If yValue(i) Is Nothing OrElse TypeOf yValue(i) Is DBNull Then
                    ys(i) = 0
                ElseIf TypeOf yValue(i) Is String Then
                    If Not Double.TryParse(CStr(yValue(i)), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, ys(i)) Then
                        Throw New ArgumentException("Y values of a data point cannot be read from the string '" & CStr(yValue(i)) & "'.")
                    End If
                Else
                    ys(i) = Convert.ToDouble(yValue(i), Globalization.CultureInfo.InvariantCulture)
                End If
            Next
            p.YValues = ys
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>
        ''' Only inserting and clearing repaint the chart here. Removing or replacing a point leaves
        ''' the old picture until something else invalidates it, whereas the real control redraws
        ''' after any change to its points.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If Owner IsNot Nothing AndAlso Owner.Chart IsNot Nothing Then Owner.Chart.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' ChartArea and Legend are stored but never read, and there is no ChartType, so every series
    ''' is painted as columns. The real control draws each series as its ChartType in its named
    ''' chart area and legend.
    ''' </summary>
    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property Color As Color = Color.Empty
        Public ReadOnly Property Points As New DataPointCollection
        Friend Chart As Chart

        Public Sub New()
            Points.Owner = Me
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the real ChartAreaCollection and LegendCollection, these have no lookup by name and
    ''' don't influence what is painted.
    ''' </summary>
    Public Class ChartAreaCollection
        Inherits System.Collections.ObjectModel.Collection(Of ChartArea)
    End Class

    Public Class LegendCollection
        Inherits System.Collections.ObjectModel.Collection(Of Legend)
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)
        Private ReadOnly owner As Chart

        Friend Sub New(ByVal chart As Chart)
            owner = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                For Each s As Series In Me
                    If s.Name = name Then Return s
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the 'SeriesCollection'.")
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Chart = owner
            MyBase.InsertItem(index, item)
            owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The real control's default palette, for series with no Color of their own.
        Private Shared ReadOnly Palette() As Color = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65),
            Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105)}

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Legends As New LegendCollection
        Public ReadOnly Property Series As SeriesCollection

        Public Sub New()
            Series = New SeriesCollection(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Private Function SeriesColor(ByVal i As Integer) As Color
            If Series(i).Color.IsEmpty Then Return Palette(i Mod Palette.Length)
            Return Series(i).Color
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim w As Integer = ClientSize.Width, h As Integer = ClientSize.Height

            ' Legend: top right, a colour box and the name of each series.
            Dim rowH As Integer = Font.Height + 4
            ' This stub always draws a legend, even when Legends is empty; the real control shows
            ' one only for a Legend in Legends.
            Dim legW As Integer = 0
            For Each s As Series In Series
                legW = Math.Max(legW, CInt(g.MeasureString(s.Name, Font).Width))
            Next
            legW += 30
            For i As Integer = 0 To Series.Count - 1
                Dim y As Integer = 8 + i * rowH
                Using b As New SolidBrush(SeriesColor(i))
                    g.FillRectangle(b, w - legW - 4, y + 2, 18, rowH - 6)
                End Using
                g.DrawString(Series(i).Name, Font, Brushes.Black, w - legW + 18, y + 1)
            Next

            ' Value range over all points, from 0, rounded out to a tidy step.
            Dim xs As New List(Of Double)
            Dim yMin As Double = 0, yMax As Double = 0
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    If Not xs.Contains(p.XValue) Then xs.Add(p.XValue)
                    yMin = Math.Min(yMin, p.YValues(0))
                    yMax = Math.Max(yMax, p.YValues(0))
                Next
            Next
            xs.Sort()
            If yMax = yMin Then yMax = yMin + 1
            Dim rough As Double = (yMax - yMin) / 5
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(rough)))
            Dim stp As Double = mag * If(rough / mag <= 1, 1, If(rough / mag <= 2, 2, If(rough / mag <= 5, 5, 10)))
            yMin = Math.Floor(yMin / stp) * stp
            yMax = Math.Ceiling(yMax / stp) * stp

            ' Plot area: value labels on the left, X labels below, legend on the right.
            Dim steps As Integer = CInt((yMax - yMin) / stp)
            Dim labW As Integer = 0
            For j As Integer = 0 To steps
                labW = Math.Max(labW, CInt(g.MeasureString(Math.Round(yMin + j * stp, 10).ToString("G"), Font).Width))
            Next
            Dim plot As New Rectangle(labW + 10, 10, w - legW - labW - 30, h - rowH - 20)
            If plot.Width <= 0 OrElse plot.Height <= 0 Then Return
            Dim yPix = Function(v As Double) CInt(plot.Bottom - (v - yMin) / (yMax - yMin) * plot.Height)

            For j As Integer = 0 To steps
                Dim v As Double = Math.Round(yMin + j * stp, 10)
                Dim y As Integer = yPix(v)
                g.DrawLine(Pens.LightGray, plot.Left, y, plot.Right, y)
                Dim t As String = v.ToString("G")
                g.DrawString(t, Font, Brushes.Black, plot.Left - 4 - g.MeasureString(t, Font).Width, y - Font.Height \ 2)
            Next

            ' One slot per X value; in it, one column per series that has a point at that X.
            If xs.Count > 0 Then
                Dim slotW As Double = plot.Width / xs.Count
                Dim colW As Double = slotW * 0.8 / Math.Max(1, Series.Count)
                Dim labelEvery As Integer = 1
                Do While labelEvery * slotW < g.MeasureString(xs(xs.Count - 1).ToString("G") & "  ", Font).Width
                    labelEvery += 1
                Loop
                For k As Integer = 0 To xs.Count - 1
                    Dim left As Double = plot.Left + k * slotW + slotW * 0.1
                    For i As Integer = 0 To Series.Count - 1
                        For Each p As DataPoint In Series(i).Points
                            If p.XValue <> xs(k) Then Continue For
                            Dim y0 As Integer = yPix(0), y1 As Integer = yPix(p.YValues(0))
                            Using b As New SolidBrush(SeriesColor(i))
                                g.FillRectangle(b, CSng(left + i * colW), Math.Min(y0, y1), Math.Max(1.0F, CSng(colW)), Math.Abs(y1 - y0))
                            End Using
                        Next
                    Next
                    If k Mod labelEvery = 0 Then
                        Dim t As String = xs(k).ToString("G")
                        g.DrawString(t, Font, Brushes.Black, CSng(plot.Left + (k + 0.5) * slotW - g.MeasureString(t, Font).Width / 2), plot.Bottom + 3)
                    End If
                Next
            End If
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, yPix(0), plot.Right, yPix(0))
        End Sub
    End Class

End Namespace
