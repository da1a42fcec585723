''' <summary>
''' Builds rounded-rectangle GraphicsPath outlines in two independent ways: RoundRectangle from an
''' integer Rectangle and a corner radius, and RoundRect from float bounds with a radius scaled to
''' the shorter side and a flag for each corner. Neither keeps state, and each call returns a new
''' path that the caller must dispose.
''' </summary>
Module DrawHelpers

    Public Function RoundRectangle(ByVal Rectangle As Rectangle, ByVal Curve As Integer) As Drawing2D.GraphicsPath
        Dim P As New Drawing2D.GraphicsPath
        ' Curve is a radius, so each corner arc sits in a box twice its size; Curve 5 gives 10x10
        ' boxes.
        Dim ArcX As Integer = Curve * 2
        Dim ArcY As Integer = Curve * 2
        With P
            .AddArc(New Rectangle(Rectangle.X, Rectangle.Y, ArcX, ArcY), -180, 90)
            ' GraphicsPath joins consecutive arcs with straight lines, and those joins form the
            ' top, right and bottom edges.
            .AddArc(New Rectangle(Rectangle.Width - ArcX + Rectangle.X, Rectangle.Y, ArcX, ArcY), -90, 90)
            .AddArc(New Rectangle(Rectangle.Width - ArcX + Rectangle.X, Rectangle.Height - ArcY + Rectangle.Y, ArcX, ArcY), 0, 90)
            .AddArc(New Rectangle(Rectangle.X, Rectangle.Height - ArcY + Rectangle.Y, ArcX, ArcY), 90, 90)
            ' Joins up the arcs on the left side
            .AddLine(New Point(Rectangle.X, Rectangle.Height - ArcY + Rectangle.Y), New Point(Rectangle.X, Curve + Rectangle.Y))
        End With
        Return P
    End Function

    'code for adding roundrect to pathgraphic object
    Function RoundRect(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, Optional ByVal r As Single = 0.3F, Optional ByVal TL As Boolean = True, Optional ByVal TR As Boolean = True, Optional ByVal BR As Boolean = True, Optional ByVal BL As Boolean = True) As Drawing2D.GraphicsPath
        Dim rr As Drawing2D.GraphicsPath
        ' d is the corner diameter: w 200, h 100 and the default r 0.3 give 30, which is a radius
        ' of 15.
        Dim d As Single = (System.Math.Min(w, h) * r)
        Dim xw As Single = (x + w)
        Dim yh As Single = (y + h)
        rr = New Drawing2D.GraphicsPath
        With rr
            If TL Then
                .AddArc(x, y, d, d, 180, 90)
            Else
                ' A zero-length line at the corner point keeps that corner square while still
                ' joining the neighbouring segments.
                .AddLine(x, y, x, y)
            End If
            If TR Then
                .AddArc((xw - d), y, d, d, 270, 90)
            Else
                .AddLine(xw, y, xw, y)
            End If
            If BR Then
                .AddArc((xw - d), (yh - d), d, d, 0, 90)
            Else
                .AddLine(xw, yh, xw, yh)
            End If
            If BL Then
                .AddArc(x, (yh - d), d, d, 90, 90)
            Else
                .AddLine(x, yh, x, yh)
            End If
            .CloseFigure()
        End With
        Return rr
    End Function

End Module
