''' <summary>
''' Drawing helpers that work on a Graphics supplied by the caller: thin wrappers for text, lines,
''' triangles and filled shapes, plus composite figures built from them. ZnakArch and ZnakForce draw
''' small fixed-size marks relative to a point through DrawLine, DrawRoundedRectangle builds an
''' outline from arcs and lines, and DrawCircle fills a circle. The caller owns the Graphics, pens
''' and brushes passed in; ZnakForce is the only routine that creates and disposes its own pens.
''' </summary>
Module mGraphics

    ''' <summary>
    ''' Coordinates are set only by the constructor and, being private, cannot be read outside the
    ''' structure.
    ''' </summary>
    Public Structure MyPoints
        Private X As Integer
        Private Y As Integer

        Public Sub New(ByVal x1 As Integer, ByVal y1 As Integer)
            X = x1
            Y = y1
        End Sub
    End Structure

    Public Sub DrawText(ByVal myGraphics As Graphics, ByVal X As Integer, ByVal Y As Integer, ByVal text As String,
                        ByVal font As Font, ByVal sf As StringFormat, ByVal brush As Brush)

        myGraphics.DrawString(text, font, brush, X, Y, sf)

    End Sub

    Public Sub DrawLine(ByVal myGraphics As Graphics, ByVal myPen As Pen, ByVal StartPoint As Point, ByVal EndPoint As Point)
        myGraphics.DrawLine(myPen, StartPoint, EndPoint)
    End Sub

    ''' <summary>
    ''' DrawPolygon closes the outline by joining p3 back to p1.
    ''' </summary>
    Public Sub DrawTriangle(ByVal myGraphics As Graphics, ByVal myPen As Pen, ByVal p1 As Point, ByVal p2 As Point, ByVal p3 As Point)
        Dim points As Point() = New Point() {p1, p2, p3}
        myGraphics.DrawPolygon(myPen, points)
    End Sub

    ''' <summary>
    ''' The size is EndPoint minus StartPoint, so (10,20) to (50,60) fills a 40 by 40 rectangle;
    ''' EndPoint is expected to lie right of and below StartPoint.
    ''' </summary>
    Public Sub DrawFillRectangle(ByVal myGraphics As Graphics, ByVal myBrush As Brush, ByVal StartPoint As Point, ByVal EndPoint As Point)
        myGraphics.FillRectangle(myBrush, StartPoint.X, StartPoint.Y, EndPoint.X - StartPoint.X, EndPoint.Y - StartPoint.Y)
    End Sub

    Public Sub DrawFillTriangle(ByVal myGraphics As Graphics, ByVal myBrush As Brush, ByVal p1 As Point, ByVal p2 As Point, ByVal p3 As Point)
        Dim points As Point() = New Point() {p1, p2, p3}
        myGraphics.FillPolygon(myBrush, points)
    End Sub

    ''' <summary>
    ''' Draws one diagonal stroke through (X,Y); for (100,100) it runs from (95,95) to (105,105).
    ''' </summary>
    Public Sub ZnakArch(ByVal myGraphics As Graphics, ByVal myPen As Pen, ByVal X As Integer, ByVal Y As Integer)
        Dim EndPoint As Point
        Dim StartPoint As New Point(X - 5, Y - 5)
        EndPoint = New Point(X + 5, Y + 5)
        DrawLine(myGraphics, myPen, StartPoint, EndPoint)
    End Sub

    ''' <summary>
    ''' Draws three ForestGreen strokes anchored at Pt: a 1-pixel shaft 25 up, a 2-pixel stroke to 5
    ''' left and 10 up, and a 1-pixel stroke from (X-2,Y-4) to (X+5,Y-10). Each pen is disposed
    ''' before the variable is reassigned.
    ''' </summary>
    Public Sub ZnakForce(ByVal myGraphics As Graphics, ByVal Pt As Point)
        Dim myPen As New Pen(Brushes.ForestGreen, 1)

        Dim StartPoint As New Point(Pt.X, Pt.Y)
        Dim EndPoint As New Point(Pt.X, Pt.Y - 25)
        DrawLine(myGraphics, myPen, StartPoint, EndPoint)
        myPen.Dispose()
        myPen = New Pen(Brushes.ForestGreen, 2)

        StartPoint = New Point(Pt.X, Pt.Y)
        EndPoint = New Point(Pt.X - 5, Pt.Y - 10)
        DrawLine(myGraphics, myPen, StartPoint, EndPoint)
        myPen.Dispose()

        myPen = New Pen(Brushes.ForestGreen, 1)
        StartPoint = New Point(Pt.X - 2, Pt.Y - 4)
        EndPoint = New Point(Pt.X + 5, Pt.Y - 10)
        DrawLine(myGraphics, myPen, StartPoint, EndPoint)
        myPen.Dispose()

    End Sub
    ''' <summary>
    ''' Corners are arcs inside a diameter-sized square, and the sides are lines inset by
    ''' CInt(diameter/2). Because corner moves right, then down, then left, the arcs must be drawn
    ''' in this order. With x=10, w=100 and d=20, the top side runs from 20 to 100. CInt rounds to
    ''' even, so d=5 gives an inset of 2 and d=7 an inset of 4.
    ''' </summary>
    Public Sub DrawRoundedRectangle(ByVal objGraphics As Graphics, ByVal m_intxAxis As Integer, ByVal m_intyAxis As Integer, ByVal m_intWidth As Integer, ByVal m_intHeight As Integer, ByVal m_diameter As Integer, ByVal MyPen As Pen)
        Dim rect As RectangleF = New RectangleF(m_intxAxis, m_intyAxis, m_intWidth, m_intHeight)
        'upper left arc
        Dim corner As RectangleF = New RectangleF(rect.Location, New SizeF(m_diameter, m_diameter))
        objGraphics.DrawArc(MyPen, corner, 180, 90)
        'upper side
        objGraphics.DrawLine(MyPen, m_intxAxis + CInt(m_diameter / 2), m_intyAxis, m_intxAxis + m_intWidth - CInt(m_diameter / 2), m_intyAxis)
        'upper right corner
        corner.X = rect.Right - m_diameter
        objGraphics.DrawArc(MyPen, corner, 270, 90)
        'right side
        objGraphics.DrawLine(MyPen, m_intxAxis + m_intWidth, m_intyAxis + CInt(m_diameter / 2), m_intxAxis + m_intWidth, m_intyAxis + m_intHeight - CInt(m_diameter / 2))
        'lower right corner
        corner.Y = rect.Bottom - m_diameter
        objGraphics.DrawArc(MyPen, corner, 0, 90)
        'lower side
        objGraphics.DrawLine(MyPen, m_intxAxis + CInt(m_diameter / 2), m_intyAxis + m_intHeight, m_intxAxis + m_intWidth - CInt(m_diameter / 2), m_intyAxis + m_intHeight)
        'lower left corner
        corner.X = rect.Left
        objGraphics.DrawArc(MyPen, corner, 90, 90)
        'left side
        objGraphics.DrawLine(MyPen, m_intxAxis, m_intyAxis + CInt(m_diameter / 2), m_intxAxis, m_intyAxis + m_intHeight - CInt(m_diameter / 2))

    End Sub

    ''' <summary>
    ''' Fills the square bounding box of side 2*radius around cp; for example, cp (50,50) with
    ''' radius 10 gives the rectangle (40,40,20,20).
    ''' </summary>
    Public Sub DrawCircle(ByVal objGraphics As Graphics, ByVal MyBrush As Brush, ByVal cp As Point, ByVal radius As Integer)
        Dim r As Rectangle = New Rectangle(cp.X - radius, cp.Y - radius, 2 * radius, 2 * radius)
        objGraphics.FillEllipse(MyBrush, r)
    End Sub

End Module
