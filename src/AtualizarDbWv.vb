''' <summary>
''' The WebView2 window that opens the results page of the Caixa site and takes its reply from the
''' page's message. Until a message comes, RespostaLoteriasProperty answers "erro ..." so that
''' AtualizarDbNovo reports the database as not updated.
''' </summary>
Public Class AtualizarDbWv

    Private nomeJogo As String = ""
    Private icona As Icon
    Private rispostaLoterie As String = "erro: a página não respondeu"

    Public WriteOnly Property NomeJogoProperty() As String
        Set(value As String)
            nomeJogo = value
        End Set
    End Property

    Public WriteOnly Property IconaProperty() As Icon
        Set(value As Icon)
            icona = value
        End Set
    End Property

    ''' <summary>
    ''' Reply in the form "jogo:stato#..." ("lotofacil:salvo" when saved), or text starting with
    ''' "erro" on failure. Read by the caller after ShowDialog and before Dispose.
    ''' </summary>
    Public ReadOnly Property RespostaLoteriasProperty() As String
        Get
            Return rispostaLoterie
        End Get
    End Property

    Private Async Sub AtualizarDbWv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "G." & nomeJogo & " - Atualizar database dos sorteios"
        If Not IsNothing(icona) Then Icon = icona
        Await WebView21.EnsureCoreWebView2Async()
        WebView21.Source = New Uri("https://loterias.caixa.gov.br/Paginas/default.aspx")
    End Sub

    Private Sub WebView21_WebMessageReceived(sender As Object, e As Microsoft.Web.WebView2.Core.CoreWebView2WebMessageReceivedEventArgs) Handles WebView21.WebMessageReceived
        rispostaLoterie = e.TryGetWebMessageAsString()
        Close()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
End Class
