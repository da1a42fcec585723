' Event handlers for a tabbed web browser form. Each tab is a TabPage whose Tag holds its
' BrowserEngine, and that browser's Tag points back to the page, so every handler reaches the
' active browser by casting TabControl1.SelectedTab.Tag. The address bar, search box, favorites
' list, history list, bookmark toolbar and fixed-site menu items all send their navigation to that
' one browser. Favorites live in My.Settings.favoritesite and are mirrored in ListBox1. Bookmarks
' are buttons on ToolStrip3, with their names and URLs kept in lstname and lsturl. Closing a tab
' always leaves at least one open, and the toolbar workers hand their navigation back to the UI
' thread.
Imports System.IO
Imports System.ComponentModel
Imports System.Windows
Imports System.Net
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Hit box for a tab's close image, used by TabControl1_MouseClick. X is subtracted from the
    ''' tab's width to find the box's left edge, and Y is added to the tab's top. For a tab 100 wide
    ''' at x = 0, the 16-by-16 box spans x 82 to 98, starting 2 below the tab's top.
    ''' </summary>
    Private _imgHitArea As Point = New Point(18, 2)
    ''' <summary>
    ''' Where TabControl1_DrawItem puts the close image. X is taken back from the right end of the
    ''' tab rectangle, and Y is an absolute top, not relative to the tab. For a tab at x = 0 that is
    ''' 100 wide, the rectangle is first offset by 6, so the image lands at 6 + (100 - 24) = 82, the
    ''' same left edge as the hit box.
    ''' </summary>
    Private _imageLocation As Point = New Point(24, 4)

    ''' <summary>
    ''' Only Enter does anything. The navigation itself runs in BackgroundWorker5, which reads
    ''' txturl.Text when it starts.
    ''' </summary>
    Private Sub txturl_KeyUp(sender As Object, e As KeyEventArgs) Handles txturl.KeyUp
        If e.KeyCode = Keys.Enter Then
            '' Have to suppressKeypress so the link can be navigated to
            e.SuppressKeyPress = True
            ' An Enter while BackgroundWorker5 is still busy from an earlier one is left out.
            If Not BackgroundWorker5.IsBusy Then BackgroundWorker5.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every change to the address text, including changes made in code by
    ''' TabControl1_SelectedIndexChanged and the Open handler. Each run rebuilds the autocomplete
    ''' list and decides whether the https icon is shown.
    ''' </summary>
    Private Sub txturl_TextChanged(sender As Object, e As EventArgs) Handles txturl.TextChanged

        ' The list is cleared before it is refilled, so repeated keystrokes do not pile up
        ' duplicate entries. The rebuild costs one Add per history item on every change.
        txturl.AutoCompleteCustomSource.Clear()

        For i As Integer = 0 To history.Lsthistory.Items.Count - 1

            txturl.AutoCompleteCustomSource.Add(history.Lsthistory.Items(i))

        Next i
        If InStr(txturl.Text, "https://") Then
            PictureBox2.Visible = True
        Else
            PictureBox2.Visible = False
        End If
        Me.Select()

    End Sub

    ''' <summary>
    ''' Builds a search URL from the engine picked in cmbsearchengines and the escaped query, then
    ''' opens it in the current tab when Enter is released. An index outside 0 to 6, including -1
    ''' when nothing is picked, leaves the page unchanged.
    ''' </summary>
    Private Sub txtEngine_KeyUp(sender As Object, e As KeyEventArgs) Handles txtengine.KeyUp

        ' This cast runs on every key release, not only on Enter.
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        Select Case cmbsearchengines.SelectedIndex
            Case 0
                If e.KeyCode = Keys.Enter Then

                    ' EscapeDataString percent-encodes reserved characters, so "a b&c" becomes
                    ' "a%20b%26c" and cannot break the query string.
                    currentBrowser.Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 1
                If e.KeyCode = Keys.Enter Then

                    currentBrowser.Navigate("https://www.google.com/search?q=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 2
                If e.KeyCode = Keys.Enter Then

                    currentBrowser.Navigate("http://search.yahoo.com/search;_ylt=AuVQY0c_CKibmcEjSxCX2AabvZx4?p=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 3
                If e.KeyCode = Keys.Enter Then

                    currentBrowser.Navigate("http://www.youtube.com/results?search_query=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 4
                If e.KeyCode = Keys.Enter Then

                    currentBrowser.Navigate("http://www.ebay.com/sch/i.html?_trksid=p2050601.m570.l1313.TR11.TRC1.A0.Xtest&_nkw=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 5
                If e.KeyCode = Keys.Enter Then

                    currentBrowser.Navigate("https://duckduckgo.com/?q=" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
            Case 6
                If e.KeyCode = Keys.Enter Then

                    ' For this choice, the query becomes a page path rather than a query
                    ' parameter. "New York" is sent as "New%20York".
                    currentBrowser.Navigate("http://en.wikipedia.org/wiki/" + Uri.EscapeDataString(txtengine.Text))
                    e.SuppressKeyPress = True

                End If
        End Select
        Me.Select()
    End Sub
    ''' <summary>
    ''' Opens a new tab on My.Settings.homepage and selects it. Any exception is swallowed, so a
    ''' failure partway through can leave a tab that has been added but not navigated.
    ''' </summary>
    Public Sub addtab(ByRef tabcontrol As TabControl)
        Try

            Dim currentBrowser As New BrowserEngine
            Dim TabPage As New TabPage

            ' This two-way link is what every other handler relies on. SelectedTab.Tag must hold
            ' the page's BrowserEngine.
            currentBrowser.Tag = TabPage
            TabPage.Tag = currentBrowser

            Me.TabControl1.TabPages.Add(TabPage)
            TabPage.Controls.Add(currentBrowser)
            currentBrowser.Dock = DockStyle.Fill
            currentBrowser.Navigate(My.Settings.homepage)
            ' When the selected index changes, this raises TabControl1_SelectedIndexChanged, which
            ' copies the browser's URL into txturl.
            Me.TabControl1.SelectedTab = TabPage

        Catch ex As Exception
        End Try
        Me.Select()
    End Sub

    ''' <summary>
    ''' Does the same as addtab but navigates to the link it is given, which can be a history entry
    ''' or a local file path from openintab. There is no Try here, so errors reach the caller.
    ''' </summary>
    Public Sub addtabhis(ByRef tabcontrol As TabControl, ByRef link As String) '' makes a new tab with custom URL or search query

        Dim currentBrowser As New BrowserEngine
        Dim TabPage As New TabPage

        currentBrowser.Tag = TabPage
        TabPage.Tag = currentBrowser

        Me.TabControl1.TabPages.Add(TabPage)
        TabPage.Controls.Add(currentBrowser)
        currentBrowser.Dock = DockStyle.Fill
        currentBrowser.Navigate(link)
        Me.TabControl1.SelectedTab = TabPage
        Me.Select()
    End Sub

    Public Sub removetabs() '' removes a tab


        ' The last remaining tab is never removed: with one tab this does nothing, and with three
        ' tabs the selected one goes and two remain.
        If Me.TabControl1.TabPages.Count <> 1 Then

            Me.TabControl1.TabPages.Remove(Me.TabControl1.SelectedTab)

        End If
        Me.Select()
    End Sub

    ''' <summary>
    ''' Keeps the address bar in step with the tab being shown. Setting txturl.Text in turn runs
    ''' txturl_TextChanged.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

        Try

            Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)

            ' Url can be Nothing for a page that has not loaded anything yet. The resulting
            ' exception is swallowed, and the address text keeps its previous value.
            txturl.Text = currentBrowser.Url.ToString()

        Catch ex As Exception

        End Try
        Me.Select()
    End Sub

    Private Sub btnfavorites_Click(sender As Object, e As EventArgs) Handles btnfavorites.Click

        ' Shows or hides Panel1 of SplitContainer1. Button1_Click can only hide it.
        If SplitContainer1.Panel1Collapsed = False Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
        End If
        Me.Select()
    End Sub

    Private Sub btnhistory_Click(sender As Object, e As EventArgs) Handles btnhistory.Click

        ' Shows or hides Panel2 of SplitContainer2. Button2_Click can only hide it.
        If SplitContainer2.Panel2Collapsed = False Then
            SplitContainer2.Panel2Collapsed = True
        Else
            SplitContainer2.Panel2Collapsed = False
        End If
        Me.Select()
    End Sub

    ''' <summary>
    ''' Fetches the page at txturl.Text again with its own request, rather than reading the
    ''' browser's document, and shows it between banner lines. The download is synchronous, so the
    ''' form waits until it finishes.
    ''' </summary>
    Private Sub btnHTMLview_Click(sender As Object, e As EventArgs) Handles btnHTMLview.Click

        Try

            Dim client As WebClient = New WebClient()
            ' A URL that cannot be parsed, or a failed download, throws here. The catch below then
            ' shows the message, and the panel stays as it was.
            Dim reply As String = client.DownloadString(txturl.Text)
            FastColoredTextBox1.Text = "Red Apple HTML Source  <>  Copyright 2014-HTML Source >> Red Apple HTML Source Version #2.5*" & vbCrLf & vbCrLf & reply & vbCrLf & vbCrLf & "Red Apple HTML Source End: " & txturl.Text
            ' The panel toggles after a successful download. A click while it is open therefore
            ' downloads again and then hides it.
            If SplitContainer3.Panel2Collapsed = False Then
                SplitContainer3.Panel2Collapsed = True
            Else
                SplitContainer3.Panel2Collapsed = False
            End If

        Catch ex As Exception
            KryptonMessageBox.Show("Red Apple can not display HTML Source of (" & txturl.Text & ") at this time!" & vbCrLf & "The current URL may not be valid.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Me.Select()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        'OPEN - When pushed it will diplay the Open File Dialog.
        Dim OpenFileDialog1 As OpenFileDialog
        Dim fileStream As Stream = Nothing
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.InitialDirectory = "C:\Red Apple\Red Apple Stable\Saved Source HTML" '' PLEASE CHANGE THIS FOR DIFFERENT USERS!!! This is your source folder location.
        ' Each filter is a description|pattern pair. FilterIndex 1 selects the first pair.
        OpenFileDialog1.Filter = "Text files (*.txt)|*txt|HTML files (*.HTML)|*html|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Try

                ' The stream is only checked for Nothing and closed afterwards. The file's text is
                ' read by the StreamReader below, with encoding detection turned on.
                fileStream = OpenFileDialog1.OpenFile()

                If (fileStream IsNot Nothing) Then
                    ' Contains matches ".txt" anywhere in the full path, not only at its end. Both
                    ' branches put the file's text in as DocumentText, so the browser renders the
                    ' text as HTML.
                    If OpenFileDialog1.FileName.Contains(".txt") Then
                        Try

                            Dim currentBrowser As New BrowserEngine
                            Dim TabPage As New TabPage
                            Dim myFile As New System.IO.StreamReader(OpenFileDialog1.FileName, True)

                            currentBrowser.Tag = TabPage
                            TabPage.Tag = currentBrowser

                            Me.TabControl1.TabPages.Add(TabPage)
                            TabPage.Controls.Add(currentBrowser)
                            currentBrowser.Dock = DockStyle.Fill
                            ' A document set this way has no address of its own. That is why the
                            ' tab title and txturl are set to the file path next.
                            currentBrowser.DocumentText = myFile.ReadToEnd
                            myFile.Close()
                            Me.TabControl1.SelectedTab = TabPage
                            Me.TabControl1.SelectedTab.Text = OpenFileDialog1.FileName
                            txturl.Text = OpenFileDialog1.FileName
                        Catch ex As Exception
                            KryptonMessageBox.Show("Red Apple can not open " & OpenFileDialog1.FileName & "!" & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Else
                        Try

                            Dim currentBrowser As New BrowserEngine
                            Dim TabPage As New TabPage
                            Dim myFile As New System.IO.StreamReader(OpenFileDialog1.FileName, True)

                            currentBrowser.Tag = TabPage
                            TabPage.Tag = currentBrowser

                            Me.TabControl1.TabPages.Add(TabPage)
                            TabPage.Controls.Add(currentBrowser)
                            currentBrowser.Dock = DockStyle.Fill
                            currentBrowser.DocumentText = myFile.ReadToEnd
                            myFile.Close()
                            Me.TabControl1.SelectedTab = TabPage
                            Me.TabControl1.SelectedTab.Text = OpenFileDialog1.FileName
                            txturl.Text = OpenFileDialog1.FileName
                        Catch ex As Exception
                            KryptonMessageBox.Show("Red Apple can not open " & OpenFileDialog1.FileName & "!" & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                    ' Reached even when the inner block fails, because the inner Try handles that
                    ' failure itself.
                    fileStream.Close()
                End If

            Catch Ex As Exception
                KryptonMessageBox.Show("Red Apple can not open " & OpenFileDialog1.FileName & "!" & vbCrLf & Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs on a mouse double-click only. With no selection, nothing opens.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.MouseDoubleClick
        If ListBox2.SelectedItem IsNot Nothing Then addtabhis(Me.TabControl1, ListBox2.SelectedItem.ToString())
    End Sub

    ''' <summary>
    ''' Saves the current tab's DocumentText, which is the browser's current document rather than a
    ''' fresh download, into a fixed folder. Yes offers a .txt default name and No offers a .HTML
    ''' default name; the save steps are otherwise the same.
    ''' </summary>
    Private Sub SaveHTMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveHTMLToolStripMenuItem.Click

        'Start of TXT <>

        Dim QuestionTXT As Integer
        ' KryptonMessageBox.Show returns a DialogResult, which is stored as an Integer and
        ' compared with DialogResult values below.
        QuestionTXT = KryptonMessageBox.Show("Do you want to continue saving " & txturl.Text & " as a text file?" & vbCrLf & "Click no to save " & txturl.Text & " as a HTML File.", "", MessageBoxButtons.YesNo)

        If QuestionTXT = DialogResult.Yes Then

            KryptonMessageBox.Show("Source HTML files are saved in C:\Red Apple\Red Apple Stable\Saved Source HTML\", "HTML Save Message", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) '' PLEASE CHANGE THIS FOR DIFFERENT USERS!!! This is your source folder location.
            Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
            Dim filename As String = InputBox("Enter a filename to save a HTML text file of this website.", "Save HTML", "Untitled.txt") '' filename
            ' The name typed in is appended to the folder as given. WriteAllText replaces an
            ' existing file of that name without asking.
            Dim pathString As String = "C:\Red Apple\Red Apple Stable\Saved Source HTML\" & filename '' PLEASE CHANGE THIS FOR DIFFERENT USERS!!! This is your source folder location.

            Try
                If File.Exists(pathString) Then

                    Dim myFile As String = currentBrowser.DocumentText
                    File.WriteAllText(pathString, myFile)
                Else
                    File.Create(pathString).Dispose()
                    Dim myFile As String = currentBrowser.DocumentText
                    File.WriteAllText(pathString, myFile)
                End If
            Catch ex As Exception
                KryptonMessageBox.Show("Load HTML:ERROR", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            '' End of TXT <>

            '' Start of HTML <>
        ElseIf QuestionTXT = DialogResult.No Then 'this is for HTML files

            KryptonMessageBox.Show("Source HTML files are saved in C:\Red Apple\Red Apple Stable\Saved Source HTML\", "HTML Save Message", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
            Dim filename As String = InputBox("Enter a filename to save a HTML file of this website.", "Save HTML", "Untitled.HTML") '' filename
            Dim pathString As String = "C:\Red Apple\Red Apple Stable\Saved Source HTML\" & filename '' PLEASE CHANGE THIS FOR DIFFERENT USERS!!! This is your source folder location.

            Try
                If File.Exists(pathString) Then

                    Dim myFile As String = currentBrowser.DocumentText
                    File.WriteAllText(pathString, myFile)
                Else
                    File.Create(pathString).Dispose()
                    Dim myFile As String = currentBrowser.DocumentText
                    File.WriteAllText(pathString, myFile)
                End If
            Catch ex As Exception
                KryptonMessageBox.Show("Load HTML:ERROR", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        '' End of HTML <>



    End Sub

    Private Sub DeleteAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteAllToolStripMenuItem.Click
        ListBox1.Items.Clear()
        ListBox1.Update()
        ' The list, the setting and the saved settings are all cleared together, so the favorites
        ' do not come back on the next start.
        My.Settings.favoritesite.Clear()
        My.Settings.Save()

        KryptonMessageBox.Show("Red Apple Reset your Favorites!" & vbCrLf & "You can now add new favorites.", "Favorites Reset Successfully!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click

        ' The setting is updated before the list. Once the item is removed from ListBox1 its
        ' selection is gone, and SelectedItem would no longer name it.
        My.Settings.favoritesite.Remove(ListBox1.SelectedItem)
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        ListBox1.Update()
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Navigates the current tab to the favorite chosen in ListBox1. When the selection is cleared,
    ''' SelectedItem is Nothing, ToString throws, and the catch shows the message.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try

            Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)

            currentBrowser.Navigate(ListBox1.SelectedItem.ToString())

        Catch ex As Exception
            KryptonMessageBox.Show("Sorry but Red Apple can't naviagte to this URL!" & vbCrLf & "Please try again, the URL may have been deleted while naviagting!", "Error: URL is not valid URI", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub AddCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddCurrentToolStripMenuItem.Click

        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        ' And evaluates both sides, so getFAV runs even when the URL is already listed. The
        ' favorite is added only when it is not listed and getFAV returns 0.
        If Not ListBox1.Items.Contains(currentBrowser.Url.ToString) And (getFAV() = 0) Then ' does the current item already exixts

            ListBox1.Items.Add(currentBrowser.Url.ToString) 'If we are at this point then add it to be displayed

            My.Settings.favoritesite.Add(currentBrowser.Url.ToString) '' add to listbox by default

            Dim i As Integer
            Dim objWriter As System.IO.StreamWriter
            Try

                Directory.CreateDirectory("C:\Red Apple\Favorites")

                ' The writer overwrites the whole file with every favorite, one per line. With a
                ' and b listed, adding c leaves three lines: a, b and c.
                objWriter = New System.IO.StreamWriter("C:\Red Apple\Favorites\log.txt")

                For i = 0 To ListBox1.Items.Count - 1
                    objWriter.WriteLine(ListBox1.Items.Item(i))
                Next i

                objWriter.Close()

                ' Setting SelectedIndex raises ListBox1_SelectedIndexChanged, which navigates the
                ' current tab to the new favorite, the page it is on.
                ListBox1.SelectedIndex = ListBox1.Items.Count - 1
                ListBox1.BeginUpdate()
                ListBox1.EndUpdate()
                ' The settings are saved only when the file write succeeds. If the write throws,
                ' the new URL is already in favoritesite in memory but is not saved here, and the
                ' success message below still appears.
                My.Settings.Save()
            Catch ex As Exception

            End Try

            ' The count already includes the favorite that was just added.
            KryptonMessageBox.Show("Red Apple Successfully Saved " & currentBrowser.Url.ToString & " to your favorites!" & vbCrLf & " You have a total of " & ListBox1.Items.Count.ToString & " favorites." & vbCrLf & "Please Restart Red Apple to see your new Favorites!", "Red Apple Favorites", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            KryptonMessageBox.Show("Red Apple failed to add this favorite!" & vbCrLf & "Red Apple found a identical signature trying to be added!", "Can't Add Favorite!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Draws each tab's title and close image itself. The image is loaded from disk on every draw
    ''' and disposed at the end, and any failure, such as a missing image file, is swallowed.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        Try
            Dim CloseBMP As Image = New Bitmap("C:\Red Apple\bin\Release\Close.gif")
            Dim CloseRect As Rectangle = e.Bounds
            CloseRect = Me.TabControl1.GetTabRect(e.Index)
            ' The title starts 6 right of and 2 below the tab rectangle's corner. The same shifted
            ' X is the base for the image position.
            CloseRect.Offset(6, 2)
            Dim BackBrush As Brush = New SolidBrush(Color.Black)
            ' The form's own Font is borrowed, so it is not disposed here. Only the bitmap and the
            ' brush are created here, and only those two are disposed.
            Dim ThisFont As Font = Me.Font
            Dim PageText As String = Me.TabControl1.TabPages(e.Index).Text
            e.Graphics.DrawString(PageText, ThisFont, BackBrush, New Point(CloseRect.X, CloseRect.Y))
            e.Graphics.DrawImage(CloseBMP, New Point(CloseRect.X + (CloseRect.Width - _imageLocation.X), _imageLocation.Y))
            CloseBMP.Dispose()
            BackBrush.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the selected tab when the click lands in its close box. Only the selected tab's box
    ''' is tested, and the last tab is never closed.
    ''' </summary>
    Private Sub TabControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl1.MouseClick
        Dim tc As System.Windows.Forms.TabControl
        tc = CType(sender, System.Windows.Forms.TabControl)
        Dim p As Point = e.Location
        ' For a tab 120 wide at x = 0, this is 120 - 18 = 102. The 16-pixel box then covers x 102
        ' to 118, the area where DrawItem put the image (6 + 120 - 24 = 102).
        Dim _tabWidth As Integer = Me.TabControl1.GetTabRect(tc.SelectedIndex).Width - _imgHitArea.X

        Dim r As Rectangle = Me.TabControl1.GetTabRect(tc.SelectedIndex)
        r.Offset(_tabWidth, _imgHitArea.Y)
        r.Width = 16
        r.Height = 16
        If (r.Contains(p) And tc.TabCount <> 1) Then
            Dim t As TabPage = tc.TabPages(tc.SelectedIndex)
            tc.TabPages.Remove(t)
        End If
    End Sub
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click

        Me.addtab(Me.TabControl1)
        ' The remove button is enabled again once there is more than one tab to remove from.
        btnremove.Enabled = True
        Me.Select()
    End Sub

    Private Sub btnremove_Click(sender As Object, e As EventArgs) Handles btnremove.Click

        Me.removetabs()
        Me.Select()
    End Sub


    Private Sub AddWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddWindowToolStripMenuItem.Click

        ' A new window is a separate copy of the program, started from a fixed executable path.
        Process.Start("C:\Red Apple\bin\release\Red Apple.exe") '' Please make sure that this folder has Red Apple's .exe in it in the release folders, or change the folder path!

    End Sub

    Private Sub AddTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddTabToolStripMenuItem.Click

        Me.addtab(Me.TabControl1)

    End Sub

    Private Sub CloseTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseTabToolStripMenuItem.Click

        Me.removetabs()
    End Sub

    Private Sub EnablePrivateBrowsingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnablePrivateBrowsingToolStripMenuItem.Click
        ' Private mode is turned on once per run. The menu item is disabled below, and only a
        ' restart turns the mode off.
        Options1.sethistory(1)
        ListBox2.Items.Clear()
        ' The history window's list is cleared as well (it is hidden, and PerformClick does nothing
        ' on a hidden button), so closing saves none of it.
        history.Lsthistory.Items.Clear() '' So when quit it will be nearly impossible to get your past history
        KryptonMessageBox.Show("Your History was successfully deleted." & vbCrLf & "You are now browsing in private mode," & vbCrLf & "no histoy will be stored." & vbCrLf & vbCrLf & "To disable private browsing, close Red Apple!", "Private Browsing Enabled", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        EnablePrivateBrowsingToolStripMenuItem.Enabled = False
        EnablePrivateBrowsingToolStripMenuItem.Text = "*Private Browser Enabled*"
    End Sub


    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' Assumes the first control on the page is the WebBrowser that addtab put there. The cast
        ' only succeeds if BrowserEngine is a WebBrowser.
        CType(Me.TabControl1.SelectedTab.Controls.Item(0), WebBrowser).ShowPrintDialog()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        CType(Me.TabControl1.SelectedTab.Controls.Item(0), WebBrowser).ShowPrintPreviewDialog()
    End Sub

    ''' <summary>
    ''' Downloads a text file synchronously and shows its body as the About message. Any failure,
    ''' whether network, HTTP or read, shows the fixed error text instead.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        'This sub shows the about text from a file on the internet.

        Try

            Dim Request As HttpWebRequest = WebRequest.Create("http://server.example/Server_Data/Red_Apple/Red_Apple_About.txt") '' PLEASE CHANGE THIS FOR DIFFERENT USERS!!! What ever the file you are checking on the internet.
            Dim Response As HttpWebResponse = Request.GetResponse()
            Dim Reader As New StreamReader(Response.GetResponseStream())
            Dim Online_Text_File_About As String = Reader.ReadToEnd()
            Reader.Close()
            Response.Close()
            KryptonMessageBox.Show(Online_Text_File_About, "Red Apple 'About'", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            KryptonMessageBox.Show("Error Loading Update File From Server", "Error % 500", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' End stops the program at once, without the usual form closing events. The settings are
        ' saved first so they are not lost.
        My.Settings.Save()
        End
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click

        Options1.Show()

    End Sub

    Private Sub HistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoryToolStripMenuItem.Click

        history.Visible = True

    End Sub

    Private Sub BookmarkPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BookmarkPageToolStripMenuItem.Click

        ' The toolbar is made visible so the new bookmark button can be seen straight away.
        addbook()
        ToolStrip3.Visible = True

    End Sub

    Private Sub ListBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox2.MouseDown
        'Open the context menu
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The menu opens at the pointer, with coordinates relative to ListBox2. It acts on
            ' whatever item is already selected.
            ContextMenuStrip1.Show(ListBox2, e.Location)

        End If


    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        ' Copies the selected history entry into the favorites and saves it. Unlike
        ' AddCurrentToolStripMenuItem_Click, there is no duplicate check here.
        If ListBox2.SelectedItem Is Nothing Then Exit Sub
        'Add selected item to ListBox1
        ListBox1.Items.Add(ListBox2.SelectedItem)

        'Save selected item to setting aka ListBox1
        My.Settings.favoritesite.Add(ListBox2.SelectedItem)
        My.Settings.Save()

    End Sub

    Private Sub FacebookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacebookToolStripMenuItem.Click
        ' This and the fixed-site items that follow load their address into the current tab, not a
        ' new one.
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("https://www.facebook.com")

    End Sub
    Private Sub InstagramToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstagramToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://instagram.com")
    End Sub

    Private Sub PintrestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PintrestToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("https://www.pinterest.com")

    End Sub

    Private Sub TumblrToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TumblrToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("https://www.tumblr.com")

    End Sub

    Private Sub TwitterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TwitterToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("https://www.twitter.com")

    End Sub

    Private Sub YoutubeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YoutubeToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("https://www.youtube.com")

    End Sub

    Private Sub ABCNewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ABCNewsToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://abcnews.go.com")

    End Sub
    Private Sub CNNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CNNToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://cnn.com")

    End Sub
    Private Sub FoxNewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FoxNewsToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://foxnews.com")

    End Sub
    Private Sub NBCNewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NBCNewsToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://nbcnews.com")

    End Sub

    Private Sub NCAAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NCAAToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://ncaa.com")

    End Sub

    Private Sub NFLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NFLToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://nfl.com")
    End Sub
    Private Sub NHLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NHLToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://nhl.com")
    End Sub
    Private Sub MLBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MLBToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://mlb.com")
    End Sub
    Private Sub NBAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NBAToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://nba.com")
    End Sub
    Private Sub WNBAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WNBAToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://wnba.com")
    End Sub

    Private Sub RedAppleHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedAppleHelpToolStripMenuItem.Click

        ' Open the Red Apple Help form
        RAHelp.Show()


    End Sub

    Private Sub LegalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LegalToolStripMenuItem.Click

        ' Open the Legal form
        Legal.Show()

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click

        ' The updater runs as its own process from a fixed path.
        Process.Start("C:\Red Apple\updater.exe") '' Make sure that the file path is at the exact path! This opens the auto "Check For Updates".

    End Sub

    ''' <summary>
    ''' Adds a toolbar button for the current page. The button's text is the tab title and its Tag
    ''' holds the page's Uri, and the title and URL go into lstname and lsturl at the same index, so
    ''' the two lists stay parallel. The third bookmark lands at index 2 in both.
    ''' </summary>
    Private Sub addbook()
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        Dim bookButton As New ToolStripButton
        bookButton.Text = Me.TabControl1.SelectedTab.Text
        bookButton.Tag = currentBrowser.Url
        ToolStrip3.Items.Add(bookButton)
        lstname.Items.Add(Me.TabControl1.SelectedTab.Text)
        lsturl.Items.Add(currentBrowser.Url.ToString)
        ' The handler is attached here, so createdbookclic must not run after this button exists,
        ' or each click would navigate twice.
        AddHandler bookButton.Click, AddressOf newbookclick
    End Sub

    ''' <summary>
    ''' A bookmark opens in whichever tab is current, not in the tab it was made from. The Tag set
    ''' by addbook is passed straight to Navigate.
    ''' </summary>
    Private Sub newbookclick(sender As Object, e As EventArgs)
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        If TypeOf sender Is ToolStripButton Then
            currentBrowser.Navigate(CType(sender, ToolStripButton).Tag)
        End If
    End Sub


    ''' <summary>
    ''' Joins the bookmark buttons that Form1_Load builds from favoritename.txt to newbookclick.
    ''' </summary>
    Private Sub createdbookclic()
        ' Each call adds another handler to every item, so this should run once, before addbook
        ' adds any buttons.
        For Each bookButton As ToolStripItem In ToolStrip3.Items
            AddHandler bookButton.Click, AddressOf newbookclick
        Next
    End Sub

    ''' <summary>
    ''' The Tools menu shows Extensions checked while the Extension Manager is installed.
    ''' </summary>
    Private Sub checkextensions()
        ' Checked once per call against a fixed path. Installing or removing the manager later is
        ' only reflected the next time this runs.
        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Manager\bin\Release\Extension Manager.exe") Then
            ExtensionsToolStripMenuItem.Checked = True
        Else
            ExtensionsToolStripMenuItem.Checked = False
        End If
    End Sub

    ' The workers touch no control on their own thread: each one hands its navigation to the UI
    ' thread through Invoke.
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Invoke blocks the worker until the UI thread returns from Navigate. The worker finishes
        ' once the navigation has started, not once the page has loaded.
        Me.Invoke(New MethodInvoker(Sub() DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine).Navigate(My.Settings.homepage)))
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Me.Invoke(New MethodInvoker(Sub() DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine).GoBack()))
    End Sub

    Private Sub BackgroundWorker3_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Me.Invoke(New MethodInvoker(Sub() DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine).Refresh()))
    End Sub

    Private Sub BackgroundWorker4_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        Me.Invoke(New MethodInvoker(Sub() DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine).GoForward()))
    End Sub

    Private Sub BackgroundWorker5_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker5.DoWork
        ' BackgroundWorker5 counts as busy only until Navigate returns. The IsBusy check in
        ' txturl_KeyUp therefore only blocks a second Enter during that short window.
        Me.Invoke(New MethodInvoker(Sub() DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine).Navigate(txturl.Text)))
    End Sub

    Private Sub ADBlockerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ADBlockerToolStripMenuItem.Click
        ' The list that sets this item's check mark tells whether AD-Blocker is installed.
        If IO.File.Exists("C:\Red Apple\bin\Release\Logs\ADB.txt") Then
            adblocker.Show()
        Else
            addadblcoker.Show()
        End If
    End Sub

    Private Sub AddManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddManualToolStripMenuItem.Click
        addfav.Show()
    End Sub

    Private Sub ExtensionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExtensionsToolStripMenuItem.Click
        Extensions.Show()
    End Sub

    Private Sub OpenHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenHistoryToolStripMenuItem.Click
        history.Visible = True
    End Sub

    Private Sub DeveloperConsoleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeveloperConsoleToolStripMenuItem.Click
        ' PerformClick does nothing while btnHTMLview is hidden or disabled, so this item depends
        ' on that button being shown.
        btnHTMLview.PerformClick()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SplitContainer1.Panel1Collapsed = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SplitContainer2.Panel2Collapsed = True
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' Any file picked is handed as a path to addtabhis, and the browser decides how to show
        ' it.
        openintab("PDF files (*.pdf)|*.pdf")
    End Sub

    Private Sub MediaFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MediaFileToolStripMenuItem.Click
        ' Several patterns in one filter are separated by semicolons, and the optional last pair
        ' lets any file be chosen.
        openintab("Media files (*.mp3;*.mp4;*.wav;*.wmv;*.avi)|*.mp3;*.mp4;*.wav;*.wmv;*.avi|All Files (*.*)|*.*")
    End Sub

    ''' <summary>
    ''' Opens the file chosen in an OpenFileDialog in a new tab.
    ''' </summary>
    Private Sub openintab(ByVal filter As String)
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = filter
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            addtabhis(Me.TabControl1, OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub NetworkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NetworkToolStripMenuItem.Click
        Process.Start("C:\Red Apple\bin\Release\Logs\Network +\bin\Release\Network +.exe")
    End Sub

    Private Sub ZoomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomToolStripMenuItem.Click
        ' The current zoomlevel is offered as the default answer.
        Dim level As String = InputBox("Enter the zoom level in percent.", "Zoom", zoomlevel.ToString())
        ' Text that is not numeric leaves the zoom unchanged. CInt rounds fractions: "125.6" gives
        ' 126. A numeric text too large for Integer, such as 1e20, makes CInt throw.
        If IsNumeric(level) Then
            zoomlevel = CInt(level)
            setzoom()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Steps are in percentage points, so 100 goes to 110. This handler and the next keep no
        ' upper or lower limit.
        zoomlevel += 10
        setzoom()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        zoomlevel -= 10
        setzoom()
    End Sub

    ''' <summary>
    ''' Applies the zoom level to the current page as its body's zoom style.
    ''' </summary>
    Private Sub setzoom()
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        ' Replaces the body's whole inline style. For zoomlevel 110, that style becomes "zoom:
        ' 110%". The zoom belongs to the loaded document, so a page navigated to afterwards starts
        ' without it until setzoom runs again.
        currentBrowser.Document.Body.Style = "zoom: " & zoomlevel & "%"
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' The message is built from txturl.Text alone. The icon's visibility comes from
        ' txturl_TextChanged.
        KryptonMessageBox.Show("Red Apple is connected to " & txturl.Text & " over a secure https connection.", "Secure Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertiesToolStripMenuItem.Click
        ' Uses the same first-control assumption as the print handlers.
        CType(Me.TabControl1.SelectedTab.Controls.Item(0), WebBrowser).ShowPropertiesDialog()
    End Sub

    Private Sub DonateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonateToolStripMenuItem.Click
        Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
        currentBrowser.Navigate("http://studio.example/redapple-donate")
    End Sub

    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        ' Shows the form again from the tray icon and brings it to the front.
        Me.Show()
        Me.Activate()
    End Sub

    ''' <summary>
    ''' The status strip follows the current tab: its status text, and the progress bar runs while
    ''' it is busy.
    ''' </summary>
    Private Sub Timer30_Tick(sender As Object, e As EventArgs) Handles Timer30.Tick
        Try
            ' A missing tab or a failed cast is swallowed, and the strip keeps its last values
            ' until a later tick succeeds.
            Dim currentBrowser As BrowserEngine = DirectCast(Me.TabControl1.SelectedTab.Tag, BrowserEngine)
            ToolStripLabel5.Text = currentBrowser.StatusText
            ' Marquee scrolls without a fixed value while the page is busy. Blocks returns the bar
            ' to its normal style.
            If currentBrowser.IsBusy Then
                ToolStripProgressBar1.Style = ProgressBarStyle.Marquee
            Else
                ToolStripProgressBar1.Style = ProgressBarStyle.Blocks
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
