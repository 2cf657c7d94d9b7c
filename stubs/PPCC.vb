' Working replacement for the PPCC chart control, an outside Pocket PC control that cannot be had.
' Only what Graphicfrm uses: it paints each series handed to it as bars, one a point, each as high
' as its value against the largest, with the point's label under its bar and the largest value on
' the Y axis. The other properties are only kept.

Namespace Global.PPCC

    Public Enum ChartType
        BarChart
    End Enum

    Public Enum GradientDirection
        Vertical
    End Enum

    Public Enum ImageStyle
        Tile
    End Enum

    Public Enum Position
        Top
    End Enum

    ''' <summary>
    ''' A named, coloured list of points; each point is a value and the label shown under it.
    ''' </summary>
    Public Class Series
        Friend ReadOnly Name As String
        Friend ReadOnly Color As Color
        Friend ReadOnly Values As New List(Of Double)
        Friend ReadOnly Labels As New List(Of String)

        Public Sub New(ByVal name As String, ByVal color As Color, ByVal type As ChartType)
            Me.Name = name
            Me.Color = color
        End Sub

        Public Sub AddXY(ByVal value As Double, ByVal label As String)
            Values.Add(value)
            Labels.Add(label)
        End Sub
    End Class

    Public Class Chart
        Inherits Control

        Friend ReadOnly SeriesList As New List(Of Series)

        Public Property AxisLineColor As Color
        Public Property BorderColor As Color
        Public Property CanvasImage As Image
        Public Property ChartBackColor As Color
        Public Property DrawScatterLine As Boolean
        Public Property Filled As Boolean
        Public Property GradientDirection As GradientDirection
        Public Property GradientEndColor As Color
        Public Property GradientStartColor As Color
        Public Property ImageStyle As ImageStyle
        Public Property LegendBackColor As Color
        Public Property LegendFont As Font
        Public Property LegendItemWidth As Integer
        Public Property LegendPosition As Position
        Public Property PieResolution As Integer
        Public Property ScaleLineColor As Color
        Public Property ShowBorder As Boolean
        Public Property ShowGradient As Boolean
        Public Property ShowLegend As Boolean
        Public Property ShowLegendBorder As Boolean
        Public Property ShowPopUp As Boolean
        Public Property ShowXScale As Boolean
        Public Property ShowXYAxis As Boolean
        Public Property ShowYScale As Boolean
        Public Property ShowYScaleLines As Boolean
        Public Property XAxisFont As Font
        Public Property YAxisFont As Font
        Public Property YAxisMax As Double
        Public Property YAxisMin As Double
        Public Property YAxisPrecision As Integer
        Public Property YScaleIntervals As Integer
        Public Property YValuePopUpFont As Font

        Public Sub ClearAll()
            SeriesList.Clear()
            Invalidate()
        End Sub

        Public Sub AddSeries(ByVal serie As Series)
            SeriesList.Add(serie)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(ChartBackColor)
            Dim fontAxes As Font = If(XAxisFont, Font)
            Dim hauteurTexte As Integer = fontAxes.Height
            Dim haut As Integer = 2
            If ShowLegend AndAlso SeriesList.Count > 0 Then
                Dim noms As New List(Of String)
                For Each serie As Series In SeriesList
                    noms.Add(serie.Name)
                Next
                g.DrawString(String.Join(", ", noms), If(LegendFont, Font), Brushes.Black, 2, 2)
                haut += If(LegendFont, Font).Height
            End If

            ' The largest value is written left of the Y axis and sets the full bar height.
            Dim max As Double = 0
            Dim nbPoints As Integer = 0
            For Each serie As Series In SeriesList
                For Each valeur As Double In serie.Values
                    max = Math.Max(max, valeur)
                Next
                nbPoints = Math.Max(nbPoints, serie.Values.Count)
            Next
            Dim gauche As Integer = CInt(g.MeasureString(max.ToString(), If(YAxisFont, Font)).Width) + 4
            Dim bas As Integer = Height - hauteurTexte - 2
            If max > 0 Then g.DrawString(max.ToString(), If(YAxisFont, Font), Brushes.Black, 2, haut)
            If ShowXYAxis Then
                Using crayon As New Pen(AxisLineColor)
                    g.DrawLine(crayon, gauche, haut, gauche, bas)
                    g.DrawLine(crayon, gauche, bas, Width - 2, bas)
                End Using
            End If

            If nbPoints > 0 Then
                Dim largeurPoint As Single = CSng(Width - gauche - 4) / nbPoints
                Dim largeurBarre As Single = largeurPoint / SeriesList.Count
                For s As Integer = 0 To SeriesList.Count - 1
                    Dim serie As Series = SeriesList(s)
                    Using pinceau As New SolidBrush(serie.Color)
                        For i As Integer = 0 To serie.Values.Count - 1
                            Dim hauteur As Single = 0
                            If max > 0 Then hauteur = CSng(serie.Values(i) / max * (bas - haut))
                            Dim x As Single = gauche + 2 + i * largeurPoint + s * largeurBarre
                            g.FillRectangle(pinceau, x, bas - hauteur, largeurBarre - 2, hauteur)
                            g.DrawString(serie.Labels(i), fontAxes, Brushes.Black, x, bas + 1)
                        Next
                    End Using
                Next
            End If

            If ShowBorder Then
                Using crayon As New Pen(BorderColor)
                    g.DrawRectangle(crayon, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
    End Class

End Namespace
