' Draws scaled plots onto a bitmap held as the Image of a PictureBox, either this control or one
' passed in. Initialize must run before any drawing, because it creates the bitmap and Graphics
' and fixes the linear map pixel = origin + unit × (value − minimum) that every plotting method
' applies. Each drawing call only enables a timer, and its tick invalidates the box once and stops
' the timer, so a burst of calls repaints about frameRate times per second at most. The nested
' GradientPen picks colours between blue and red from a value.
Imports System.Drawing.Color

Public Class Graph2018
    Inherits PictureBox
    Dim minX, maxX, Xorigin As Double
    Dim minY, maxY, Yorigin As Double
    Dim GOriginX, GOriginY As Integer
    Dim GWidthX, GWidthY As Integer
    Dim UnitX, UnitY As Double
    Public g As Graphics
    Dim PBorigin As PictureBox
    ''' <summary>
    ''' Enabled by every drawing call and disabled by flushBuffer, so many draws within one interval
    ''' share one repaint.
    ''' </summary>
    Dim flushTimer As New Timer
    ''' <summary>
    ''' Gives an interval of 1000 / 30, which is stored as 33 ms.
    ''' </summary>
    Dim frameRate As Double = 30
    Public Class GradientPen
        ''' <summary>
        ''' The bounds start inverted, so the first value passed to Pen becomes both minimum and
        ''' maximum.
        ''' </summary>
        Public minGradient As Double = 1000000
        Public maxGradient As Double = -1000000
        Dim colorValue As Double
        Dim currentPen As Pen
        Public Sub New(ByVal width As Integer)
            currentPen = New Pen(Red, width)
        End Sub
        Function Pen(ByVal gradientVariable As Double)
            ' Bounds only widen until startCalibration resets them, so earlier colours are not
            ' redrawn when the range grows.
            If gradientVariable >= maxGradient Then
                maxGradient = gradientVariable
            End If
            If gradientVariable < minGradient Then
                minGradient = gradientVariable
            End If
            ' One Pen instance is recoloured and returned on every call, so a pen from an earlier
            ' call takes the newest colour; draw with it before calling again. The first value sets
            ' both bounds, and its empty range gives NaN, drawn blue. With a range of 0 to 2, value
            ' 1 gives 127.5, which Math.Round takes to 128: red 128, blue 127.
            colorValue = Math.Round((gradientVariable - minGradient) / (maxGradient - minGradient) * 255)
            If colorValue > 255 Then
                colorValue = 255
            ElseIf colorValue < 0 OrElse Double.IsNaN(colorValue) Then
                colorValue = 0
            End If
            currentPen.Color = FromArgb(colorValue, 0, 255 - colorValue)
            Pen = currentPen
        End Function
        ''' <summary>
        ''' Uses a fixed range instead of the learned one. Values outside min..max clamp to pure
        ''' blue or pure red, and value 5 in 0..10 gives 128 red, 127 blue.
        ''' </summary>
        Function PenRedBlue(ByVal gradientVariable As Double, ByVal min As Double, ByVal max As Double)
            colorValue = Math.Round((gradientVariable - min) / (max - min) * 255)
            If colorValue > 255 Then
                colorValue = 255
            ElseIf colorValue < 0 Then
                colorValue = 0
            End If
            currentPen.Color = FromArgb(colorValue, 0, 255 - colorValue)
            PenRedBlue = currentPen
        End Function
        ''' <summary>
        ''' Same mapping as PenRedBlue, with green in place of red.
        ''' </summary>
        Function PenGreenBlue(ByVal gradientVariable As Double, ByVal min As Double, ByVal max As Double)
            colorValue = Math.Round((gradientVariable - min) / (max - min) * 255)
            If colorValue > 255 Then
                colorValue = 255
            ElseIf colorValue < 0 Then
                colorValue = 0
            End If
            currentPen.Color = FromArgb(0, colorValue, 255 - colorValue)
            PenGreenBlue = currentPen
        End Function
        ''' <summary>
        ''' Call this before a new data set so that old extremes do not compress its colours.
        ''' </summary>
        Sub startCalibration()
            minGradient = 1000000
            maxGradient = -1000000
        End Sub
    End Class
    ''' <summary>
    ''' This control draws on its own image. g stays Nothing until Initialize is called.
    ''' </summary>
    Sub New()
        PBorigin = Me
        Me.BackColor = System.Drawing.Color.White
    End Sub
    ''' <summary>
    ''' Draws into PB's image rather than this control's, and flushBuffer invalidates PB.
    ''' </summary>
    Sub New(ByRef PB As PictureBox, ByVal min_X As Double, ByVal max_X As Double, ByVal min_Y As Double, ByVal max_Y As Double)
        PBorigin = PB
        Initialize(min_X, max_X, min_Y, max_Y)
    End Sub
    ''' <summary>
    ''' The plot area is 85% of each dimension, with its origin 10% from the left and 10% from the
    ''' bottom. For a 400×300 box, the origin is (40, 270) and the area is 340×255. With x from 0 to
    ''' 10, UnitX is 34, so x = 5 lands at pixel 210. UnitY is negative because pixel y grows
    ''' downward, so with y from 0 to 1, y = 1 lands at pixel 15.
    ''' </summary>
    Sub Initialize(ByVal min_X As Double, ByVal max_X As Double, ByVal min_Y As Double, ByVal max_Y As Double, Optional ByVal antiAlias As Boolean = True)
        ' Releases the previous Graphics and bitmap before replacing them, for example on a
        ' re-initialise after a resize.
        If g IsNot Nothing Then g.Dispose() : PBorigin.Image.Dispose()
        PBorigin.Image = New Bitmap(PBorigin.ClientRectangle.Width, PBorigin.ClientRectangle.Height)
        flushTimer.Interval = 1000 / frameRate
        ' Removing before adding keeps exactly one Tick handler however often Initialize runs.
        RemoveHandler flushTimer.Tick, AddressOf flushBuffer
        AddHandler flushTimer.Tick, AddressOf flushBuffer
        g = Graphics.FromImage(PBorigin.Image)
        If antiAlias = True Then
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        End If
        GOriginX = Me.PBorigin.Width * 0.1
        GOriginY = Me.PBorigin.Height * 0.9
        GWidthX = Me.PBorigin.Width * 0.85
        GWidthY = Me.PBorigin.Height * 0.85

        minX = min_X
        maxX = max_X
        minY = min_Y
        maxY = max_Y
        ' minX and maxX, and likewise minY and maxY, must differ, or the unit becomes infinite.
        UnitX = GWidthX / (maxX - minX)
        UnitY = -GWidthY / (maxY - minY)

    End Sub
    ''' <summary>
    ''' Draws cyan gridlines for x from minX in steps of IntervalX up to maxX, labelled below, and
    ''' for y likewise, labelled to the left. It then draws a black line at y = 0 and puts the title
    ''' above the top-left corner. Both intervals must be positive or a loop never ends, and
    ''' accumulated rounding can drop the last gridline.
    ''' </summary>
    Sub DrawAxis(ByVal IntervalX As Double, ByVal IntervalY As Double, ByVal gTitle As String, ByVal FontSize As Integer, Optional ByVal formatString As String = "#0.#####")
        Dim vxo, vyo As Double
        Dim Xstart, Xstop, Ystart, Ystop As Integer
        Dim AxisPen As New Pen(Color.Cyan, 1)
        Dim BasePen As New Pen(Color.Black, 1)
        Dim Txt As String
        Dim MyFont As New Font("Arial", FontSize)
        Dim MyBrush As Brush
        MyBrush = New SolidBrush(Color.Black)
        vxo = minX

        Do
            Xstart = GOriginX + UnitX * (vxo - minX)
            Ystart = GOriginY
            Xstop = Xstart
            Ystop = GOriginY + UnitY * (maxY - minY)
            g.DrawLine(AxisPen, Xstart, Ystart, Xstop, Ystop)
            ' X labels use default number conversion, while y labels use formatString.
            Txt = vxo
            g.DrawString(Txt, MyFont, MyBrush, Xstart - FontSize, Ystart + CInt(0.5 * FontSize))
            vxo = vxo + IntervalX

        Loop While vxo <= maxX
        vyo = minY

        Do
            Xstart = GOriginX
            Ystart = GOriginY + UnitY * (vyo - minY)
            Xstop = GOriginX + UnitX * (maxX - minX)
            Ystop = Ystart
            g.DrawLine(AxisPen, Xstart, Ystart, Xstop, Ystop)
            Txt = Format(vyo, formatString)
            g.DrawString(Txt, MyFont, MyBrush, Xstart - 3 * FontSize, Ystart - CInt(0.5 * FontSize))
            vyo = vyo + IntervalY

        Loop While vyo <= maxY
        ' The zero line reuses Xstart and Xstop from the last horizontal gridline, which span the
        ' full plot width.
        vyo = 0
        Ystart = GOriginY + UnitY * (vyo - minY)
        Ystop = Ystart
        g.DrawLine(BasePen, Xstart, Ystart, Xstop, Ystop)
        Xstart = GOriginX
        Ystart = GOriginY + UnitY * (maxY - minY)
        g.DrawString(gTitle, MyFont, MyBrush, Xstart, Ystart - CInt(0.5 * FontSize))
        AxisPen.Dispose() : BasePen.Dispose() : MyFont.Dispose() : MyBrush.Dispose()
        flushTimer.Enabled = True
    End Sub

    Sub PlotLine(ByVal valueXL As Double, ByVal valueYL As Double, ByVal valueXR As Double, _
                 ByVal valueYR As Double, ByVal color As Pen)
        ' Any exception, such as from converting a NaN or out-of-range pixel coordinate to
        ' Integer, is ignored and nothing is drawn.
        Try
            Dim myX1 As Integer
            Dim myY1 As Integer
            Dim myX2 As Integer
            Dim myY2 As Integer
            myX1 = GOriginX + UnitX * (valueXL - minX)
            myY1 = GOriginY + UnitY * (valueYL - minY)
            myX2 = GOriginX + UnitX * (valueXR - minX)
            myY2 = GOriginY + UnitY * (valueYR - minY)
            g.DrawLine(color, myX1, myY1, myX2, myY2)
            flushTimer.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    Sub PlotLine(ByVal valueXL As Double, ByVal valueYL As Double, ByVal valueXR As Double, _
                 ByVal valueYR As Double, ByVal color As Color, ByVal width As Integer)
        Call PlotLine(valueXL, valueYL, valueXR, valueYR, New Pen(color, width))
    End Sub
    ''' <summary>
    ''' The pen width serves as the dot diameter. Subtracting half of it centres the dot on the
    ''' point.
    ''' </summary>
    Sub PlotPoint(ByVal valueX As Double, ByVal valueY As Double, ByVal color As Pen, Optional ByVal width As Integer = -1)
        'Plot a data point on the graph window. valueX is the data on the x axis
        'valueY on the y axis.
        'Dot width can be set with width or by resizing the outline to be filled.
        Try
            Dim myX As Integer
            Dim myY As Integer
            myX = GOriginX + UnitX * (valueX - minX) - color.Width / 2
            myY = GOriginY + UnitY * (valueY - minY) - color.Width / 2
            ' The default width of -1 fills the dot, and a positive width draws an outline of that
            ' thickness instead.
            If width <= 0 Then
                g.FillEllipse(New SolidBrush(color.Color), myX, myY, color.Width, color.Width)
            Else
                g.DrawEllipse(New Pen(color.Color, width), myX, myY, color.Width, color.Width)
            End If
            flushTimer.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    Sub PlotPoint(ByVal valueX As Double, ByVal valueY As Double, ByVal color As Color, ByVal pointWidth As Integer, Optional ByVal width As Integer = -1)
        Call PlotPoint(valueX, valueY, New Pen(color, pointWidth), width)
    End Sub
    Sub PlotFillPoint(ByVal valueX As Double, ByVal valueY As Double, ByVal color As SolidBrush, ByVal width As Integer)
        'Plot a data point on the graph window. valueX is the data on the x axis
        'valueY on the y axis.
        'Dot width can be set with width or by resizing the outline to be filled.
        Try
            Dim myX As Integer
            Dim myY As Integer
            If ((width > 1) AndAlso (width Mod 2 = 1)) Then width -= 1
            'For an odd number fill the pixel otherwise leave a gap.
            myX = GOriginX + UnitX * (valueX - minX) - (width / 2)
            myY = GOriginY + UnitY * (valueY - minY) - (width / 2)
            g.FillEllipse(color, myX, myY, width, width)
            flushTimer.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    Sub PlotFillPoint(ByVal valueX As Double, ByVal valueY As Double, ByVal color As Color, ByVal width As Integer)
        Call PlotFillPoint(valueX, valueY, New SolidBrush(color), width)
    End Sub
    ''' <summary>
    ''' DrawRectangle takes the top-left corner, so the pixel height is subtracted from the
    ''' bottom-left y. With UnitY −255, a height of 0.2 becomes 51 px.
    ''' </summary>
    Sub PlotRectangle(ByVal color As Pen, ByVal valueX As Double, ByVal valueY As Double, ByVal width As Double, ByVal height As Double)
        'Plot a rectangle on the graph window. valueX, valueY is the left bottom corner of the rectangle. 
        Try
            Dim myX As Integer
            Dim myY As Integer
            Dim myWidth As Integer
            Dim myHeight As Integer
            myX = GOriginX + UnitX * (valueX - minX)
            myY = GOriginY + UnitY * (valueY - minY)
            myWidth = UnitX * width
            myHeight = -UnitY * height
            g.DrawRectangle(color, myX, myY - myHeight, myWidth, myHeight)
            flushTimer.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    Sub PlotRectangle(ByVal color As Color, ByVal penWidth As Integer, ByVal valueX As Double, ByVal valueY As Double, ByVal width As Double, ByVal height As Double)
        Call PlotRectangle(New Pen(color, penWidth), valueX, valueY, width, height)
    End Sub
    ''' <summary>
    ''' Erases the axes too, so DrawAxis must be called again afterwards.
    ''' </summary>
    Sub Clear()
        g.Clear(Color.White)
        flushTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' The y pixel uses Log10(valueY / minimumValue) directly, without subtracting minY, so the y
    ''' range should be set in decades. For example, 1e-5 over 1e-7 plots at y = 2. This overload
    ''' has no Try, so a ratio of zero or below gives a non-finite logarithm and raises an exception
    ''' when converted to Integer.
    ''' </summary>
    Sub LogPlotPoint(ByVal valueX As Double, ByVal valueY As Double, ByVal minimumValue As Double, ByVal color As Pen)
        'Plot a data point on the graph window. valueX is the data on the x axis
        'Plot Log10(valueY/minimumValue) on the y axis.
        'Dot width can be set with width or by resizing the outline to be filled.
        Dim myX As Integer
        Dim myY As Integer
        myX = GOriginX + UnitX * (valueX - minX)
        myY = GOriginY + UnitY * Math.Log10(valueY / minimumValue)
        g.DrawEllipse(color, myX, myY, 1, 1)
        flushTimer.Enabled = True
    End Sub
    Sub LogPlotPoint(ByVal valueX As Double, ByVal valueY As Double, _
                     ByVal minimumValue As Double, ByVal color As Color, ByVal width As Integer)
        Call LogPlotPoint(valueX, valueY, minimumValue, New Pen(color, width))
    End Sub

    ''' <summary>
    ''' minY1 and maxY1 are data values for this line, not the axis bounds.
    ''' </summary>
    Sub PlotVerticalLine(ByVal valueX As Double, ByVal minY1 As Double, ByVal maxY1 As Double, ByVal color As Pen)
        Dim myX1 As Integer
        Dim myY1 As Integer
        Dim myX2 As Integer
        Dim myY2 As Integer
        myX1 = GOriginX + UnitX * (valueX - minX)
        ' The line spans from maxY1 down to minY1, with a 3 px circle at the top end.
        myY1 = GOriginY + UnitY * (maxY1 - minY)
        myX2 = GOriginX + UnitX * (valueX - minX)
        myY2 = GOriginY + UnitY * (minY1 - minY)
        g.DrawLine(color, myX1, myY1, myX2, myY2)
        g.DrawEllipse(color, myX1, myY1, 3, 3)
        flushTimer.Enabled = True
    End Sub
    Sub PlotVerticalLine(ByVal valueX As Double, ByVal minY1 As Double, ByVal maxY1 As Double, ByVal color As Color, ByVal width As Integer)
        Call PlotVerticalLine(valueX, minY1, maxY1, New Pen(color, width))
    End Sub

    ''' <summary>
    ''' Builds one pen per colour, for use by PlotArea.
    ''' </summary>
    Function CreatePensArray(ByVal colorArray() As Color, ByVal width As Integer) As Pen()
        Dim pensArray(colorArray.Length - 1) As Pen
        For i As Integer = 0 To colorArray.Length - 1
            pensArray(i) = New Pen(colorArray(i), width)
        Next
        Return pensArray
    End Function
    ''' <summary>
    ''' widthArray must be at least as long as colorArray.
    ''' </summary>
    Function CreatePensArray(ByVal colorArray() As Color, ByVal widthArray() As Integer) As Pen()
        Dim pensArray(colorArray.Length - 1) As Pen
        For i As Integer = 0 To colorArray.Length - 1
            pensArray(i) = New Pen(colorArray(i), widthArray(i))
        Next
        Return pensArray
    End Function
    Sub PlotArea(ByVal valueX As Double, ByVal currentsArray() As Double, ByVal pensArray() As Pen)
        Call PlotArea(valueX, currentsArray, pensArray, False, 0)
    End Sub
    ''' <summary>
    ''' The Boolean is passed on as the percent flag, with total 0, so the total is summed from the
    ''' values.
    ''' </summary>
    Sub PlotArea(ByVal valueX As Double, ByVal currentsArray() As Double, ByVal pensArray() As Pen, ByVal total As Boolean)
        Call PlotArea(valueX, currentsArray, pensArray, total, 0)
    End Sub
    ''' <summary>
    ''' Draws a stacked bar at x as vertical segments, one per value and pen. Positive values stack
    ''' upward from 0 via vfin, and zero or negative values stack downward via vini. For [2, −1, 3]
    ''' as percent with total 6, the segments run 0→33.3, 0→−16.7 and 33.3→83.3. pensArray must be
    ''' at least as long as currentsArray.
    ''' </summary>
    Sub PlotArea(ByVal valueX As Double, ByVal currentsArray() As Double, ByVal pensArray() As Pen, ByVal percent As Boolean, ByVal total As Double)
        Dim Ystart, Ystop, vini, vfin As Double
        Dim myX As Double = GOriginX + UnitX * (valueX - minX)
        If percent And total = 0 Then
            For i As Integer = 0 To currentsArray.Length - 1
                total += Math.Abs(currentsArray(i))
            Next
        End If
        For i As Integer = 0 To currentsArray.Length - 1
            If Math.Sign(currentsArray(i)) = 1 Then
                Ystart = GOriginY + UnitY * (vfin - minY)
                If percent Then
                    vfin += currentsArray(i) / total * 100
                Else
                    vfin += currentsArray(i)
                End If
                Ystop = GOriginY + UnitY * (vfin - minY)
            Else
                Ystart = GOriginY + UnitY * (vini - minY)
                If percent Then
                    vini += currentsArray(i) / total * 100
                Else
                    vini += currentsArray(i)
                End If
                Ystop = GOriginY + UnitY * (vini - minY)
            End If
            g.DrawLine(pensArray(i), CInt(myX), CInt(Ystart), CInt(myX), CInt(Ystop))
        Next
        flushTimer.Enabled = True
    End Sub
    ''' <summary>
    ''' Repaints the target box from its bitmap, then waits until the next drawing call enables the
    ''' timer again.
    ''' </summary>
    Private Sub flushBuffer(ByVal Sender As Object, ByVal e As System.EventArgs)
        PBorigin.Invalidate()
        flushTimer.Enabled = False
    End Sub
End Class
