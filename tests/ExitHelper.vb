' The tests start this program to click Έξοδος in a process of its own, since that ends the process.
Public Class ExitHelper
    Public Shared Function Main() As Integer
        Dim form As New BelvaNoMain()
        form.ΈξοδοςToolStripMenuItem.PerformClick()
        Return 3
    End Function
End Class
