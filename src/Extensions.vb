' Lets the user install or uninstall each of six extensions from a grid of Krypton tiles. Whether
' a fixed executable path exists decides which action a tile takes. On load, each tile's Checked
' state is set from whether that extension's executable exists. The extension manager download
' button is shown only when the manager's executable is absent. Clicking a tile tests the same
' path again: if the executable exists, the Uninstall shortcut next to it is launched; otherwise a
' new WebBrowser control is navigated to that extension's installer. The path strings in
' Extensions_Load and in each click handler must match exactly, or a tile's check mark and its
' click action will disagree.
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel

Public Class Extensions

    ''' <summary>
    ''' Tests the file again here rather than reading TileItem1.Checked, so the action follows the
    ''' disk even if the extension was installed or removed after the form loaded.
    ''' </summary>
    Private Sub Tileitem1_Click(sender As Object, e As EventArgs) Handles TileItem1.ItemClick



        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Weather.exe") Then

            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Uninstall.lnk"
                ' Process.Start hands the shortcut path to the shell, which runs the shortcut's
                ' target. Any exception thrown here, whatever its cause, is reported with the
                ' cancellation message below.
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Weather Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                ' The WebBrowser is created only to perform this navigation. It is not added to
                ' the form or kept in a field, so the installer download is left to the control's
                ' handling of the request.
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/WeatherExtension.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                ' Only exceptions thrown while creating the control or starting the navigation
                ' reach this message. The same text is used by every tile handler and by Button3.
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Follows the same uninstall-or-download pattern as the first tile, for the Process Manager
    ''' extension. Extensions_Load sets TileItem2's check mark from this same path.
    ''' </summary>
    Private Sub TileItem2_Click(sender As Object, e As EventArgs) Handles TileItem2.ItemClick

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Process Manager.exe") Then

            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                ' The extension name in this message is the only part of the catch block that
                ' differs from the other tiles.
                KryptonMessageBox.Show("User Canceled Uninstallation of Process Manager Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/Process%20Manager%20Setup.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The form's help button opens the ExtensionHelp form. e.Cancel is left untouched.
    ''' </summary>
    Private Sub Extensions_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        ExtensionHelp.Show()

    End Sub

    ''' <summary>
    ''' Follows the same pattern for Pic Capture; TileItem3's check mark comes from this executable
    ''' path in Extensions_Load.
    ''' </summary>
    Private Sub TileItem3_Click(sender As Object, e As EventArgs) Handles TileItem3.ItemClick

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Pic Capture.exe") Then

            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Pic Capture Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/PicCaptureSetup.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern for HTML Editor, with TileItem4. The folder and executable share
    ''' the same name here.
    ''' </summary>
    Private Sub TileItem4_Click(sender As Object, e As EventArgs) Handles TileItem4.ItemClick


        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\HTML Editor.exe") Then


            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of HTML Editor Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/HTML%20Editor%20Setup.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern for Display Logic, with TileItem5.
    ''' </summary>
    Private Sub TileItem5_Click(sender As Object, e As EventArgs) Handles TileItem5.ItemClick


        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Display Logic.exe") Then


            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Display Logic Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/Display%20Logic%20Setup.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern for Simple Compiler.NET, with TileItem6. Its folder keeps the
    ''' ".NET" suffix but the executable is named without it.
    ''' </summary>
    Private Sub TileItem6_Click(sender As Object, e As EventArgs) Handles TileItem6.ItemClick

        ' This path must match the one tested for TileItem6 in Extensions_Load, including the
        ' differing executable name.
        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Simple Compiler.exe") Then


            Try

                Dim line As String = "C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Uninstall.lnk"
                System.Diagnostics.Process.Start(line)

            Catch ex As Exception
                KryptonMessageBox.Show("User Canceled Uninstallation of Simple Compiler.NET Extension!", "Canceled!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Else
            Try
                Dim myurl As String
                Dim mybrowser As New WebBrowser
                myurl = "https://downloads.example/Simple%20Compiler.NET%20Setup.msi"

                mybrowser.Navigate(myurl)
            Catch ex As Exception
                MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                              "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                              "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets every tile's Checked value in both branches instead of relying on designer defaults.
    ''' The form therefore reflects the disk each time it loads, for example when a tile was checked
    ''' before an uninstall.
    ''' </summary>
    Private Sub Extensions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Weather\bin\Release\Weather.exe") Then
            TileItem1.Checked = True
        Else
            TileItem1.Checked = False
        End If

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Pic Capture\bin\Release\Pic Capture.exe") Then
            TileItem3.Checked = True
        Else
            TileItem3.Checked = False
        End If

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Display Logic\bin\Release\Display Logic.exe") Then
            TileItem5.Checked = True
        Else
            TileItem5.Checked = False
        End If


        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\HTML Editor\bin\Release\HTML Editor.exe") Then
            TileItem4.Checked = True
        Else
            TileItem4.Checked = False
        End If

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Simple Compiler.NET\bin\Release\Simple Compiler.exe") Then
            TileItem6.Checked = True
        Else
            TileItem6.Checked = False
        End If

        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Process Manager\bin\Release\Process Manager.exe") Then
            TileItem2.Checked = True
        Else
            TileItem2.Checked = False
        End If

        ' Button3 offers the extension manager download, so it is hidden once the manager's
        ' executable is present and shown otherwise.
        If IO.File.Exists("C:\Red Apple\bin\Release\Extensions\Manager\bin\Release\Extension Manager.exe") Then
            Button3.Visible = False
        Else
            Button3.Visible = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Opens extensions2 before closing this form, so the user moves straight from one view to
        ' the other.
        extensions2.Show()
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Reads the BrowserEngine stored in the Tag of Form1's selected tab. If no tab is
        ' selected, SelectedTab is Nothing and the Tag access throws. If the Tag holds another
        ' type, CType throws. Neither exception is caught here.
        Dim objRedAppleWebBrowser As BrowserEngine = CType(Form1.TabControl1.SelectedTab.Tag, BrowserEngine)
        ' The extensions page opens in the user's current tab; this form then closes.
        objRedAppleWebBrowser.Navigate("http://studio.example/redapple-extensions")
        Me.Close()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Try
            Dim mybrowser As New WebBrowser
            ' Unlike the tile handlers, this does not check for an existing file first, because
            ' Extensions_Load already hides Button3 once the manager is installed.
            mybrowser.Navigate("https://downloads.example/EMsetup.exe?dl=0")
        Catch ex As Exception
            MessageBox.Show("Sorry there was an error while processing your request!" & ControlChars.NewLine & _
                            "Please try to close Red Apple and try again." & ControlChars.NewLine & _
                            "You may have to run Red Apple as administrator!", "Error: Gathering File Info Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
End Class
