''' <summary>
''' Stands in for the WebView2 window that opened the "Loterias Online" site of the Caixa to put
''' the bets in its cart. WebView2 is not available here, so this plain window only says so and
''' offers the site in the system browser.
''' </summary>
Public Class NavegadorWv

    Private Sub NavegadorWv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelMsg.Text = "O navegador integrado (WebView2) não está disponível neste sistema, " &
            "por isso as apostas não podem ser colocadas no carrinho automaticamente." & vbCrLf & vbCrLf &
            "O site Loterias Online pode ser aberto no navegador do sistema."
    End Sub

    Private Sub ButtonAbrirSite_Click(sender As Object, e As EventArgs) Handles ButtonAbrirSite.Click
        System.Diagnostics.Process.Start("https://www.loteriasonline.caixa.gov.br")
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
End Class
