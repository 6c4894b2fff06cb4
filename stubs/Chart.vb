' Stand-in for System.Windows.Forms.DataVisualization.Charting (the framework's chart control, which Mono
' does not implement: BeginInit, ChartAreas.Add and Series.Add throw and it paints only its BackColor).
' Only the members the chart and ranking forms use. It paints the background, the titles and one column
' per point (scaled to the largest Y value) with its AxisLabel under it and its Label above it.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum GradientStyle
        None
        HorizontalCenter
    End Enum

    Public Enum BorderSkinStyle
        None
        FrameTitle1
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New TitleCollection
        ''' <summary>
        ''' BackGradientStyle, BorderlineColor and BorderSkin are only stored here and OnPaint never
        ''' reads them, unlike the framework's chart, which draws the gradient, the border line and
        ''' the skin.
        ''' </summary>
        Public ReadOnly Property BorderSkin As New BorderSkin
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderlineColor As Color

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            Series.Grafico = Me
            Titles.Grafico = Me
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim centrado As New StringFormat With {.Alignment = StringAlignment.Center}
            g.Clear(BackColor)
            Dim arriba As Single = 4
            For Each t As Title In Titles
                g.DrawString(t.Text, t.Font, Brushes.Black, New RectangleF(0, arriba, Width, t.Font.Height), centrado)
                arriba += t.Font.Height + 4
            Next
            Dim puntos As New List(Of DataPoint)
            Dim maximo As Double = 0
            For Each s As Series In Series
                For Each p As DataPoint In s.Points
                    puntos.Add(p)
                    maximo = Math.Max(maximo, p.YValues(0))
                Next
            Next
            If puntos.Count = 0 Then Return
            If maximo <= 0 Then maximo = 1
            Dim renglon As Single = Font.Height
            Dim abajo As Single = Height - renglon - 4
            Dim ancho As Single = (Width - 20) / puntos.Count
            For i As Integer = 0 To puntos.Count - 1
                Dim p As DataPoint = puntos(i)
                ' A negative Y value gives a column of zero height here, unlike the framework's
                ' column chart, which draws it below the axis.
                Dim alto As Single = CSng((abajo - arriba - renglon) * Math.Max(0, p.YValues(0)) / maximo)
                Dim x As Single = 10 + i * ancho
                g.FillRectangle(Brushes.SteelBlue, x + ancho * 0.2F, abajo - alto, ancho * 0.6F, alto)
                g.DrawString(p.AxisLabel, Font, Brushes.Black, New RectangleF(x, abajo + 2, ancho, renglon), centrado)
                ' The Label text is drawn as it stands, unlike the framework's chart, which
                ' replaces keywords such as #VALY in it.
                g.DrawString(p.Label, Font, Brushes.Black, New RectangleF(x, abajo - alto - renglon, ancho, renglon), centrado)
            Next
            g.DrawLine(Pens.Black, 10, abajo, Width - 10, abajo)
        End Sub
    End Class

    ''' <summary>A collection that repaints the chart it belongs to when it changes.</summary>
    Public Class ChartElementCollection(Of T)
        Inherits Collection(Of T)

        Friend Grafico As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then CType(CObj(item), Series).Points.Grafico = Grafico
            If Grafico IsNot Nothing Then Grafico.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Grafico IsNot Nothing Then Grafico.Invalidate()
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
    End Class

    Public Class ChartAreaCollection
        Inherits ChartElementCollection(Of ChartArea)

        Public Overloads Function Add(name As String) As ChartArea
            Dim area As New ChartArea With {.Name = name}
            Add(area)
            Return area
        End Function
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public ReadOnly Property Points As New DataPointCollection

        ''' <summary>Custom properties (the drawing style) are not drawn.</summary>
        Public Sub SetCustomProperty(name As String, propertyValue As String)
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartElementCollection(Of Series)

        ''' <summary>
        ''' A name already in the collection is accepted here, unlike the framework's named
        ''' collections, which throw ArgumentException for it.
        ''' </summary>
        Public Overloads Function Add(name As String) As Series
            Dim serie As New Series With {.Name = name}
            Add(serie)
            Return serie
        End Function
    End Class

    Public Class DataPoint
        Public Property YValues As Double() = {0}
        Public Property AxisLabel As String = ""
        Public Property Label As String = ""
    End Class

    Public Class DataPointCollection
        Inherits ChartElementCollection(Of DataPoint)

        Public Overloads Function Add(ParamArray y As Double()) As DataPoint
            Dim punto As New DataPoint With {.YValues = y}
            Add(punto)
            Return punto
        End Function
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Font As Font = Control.DefaultFont
    End Class

    Public Class TitleCollection
        Inherits ChartElementCollection(Of Title)

        Public Overloads Function Add(text As String) As Title
            Dim titulo As New Title With {.Text = text}
            Add(titulo)
            Return titulo
        End Function
    End Class

    Public Class BorderSkin
        Public Property BackColor As Color
        Public Property PageColor As Color
        Public Property SkinStyle As BorderSkinStyle
    End Class

End Namespace
