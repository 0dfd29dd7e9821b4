''' <summary>
''' Form whose continue button shows NavegadorWv as a modal dialog, and whose link opens a download
''' page.
''' </summary>
Public Class ImprimirOnline
    Private Sub ButtonContinuar_Click(sender As Object, e As EventArgs) Handles ButtonContinuar.Click
        NavegadorWv.ShowDialog()
        ' Runs only after NavegadorWv is dismissed, because ShowDialog blocks until then.
        Me.Close()
    End Sub


    Private Sub LinkLabelEdge_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelEdge.LinkClicked
        Process.Start("https://www.microsoftedgeinsider.com/pt-br/download")
    End Sub
End Class
