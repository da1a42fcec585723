' Acts as an extension manager for the browser. On load it downloads a text file from a server,
' then ticks each extension's tile if that extension's executable exists at a fixed install path.
' Clicking an extension tile repeats the same existence test: if the executable is found it runs
' the extension's Uninstall.lnk, otherwise it points a new WebBrowser at the extension's
' installer. The remaining tiles and buttons open pages in the BrowserEngine stored in the Tag of
' Form1's selected tab, so Form1 must have a selected tab holding an engine.
Imports ComponentFactory.Krypton.Toolkit

Public Class extensions2

    Private Sub TileItem1_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs)
        ' The Tag is converted to BrowserEngine by late-bound conversion, so a Tag of another type
        ' throws InvalidCastException, and a Tag of Nothing leaves browserx as Nothing, so the
        ' Navigate call throws NullReferenceException.
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "http://studio.example/redapple-extensions"
        browserx.Navigate(link)
        ' The form closes only after Navigate has been called on the tab's engine, so the page
        ' loads in the main window once this dialog is gone.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        ' Same steps as TileItem1_ItemClick: navigate the selected tab's engine to the extensions
        ' page, then close.
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "http://studio.example/redapple-extensions"
        browserx.Navigate(link)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "http://studio.example/redapple-extensions"
        browserx.Navigate(link)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The server read and the install checks sit in separate Try blocks, so a network failure
    ''' shows its error but the tiles are still ticked.
    ''' </summary>
    Private Sub extensions2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim HTML As String
            Dim request As System.Net.HttpWebRequest
            Dim response As System.Net.HttpWebResponse
            Dim reader As IO.StreamReader

            ' Create the web request  
            request = DirectCast(System.Net.WebRequest.Create("http://files.example/Server_Data/Red_Apple/Red_Apple_Video_Link.txt"), System.Net.HttpWebRequest)


            ' Get response  
            response = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)

            ' Get the response stream into a reader  
            reader = New IO.StreamReader(response.GetResponseStream())

            ' Read the whole contents and return as a string  

            HTML = reader.ReadToEnd()
            ' The reader is closed before the response it wraps; the response is then closed to
            ' release the connection.
            reader.Close()
            response.Close()
        Catch ex As Exception
            ' Any failure in creating the request, getting the response or reading the stream ends
            ' up here with this one fixed message.
            KryptonMessageBox.Show("Error Loading Update File From Server", "Error % 500", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Each tile's Checked state mirrors whether its executable exists: TileItem1 Weather,
        ' TileItem3 Pic Capture, TileItem5 Display Logic, TileItem4 HTML Editor, TileItem6 Simple
        ' Compiler.NET, TileItem2 Process Manager.
        Try
            ' For example, if Weather.exe is present, TileItem1 is checked, and clicking it later
            ' runs the Uninstall.lnk from that same folder.
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Weather.exe") Then
                TileItem1.Checked = True
            Else
                TileItem1.Checked = False
            End If
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Pic Capture.exe") Then
                TileItem3.Checked = True
            Else
                TileItem3.Checked = False
            End If
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Display Logic.exe") Then
                TileItem5.Checked = True
            Else
                TileItem5.Checked = False
            End If

            ' The state is set only here at load, so installing or uninstalling while the form is
            ' open leaves the ticks unchanged until it loads again.
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\HTML Editor.exe") Then
                TileItem4.Checked = True
            Else
                TileItem4.Checked = False
            End If
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Simple Compiler.exe") Then
                TileItem6.Checked = True
            Else
                TileItem6.Checked = False
            End If
            If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Process Manager.exe") Then
                TileItem2.Checked = True
            Else
                TileItem2.Checked = False
            End If
        Catch ex As Exception
            KryptonMessageBox.Show("One or more extensions failed to load properly! Please try again or reinstall your extensions!", "Error: Unhandled!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
       
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Switches this form's own TabControl1, not Form1's, back to its first page.
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Uses the same path test as the load step: an existing executable leads to uninstall, a
    ''' missing one leads to download.
    ''' </summary>
    Private Sub Tileitem1_Click(sender As System.Object, e As System.EventArgs) Handles TileItem1.ItemClick
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Weather.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Uninstall.lnk"
                ' Process.Start hands the .lnk path to the shell, which opens the shortcut's
                ' target.
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                ' Every exception from Process.Start, including a missing shortcut, produces this
                ' same cancellation message.
                KryptonMessageBox.Show("User Canceled Uninstallation of Weather Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Dim link As String
            ' The WebBrowser is created in code and never added to the form; only its Navigate
            ' call to the installer URL is made.
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/WeatherExtension.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    ''' <summary>
    ''' Process Manager follows the same install-or-uninstall pattern as the Weather tile.
    ''' </summary>
    Private Sub TileItem2_Click(sender As System.Object, e As System.EventArgs) Handles TileItem2.ItemClick
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Process Manager.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Process Manager Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Dim link As String
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/Process%20Manager%20Setup.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    Private Sub Extensions_HelpButtonClicked(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Shows the ExtensionHelp form through its default instance whenever the title-bar help
        ' button is pressed.
        ExtensionHelp.Show()
    End Sub


    ''' <summary>
    ''' Pic Capture follows the same pattern, keyed on Pic Capture.exe.
    ''' </summary>
    Private Sub TileItem3_Click(sender As System.Object, e As System.EventArgs) Handles TileItem3.ItemClick
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Pic Capture.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Pic Capture Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Dim link As String
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/PicCaptureSetup.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    ''' <summary>
    ''' HTML Editor follows the same pattern, keyed on HTML Editor.exe.
    ''' </summary>
    Private Sub TileItem4_Click(sender As System.Object, e As System.EventArgs) Handles TileItem4.ItemClick
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\HTML Editor.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of HTML Editor Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Dim link As String
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/HTML%20Editor%20Setup.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    ''' <summary>
    ''' Display Logic follows the same pattern, keyed on Display Logic.exe.
    ''' </summary>
    Private Sub TileItem5_Click(sender As System.Object, e As System.EventArgs) Handles TileItem5.ItemClick
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Display Logic.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Display Logic Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Dim link As String
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/Display%20Logic%20Setup.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    Private Sub TileItem6_Click(sender As System.Object, e As System.EventArgs) Handles TileItem6.ItemClick
        ' Here the executable is named Simple Compiler.exe, although its folder is Simple
        ' Compiler.NET.
        If System.IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Simple Compiler.exe") Then
            Try
                Dim address As String
                address = "C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(address)
            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Simple Compiler.NET Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            ' The size warning has only an OK button, so the download always goes ahead once it is
            ' dismissed.
            KryptonMessageBox.Show("Please take note that this extension is very large due to the fact that it has many .dll files to run and import into the program to compile code." & vbNewLine & "Please note that it may take a while to download and install. It also will take up a lot of HD space, please read the requirments of the install.", "Simple Compiler.NET Warning!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim link As String
            Dim mybrowser As New System.Windows.Forms.WebBrowser
            link = "https://dl.dropbox.com/s/YOUR_FILE_ID/Simple%20Compiler.NET%20Setup.msi"
            mybrowser.Navigate(link)
        End If
    End Sub

    Private Sub TileItem7_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem7.ItemClick
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "https://docs.google.com/forms/d/YOUR_FORM_ID/edit"
        ' Unlike the Button handlers, this handler leaves the form open after navigating.
        browserx.Navigate(link)
    End Sub

    Private Sub TileItem8_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem8.ItemClick
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "http://studio.example/redapple#!faq-data/crcv"
        ' Same as TileItem7: the selected tab's engine navigates and this form stays open.
        browserx.Navigate(link)
    End Sub

    Private Sub TileItem9_ItemClick(sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem9.ItemClick
        Dim browserx As BrowserEngine = Form1.TabControl1.SelectedTab.Tag
        Dim link As String = "http://studio.example/redapple-extensions#!extensions/c1q0y"
        ' Also leaves the form open, and depends on Form1's selected tab holding a BrowserEngine.
        browserx.Navigate(link)
    End Sub

End Class
