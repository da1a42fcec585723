''' <summary>
''' The browser each tab holds. Its Tag is its TabPage, as addtab pairs them.
''' </summary>
Public Class BrowserEngine
    Inherits WebBrowser

    Private enabling As Boolean

    ''' <summary>
    ''' Mono's Control.OnEnabledChanged calls Refresh, which a WebBrowser takes as a reload: a modal
    ''' dialog that disables the window would reload every tab. As on Windows, that only repaints.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        enabling = True
        Try
            MyBase.OnEnabledChanged(e)
        Finally
            enabling = False
        End Try
    End Sub

    Public Overrides Sub Refresh()
        If enabling Then
            Invalidate()
        Else
            MyBase.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' A completed page names its tab, shows its address while its tab is selected, and goes into
    ''' the history unless private browsing turned the history off.
    ''' </summary>
    Private Sub BrowserEngine_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles Me.DocumentCompleted
        Dim TabPage As TabPage = DirectCast(Me.Tag, TabPage)
        If Document.Title = "" Then
            TabPage.Text = Url.ToString()
        Else
            TabPage.Text = Document.Title
        End If
        If Form1.TabControl1.SelectedTab Is TabPage Then
            Form1.txturl.Text = Url.ToString()
        End If
        If Options1.historysetting = 0 Then
            history.Lsthistory.Items.Add(Url.ToString())
            Form1.ListBox2.Items.Add(Url.ToString())
        End If
    End Sub
End Class
