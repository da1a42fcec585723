' Stand-in for the Krypton Toolkit control library (ComponentFactory.Krypton.Toolkit), which no
' registry here serves. Only the members the program uses, each done with the plain Windows Forms
' class under it: no palette is drawn, the styles are kept as set.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        Office2010Black
        Office2010Blue
        Office2010Silver
        SparkleBlue
    End Enum

    Public Enum PaletteBackStyle
        FormClient
        GridBackgroundSheet
        GroupBackPanel
        GroupRibbonTabForm
        GroupToolBar
    End Enum

    Public Enum PaletteBorderStyle
        FormClient
        GridBackgroundSheet
        GroupBorderThick
        GroupRibbonTabForm
        GroupToolBarItemTracking
    End Enum

    Public Enum HeaderStyle
        Form
        Secondary
    End Enum

    ''' <summary>
    ''' A Form whose title bar shows TextExtra after the caption, while Text keeps what code set.
    ''' </summary>
    Public Class KryptonForm
        Inherits Form

        Private _text As String = ""
        Private _textExtra As String = ""
        Private showingCaption As Boolean

        Public Property AllowFormChrome As Boolean = True
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle
        Public Property HeaderStyle As HeaderStyle

        Public Overrides Property Text As String
            Get
                If showingCaption Then Return Caption()
                Return _text
            End Get
            Set(value As String)
                _text = value
                ShowCaption()
            End Set
        End Property

        Public Property TextExtra As String
            Get
                Return _textExtra
            End Get
            Set(value As String)
                _textExtra = value
                ShowCaption()
            End Set
        End Property

        ''' <summary>
        ''' Closes the form even while it is disabled, as on Windows (Mono ignores the close of a
        ''' disabled form).
        ''' </summary>
        Public Shadows Sub Close()
            Enabled = True
            MyBase.Close()
        End Sub

        Protected Overrides ReadOnly Property CreateParams As CreateParams
            Get
                Dim params As CreateParams = MyBase.CreateParams
                params.Caption = Caption()
                Return params
            End Get
        End Property

        ' Mono's Form writes its title from Text when the base Text changes, so Text gives the whole
        ' caption meanwhile.
        Private Sub ShowCaption()
            showingCaption = True
            Try
                MyBase.Text = Caption()
            Finally
                showingCaption = False
            End Try
        End Sub

        Private Function Caption() As String
            If String.IsNullOrEmpty(_textExtra) Then Return _text
            Return _text & " - " & _textExtra
        End Function
    End Class

    Public Class KryptonMessageBox
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class KryptonLabel
        Inherits Label
    End Class

    Public Class KryptonPanel
        Inherits Panel
    End Class

    ''' <summary>
    ''' Keeps the palette chosen for the whole program.
    ''' </summary>
    Public Class KryptonManager
        Inherits System.ComponentModel.Component

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
    End Class

End Namespace
