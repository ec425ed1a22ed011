' Stand-in for ceTe.DynamicPDF.PageElements of the PDF engine: lines, rectangles, circles, paths and groups,
' kept until the document is drawn and then drawn with PDFsharp's XGraphics.
' Coordinates are points from the top-left corner, y down.
Imports PdfSharp.Drawing

Namespace ceTe.DynamicPDF.PageElements
    Public MustInherit Class PageElement
        Friend MustOverride Sub Draw(g As XGraphics)

        ' No pen for a zero width: a rectangle or circle with border width 0 is only filled.
        Friend Shared Function Pen(color As Color, width As Single) As XPen
            If color Is Nothing OrElse width <= 0 Then Return Nothing
            Return New XPen(color.ToXColor(), width)
        End Function

        Friend Shared Function Brush(color As Color) As XBrush
            If color Is Nothing Then Return Nothing
            Return New XSolidBrush(color.ToXColor())
        End Function
    End Class

    Public Class Line
        Inherits PageElement
        Private ReadOnly _x1, _y1, _x2, _y2, _width As Single
        Private ReadOnly _color As Color

        Public Sub New(x1 As Single, y1 As Single, x2 As Single, y2 As Single, width As Single, color As Color, Optional style As LineStyle = LineStyle.Solid)
            _x1 = x1
            _y1 = y1
            _x2 = x2
            _y2 = y2
            _width = width
            _color = color
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            g.DrawLine(New XPen(_color.ToXColor(), _width), _x1, _y1, _x2, _y2)
        End Sub
    End Class

    ' Filled with the colour; a border of the given width is drawn in the same colour.
    Public Class Rectangle
        Inherits PageElement
        Private ReadOnly _x, _y, _width, _height, _borderWidth As Single
        Private ReadOnly _color As Color

        Public Sub New(x As Single, y As Single, width As Single, height As Single, borderWidth As Single, color As Color)
            _x = x
            _y = y
            _width = width
            _height = height
            _borderWidth = borderWidth
            _color = color
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            g.DrawRectangle(Pen(_color, _borderWidth), Brush(_color), _x, _y, _width, _height)
        End Sub
    End Class

    ' Centre (x, y) and radius.
    Public Class Circle
        Inherits PageElement
        Private ReadOnly _x, _y, _radius, _lineWidth As Single
        Private ReadOnly _lineColor, _fillColor As Color

        Public Sub New(x As Single, y As Single, radius As Single, lineColor As Color, fillColor As Color, lineWidth As Single)
            _x = x
            _y = y
            _radius = radius
            _lineColor = lineColor
            _fillColor = fillColor
            _lineWidth = lineWidth
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            g.DrawEllipse(Pen(_lineColor, _lineWidth), Brush(_fillColor), _x - _radius, _y - _radius, 2 * _radius, 2 * _radius)
        End Sub
    End Class

    ' Starts at (x, y); each LineSubPath draws a straight line to its point. No fill colour leaves it unfilled.
    Public Class Path
        Inherits PageElement
        Private ReadOnly _x, _y, _lineWidth As Single
        Private ReadOnly _lineColor, _fillColor As Color
        Public ReadOnly Property SubPaths As New List(Of LineSubPath)
        Public Property ClosePath As Boolean

        Public Sub New(x As Single, y As Single, lineColor As Color, fillColor As Color, lineWidth As Single, style As LineStyle, closePath As Boolean)
            _x = x
            _y = y
            _lineColor = lineColor
            _fillColor = fillColor
            _lineWidth = lineWidth
            Me.ClosePath = closePath
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            Dim figure As New XGraphicsPath()
            Dim x = _x, y = _y
            For Each s In SubPaths
                figure.AddLine(x, y, s.X, s.Y)
                x = s.X
                y = s.Y
            Next
            If ClosePath Then figure.CloseFigure()
            g.DrawPath(Pen(_lineColor, _lineWidth), Brush(_fillColor), figure)
        End Sub
    End Class

    Public Class LineSubPath
        Friend ReadOnly X, Y As Single

        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Class

    Public Class Group
        Inherits PageElement
        Private ReadOnly _elements As New List(Of PageElement)

        Public Sub Add(element As PageElement)
            _elements.Add(element)
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            For Each e In _elements
                e.Draw(g)
            Next
        End Sub
    End Class

    ' Its elements are placed from (X, Y) and turned clockwise by Angle degrees about that point.
    Public Class TransformationGroup
        Inherits Group
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Angle As Single

        Public Sub New(x As Single, y As Single, width As Single, height As Single, Optional angle As Single = 0)
            Me.X = x
            Me.Y = y
            Me.Width = width
            Me.Height = height
            Me.Angle = angle
        End Sub

        Friend Overrides Sub Draw(g As XGraphics)
            Dim state = g.Save()
            g.TranslateTransform(X, Y)
            g.RotateTransform(Angle)
            MyBase.Draw(g)
            g.Restore(state)
        End Sub
    End Class
End Namespace
