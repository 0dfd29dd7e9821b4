''' <summary>
''' Lets the user trigger an update of the draw database for one game, and reports the result. The
''' caller must set NomeJogoProperty and IconaProperty before showing the form, because Load uses
''' them for the title and icon. The update button works only while the shared ConsentiAtualizarDB
''' flag is set and ConnessioneConWebException returns True. It opens AtualizarDbWv modally, reads
''' back that dialog's reply string, clears the flag, and picks a LabelLog message from the reply.
''' It then sets Secondi60 to 60 and starts Lotofacil.TimerDB.
''' </summary>
Public Class AtualizarDbNovo

    Private nomeJogo As String
    Private icona As Icon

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

    Private Sub AtualizarDbNovo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "G." & nomeJogo & " - Atualizar database dos sorteios.."
        Icon = icona
        LabelLog.Text = ""
        ButtonAtualizar.Enabled = ConsentiAtualizarDB

        ' A False result disables both the site link and the update button, even when the flag
        ' allowed updating.
        If Not ConnessioneConWebException() Then
            LinkLabelLoterias.Enabled = False
            ButtonAtualizar.Enabled = False
        End If
    End Sub


    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub

    Private Sub ButtonAtualizar_Click(sender As Object, e As EventArgs) Handles ButtonAtualizar.Click

        If ConnessioneConWebException() Then

            ' The panel stays disabled while the dialog is open and is re-enabled after whichever
            ' message is shown.
            PanelMe.Enabled = False

            AtualizarDbWv.NomeJogoProperty = nomeJogo
            AtualizarDbWv.IconaProperty = icona
            AtualizarDbWv.ShowDialog()
            ' The reply is read before the dialog is disposed.
            Dim risposta As String = AtualizarDbWv.RespostaLoteriasProperty
            AtualizarDbWv.Dispose()

            ' The flag is cleared after every attempt, whether it succeeded or failed, so the
            ' button stays disabled.
            ConsentiAtualizarDB = False
            ButtonAtualizar.Enabled = ConsentiAtualizarDB

            If Mid(risposta, 1, 4) <> "erro" Then

                ' Entries are "#"-separated "name:status" pairs. For example, with nomeJogo
                ' "Lotofacil", the reply "lotofacil:salvo#other:x" sets salvo because the game
                ' name is lowercased before the compare.
                Dim str2() As String = risposta.Split(New String() {"#"}, StringSplitOptions.RemoveEmptyEntries)
                Dim salvo As Boolean = False
                For f As Byte = 0 To str2.Length - 1
                    Dim str3() As String = str2(f).Split(":"c)

                    If str3(0) = LCase(nomeJogo) And str3(1) = "salvo" Then
                        salvo = True
                    End If

                Next

                If salvo Then
                    LabelLog.Text = "O database foi atualizado!" & vbCrLf & "Obrigado por sua contribuição."
                    LabelLog.Text += vbCrLf & vbCrLf & "Para atualizar o arquivo dos resultados no computador, fechar e reabrir o programa G." & nomeJogo & "."
                Else
                    LabelLog.Text = "O database já esta atualizado com os concursos que aparecem no site da Caixa!" & vbCrLf & "É possível tentar novamente em um minuto."
                End If

            Else
                LabelLog.Text = "O database não foi atualizado devido a um problema na página do site da Caixa!" & vbCrLf & vbCrLf
                LabelLog.Text += "Verificar a conexão com a internet." & vbCrLf
                LabelLog.Text += "Verificar que a página do site da Caixa esteja funcionando e com todos os concursos visiveis." & vbCrLf
                LabelLog.Text += "Tentar novamente em um minuto."
            End If

            PanelMe.Enabled = True
            ' The counter is reset and the timer restarted after every attempt.
            Secondi60 = 60
            Lotofacil.TimerDB.Start()

        End If
    End Sub

    Private Sub LinkLabelLoterias_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLoterias.LinkClicked
        System.Diagnostics.Process.Start("https://loterias.caixa.gov.br/Paginas/default.aspx")
    End Sub

End Class
