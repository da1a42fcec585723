' Stand-in for the DevExpress control library, which no registry here serves: the editors are the
' Windows Forms label, button, text box, picture box and progress bar, and take on the appearance
' and border set on them.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' The settings of an editor. Changes are reported to the editor at once, or at EndInit
    ''' when made between BeginInit and EndInit.
    ''' </summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Private WithEvents _appearance As New AppearanceObject()
        Private _borderStyle As BorderStyles
        Private _initDepth As Integer

        Friend Event Changed As EventHandler

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                OnChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initDepth += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initDepth -= 1
            OnChanged()
        End Sub

        Protected Sub OnChanged()
            If _initDepth = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private Sub Appearance_Changed(sender As Object, e As EventArgs) Handles _appearance.Changed
            OnChanged()
        End Sub

    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        ''' <summary>Kept: the picture box never takes the focus.</summary>
        Public Property AllowFocused As Boolean = True

        ''' <summary>Kept: no context menu is shown.</summary>
        Public Property ShowMenu As Boolean = True
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem

        Private _endColor As Color

        ''' <summary>The colour of the moving block: the bar's fore colour.</summary>
        Public Property EndColor As Color
            Get
                Return _endColor
            End Get
            Set(value As Color)
                _endColor = value
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
    End Class

    ''' <summary>Kept: no skins are drawn.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    ''' <summary>A label that sizes itself to its text.</summary>
    Public Class LabelControl
        Inherits Label

        Private WithEvents _appearance As New AppearanceObject()
        Private _borderStyle As BorderStyles
        Private _superTip As SuperToolTip
        Private _tip As ToolTip

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = ToBorderStyle(value, System.Windows.Forms.BorderStyle.None)
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                ShowTip(_tip, Me, value, "", "", ToolTipIconType.None)
            End Set
        End Property

        Private Sub Appearance_Changed(sender As Object, e As EventArgs) Handles _appearance.Changed
            _appearance.ApplyTo(Me)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _tip IsNot Nothing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>
    ''' This stub adds nothing to the Windows Forms button, so it has no Appearance or other editor
    ''' members, unlike the DevExpress SimpleButton, which has an Appearance property.
    ''' </summary>
    Public Class SimpleButton
        Inherits Button
    End Class

    ''' <summary>A text box whose EditValue is its text, with a plain or a super tool tip.</summary>
    Public Class TextEdit
        Inherits TextBox

        Private WithEvents _properties As New RepositoryItem()
        Private _superTip As SuperToolTip
        Private _toolTip As String = ""
        Private _toolTipTitle As String = ""
        Private _toolTipIconType As ToolTipIconType
        Private _tip As System.Windows.Forms.ToolTip

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                ' In this stub EditValue always reads back as the Text string, so a value of 5 set
                ' here returns "5". The DevExpress TextEdit instead keeps the object that was set
                ' as its EditValue.
                Return Text
            End Get
            Set(value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property

        ''' <summary>Shown instead of the plain tool tip when set.</summary>
        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                UpdateTip()
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                UpdateTip()
            End Set
        End Property

        Public Property ToolTipTitle As String
            Get
                Return _toolTipTitle
            End Get
            Set(value As String)
                _toolTipTitle = value
                UpdateTip()
            End Set
        End Property

        Public Property ToolTipIconType As ToolTipIconType
            Get
                Return _toolTipIconType
            End Get
            Set(value As ToolTipIconType)
                _toolTipIconType = value
                UpdateTip()
            End Set
        End Property

        Private Sub UpdateTip()
            ShowTip(_tip, Me, _superTip, _toolTipTitle, _toolTip, _toolTipIconType)
        End Sub

        Private Sub Properties_Changed(sender As Object, e As EventArgs) Handles _properties.Changed
            _properties.Appearance.ApplyTo(Me)
            MyBase.BorderStyle = ToBorderStyle(_properties.BorderStyle, System.Windows.Forms.BorderStyle.Fixed3D)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _tip IsNot Nothing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>A picture box whose EditValue is its image.</summary>
    Public Class PictureEdit
        Inherits PictureBox

        Private WithEvents _properties As New RepositoryItemPictureEdit()

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>An Image, shown as the picture; anything else shows none.</summary>
        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                ' In this stub a byte array gives Nothing and shows no picture, unlike the
                ' DevExpress PictureEdit, which loads an image from bytes set as its EditValue.
                Image = TryCast(value, Image)
            End Set
        End Property

        Private Sub Properties_Changed(sender As Object, e As EventArgs) Handles _properties.Changed
            _properties.Appearance.ApplyTo(Me)
            MyBase.BorderStyle = ToBorderStyle(_properties.BorderStyle, System.Windows.Forms.BorderStyle.Fixed3D)
        End Sub

    End Class

    ''' <summary>A progress bar whose block keeps moving; EditValue is kept.</summary>
    Public Class MarqueeProgressBarControl
        Inherits ProgressBar

        Private WithEvents _properties As New RepositoryItemMarqueeProgressBar()

        Public Sub New()
            Style = ProgressBarStyle.Marquee
        End Sub

        Public ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object

        Private Sub Properties_Changed(sender As Object, e As EventArgs) Handles _properties.Changed
            _properties.Appearance.ApplyTo(Me)
            If Not _properties.EndColor.IsEmpty Then ForeColor = _properties.EndColor
        End Sub

    End Class

End Namespace
