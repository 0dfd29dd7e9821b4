''' <summary>
''' Stands in for the WebView2 window that loaded the results page of the Caixa site and sent its
''' draws to the server. WebView2 is not available here, so this plain window only says so and
''' offers the page in the system browser; RespostaLoteriasProperty answers "erro ..." so that
''' AtualizarDbNovo reports the database as not updated.
''' </summary>
Public Class AtualizarDbWv

    Private nomeJogo As String = ""
    Private icona As Icon
    Private rispostaLoterie As String = "erro: navegador integrado não disponível"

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

    Private Sub AtualizarDbWv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "G." & nomeJogo & " - Atualizar database dos sorteios"
        If Not IsNothing(icona) Then Icon = icona
        LabelMsg.Text = "O navegador integrado (WebView2) não está disponível neste sistema, " &
            "por isso o database dos sorteios não pode ser atualizado daqui." & vbCrLf & vbCrLf &
            "Os resultados podem ser vistos no site da Caixa, no navegador do sistema."
    End Sub

    Private Sub ButtonAbrirSite_Click(sender As Object, e As EventArgs) Handles ButtonAbrirSite.Click
        System.Diagnostics.Process.Start("https://loterias.caixa.gov.br/Paginas/default.aspx")
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
End Class
