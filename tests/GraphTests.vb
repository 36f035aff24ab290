''' <summary>
''' Checks Graph2018's mapping from data values to pixels by plotting into a shared 400x300
''' PictureBox and reading pixels back from its bitmap. Each test calls Clear first, because the box
''' and the graph persist across the tests of the class.
''' </summary>
Public Class GraphTests
    ' A 400x300 box plots from origin (40, 270); X 0..10 gives 34 px a unit and Y 0..5 gives 51 px.
    Private ReadOnly Box As New PictureBox With {.Size = New Size(400, 300)}
    Private ReadOnly Graph As New Graph2018(Box, 0, 10, 0, 5)

    Private Function PixelAt(x As Integer, y As Integer) As Color
        Return CType(Box.Image, Bitmap).GetPixel(x, y)
    End Function

    Private Function IsWhite(x As Integer, y As Integer) As Boolean
        Return PixelAt(x, y).ToArgb() = Color.White.ToArgb()
    End Function

    <Fact>
    Public Sub PointAndLineLandOnTheAxisMapping()
        Graph.Clear()
        ' The point (5, 2.5) maps to (40 + 5 * 34, 270 - 2.5 * 51) = (210, 142.5), so the pixel 8
        ' px lower lies outside the dot.
        Graph.PlotPoint(5, 2.5, Color.Black, 6)
        Graph.PlotLine(0, 1, 10, 1, Color.Black, 3)
        Assert.Equal(Color.Black.ToArgb(), PixelAt(210, 142).ToArgb())
        Assert.True(IsWhite(210, 150))
        Assert.Equal(Color.Black.ToArgb(), PixelAt(100, 219).ToArgb())
        Assert.True(IsWhite(100, 225))
    End Sub

    <Fact>
    Public Sub VerticalLineSpansOnlyItsRange()
        Graph.Clear()
        ' Y 1 to 3 covers rows 219 up to 117, so rows 60 and 240 stay white.
        Graph.PlotVerticalLine(5, 1, 3, Color.Black, 3)
        Assert.Equal(Color.Black.ToArgb(), PixelAt(210, 170).ToArgb())
        Assert.True(IsWhite(210, 60))
        Assert.True(IsWhite(210, 240))
    End Sub

    <Fact>
    Public Sub RectangleRisesFromItsBottomLeftCorner()
        Graph.Clear()
        Graph.PlotRectangle(Color.Black, 3, 2, 0, 2, 2)
        Assert.Equal(Color.Black.ToArgb(), PixelAt(108, 220).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), PixelAt(140, 168).ToArgb())
        Assert.True(IsWhite(108, 290))
    End Sub

    <Fact>
    Public Sub AreaAsSharesStacksPositiveUpAndNegativeDown()
        ' Y -20..100: a value v sits at 270 - 2.125 * (v + 20).
        Dim shares As New Graph2018(Box, 0, 10, -20, 100)
        shares.Clear()
        ' The values become shares of their absolute sum 10. Red covers 0..30 and blue 30..90
        ' above it, and lime covers 0..-10 below. These land on rows 227.5..163.75, 163.75..36.25
        ' and 227.5..248.75.
        shares.PlotArea(5, {3, -1, 6}, shares.CreatePensArray({Color.Red, Color.Lime, Color.Blue}, 3), True)
        Assert.Equal(Color.Red.ToArgb(), PixelAt(210, 196).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), PixelAt(210, 100).ToArgb())
        Assert.Equal(Color.Lime.ToArgb(), PixelAt(210, 238).ToArgb())
        Assert.True(IsWhite(210, 26))
        Assert.True(IsWhite(210, 259))
    End Sub

    <Fact>
    Public Sub GradientPenColoursAndClamps()
        Dim gradient As New Graph2018.GradientPen(1)
        ' Rising values set both ends of the range.
        gradient.Pen(0)
        gradient.Pen(2)
        ' The value 1 sits halfway in 0..2 and gives an even red-blue mix, while values past the
        ' range clamp to the end colours.
        Assert.Equal(Color.FromArgb(128, 0, 127), gradient.Pen(1).Color)
        Assert.Equal(Color.FromArgb(255, 0, 0), gradient.PenRedBlue(3, 0, 2).Color)
        Assert.Equal(Color.FromArgb(0, 0, 255), gradient.PenGreenBlue(-1, 0, 2).Color)
    End Sub
End Class
