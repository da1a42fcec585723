Public Class stat
    ''' <summary>
    ''' This window has no controls; its size and title come from the designer file.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
