''' <summary>
''' Shows the text of a log file and lets the user switch a blocking flag on or off. On load,
''' CheckBox1 is set from the saved blocked setting. Button1 writes the checkbox back to that
''' setting, which is the only state this form shares with other code. Button3 opens PluginsRA and
''' closes this form, and a close only hides it.
''' </summary>
Public Class adblocker

    Private Sub adblocker_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub adblocker_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling a user's close keeps this form alive so it can be shown again. Close calls
        ' elsewhere only hide it. A close for any other reason (application exit, shutdown) goes on.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True

            Me.Visible = False
        End If
    End Sub

    Private Sub adblocker_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ReadAllText throws if the file is missing, which stops the rest of this handler, so the
        ' checkbox would not be set.
        Me.TextBox1.Text = IO.File.ReadAllText("C:\Red Apple\bin\Release\Logs\ADB.txt")
        Button1.Select()
        Me.Visible = False

        If My.Settings.blocked = 0 Then
            My.Settings.Save()
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            ' Any nonzero value is treated as on: a stored 5 is rewritten as 1 and the box is
            ' checked.
            My.Settings.blocked = 1
            My.Settings.Save()
            CheckBox1.CheckState = CheckState.Checked
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Only the Checked and Unchecked states are mapped, so an Indeterminate box leaves the
        ' setting unchanged.
        If CheckBox1.CheckState = CheckState.Unchecked Then
            My.Settings.blocked = 0
            My.Settings.Save()
            My.Settings.Reload()

        End If

        If CheckBox1.CheckState = CheckState.Checked Then
            My.Settings.blocked = 1
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Red Apple may block websites that are safe and may not catch all sites that are not safe!" & vbCrLf & "You may disable Ad-Blocker but it is not recommended!", "Red Apple | AD-Blocker", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        PluginsRA.Show()
        Me.Close()
    End Sub


End Class
