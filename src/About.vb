''' <summary>
''' Dialog that shows the user name, a date from Lotofacil and the application version, with link
''' labels that open web pages through Process.Start and a button that closes it; each close also
''' queues the form's disposal.
''' </summary>
Public Class About

    Private Sub About_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposal is attached to FormClosed rather than run here, so the form is disposed only
        ' after closing has actually completed.
        AddHandler FormClosed, Sub() Dispose()

    End Sub

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty value here or in UserName shows the fixed text "teste" instead of a blank
        ' label.
        If Lotofacil.DataDaFilePubblica = "" Then
            LabelDataVencimento.Text = "teste"
        Else
            LabelDataVencimento.Text = Lotofacil.DataDaFilePubblica
        End If
        If UserName = "" Then
            LabelUsuario.Text = "teste"
        Else
            LabelUsuario.Text = UserName
        End If

        LVersione.Text = My.Application.Info.Version.ToString
    End Sub

    Private Sub LinkLabelHome_Click(sender As Object, e As EventArgs) Handles LinkLabelHome.Click
        Process.Start("https://www.telmetec.com")

    End Sub

    Private Sub LinkLabelAjuda_Click(sender As Object, e As EventArgs) Handles LinkLabelAjuda.Click
        Process.Start("https://www.telmetec.com/loterias/lotofacil/Helpg.aspx#TdUsar")

    End Sub

    Private Sub LinkLabelContatto_Click(sender As Object, e As EventArgs) Handles LinkLabelContatto.Click
        Process.Start("https://www.telmetec.com/lfh/Contato.aspx")
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()

    End Sub

    Private Sub LinkLabelAtualizacoes_Click(sender As Object, e As EventArgs) Handles LinkLabelAtualizacoes.Click
        Process.Start("https://www.telmetec.com/Loterias/lotofacil/atualizacoeslf.aspx")

    End Sub
End Class
