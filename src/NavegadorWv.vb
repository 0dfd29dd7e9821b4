''' <summary>
''' The WebView2 window that puts the bets of ListaColonne in the cart of the "Loterias Online" site
''' of the Caixa: it opens the site and, once the page is loaded, asks the Sorteios service for the
''' cart's tags and for the script of the bets, runs that script in the page, then presses the
''' cart's button. With no bets it says so and closes.
''' </summary>
Public Class NavegadorWv

    Private Const EnderecoLoteriasOnline As String = "https://www.loteriasonline.caixa.gov.br"

    Private Async Sub NavegadorWv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ListaColonne.Count = 0 Then
            MsgBox("Não tem apostas para colocar no carrinho!", MsgBoxStyle.Information)
            Close()
            Exit Sub
        End If
        Await WebView21.EnsureCoreWebView2Async()
        WebView21.Source = New Uri(EnderecoLoteriasOnline)
    End Sub

    Private Async Sub WebView21_NavigationCompleted(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2NavigationCompletedEventArgs) Handles WebView21.NavigationCompleted
        If Not e.IsSuccess Then Exit Sub
        ' Each bet as the service takes it: its numbers in two digits, joined by "-".
        Dim Apostas As New List(Of String)
        For Each C As TipoColonna In ListaColonne
            Apostas.Add(String.Join("-", C.Colonna.Select(Function(N) Format(N, "0#"))))
        Next
        Dim Tag As com.telmetec.sorteios.TipoCarrinhoLotofacil
        Dim Script As String
        Try
            Dim Servizio As New com.telmetec.sorteios.Sorteios
            Servizio.Timeout = 20000
            Tag = Servizio.TagCarringoLotofacil()
            Script = Servizio.StringJogo(Apostas.ToArray())
        Catch ex As Exception
            MsgBox("Sem conexão com o servidor.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Await WebView21.ExecuteScriptAsync(Script)
        Await WebView21.ExecuteScriptAsync("document.getElementById('" & Tag.Colocarnocarrinho & "').click();")
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
End Class
