Public Class FiltroRepMP
    ''' <summary>
    ''' True while the controls are being filled from FiltroMP, so their change events do not
    ''' write back.
    ''' </summary>
    Dim Caricamento As Boolean

    ''' <summary>
    ''' Edits FiltroMP in place: each filter has a reference draw (Sorteio, a 1-based draw
    ''' number) and the allowed counts of numbers repeated in the same position as in it (1
    ''' selected). Changes apply at once, so the window can stay open.
    ''' </summary>
    Private Sub FiltroRepMP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Caricamento = True
        CbAtivar.Checked = AtivarFiltroMP
        If Not IsNothing(Sorteios) Then
            NUDsorteio.Minimum = 1
            NUDsorteio.Maximum = Sorteios.Length
        End If
        DisegnaCelle(PanelRepet, "R", 15)
        Caricamento = False
        AggiornaLista(0)
    End Sub

    ''' <summary>
    ''' One clickable cell per repetition count 0 to Ultimo, named Prefisso &amp; count.
    ''' </summary>
    Sub DisegnaCelle(P As Panel, Prefisso As String, Ultimo As Integer)
        DisegnaCelleRepeticoes(P, Prefisso, Ultimo, AddressOf LRepet_Click)
    End Sub

    Sub AggiornaLista(Sel As Integer)
        Caricamento = True
        ListBoxFiltros.Items.Clear()
        For I As Integer = 0 To FiltroMP.Count - 1
            ListBoxFiltros.Items.Add("Filtro " & I + 1 & " - Concurso " & FiltroMP(I).Sorteio)
        Next
        Caricamento = False
        If FiltroMP.Count > 0 Then
            ListBoxFiltros.SelectedIndex = Math.Min(Sel, FiltroMP.Count - 1)
        Else
            MostraFiltro()
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected filter; with none, the cells are gray and the editors disabled.
    ''' </summary>
    Sub MostraFiltro()
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        Dim C As Boolean = I >= 0
        NUDsorteio.Enabled = C And Not IsNothing(Sorteios)
        PanelRepet.Enabled = C
        ButtonExcluir.Enabled = C
        Caricamento = True
        If C Then
            If FiltroMP(I).Sorteio >= NUDsorteio.Minimum And FiltroMP(I).Sorteio <= NUDsorteio.Maximum Then NUDsorteio.Value = FiltroMP(I).Sorteio
        End If
        Caricamento = False
        ColoraCelle(PanelRepet, "R", If(C, FiltroMP(I).Repet, Nothing))
    End Sub

    Sub ColoraCelle(P As Panel, Prefisso As String, Ar As Byte())
        ColoraCelleRepeticoes(P, Prefisso, Ar)
    End Sub

    Sub LRepet_Click(sender As Object, e As EventArgs)
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        If I < 0 Then Exit Sub
        Dim K As Integer = Val(sender.AccessibleName)
        ' The Repet array is shared with the list entry, so the change reaches FiltroMP.
        Dim Ar As Byte() = FiltroMP(I).Repet
        If Ar(K) = 1 Then
            Ar(K) = 0
            sender.BackColor = Color.Bisque
        Else
            Ar(K) = 1
            sender.BackColor = Color.Tomato
        End If
        Modificato()
    End Sub

    Private Sub ButtonNovo_Click(sender As Object, e As EventArgs) Handles ButtonNovo.Click
        If IsNothing(Sorteios) Then
            MsgBox("Baixar os sorteios!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim F As TipoRepeticoesMP
        F.Sorteio = Sorteios.Length
        ReDim F.Repet(15)
        F.Ativo = False
        F.EstatisticaBaixada = False
        FiltroMP.Add(F)
        AggiornaLista(FiltroMP.Count - 1)
        Modificato()
    End Sub

    Private Sub ButtonExcluir_Click(sender As Object, e As EventArgs) Handles ButtonExcluir.Click
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        If I < 0 Then Exit Sub
        If MsgBox("Excluir o filtro selecionado?", vbOKCancel + vbQuestion) = MsgBoxResult.Ok Then
            FiltroMP.RemoveAt(I)
            AggiornaLista(I)
            Modificato()
        End If
    End Sub

    Private Sub ListBoxFiltros_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxFiltros.SelectedIndexChanged
        If Caricamento Then Exit Sub
        MostraFiltro()
    End Sub

    Private Sub NUDsorteio_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteio.ValueChanged
        If Caricamento Then Exit Sub
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        If I < 0 Then Exit Sub
        ' The list holds structures, so the entry is copied, changed and stored back.
        Dim F As TipoRepeticoesMP = FiltroMP(I)
        F.Sorteio = NUDsorteio.Value
        FiltroMP(I) = F
        Caricamento = True
        ListBoxFiltros.Items(I) = "Filtro " & I + 1 & " - Concurso " & F.Sorteio
        ListBoxFiltros.SelectedIndex = I
        Caricamento = False
        Modificato()
    End Sub

    Private Sub CbAtivar_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivar.CheckedChanged
        If Caricamento Then Exit Sub
        AtivarFiltroMP = CbAtivar.Checked
        Modificato()
    End Sub

    ''' <summary>
    ''' Recomputes the Ativo flags and the tab marks, as the other filter editors do.
    ''' </summary>
    Sub Modificato()
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaRepMesmaP()
    End Sub
End Class
