Public Class FiltroRep2G
    ''' <summary>
    ''' True while the controls are being filled from Filtro2G, so their change events do not
    ''' write back.
    ''' </summary>
    Dim Caricamento As Boolean

    ''' <summary>
    ''' Edits Filtro2G in place: each filter has a reference draw (Sorteio, a 1-based draw
    ''' number) and, for the reference's numbers in positions 1 to 8 and 9 to 15, the allowed
    ''' repetition counts (1 selected). Changes apply at once, so the window can stay open.
    ''' </summary>
    Private Sub FiltroRep2G_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Caricamento = True
        CbAtivar.Checked = AtivarFiltro2G
        If Not IsNothing(Sorteios) Then
            NUDsorteio.Minimum = 1
            NUDsorteio.Maximum = Sorteios.Length
        End If
        DisegnaCelle(PanelGrupo1_8, "A", 8)
        DisegnaCelle(PanelGrupo9_15, "B", 7)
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
        For I As Integer = 0 To Filtro2G.Count - 1
            ListBoxFiltros.Items.Add("Filtro " & I + 1 & " - Concurso " & Filtro2G(I).Sorteio)
        Next
        Caricamento = False
        If Filtro2G.Count > 0 Then
            ListBoxFiltros.SelectedIndex = Math.Min(Sel, Filtro2G.Count - 1)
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
        PanelGrupo1_8.Enabled = C
        PanelGrupo9_15.Enabled = C
        ButtonExcluir.Enabled = C
        Caricamento = True
        If C Then
            If Filtro2G(I).Sorteio >= NUDsorteio.Minimum And Filtro2G(I).Sorteio <= NUDsorteio.Maximum Then NUDsorteio.Value = Filtro2G(I).Sorteio
        End If
        Caricamento = False
        ColoraCelle(PanelGrupo1_8, "A", If(C, Filtro2G(I).Grupo1_8.Repet, Nothing))
        ColoraCelle(PanelGrupo9_15, "B", If(C, Filtro2G(I).Grupo9_15.Repet, Nothing))
    End Sub

    Sub ColoraCelle(P As Panel, Prefisso As String, Ar As Byte())
        ColoraCelleRepeticoes(P, Prefisso, Ar)
    End Sub

    Sub LRepet_Click(sender As Object, e As EventArgs)
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        If I < 0 Then Exit Sub
        Dim K As Integer = Val(sender.AccessibleName)
        ' The Repet arrays are shared with the list entry, so the change reaches Filtro2G.
        Dim Ar As Byte() = If(sender.Name.StartsWith("A"), Filtro2G(I).Grupo1_8.Repet, Filtro2G(I).Grupo9_15.Repet)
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
        Dim F As TipoRepeticoes2G
        F.Sorteio = Sorteios.Length
        ReDim F.Grupo1_8.Repet(8)
        ReDim F.Grupo9_15.Repet(7)
        F.Grupo1_8.Ativo = False
        F.Grupo9_15.Ativo = False
        F.EstatisticaBaixada = False
        Filtro2G.Add(F)
        AggiornaLista(Filtro2G.Count - 1)
        Modificato()
    End Sub

    Private Sub ButtonExcluir_Click(sender As Object, e As EventArgs) Handles ButtonExcluir.Click
        Dim I As Integer = ListBoxFiltros.SelectedIndex
        If I < 0 Then Exit Sub
        If MsgBox("Excluir o filtro selecionado?", vbOKCancel + vbQuestion) = MsgBoxResult.Ok Then
            Filtro2G.RemoveAt(I)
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
        Dim F As TipoRepeticoes2G = Filtro2G(I)
        F.Sorteio = NUDsorteio.Value
        Filtro2G(I) = F
        Caricamento = True
        ListBoxFiltros.Items(I) = "Filtro " & I + 1 & " - Concurso " & F.Sorteio
        ListBoxFiltros.SelectedIndex = I
        Caricamento = False
        Modificato()
    End Sub

    Private Sub CbAtivar_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivar.CheckedChanged
        If Caricamento Then Exit Sub
        AtivarFiltro2G = CbAtivar.Checked
        Modificato()
    End Sub

    ''' <summary>
    ''' Recomputes the Ativo flags and the tab marks, as the other filter editors do.
    ''' </summary>
    Sub Modificato()
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaRepeticoes2G()
    End Sub
End Class
