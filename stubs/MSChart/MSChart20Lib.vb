' Stands in for the MSChart20Lib type library of the MSChart ActiveX control: the chart's settings.
Namespace MSChart20Lib
    Public Enum VtChDrawMode
        VtChDrawModeDraw
        VtChDrawModeBlit
    End Enum
    Public Enum VtChLocationType
        VtChLocationTypeRight
        VtChLocationTypeCustom
    End Enum
    Public Enum VtChAxisId
        VtChAxisIdX
        VtChAxisIdY
    End Enum
    Public Enum VtChScaleType
        VtChScaleTypeLinear
        VtChScaleTypeLogarithmic
    End Enum

    Public Class Coor
        Public X, Y As Single
    End Class
    ' Legend rectangles are in pixels, Min the top left corner.
    Public Class Rect
        Public Min As New Coor, Max As New Coor
    End Class
    Public Class Pen
        Public Width As Single = 25
    End Class
    Public Class Series
        Public Pen As New Pen
    End Class
    Public Class AxisScale
        Public [Type] As VtChScaleType
    End Class
    Public Class CategoryScale
        Public Auto As Boolean = True
    End Class
    ' Setting a limit turns automatic scaling off until Auto is set again.
    Public Class ValueScale
        Public Auto As Boolean = True, MajorDivision As Short = 10
        Private pMinimum As Double, pMaximum As Double = 100
        Public Property Minimum As Double
            Get
                Return pMinimum
            End Get
            Set(ByVal value As Double)
                pMinimum = value : Auto = False
            End Set
        End Property
        Public Property Maximum As Double
            Get
                Return pMaximum
            End Get
            Set(ByVal value As Double)
                pMaximum = value : Auto = False
            End Set
        End Property
    End Class
    Public Class Intersection
        Public Auto As Boolean = True, Point As Double
    End Class
    Public Class AxisTitle
        Public Text As String = "", Visible As Boolean = True
    End Class
    Public Class Axis
        Public AxisScale As New AxisScale, CategoryScale As New CategoryScale, ValueScale As New ValueScale
        Public Intersection As New Intersection, AxisTitle As New AxisTitle
    End Class

    Public Class Plot
        Public LocationRect As New Rect, DataSeriesInRow, UniformAxis As Boolean
        Public SeriesCollection As New List(Of Series)
        ''' <summary>
        ''' This stub holds only the X and Y axes, while MSChart also has Y2 and Z axes.
        ''' </summary>
        Private ReadOnly axes() As Axis = {New Axis, New Axis}
        Public ReadOnly Property Axis(ByVal id As VtChAxisId) As Axis
            Get
                Return axes(id)
            End Get
        End Property
    End Class

    Public Class Location
        Public LocationType As VtChLocationType, Rect As New Rect
    End Class
    Public Class Legend
        Public Location As New Location
    End Class

    ' Holds the chart's data (ChartData): rows are points, series k uses columns 2k-1 (X) and 2k (Y), 1-based.
    Public Class DataGrid
        Friend Values(,) As Object
        Private ReadOnly labels As New Dictionary(Of Integer, String)

        ''' <summary>
        ''' The label index is ignored in this stub, so every label level of a column shares one
        ''' text, whereas MSChart keeps a separate label for each level.
        ''' </summary>
        Public Property ColumnLabel(ByVal column As Short, ByVal labelIndex As Short) As String
            Get
                Dim s As String = Nothing
                labels.TryGetValue(column, s)
                Return s
            End Get
            Set(ByVal value As String)
                labels(column) = value
            End Set
        End Property

        Public Sub GetData(ByVal row As Short, ByVal column As Short, ByRef value As Double, ByRef nullFlag As Short)
            value = 0
            nullFlag = If(Cell(row - 1, column - 1, value), 0S, 1S)
        End Sub

        ' 0-based; False for a missing, empty or non-finite cell.
        Friend Function Cell(ByVal r As Integer, ByVal c As Integer, ByRef d As Double) As Boolean
            If Values Is Nothing OrElse r < 0 OrElse c < 0 OrElse r >= Values.GetLength(0) OrElse c >= Values.GetLength(1) Then Return False
            If Not IsNumeric(Values(r, c)) Then Return False
            d = CDbl(Values(r, c))
            Return Not (Double.IsNaN(d) OrElse Double.IsInfinity(d))
        End Function
    End Class
End Namespace
