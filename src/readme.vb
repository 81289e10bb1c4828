Public Class readme

    ''' <summary>
    ''' Reads the read-me of the chosen language from the working folder each time the dialog opens.
    ''' </summary>
    Private Sub readme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fajl As String = "readme_eng.txt"
        If main.language = "magyar" Then fajl = "readme_hun.txt"
        If My.Computer.FileSystem.FileExists(fajl) Then
            TextBox1.Text = My.Computer.FileSystem.ReadAllText(fajl)
        Else
            TextBox1.Text = main.msgbt8
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
