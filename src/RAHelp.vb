' Fills the help form on load with text downloaded over HTTP into TextBox1 and then moves focus to
' Button1; any failure while fetching or reading shows an error box instead.
Imports System.Net
Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Public Class RAHelp

    Private Sub RAHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim helptext As String
            Dim request As HttpWebRequest = WebRequest.Create("http://help.example/Server_Data/Red_Apple/Red_Apple_Help.txt")
            Dim response As HttpWebResponse = request.GetResponse()
            Dim read As StreamReader
            read = New StreamReader(response.GetResponseStream())
            helptext = read.ReadToEnd
            read.Close()
            response.Close()
            TextBox1.Text = helptext
            Button1.Select()
        Catch ex As Exception
            KryptonMessageBox.Show("Red Apple Help is not available!" & vbNewLine & "Please check your internet connection!", "Error: 500%", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
