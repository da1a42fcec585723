''' <summary>
''' A popup that slides into the bottom-right corner of the primary screen's working area. It saves
''' CheckBox1's state to the onoff setting on load and on close. Its tile and button open other
''' forms and then close the popup.
''' </summary>
Public Class message
    Private Sub message_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unchecked stores "On" and checked stores "Off"; saving here keeps the choice across
        ' runs.
        If CheckBox1.CheckState = CheckState.Unchecked Then

            My.Settings.onoff = "On"
            My.Settings.Save()

        Else
            My.Settings.onoff = "Off"
            My.Settings.Save()
        End If
    End Sub

    Private Sub message_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the popup position to the bottom right of the screen.
        Try

            Me.Visible = True
            Dim x As Integer = Screen.PrimaryScreen.WorkingArea.Width
            Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
            ' x starts at the right edge of the working area and moves one pixel left per pass,
            ' moving the form each time, until the form's right edge meets that edge.
            While Not x = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
                x = x - 1
                Me.Location = New Point(x, y)
            End While
            If CheckBox1.CheckState = CheckState.Unchecked Then
                My.Settings.onoff = "On"
                My.Settings.Save()
                CheckBox1.CheckState = CheckState.Unchecked

            Else
                My.Settings.onoff = "Off"
                My.Settings.Save()
                CheckBox1.CheckState = CheckState.Checked
            End If


        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        extensions2.Show()
        Me.Close()
    End Sub

    Private Sub TileItem1_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick
        ' Only the current frame's Tag picks the action; a Tag matching none of the three leaves
        ' the popup open.
        If TileItem1.CurrentFrame.Tag = "money" Then
            Form1.DonateToolStripMenuItem.PerformClick()
            Me.Close()
        End If
        If TileItem1.CurrentFrame.Tag = "extension" Then
            extensions2.Show()
            Me.Close()
        End If
        If TileItem1.CurrentFrame.Tag = "private" Then
            Form1.EnablePrivateBrowsingToolStripMenuItem.PerformClick()
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        change.Show()
        Me.Close()
    End Sub
End Class
