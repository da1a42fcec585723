Imports ComponentFactory.Krypton.Toolkit

Public Class addfav

    ''' <summary>
    ''' Adds the typed address to the favorites as AddCurrent adds the current page, and refuses an
    ''' address already listed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Form1.ListBox1.Items.Contains(TextBox1.Text) Then
            KryptonMessageBox.Show("Red Apple failed to add this favorite!" & vbCrLf & "Red Apple found a identical signature trying to be added!", "Can't Add Favorite!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Form1.ListBox1.Items.Add(TextBox1.Text)
            My.Settings.favoritesite.Add(TextBox1.Text)
            My.Settings.Save()
            Me.Close()
        End If
    End Sub
End Class
