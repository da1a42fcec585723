' Stand-in for the DevExpress control library, which no registry here serves: the appearance
' settings of a control, a tile or a tool tip item. Setting a colour or the image also turns on
' its Use option, and every change is reported to the owner, which applies what it can show.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Class AppearanceObject

        Private _backColor As Color
        Private _backColor2 As Color
        Private _borderColor As Color
        Private _foreColor As Color
        Private _font As Font
        Private _image As Image

        Friend Event Changed As EventHandler

        Public ReadOnly Property Options As New AppearanceOptions()

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The end colour of a gradient that starts at BackColor.</summary>
        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Options.UseBorderColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Options.UseImage = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Gives a control the back colour, fore colour and font in use.</summary>
        Friend Sub ApplyTo(control As Control)
            If Options.UseBackColor Then control.BackColor = _backColor
            If Options.UseForeColor Then control.ForeColor = _foreColor
            If _font IsNot Nothing Then control.Font = _font
        End Sub

    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
    End Class

End Namespace
