Public Class EstatisticaDaFiltro
    Private Sub EstatisticaDaFiltro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PosizionaBola()
    End Sub

    Private Sub LLdaFiltros_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLdaFiltros.LinkClicked
        ' Without a group, flag and ball stay unchanged.
        If Not IsNothing(GruppoCondLF) Then
            GerarDaFiltro()
            ' Set before PosizionaBola, which reads this flag to place the ball.
            EstatisticaJalraniaAttiva = True
            PosizionaBola()
        Else
            MsgBox("Criar pelo menos um grupo no filtro Chaves!", vbExclamation)
        End If
    End Sub

    Private Sub LLdaSorteios_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLdaSorteios.LinkClicked
        GerarDasorteios()
        EstatisticaJalraniaAttiva = False
        PosizionaBola()
    End Sub

    Public Sub PosizionaBola()
        ' Y values 141 and 181 match the rows of the two links.
        If EstatisticaJalraniaAttiva Then
            Me.PbBola.Location = New System.Drawing.Point(250, 141)
        Else
            Me.PbBola.Location = New System.Drawing.Point(250, 181)
        End If
    End Sub
End Class
