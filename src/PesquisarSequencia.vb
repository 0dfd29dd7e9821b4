Public Class PesquisarSequencia
    ' Nome do filtro cujas estatísticas serão pesquisadas (mostrado no título).
    Public Property ProNomeFiltro As String
        Get
            Return LabelNomeFiltro.Text
        End Get
        Set(value As String)
            LabelNomeFiltro.Text = value
        End Set
    End Property

    ' Sequência digitada, por ex. "3-*-5".
    Public Property ProSequencia As String
        Get
            Return TextBoxSequencia.Text
        End Get
        Set(value As String)
            TextBoxSequencia.Text = value
        End Set
    End Property

    Private Sub PesquisarSequencia_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBoxSequencia.Focus()
        TextBoxSequencia.SelectAll()
    End Sub
End Class
