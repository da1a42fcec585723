Imports System.Net
Imports System.IO
Public Class registerenter

    Private Sub registerenter_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Checking For any trial times left.
        If My.Settings.trialnumber > 0 Then
            ' if it is greater than 0, will work. 
            Me.TextExtra = (My.Settings.trialnumber & " trial times left")
        Else
            ' if it is less or equal to 0, the trial button is turned off.
            SimpleButton4.Enabled = False
            'Disables the trial button.

            SimpleButton4.Text = "Trials Finished!"
            'Changes the text of the button from being "Activate Trial" to "Trials Finished"
        End If
        Call checkserial()
    End Sub
    Private Sub checkserial()
        Try
            If File.Exists("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER") = True Then
                Dim fileReader As System.IO.StreamReader
                fileReader = New System.IO.StreamReader("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER")
                Dim fileText As String
                fileText = fileReader.ReadToEnd()

                TextBox1.Text = fileText


                If TextBox1.Text = Nothing Then 'if text is null or there is no text
                    TextExtra = "Purchase a valid serial key to unlock products!"
                    LabelControl3.Text = "Deactivated"
                    LabelControl3.ForeColor = Color.Red
                    LabelControl5.Text = "Purchase Serial!"
                    TileControl1.Visible = True
                    LabelControl6.Text = "Serial key needs to be entered..."
                    LabelControl7.Text = "Unlock product with a valid serial..."

                    fileReader.Close()
                Else
                    fileReader.Close()
                    If My.Computer.Network.IsAvailable Then 'check if network is there.
                        Dim userRequest As HttpWebRequest = HttpWebRequest.Create("http://licensing.example/Server_Data/Red_Apple/RA.REGISTERED.REGISTER")
                        'Will set a get request for the link to the www data files!

                        Dim userResponse As HttpWebResponse
                        userResponse = userRequest.GetResponse 'Takes the request and makes a response back from the response!

                        Dim userResponseStream As StreamReader
                        userResponseStream = New StreamReader(userResponse.GetResponseStream()) 'Will get the www data stream for response!
                        Dim data As String = userResponseStream.ReadToEnd 'Will take everything in the link above and will use as the var DATA
                        Dim temp As String = My.Settings.serial 'Gets the local serial number from the settings
                        If data.Contains(temp) Then 'Checks if serial key is avail via list
                            SimpleButton1.Enabled = False
                            TileControl1.Visible = False
                            LabelControl5.Text = fileText
                            LabelControl3.Text = "Activated"
                            LabelControl3.ForeColor = Color.Green
                            LabelControl6.Text = "Your serial is activated!"
                            LabelControl7.Text = "Valid serial, Enjoy your product!"
                            TextBox2.Enabled = False
                        Else
                            TextExtra = "Purchase a valid serial key to unlock products!"
                            LabelControl3.Text = "Deactivated"
                            LabelControl3.ForeColor = Color.Red
                            LabelControl5.Text = "Purchase Serial!"
                            TileControl1.Visible = True
                            LabelControl6.Text = "Serial key needs to be entered..."
                            LabelControl7.Text = "Unlock product with a valid serial..."

                        End If
                    End If
                End If
            Else
                System.IO.File.Create("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER").Close()
            End If
        Catch ex As Exception ' Will show error
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        'Will check is serail matches up!
        If TextBox2.Text.Length = 84 Then 'Will check length of the serial key, ok for now but may change
            'Check for file if exists.
            If File.Exists("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER") Then
                Dim txtPath As String = "C:\Red Apple\bin\Release\Logs\RAreg.REGISTER"
                Dim txtOutput As New System.IO.StreamWriter(txtPath)
                If TextBox2.Text = Nothing Then
                    'Wont run!
                Else
                    'Will write serial key down.
                    txtOutput.Write(TextBox2.Text)
                    'Saves serial so won't have to continue to enter serial key on every startup!
                    My.Settings.serial = TextBox2.Text
                    My.Settings.Save()
                    'Starts to close the output log and will read it.
                    txtOutput.Close()
                    Dim fileReader As System.IO.StreamReader
                    fileReader = New System.IO.StreamReader("C:\Red Apple\bin\Release\Logs\RAreg.REGISTER")
                    Dim fileText As String
                    fileText = fileReader.ReadToEnd()
                    fileReader.Close()
                    TextBox1.Text = fileText 'This is the label text not server key text!
                    'Will run if network!
                    If My.Computer.Network.IsAvailable Then 'check if network is there.
                        Dim userRequest As HttpWebRequest = HttpWebRequest.Create("http://licensing.example/Server_Data/Red_Apple/RA.REGISTERED.REGISTER")
                        'Will set a get request for the link to the www data files!

                        Dim userResponse As HttpWebResponse
                        userResponse = userRequest.GetResponse 'Takes the request and makes a response back from the response!

                        Dim userResponseStream As StreamReader
                        userResponseStream = New StreamReader(userResponse.GetResponseStream()) 'Will get the www data stream for response!
                        Dim data As String = userResponseStream.ReadToEnd 'Will take everything in the link above and will use as the var DATA
                        Dim temp As String = My.Settings.serial 'Gets the local serial number from the settings
                        If data.Contains(temp) Then 'Checks if serial key is avail via list
                            'Starts the process of activating the serial.
                            SimpleButton1.Enabled = False
                            TileControl1.Visible = False
                            LabelControl5.Text = fileText
                            LabelControl3.Text = "Activated"
                            LabelControl3.ForeColor = Color.Green
                            LabelControl6.Text = "Your serial is activated!"
                            LabelControl7.Text = "Valid serial, Enjoy your product!"
                            TextBox2.Enabled = False
                            'Text Extra Label
                            TextExtra = "Serial is Activated!"
                            'Close Output
                            txtOutput.Close()
                            'Purchase Form
                            registerYES.Show()
                            'Form messagebox!
                            MessageBox.Show("You can find Media File in the options menu!", "Media File", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            'Sets the toolstripbutton to activated!
                            Form1.MediaFileToolStripMenuItem.Visible = True
                        Else
                            TextExtra = "Purchase a valid serial key to unlock products!"
                            LabelControl3.Text = "Deactivated"
                            LabelControl3.ForeColor = Color.Red
                            LabelControl5.Text = "Purchase Serial!"
                            TileControl1.Visible = True
                            LabelControl6.Text = "Serial key needs to be entered..."
                            LabelControl7.Text = "Unlock product with a valid serial..."
                            txtOutput.Write("")
                            txtOutput.Close()
                            MessageBox.Show("Sorry but the code you entered does not match any of our codes over here!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        Else
            MessageBox.Show("Sorry but this does not look to be a long enough serial code to actiave!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        Try
            If My.Settings.trialnumber <= 0 Then
                MessageBox.Show("Sorry but your don't have any trials left." + Chr(13) + Chr(10) + "Please purchase a license!", "Trials left 0", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                My.Settings.trialnumber -= 1 ' Trial times minus 1!
                My.Settings.Save()
                LabelControl5.Text = "Trial"
                LabelControl3.Text = "Activated (Trial)"
                LabelControl3.ForeColor = Color.Orange
                LabelControl6.Text = "Your trial is activated!"
                LabelControl7.Text = "Valid trial, Enjoy your product!"
                TextBox2.Enabled = False
                TextExtra = "Trial is Activated!"
                MsgBox("You picked to use the trial. Trial Times Remaining: " & My.Settings.trialnumber & Chr(13) + Chr(10) & "Closing Red Apple will stop the trial and count towards your trial times!", MsgBoxStyle.Exclamation, "Trial Mode")
                'Form messagebox!
                MessageBox.Show("You can find Media File in the options menu!", "Media File", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Purchase Show the product!
                registerYES.Show()
                'Sets the toolstripbutton to activated!
                Form1.MediaFileToolStripMenuItem.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show("Something went wrong!" + Chr(13) + Chr(10) + "Please try again, if the problem presists, you may have used all of your trial times.", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        'Opening the purchase page to go to buy.
        Dim browser = CType(Form1.TabControl1.SelectedTab.Tag, BrowserEngine)
        Dim result As DialogResult

        result = MessageBox.Show("Paying for a licenses is only $5.00! Purchasing a license lets you get full control of Red Apple and future products!" + Chr(13) + Chr(10) + "Media File is the current product out right now! Do you want to continue?", "Purchase a License?", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If (result = System.Windows.Forms.DialogResult.Yes) Then
            MessageBox.Show("Thank You!" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "You will be naviagted to paypal!" + Chr(13) + Chr(10) + "Please put your email address in the field", "Purchasing License", MessageBoxButtons.OK, MessageBoxIcon.Information)
            browser.Navigate("http://licensing.example/index/buy_serial_keys/0-7")

        Else
            MessageBox.Show("Thank You for the consideration!", "User Canceled Purchase!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        'Renew License Support
        MessageBox.Show("Need a new license?" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Please contact support 'support@licensing.example' sending your serial key with the email!", "Contact Support", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Class
