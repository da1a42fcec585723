' Stand-in for the DevExpress control library, which no registry here serves: the enumerations
' the program's forms name, with the values they name (and, where a property starts unset, the
' value it starts with).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        UltraFlat
    End Enum

    Friend Module BorderStyleMap

        ''' <summary>
        ''' The Windows Forms border for a DevExpress border style; Default is the control's own.
        ''' </summary>
        Friend Function ToBorderStyle(style As BorderStyles, defaultStyle As BorderStyle) As BorderStyle
            Select Case style
                Case BorderStyles.NoBorder
                    Return BorderStyle.None
                Case BorderStyles.UltraFlat
                    Return BorderStyle.FixedSingle
                Case Else
                    Return defaultStyle
            End Select
        End Function

    End Module

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>Where a tile element's text or image sits; Default is the top left.</summary>
    Public Enum TileItemContentAlignment
        [Default]
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        BottomLeft
        BottomCenter
    End Enum

    ''' <summary>
    ''' How a tile element's image is sized: Squeeze (the start value) only shrinks a too large
    ''' image, ZoomInside fits it to the tile, StretchVert stretches it to the tile's height.
    ''' </summary>
    Public Enum TileItemImageScaleMode
        Squeeze
        ZoomInside
        StretchVert
    End Enum

    ''' <summary>Tile texts are always shown.</summary>
    Public Enum TileItemContentShowMode
        Always
    End Enum

    ''' <summary>Tiles that do not fit scroll with a scroll bar.</summary>
    Public Enum TileControlScrollMode
        ScrollBar
    End Enum

End Namespace

Namespace DevExpress.Utils

    ''' <summary>The icon of a plain tool tip; Hand is the stop sign (ToolTipIcon.Error).</summary>
    Public Enum ToolTipIconType
        None
        Hand
    End Enum

End Namespace
