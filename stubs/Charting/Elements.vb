' Stand-in for the chart elements of System.Windows.Forms.DataVisualization.Charting (Mono's assembly is an
' empty shell): the areas, axes, legends, titles, series and data points the program sets, and the enums it names.
' Chart.vb paints them.
Imports System.Collections.ObjectModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum GradientStyle
        TopBottom
    End Enum
    Public Enum ChartImageWrapMode
        Scaled
    End Enum
    Public Enum ChartDashStyle
        Solid
    End Enum
    Public Enum ChartHatchStyle
        DarkDownwardDiagonal
    End Enum
    Public Enum BorderSkinStyle
        Emboss
    End Enum
    Public Enum SeriesChartType
        Column
        Bar
        Line
        Spline
        Pie
    End Enum
    Public Enum LegendStyle
        Table
    End Enum
    Public Enum Docking
        Top
    End Enum
    Public Enum IntervalAutoMode
        FixedCount
    End Enum

    Public Class ChartElement
        Public Property Name As String = ""
    End Class

    ''' <summary>Items reached by index or by name; Add(name) makes a new item. Any change repaints the chart.</summary>
    Public Class ChartCollection(Of T As {ChartElement, New})
        Inherits Collection(Of T)
        Friend Chart As Chart

        ''' <summary>
        ''' A missing name makes First throw InvalidOperationException, where the library throws
        ''' ArgumentException.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                Return Me.First(Function(x) x.Name = name)
            End Get
        End Property

        ''' <summary>
        ''' Names are not checked, unlike the library, which throws ArgumentException for a name
        ''' already in the collection.
        ''' </summary>
        Public Overloads Function Add(ByVal name As String) As T
            Dim x As New T With {.Name = name}
            Add(x)
            Return x
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then CType(CObj(item), Series).Points.Chart = Chart
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        ''' <summary>
        ''' Only adding and clearing repaint; changing an element's properties or removing one does
        ''' not, unlike the library's chart.
        ''' </summary>
        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub
    End Class

    Public Class Title
        Inherits ChartElement
        Public Property Text As String = ""
        Public Property Font As Font
    End Class

    Public Class Legend
        Inherits ChartElement
        Public Property Enabled As Boolean = True
        Public Property LegendStyle As LegendStyle
        Public Property IsDockedInsideChartArea As Boolean
        Public Property Docking As Docking
        Public Property Alignment As StringAlignment
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackHatchStyle As ChartHatchStyle
        Public Property PageColor As Color
        Public Property SkinStyle As BorderSkinStyle
        Public Property BorderWidth As Integer
    End Class

    Public Class Grid
        ''' <summary>
        ''' Never read when painting, so no grid lines are drawn, while the library draws major grid
        ''' lines by default.
        ''' </summary>
        Public Property Enabled As Boolean = True
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property MajorGrid As New Grid
        Public Property LabelStyle As New LabelStyle
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property Crossing As Double = Double.NaN
        Public Property IsReversed As Boolean
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property PointDepth As Integer
        Public Property PointGapDepth As Integer
    End Class

    Public Class ChartArea
        Inherits ChartElement
        Public Property BackColor As Color
        Public Property BorderWidth As Integer
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property IsSameFontSizeForAllAxes As Boolean
        Public Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class DataPoint
        Inherits ChartElement
        Public Property XValue As Double
        ''' <summary>
        ''' One Y value per point, where the library's DataPoint keeps a YValues array.
        ''' </summary>
        Public Property YValue As Double
        Public Property AxisLabel As String = ""
        Public Property Color As Color
        Public Property LegendText As String = ""
    End Class

    Public Class DataPointCollection
        Inherits ChartCollection(Of DataPoint)

        ''' <summary>A text X becomes the point's axis label, a number its X value.</summary>
        Public Sub AddXY(ByVal x As Object, ByVal y As Object)
            Dim p As New DataPoint With {.YValue = CDbl(y)}
            If TypeOf x Is String Then p.AxisLabel = x Else p.XValue = CDbl(x)
            Add(p)
        End Sub

        Public Sub DataBindXY(ByVal xs As IEnumerable, ByVal ys As IEnumerable)
            Clear()
            Dim yv As New List(Of Object)
            For Each yi As Object In ys
                yv.Add(yi)
            Next
            Dim i As Integer = 0
            For Each xi As Object In xs
                AddXY(xi, yv(i))
                i += 1
            Next
        End Sub
    End Class

    Public Class Series
        Inherits ChartElement
        Private ReadOnly attrs As New Dictionary(Of String, String)
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property Font As Font
        Public Property IsValueShownAsLabel As Boolean
        Public Property Label As String = ""
        Public Property LabelFormat As String = ""
        Public Property LegendText As String = ""
        Public ReadOnly Property Points As New DataPointCollection

        ''' <summary>Custom attributes set by name, such as "CollectedThreshold".</summary>
        Default Public Property Item(ByVal name As String) As String
            Get
                Return If(attrs.ContainsKey(name), attrs(name), "")
            End Get
            Set(ByVal value As String)
                attrs(name) = value
            End Set
        End Property
    End Class
End Namespace
