' When the form loads, it downloads a text file over HTTP and shows the whole text in TextBox1.
Imports System.Net
Imports System.IO

Public Class testform

    Private Sub testform_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim url As String = "http://www.sportsfeed.example/desktop/sports.txt"
        Using client As New Net.WebClient()
            ' Disposing the reader also closes the response stream.
            Using reader As StreamReader = New StreamReader(client.OpenRead(url))
                TextBox1.Text = reader.ReadToEnd
            End Using
        End Using

    End Sub
End Class
