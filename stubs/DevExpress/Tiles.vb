' Stand-in for the DevExpress control library, which no registry here serves: a tile control that
' lays out its groups' tiles in rows, draws them, turns their frames and reports clicks on them.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    Public Class TileItemEventArgs
        Inherits EventArgs

        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As TileItem
    End Class

    ''' <summary>
    ''' Shows the tiles of its groups in rows from the top left corner, Padding (8 pixels unless
    ''' set) in from the edges and 8 pixels apart. A tile is ItemSize pixels square (120 unless set), a large one
    ''' 2 * ItemSize + 8 wide. A tile that would pass the right edge starts a new row; each group
    ''' starts a new row 16 pixels below the last. Tiles that do not fit scroll. A left click on a
    ''' tile raises its ItemClick.
    ''' </summary>
    Public Class TileControl
        Inherits Panel

        Private Const Indent As Integer = 8
        Private Shared ReadOnly TileColor As Color = Color.SteelBlue

        Private _itemSize As Integer = 120
        Private _borderStyle As BorderStyles = BorderStyles.NoBorder

        Public Sub New()
            Groups = New TileGroupCollection(Me)
            AutoScroll = True
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property Groups As TileGroupCollection

        ''' <summary>Kept: the next free tile Id.</summary>
        Public Property MaxId As Integer

        ''' <summary>Kept: tiles that do not fit always scroll with a scroll bar.</summary>
        Public Property ScrollMode As TileControlScrollMode

        Public Property ItemSize As Integer
            Get
                Return _itemSize
            End Get
            Set(value As Integer)
                _itemSize = value
                Relayout()
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = ToBorderStyle(value, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Protected Overrides ReadOnly Property DefaultPadding As Padding
            Get
                Return New Padding(Indent)
            End Get
        End Property

        ''' <summary>Lays the tiles out again, redraws them and turns the frames of those shown.</summary>
        Friend Sub Relayout()
            PerformLayout()
            Invalidate()
            TurnFrames(IsHandleCreated)
        End Sub

        Private Sub TurnFrames(turn As Boolean)
            For Each group As TileGroup In Groups
                For Each item As TileItem In group.Items
                    item.TurnFrames(turn)
                Next
            Next
        End Sub

        ''' <summary>Sets each tile's Bounds (unscrolled) and returns the size they take.</summary>
        Private Function ArrangeTiles() As System.Drawing.Size
            Dim left As Integer = Padding.Left
            Dim right As Integer = ClientSize.Width - Padding.Right
            Dim x As Integer = left
            Dim y As Integer = Padding.Top
            Dim extent As System.Drawing.Size = System.Drawing.Size.Empty
            For Each group As TileGroup In Groups
                If group.Items.Count = 0 Then Continue For
                For Each item As TileItem In group.Items
                    Dim width As Integer = If(item.IsLarge, 2 * _itemSize + Indent, _itemSize)
                    If x > left AndAlso x + width > right Then
                        x = left
                        y += _itemSize + Indent
                    End If
                    item.Bounds = New Rectangle(x, y, width, _itemSize)
                    x += width + Indent
                    extent = New System.Drawing.Size(Math.Max(extent.Width, x - Indent + Padding.Right), y + _itemSize + Padding.Bottom)
                Next
                x = left
                y += _itemSize + 2 * Indent
            Next
            Return extent
        End Function

        ''' <summary>
        ''' How far the tiles are moved by scrolling. (Mono's AutoScrollPosition includes the
        ''' Padding, so the scroll bars' values are used.)
        ''' </summary>
        Private Function ScrollOffset() As Point
            Return New Point(-HorizontalScroll.Value, -VerticalScroll.Value)
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            AutoScrollMinSize = ArrangeTiles()
            MyBase.OnLayout(levent)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            TurnFrames(True)
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            TurnFrames(False)
            MyBase.OnHandleDestroyed(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            ArrangeTiles()
            Dim offset As Point = ScrollOffset()
            Dim point As New Point(e.X - offset.X, e.Y - offset.Y)
            For Each group As TileGroup In Groups
                For Each item As TileItem In group.Items
                    If item.Bounds.Contains(point) Then
                        item.RaiseItemClick()
                        Return
                    End If
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ArrangeTiles()
            Dim offset As Point = ScrollOffset()
            e.Graphics.TranslateTransform(offset.X, offset.Y)
            For Each group As TileGroup In Groups
                For Each item As TileItem In group.Items
                    PaintTile(e.Graphics, item)
                Next
            Next
        End Sub

        ''' <summary>
        ''' The back colour, background image, frame image, elements, border and check mark of a
        ''' tile; a tile with frames shows its current frame's.
        ''' </summary>
        Private Sub PaintTile(g As Graphics, item As TileItem)
            Dim bounds As Rectangle = item.Bounds
            Dim inner As Rectangle = Rectangle.Inflate(bounds, -6, -6)
            Dim look As AppearanceObject = item.AppearanceItem.Normal
            Dim frame As TileItemFrame = item.CurrentFrame
            PaintBack(g, bounds, look, TileColor)
            Dim background As Image = item.BackgroundImage
            If frame IsNot Nothing AndAlso frame.UseBackgroundImage Then background = frame.BackgroundImage
            If background IsNot Nothing Then g.DrawImage(background, bounds)
            If frame IsNot Nothing AndAlso frame.UseImage AndAlso frame.Image IsNot Nothing Then
                Dim imageSize As System.Drawing.Size = ScaleImage(frame.Image.Size, inner.Size, TileItemImageScaleMode.Squeeze)
                g.DrawImage(frame.Image, AlignRect(inner, imageSize, TileItemContentAlignment.MiddleCenter))
            End If
            Dim elements As List(Of TileItemElement) = item.Elements
            If frame IsNot Nothing AndAlso frame.UseText Then elements = frame.Elements
            Dim fore As Color = If(look.Options.UseForeColor, look.ForeColor, Color.White)
            For Each element As TileItemElement In elements
                PaintElement(g, element, inner, fore)
            Next
            PaintBorder(g, bounds, look)
            If item.Checked Then PaintCheck(g, bounds)
        End Sub

        Private Sub PaintElement(g As Graphics, element As TileItemElement, inner As Rectangle, fore As Color)
            Dim look As AppearanceObject = element.Appearance.Normal
            If element.Image IsNot Nothing Then
                Dim imageSize As System.Drawing.Size = ScaleImage(element.Image.Size, inner.Size, element.ImageScaleMode)
                Dim imagePlace As Rectangle = AlignRect(inner, imageSize, element.ImageAlignment)
                imagePlace.Offset(element.ImageLocation)
                g.DrawImage(element.Image, imagePlace)
            End If
            If String.IsNullOrEmpty(element.Text) Then Return
            Dim textSize As System.Drawing.Size = System.Drawing.Size.Ceiling(g.MeasureString(element.Text, Font, inner.Width))
            Dim textPlace As Rectangle = AlignRect(inner, textSize, element.TextAlignment)
            textPlace.Offset(element.TextLocation)
            If look.Options.UseBackColor Then PaintBack(g, textPlace, look, Color.Empty)
            PaintBorder(g, textPlace, look)
            Using brush As New SolidBrush(If(look.Options.UseForeColor, look.ForeColor, fore))
                g.DrawString(element.Text, Font, brush, textPlace)
            End Using
        End Sub

        ''' <summary>Fills with the appearance's back colour (to BackColor2 downwards when set).</summary>
        Private Shared Sub PaintBack(g As Graphics, bounds As Rectangle, look As AppearanceObject, defaultColor As Color)
            Dim top As Color = If(look.Options.UseBackColor, look.BackColor, defaultColor)
            Dim bottom As Color = If(look.BackColor2.IsEmpty, top, look.BackColor2)
            Using brush As New LinearGradientBrush(bounds, top, bottom, LinearGradientMode.Vertical)
                g.FillRectangle(brush, bounds)
            End Using
        End Sub

        Private Shared Sub PaintBorder(g As Graphics, bounds As Rectangle, look As AppearanceObject)
            If Not look.Options.UseBorderColor Then Return
            Using pen As New Pen(look.BorderColor)
                g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
            End Using
        End Sub

        ''' <summary>A white corner at the top right with a black tick on it.</summary>
        Private Shared Sub PaintCheck(g As Graphics, bounds As Rectangle)
            Dim right As Integer = bounds.Right
            Dim top As Integer = bounds.Top
            g.FillPolygon(Brushes.White, {New Point(right - 26, top), New Point(right, top), New Point(right, top + 26)})
            Using pen As New Pen(Color.Black, 2)
                g.DrawLines(pen, {New Point(right - 14, top + 6), New Point(right - 10, top + 10), New Point(right - 3, top + 3)})
            End Using
        End Sub

        Private Shared Function AlignRect(bounds As Rectangle, size As System.Drawing.Size, alignment As TileItemContentAlignment) As Rectangle
            Dim x As Integer = bounds.X
            Dim y As Integer = bounds.Y
            Select Case alignment
                Case TileItemContentAlignment.TopCenter, TileItemContentAlignment.MiddleCenter, TileItemContentAlignment.BottomCenter
                    x = bounds.X + (bounds.Width - size.Width) \ 2
                Case TileItemContentAlignment.TopRight
                    x = bounds.Right - size.Width
            End Select
            Select Case alignment
                Case TileItemContentAlignment.MiddleLeft, TileItemContentAlignment.MiddleCenter
                    y = bounds.Y + (bounds.Height - size.Height) \ 2
                Case TileItemContentAlignment.BottomLeft, TileItemContentAlignment.BottomCenter
                    y = bounds.Bottom - size.Height
            End Select
            Return New Rectangle(New Point(x, y), size)
        End Function

        Private Shared Function ScaleImage(image As System.Drawing.Size, area As System.Drawing.Size, mode As TileItemImageScaleMode) As System.Drawing.Size
            If mode = TileItemImageScaleMode.StretchVert Then Return New System.Drawing.Size(image.Width, area.Height)
            Dim factor As Double = Math.Min(area.Width / image.Width, area.Height / image.Height)
            If mode = TileItemImageScaleMode.Squeeze Then factor = Math.Min(1.0, factor)
            Return New System.Drawing.Size(CInt(image.Width * factor), CInt(image.Height * factor))
        End Function

    End Class

    Public Class TileGroupCollection
        Inherits Collection(Of TileGroup)

        Private ReadOnly _control As TileControl

        Friend Sub New(control As TileControl)
            _control = control
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            MyBase.InsertItem(index, item)
            item.Control = _control
            _control.Relayout()
        End Sub
    End Class

    Public Class TileGroup

        Public Sub New()
            Items = New TileItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As TileItemCollection
        Public Property Name As String = ""

        Friend Property Control As TileControl
    End Class

    Public Class TileItemCollection
        Inherits Collection(Of TileItem)

        Private ReadOnly _group As TileGroup

        Friend Sub New(group As TileGroup)
            _group = group
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            MyBase.InsertItem(index, item)
            item.Group = _group
            If _group.Control IsNot Nothing Then _group.Control.Relayout()
        End Sub
    End Class

    ''' <summary>
    ''' A tile. With Frames it shows CurrentFrame, the first frame at the start, and moves on to
    ''' the next (after the last, the first) when that frame's Interval (3000 ms unless set) has
    ''' passed, while its control has a window.
    ''' </summary>
    Public Class TileItem

        Private Const DefaultInterval As Integer = 3000

        Private _checked As Boolean
        Private _frameIndex As Integer
        Private WithEvents _frameTimer As System.Windows.Forms.Timer

        Public Event ItemClick As TileItemClickEventHandler

        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
        Public Property BackgroundImage As Image
        Public ReadOnly Property Elements As New List(Of TileItemElement)()
        Public ReadOnly Property Frames As New List(Of TileItemFrame)()
        Public Property Id As Integer
        Public Property IsLarge As Boolean
        Public Property Name As String = ""
        Public Property TextShowMode As TileItemContentShowMode

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property CurrentFrame As TileItemFrame
            Get
                If Frames.Count = 0 Then Return Nothing
                Return Frames(_frameIndex Mod Frames.Count)
            End Get
        End Property

        Friend Property Group As TileGroup

        ''' <summary>Where the tile is laid out in its control, before scrolling.</summary>
        Friend Property Bounds As Rectangle

        Friend Sub RaiseItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub

        ''' <summary>Starts or stops moving through the frames; one frame stays put.</summary>
        Friend Sub TurnFrames(turn As Boolean)
            If turn AndAlso Frames.Count > 1 Then
                If _frameTimer IsNot Nothing Then Return
                _frameTimer = New System.Windows.Forms.Timer()
                _frameTimer.Interval = FrameInterval()
                _frameTimer.Start()
            ElseIf _frameTimer IsNot Nothing Then
                _frameTimer.Dispose()
                _frameTimer = Nothing
            End If
        End Sub

        Private Function FrameInterval() As Integer
            Dim interval As Integer = CurrentFrame.Interval
            Return If(interval > 0, interval, DefaultInterval)
        End Function

        Private Sub FrameTimer_Tick(sender As Object, e As EventArgs) Handles _frameTimer.Tick
            _frameIndex = (_frameIndex + 1) Mod Frames.Count
            _frameTimer.Interval = FrameInterval()
            Invalidate()
        End Sub

        Private Sub Invalidate()
            If Group IsNot Nothing AndAlso Group.Control IsNot Nothing Then Group.Control.Invalidate()
        End Sub

    End Class

    ''' <summary>What a tile or a tile element looks like.</summary>
    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
    End Class

    ''' <summary>A text and an image, each placed in the tile by its alignment and location.</summary>
    Public Class TileItemElement
        Public ReadOnly Property Appearance As New TileItemAppearances()
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageLocation As Point
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property Text As String = ""
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
    End Class

    ''' <summary>
    ''' One frame of a tile: its elements, image and background image replace the tile's where
    ''' the Use flag is on. The Animate flags are kept: frames change at once.
    ''' </summary>
    Public Class TileItemFrame
        Public Property AnimateBackgroundImage As Boolean
        Public Property AnimateImage As Boolean
        Public Property AnimateText As Boolean
        Public Property BackgroundImage As Image
        Public ReadOnly Property Elements As New List(Of TileItemElement)()
        Public Property Image As Image
        Public Property Interval As Integer
        Public Property Tag As Object
        Public Property UseBackgroundImage As Boolean
        Public Property UseImage As Boolean
        Public Property UseText As Boolean
    End Class

End Namespace
