''' <summary>
''' Dialog whose one button opens the site, then closes itself.
''' </summary>
Public Class Download

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Process.Start("http://www.stationplayer.example")
        Close()
    End Sub
End Class
