Imports System.Net
Imports ComponentFactory.Krypton.Toolkit

Public Class addadblcoker

    ' The downloads of the running install that have not completed yet, and the first error among them.
    Private downloads As Integer
    Private downloadError As Exception

    ''' <summary>
    ''' On load every item in both checked lists starts ticked; none of the download or completion
    ''' handlers below reads these check states.
    ''' </summary>
    Private Sub addadblcoker_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1
            CheckedListBox2.SetItemChecked(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Starts the full install as five parallel downloads into one local folder. The counter is set
    ''' to 5 before any download starts, because the shared completion handler finishes only when it
    ''' reaches zero. The count must match the number of downloads started here, or the finish path
    ''' runs early or never.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        downloads = 5
        Dim client1 As New WebClient
        ' DownloadFileAsync returns at once; the file is written in the background, and the
        ' handlers attached next report its progress and completion.
        client1.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/ADB.txt"), "C:\Red Apple\bin\Release\Logs\ADB.txt")
        AddHandler client1.DownloadProgressChanged, AddressOf client1_ProgressChanged
        AddHandler client1.DownloadFileCompleted, AddressOf client1_DownloadCompleted
        Dim client2 As New WebClient
        client2.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/blacklist.xml"), "C:\Red Apple\bin\Release\Logs\blacklist.xml")
        AddHandler client2.DownloadProgressChanged, AddressOf client2_ProgressChanged
        AddHandler client2.DownloadFileCompleted, AddressOf client2_DownloadCompleted
        Dim client3 As New WebClient
        client3.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/Interop.MSHTML.dll"), "C:\Red Apple\bin\Release\Logs\Interop.MSHTML.dll")
        AddHandler client3.DownloadProgressChanged, AddressOf client3_ProgressChanged
        AddHandler client3.DownloadFileCompleted, AddressOf client3_DownloadCompleted
        Dim client4 As New WebClient
        client4.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/Interop.SHDocVw.dll"), "C:\Red Apple\bin\Release\Logs\Interop.SHDocVw.dll")
        AddHandler client4.DownloadProgressChanged, AddressOf client4_ProgressChanged
        AddHandler client4.DownloadFileCompleted, AddressOf client4_DownloadCompleted
        Dim client5 As New WebClient
        client5.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/Adblock.dll"), "C:\Red Apple\bin\Release\Logs\Adblock.dll")
        AddHandler client5.DownloadProgressChanged, AddressOf client5_ProgressChanged
        AddHandler client5.DownloadFileCompleted, AddressOf client5_DownloadCompleted
        ' All eight bars are shown, although in this run only ProgressBar4 to ProgressBar8 receive
        ' progress.
        ProgressBar1.Visible = True
        ProgressBar2.Visible = True
        ProgressBar3.Visible = True
        ProgressBar4.Visible = True
        ProgressBar5.Visible = True
        ProgressBar6.Visible = True
        ProgressBar7.Visible = True
        ProgressBar8.Visible = True
        ' Disabling the form keeps either install button from starting another run while the
        ' counter is in use. The form is closed, not re-enabled, when the last download finishes.
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Each progress handler turns the bytes received into a whole percentage for one bar: 512 of
    ''' 2048 bytes gives 25, and 1023 of 1024 gives 99.9, truncated to 99. client1 to client5 drive
    ''' ProgressBar4 to ProgressBar8 in that order.
    ''' </summary>
    Private Sub client1_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        ' The division runs before the check, and with Doubles a zero total gives NaN or infinity
        ' rather than an exception. The guard keeps such a value, or a negative total reported
        ' when the length is unknown, off the bar.
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar4.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client2_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar5.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client3_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar6.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client4_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar7.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client5_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar8.Value = CInt(Math.Truncate(percentage))
    End Sub

    ''' <summary>
    ''' client6 to client8 belong to the basic install and drive ProgressBar1 to ProgressBar3.
    ''' </summary>
    Private Sub client6_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar1.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client7_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar2.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub client8_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesIn / totalBytes * 100
        If totalBytes > 0 Then ProgressBar3.Value = CInt(Math.Truncate(percentage))
    End Sub


    ''' <summary>
    ''' The full install's completion handlers for client1, client2, client4 and client5 all forward
    ''' to client3_DownloadCompleted, so all five downloads share one counter and one finish path.
    ''' </summary>
    Private Sub client1_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client3_DownloadCompleted(sender, e)
    End Sub
    Private Sub client2_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client3_DownloadCompleted(sender, e)
    End Sub
    ''' <summary>
    ''' Finish logic for the full install: each completion records any error and lowers the counter,
    ''' then returns until the count reaches zero. With downloads = 5, the first four completions
    ''' leave 4, 3, 2 and 1 and exit; the fifth reaches 0, hides the bars and reports the result.
    ''' </summary>
    Private Sub client3_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A later failure replaces an earlier stored error, and a success never clears it, so one
        ' failed download marks the whole install as failed.
        If e.Error IsNot Nothing Then downloadError = e.Error
        ' WebClient raises its completion events through the synchronization context captured when
        ' the download started, so when the download is started from the form these decrements run
        ' one at a time on the UI thread.
        downloads -= 1
        If downloads > 0 Then Exit Sub
        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        ProgressBar3.Visible = False
        ProgressBar4.Visible = False
        ProgressBar5.Visible = False
        ProgressBar6.Visible = False
        ProgressBar7.Visible = False
        ProgressBar8.Visible = False
        ' On success the verify form is shown instead of a message; on failure the stored
        ' exception's message is added to the error box.
        If downloadError Is Nothing Then verify.Show() Else KryptonMessageBox.Show("Ad-Blocker could not be installed!" & vbCrLf & downloadError.Message, "Red Apple failed to install Ad-Blocker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' Closing here ends the run; otherwise the disabled form would stay open.
        Me.Close()
    End Sub
    Private Sub client4_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client3_DownloadCompleted(sender, e)
    End Sub
    Private Sub client5_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client3_DownloadCompleted(sender, e)
    End Sub

    ''' <summary>
    ''' The basic install's handlers for client6 and client7 forward to client8_DownloadCompleted,
    ''' so all three of its downloads share the counter and one finish path.
    ''' </summary>
    Private Sub client6_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client8_DownloadCompleted(sender, e)
    End Sub
    Private Sub client7_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        client8_DownloadCompleted(sender, e)
    End Sub
    ''' <summary>
    ''' Uses the same counting scheme as client3_DownloadCompleted but starts from the three basic
    ''' downloads. For example, 3 goes to 2, then 1, then 0, and only the third completion reports.
    ''' Success ends with an information box instead of the verify form.
    ''' </summary>
    Private Sub client8_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing Then downloadError = e.Error
        downloads -= 1
        If downloads > 0 Then Exit Sub
        ProgressBar1.Visible = False
        ProgressBar2.Visible = False
        ProgressBar3.Visible = False
        ProgressBar4.Visible = False
        ProgressBar5.Visible = False
        ProgressBar6.Visible = False
        ProgressBar7.Visible = False
        ProgressBar8.Visible = False
        ' The error branch shows the same text as the full install, so the two runs differ only in
        ' how success is reported.
        If downloadError Is Nothing Then KryptonMessageBox.Show("Ad-Blocker (Basic) was successfully installed!", "Red Apple has installed Ad-Blocker", MessageBoxButtons.OK, MessageBoxIcon.Information) Else KryptonMessageBox.Show("Ad-Blocker could not be installed!" & vbCrLf & downloadError.Message, "Red Apple failed to install Ad-Blocker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the basic install: three of the full install's five files, written to the same local
    ''' paths. Running one install after the other therefore replaces these three files.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Set before the three downloads start, for the same reason as in Button1_Click; the value
        ' must match the number of clients started below.
        downloads = 3
        Dim client6 As New WebClient
        client6.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/ADB.txt"), "C:\Red Apple\bin\Release\Logs\ADB.txt")
        AddHandler client6.DownloadProgressChanged, AddressOf client6_ProgressChanged
        AddHandler client6.DownloadFileCompleted, AddressOf client6_DownloadCompleted
        Dim client7 As New WebClient
        client7.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/Adblock.dll"), "C:\Red Apple\bin\Release\Logs\Adblock.dll")
        AddHandler client7.DownloadProgressChanged, AddressOf client7_ProgressChanged
        AddHandler client7.DownloadFileCompleted, AddressOf client7_DownloadCompleted
        Dim client8 As New WebClient
        client8.DownloadFileAsync(New Uri("http://downloads.example/Server_Data/Red_Apple/Ad-Blocker/blacklist.xml"), "C:\Red Apple\bin\Release\Logs\blacklist.xml")
        AddHandler client8.DownloadProgressChanged, AddressOf client8_ProgressChanged
        AddHandler client8.DownloadFileCompleted, AddressOf client8_DownloadCompleted
        ' All eight bars are shown, but in this run only ProgressBar1 to ProgressBar3 move.
        ProgressBar1.Visible = True
        ProgressBar2.Visible = True
        ProgressBar3.Visible = True
        ProgressBar4.Visible = True
        ProgressBar5.Visible = True
        ProgressBar6.Visible = True
        ProgressBar7.Visible = True
        ProgressBar8.Visible = True
        ' As in the full install, the form stays disabled until client8_DownloadCompleted closes
        ' it.
        Me.Enabled = False
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

    End Sub
End Class
