' Stand-in for System.Windows.Forms.DataVisualization.Charting: Mono's copy throws in
' ChartAreas.Add. Only the types and members the program's test details dialog uses; the chart
' draws its first series as a plain pie in the custom palette's colours.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum GradientStyle
        None
        DiagonalLeft
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum

    Public Enum Docking
        Bottom
    End Enum

    Public Enum ChartColorPalette
        None
    End Enum

    Public Enum SeriesChartType
        Pie
    End Enum

    Public Enum TextStyle
        [Default]
        Shadow
    End Enum

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property BorderWidth As Integer
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property BackColor As Color
        Public Property Docking As Docking
    End Class

    Public Class Title
        Public Property Name As String
        Public Property Text As String
        Public Property Font As Font
        Public Property Alignment As ContentAlignment
        Public Property TextStyle As TextStyle
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color
        Public Property BorderDashStyle As ChartDashStyle
        Public Property PageColor As Color
    End Class

    Public Class DataPoint
        Public Property Label As String
        Public Property YValue As Double
    End Class

    Public Class DataPointCollection
        Inherits List(Of DataPoint)

        ''' <summary>
        ''' One point per x value, with the y value of the same index.
        ''' </summary>
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal ParamArray yValues() As IEnumerable)
            ' Only the first y sequence is read, so each point holds a single y value. The
            ' library's method binds every y sequence it is given.
            Dim ys As New List(Of Object)
            For Each y As Object In yValues(0)
                ys.Add(y)
            Next
            Dim i As Integer = 0
            For Each x As Object In xValue
                Add(New DataPoint With {.Label = CStr(x), .YValue = CDbl(ys(i))})
                i += 1
            Next
        End Sub
    End Class

    Public Class Series
        Private ReadOnly objCustom As New Dictionary(Of String, String)

        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property CustomProperties As String
        Public Property Font As Font
        Public Property BorderColor As Color
        Public Property LabelBackColor As Color
        Public Property LabelBorderColor As Color
        Public Property LabelBorderDashStyle As ChartDashStyle
        Public Property LabelBorderWidth As Integer
        Public Property ShadowOffset As Integer
        Public Property YValuesPerPoint As Integer
        Public Property ToolTip As String
        Public ReadOnly Property Points As New DataPointCollection

        ''' <summary>
        ''' A custom property by name, such as PieDrawingStyle.
        ''' </summary>
        Default Public Property Item(ByVal name As String) As String
            Get
                Dim value As String = Nothing
                objCustom.TryGetValue(name, value)
                Return value
            End Get
            Set(ByVal value As String)
                objCustom(name) = value
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                ' A name with no matching series gives Nothing in this stub, where the library's
                ' collection throws an ArgumentException.
                Return Find(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Titles As New List(Of Title)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color
        Public Property BorderlineColor As Color
        Public Property BorderlineDashStyle As ChartDashStyle
        Public Property Palette As ChartColorPalette
        Public Property PaletteCustomColors As Color() = {}
        Public Property SuppressExceptions As Boolean

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Titles, legends, chart areas, the border skin, point labels and the chart type are
        ''' stored but never drawn, unlike the library's chart, which renders them.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Series.Count = 0 Then Exit Sub
            Dim total As Double = 0
            For Each p As DataPoint In Series(0).Points
                total += p.YValue
            Next
            If total <= 0 Then Exit Sub
            Dim area As New Rectangle(10, 10, Math.Min(Width, Height) - 20, Math.Min(Width, Height) - 20)
            Dim start As Single = -90
            For i As Integer = 0 To Series(0).Points.Count - 1
                Dim sweep As Single = CSng(360 * Series(0).Points(i).YValue / total)
                Dim colour As Color = If(PaletteCustomColors.Length > 0, PaletteCustomColors(i Mod PaletteCustomColors.Length), Color.Gray)
                Using b As New SolidBrush(colour)
                    e.Graphics.FillPie(b, area, start, sweep)
                End Using
                start += sweep
            Next
        End Sub
    End Class
End Namespace
