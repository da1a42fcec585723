Public Class Options1

    ''' <summary>
    ''' 1 while no page is recorded in the history. It is Shared, so closing this window keeps it
    ''' until the program closes.
    ''' </summary>
    Friend Shared historysetting As Integer

    Public Sub sethistory(ByVal setting As Integer)
        historysetting = setting
    End Sub

    Private Sub Options1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.homepage
        CheckBox1.Checked = (historysetting = 0)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            sethistory(0)
        Else
            sethistory(1)
        End If
    End Sub

    ''' <summary>
    ''' Form1_Load reads the home page back from home.txt on the next start.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.homepage = TextBox1.Text
        My.Settings.Save()
        IO.File.WriteAllText("C:\Red Apple\bin\Release\home.txt", TextBox1.Text)
    End Sub
End Class
