' Stands in for the MSChart ActiveX control (AxMSChart20Lib.AxMSChart): a plain XY line chart drawn with GDI+.
Imports MSChart20Lib
Namespace AxMSChart20Lib
    ' series is the 1-based X column of the clicked series (its Y column is series + 1); dataPoint the 1-based row.
    Public Class _DMSChartEvents_PointSelectedEvent
        Public series, dataPoint As Short
        Public Sub New(ByVal series As Short, ByVal dataPoint As Short)
            Me.series = series
            Me.dataPoint = dataPoint
        End Sub
    End Class

    ''' <summary>
    ''' Inherits Control, not AxHost, so no ActiveX control is created. OcxState is a plain field
    ''' that nothing applies, whereas AxHost loads the saved state when it is set.
    ''' </summary>
    Public Class AxMSChart
        Inherits Control
        Implements ISupportInitialize

        Public Event PointSelected(ByVal sender As Object, ByVal e As _DMSChartEvents_PointSelectedEvent)
        Public Plot As New Plot, Legend As New Legend, DataGrid As New DataGrid
        ''' <summary>
        ''' Repaint and DrawMode are plain fields that are never read, so setting Repaint to False
        ''' does not stop redrawing as it does in MSChart.
        ''' </summary>
        Public TitleText As String = "", DrawMode As VtChDrawMode, RowCount As Integer, Repaint As Boolean = True
        Public DataSource As Object, OcxState As AxHost.State
        Private xLo, xHi, yLo, yHi As Double, xDiv, yDiv As Integer, xLog As Boolean, pr As Rectangle
        Private Shared ReadOnly colors() As Color = {Color.Blue, Color.Red, Color.Green, Color.DarkOrange, Color.Magenta, Color.Teal}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(400, 300)
            End Get
        End Property

        Public Property ChartData As Object
            Get
                Return DataGrid.Values
            End Get
            Set(ByVal value As Object)
                DataGrid.Values = value
            End Set
        End Property

        ' Two columns (X, Y) per series.
        Public Property ColumnCount As Short
            Get
                Return CShort(Plot.SeriesCollection.Count * 2)
            End Get
            Set(ByVal value As Short)
                ' An odd count drops its last column here, so setting 3 reads back 2. MSChart
                ' keeps the column count as set.
                Dim s As List(Of Series) = Plot.SeriesCollection, n As Integer = value \ 2
                If s.Count > n Then s.RemoveRange(n, s.Count - n)
                While s.Count < n
                    s.Add(New Series)
                End While
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, unlike AxHost, which defers creating the ActiveX
        ''' control until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Computes the scales (the Y ones are written back to the Y ValueScale when automatic) and the legend.
        Public Shadows Sub Layout()
            Calc()
            Invalidate()
        End Sub

        Public Shadows Sub Update()
            Invalidate()
            MyBase.Update()
        End Sub

        Public Sub EditCopy()
            Dim b As New Bitmap(Width, Height)
            DrawToBitmap(b, New Rectangle(0, 0, Width, Height))
            Clipboard.SetImage(b)
        End Sub

        Private Function Series() As Integer
            If DataGrid.Values Is Nothing Then Return 0
            Return Math.Min(Plot.SeriesCollection.Count, DataGrid.Values.GetLength(1) \ 2)
        End Function

        Private Function Rows() As Integer
            Return If(DataGrid.Values Is Nothing, 0, DataGrid.Values.GetLength(0))
        End Function

        Private Function Pt(ByVal k As Integer, ByVal r As Integer, ByRef x As Double, ByRef y As Double) As Boolean
            Return DataGrid.Cell(r, 2 * k, x) AndAlso DataGrid.Cell(r, 2 * k + 1, y) AndAlso (x > 0 OrElse Not xLog)
        End Function

        Private Function Label(ByVal k As Integer) As String
            Return If(DataGrid.ColumnLabel(CShort(2 * k + 1), 1), "")
        End Function

        ' Rounds a range out to steps of 1, 2 or 5 times a power of ten, 4 to 10 of them.
        Private Shared Sub Nice(ByVal a As Double, ByVal b As Double, ByRef lo As Double, ByRef hi As Double, ByRef div As Integer)
            If b <= a Then a -= 1 : b += 1
            Dim st As Double = 10 ^ Math.Floor(Math.Log10((b - a) / 5))
            If (b - a) / st > 10 Then st *= 2
            If (b - a) / st > 10 Then st *= 2.5
            lo = Math.Floor(a / st) * st
            hi = Math.Ceiling(b / st) * st
            div = CInt((hi - lo) / st)
        End Sub

        Private Sub Calc()
            Dim ax As Axis = Plot.Axis(VtChAxisId.VtChAxisIdY), h As Integer = Font.Height, lw As Integer = 0
            Dim x0 As Double = Double.MaxValue, x1 As Double = Double.MinValue, y0 As Double = x0, y1 As Double = x1, a, b As Double
            xLog = Plot.Axis(VtChAxisId.VtChAxisIdX).AxisScale.Type = VtChScaleType.VtChScaleTypeLogarithmic
            For k As Integer = 0 To Series() - 1
                lw = Math.Max(lw, TextRenderer.MeasureText(Label(k), Font).Width)
                For r As Integer = 0 To Rows() - 1
                    If Pt(k, r, a, b) Then
                        x0 = Math.Min(x0, a) : x1 = Math.Max(x1, a)
                        y0 = Math.Min(y0, b) : y1 = Math.Max(y1, b)
                    End If
                Next
            Next
            If x0 > x1 Then x0 = 1 : x1 = 10 : y0 = 0 : y1 = 1
            If xLog Then
                xLo = 10 ^ Math.Floor(Math.Log10(x0))
                xHi = Math.Max(10 ^ Math.Ceiling(Math.Log10(x1)), xLo * 10)
            Else
                Nice(x0, x1, xLo, xHi, xDiv)
            End If
            With ax.ValueScale
                If .Auto OrElse .Maximum <= .Minimum Then
                    Nice(y0, y1, yLo, yHi, yDiv)
                    .Minimum = yLo : .Maximum = yHi : .MajorDivision = CShort(yDiv) : .Auto = True
                Else
                    yLo = .Minimum : yHi = .Maximum : yDiv = Math.Max(1, CInt(.MajorDivision))
                End If
            End With
            lw += 40
            Dim custom As Boolean = Legend.Location.LocationType = VtChLocationType.VtChLocationTypeCustom
            pr = Rectangle.FromLTRB(2 * h + 50, If(TitleText = "", 10, 2 * h + 12), Width - 15 - If(custom, 0, lw + 10), Height - 3 * h - 8)
            If Not custom Then
                With Legend.Location.Rect
                    .Min.X = pr.Right + 10 : .Min.Y = pr.Top
                    .Max.X = .Min.X + lw : .Max.Y = .Min.Y + Series() * h + 10
                End With
            End If
        End Sub

        Private Function PX(ByVal v As Double) As Single
            Dim f As Double = If(xLog, Math.Log10(v / xLo) / Math.Log10(xHi / xLo), (v - xLo) / (xHi - xLo))
            Return CSng(Math.Max(-9999, Math.Min(9999, pr.Left + f * pr.Width)))
        End Function

        Private Function PY(ByVal v As Double) As Single
            Return CSng(Math.Max(-9999, Math.Min(9999, pr.Bottom - (v - yLo) / (yHi - yLo) * pr.Height)))
        End Function

        ' Tick i of div between lo and hi, with rounding noise around zero removed.
        Private Shared Function Tick(ByVal lo As Double, ByVal hi As Double, ByVal div As Integer, ByVal i As Integer) As Double
            Dim v As Double = lo + i * (hi - lo) / div
            Return If(Math.Abs(v) < (hi - lo) / div / 1000, 0, v)
        End Function

        Private Shared Function Eng(ByVal v As Double) As String
            Dim a As Double = Math.Abs(v)
            If a >= 1000000000.0 Then Return (v / 1000000000.0).ToString("G4") & "G"
            If a >= 1000000.0 Then Return (v / 1000000.0).ToString("G4") & "M"
            If a >= 1000 Then Return (v / 1000).ToString("G4") & "k"
            Return v.ToString("G4")
        End Function

        Private Sub XLine(ByVal g As Graphics, ByVal v As Double)
            Dim x As Single = PX(v)
            g.DrawLine(Pens.Silver, x, pr.Top, x, pr.Bottom)
            g.DrawString(Eng(v), Font, Brushes.Black, x, pr.Bottom + 3, New StringFormat With {.Alignment = StringAlignment.Center})
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Calc()
            If pr.Width < 10 OrElse pr.Height < 10 Then Return
            Dim g As Graphics = e.Graphics, h As Integer = Font.Height, a, b As Double
            Dim cf As New StringFormat With {.Alignment = StringAlignment.Center}, rf As New StringFormat With {.Alignment = StringAlignment.Far}
            Dim ax As Axis = Plot.Axis(VtChAxisId.VtChAxisIdX), ay As Axis = Plot.Axis(VtChAxisId.VtChAxisIdY)
            Using tf As New Font(Font.FontFamily, Font.Size + 3, FontStyle.Bold)
                g.DrawString(TitleText.Trim, tf, Brushes.Black, Width \ 2, 4, cf)
            End Using
            For i As Integer = 0 To yDiv
                Dim v As Double = Tick(yLo, yHi, yDiv, i), y As Single = PY(v)
                g.DrawLine(Pens.Silver, pr.Left, y, pr.Right, y)
                g.DrawString(Eng(v), Font, Brushes.Black, pr.Left - 3, y - h \ 2, rf)
            Next
            If xLog Then
                Dim d As Double = xLo
                While d <= xHi * 1.0001
                    XLine(g, d)
                    For m As Integer = 2 To 9
                        If d * m < xHi Then g.DrawLine(Pens.Gainsboro, PX(d * m), pr.Top, PX(d * m), pr.Bottom)
                    Next
                    d *= 10
                End While
            Else
                For i As Integer = 0 To xDiv
                    XLine(g, Tick(xLo, xHi, xDiv, i))
                Next
            End If
            g.DrawRectangle(Pens.Black, pr)
            If ax.AxisTitle.Visible Then g.DrawString(ax.AxisTitle.Text, Font, Brushes.Black, (pr.Left + pr.Right) \ 2, pr.Bottom + h + 8, cf)
            If ay.AxisTitle.Visible Then
                g.TranslateTransform(4, (pr.Top + pr.Bottom) \ 2)
                g.RotateTransform(-90)
                g.DrawString(ay.AxisTitle.Text, Font, Brushes.Black, 0, 0, cf)
                g.ResetTransform()
            End If
            If Series() = 0 Then Return
            Dim lx As Single = Legend.Location.Rect.Min.X, ly As Single = Legend.Location.Rect.Min.Y
            g.FillRectangle(Brushes.White, lx, ly, Legend.Location.Rect.Max.X - lx, Legend.Location.Rect.Max.Y - ly)
            g.DrawRectangle(Pens.Gray, lx, ly, Legend.Location.Rect.Max.X - lx, Legend.Location.Rect.Max.Y - ly)
            For k As Integer = 0 To Series() - 1
                Dim pts As New List(Of PointF), yy As Single = ly + 5 + k * h + h \ 2
                For r As Integer = 0 To Rows() - 1
                    If Pt(k, r, a, b) Then pts.Add(New PointF(PX(a), PY(b)))
                Next
                Using p As New System.Drawing.Pen(colors(k Mod colors.Length), Math.Max(1, Plot.SeriesCollection(k).Pen.Width / 25))
                    g.DrawLine(p, lx + 5, yy, lx + 30, yy)
                    g.DrawString(Label(k), Font, Brushes.Black, lx + 35, yy - h \ 2)
                    g.SetClip(pr)
                    If pts.Count > 1 Then g.DrawLines(p, pts.ToArray())
                    g.ResetClip()
                End Using
            Next
        End Sub

        ' Raises PointSelected for the drawn point nearest to the click, within 8 pixels.
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Calc()
            Dim best As Double = 64, bk As Integer = -1, br As Integer, a, b As Double
            For k As Integer = 0 To Series() - 1
                For r As Integer = 0 To Rows() - 1
                    If Pt(k, r, a, b) Then
                        Dim d As Double = (PX(a) - e.X) ^ 2 + (PY(b) - e.Y) ^ 2
                        If d < best Then best = d : bk = k : br = r
                    End If
                Next
            Next
            If bk >= 0 Then RaiseEvent PointSelected(Me, New _DMSChartEvents_PointSelectedEvent(CShort(2 * bk + 1), CShort(br + 1)))
        End Sub
    End Class
End Namespace
