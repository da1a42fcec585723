Public Class history

    Private Sub btndeleteall_Click(sender As Object, e As EventArgs) Handles btndeleteall.Click
        Lsthistory.Items.Clear()
    End Sub

    ''' <summary>
    ''' Form1 reads Lsthistory when it closes, so closing this window only hides it.
    ''' </summary>
    Private Sub history_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
