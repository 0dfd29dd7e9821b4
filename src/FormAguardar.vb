''' <summary>
''' "Please wait" window: callers Show it before a long calculation on the UI thread and Dispose
''' it at the end.
''' </summary>
Public Class FormAguardar
    Private Sub FormAguardar_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The work that follows blocks the message loop, so the text is painted now.
        Me.Refresh()
    End Sub
End Class
