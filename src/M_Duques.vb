''' <summary>
''' Keeps two selection grids for the 14 windows of consecutive positions, uses them to accept or
''' reject games, and fills both grids with statistics from the loaded draws. Duques is indexed by
''' window and even count, and DuquesTotais by even count and number of windows, both filled from
''' PariFinestre and TotaliFinestre. Cell clicks change the selections and then call
''' M_ControllaDuques. ControllaDuques and ControllaDuquesTotais store each grid's Ativo flag, and
''' the Elabora functions read that stored flag, so a check must run after every change. The
''' statistics-filter region turns the same arrays into text keys with UnisciValori.
''' </summary>
Module M_Duques

    ' Duques: the 15 ordered positions of a game are read in 14 windows of two consecutive
    ' positions (1-2, 2-3, ... 14-15), the pair twin of M_Trios, and each window counts its even
    ' dezenas, from 0 to 2.
    '   Duques       row K = window K, column q = q even dezenas in that window.
    '   DuquesTotais row q = q even dezenas, column n = n windows with q even dezenas (0 to 14).
    ' A selected cell holds 1 (tomato), an unselected one 0 (bisque).

    Public Structure TipoDuques
        ''' <summary>
        ''' Set only by ControllaDuques or ControllaDuquesTotais. While False, the matching Elabora
        ''' function accepts every game.
        ''' </summary>
        Dim Ativo As Boolean
        ''' <summary>
        ''' Set to True after the statistics grid has been written. A failed fill leaves it
        ''' unchanged.
        ''' </summary>
        Dim EstatisticaBaixada As Boolean
        ''' <summary>
        ''' One entry per grid row. Each entry has an Ativo flag and a Quantidade array with one 0/1
        ''' cell per column.
        ''' </summary>
        Dim Duques() As TipoTriosTrio
    End Structure

    Private Const NumeroDuques As Integer = 14

    ''' <summary>
    ''' 14 rows (windows) by 3 columns (0, 1 or 2 even dezenas).
    ''' </summary>
    Public Duques As TipoDuques = NuovoTipoDuques(NumeroDuques, 3)
    ''' <summary>
    ''' 3 rows (even count) by 15 columns (0 to 14 windows).
    ''' </summary>
    Public DuquesTotais As TipoDuques = NuovoTipoDuques(3, NumeroDuques + 1)

    ''' <summary>
    ''' Exceptions to the rule, edited in RegraDuques: Quantita(n) = 1 accepts games where n
    ''' active pair windows fail (0 to 14).
    ''' </summary>
    Public RegraDuquesAr As TipoRegra = New TipoRegra With {.Quantita = New Byte(NumeroDuques) {}}

    Public FiltroEstDuques As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Public FiltroEstDuquesGeral As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    ''' <summary>
    ''' Quantidade gets an upper bound of Colonne - 1, which gives exactly Colonne cells, all
    ''' starting at 0. Every row starts with Ativo False.
    ''' </summary>
    Private Function NuovoTipoDuques(Righe As Integer, Colonne As Integer) As TipoDuques
        Dim T As TipoDuques
        ReDim T.Duques(Righe - 1)
        For k As Integer = 0 To Righe - 1
            ReDim T.Duques(k).Quantidade(Colonne - 1)
        Next
        Return T
    End Function

    Private Sub DisegnaDuques()
        ' Row titles run from "Posições 1-2" (K = 0) to "Posições 14-15" (K = 13).
        Dim Titoli(NumeroDuques - 1) As String
        For K As Integer = 0 To NumeroDuques - 1
            Titoli(K) = "Posições " & (K + 1) & "-" & (K + 2)
        Next
        DisegnaGriglia(Lotofacil.PanelDuques, "LDuques", Titoli, TitoliNumeri(0, 2), AddressOf LabDuques_Click, AddressOf MouseSopraLabelDuques_MouseEnter, AddressOf MouseEsceDaLabelDuques_MouseLeave)
        ' Both grids share the same hover handlers, so they write to the same description label.
        DisegnaGriglia(Lotofacil.PanelDuquesTotais, "LDuquesT", New String() {"0 pares", "1 par", "2 pares"}, TitoliNumeri(0, NumeroDuques), AddressOf LabDuquesTotais_Click, AddressOf MouseSopraLabelDuques_MouseEnter, AddressOf MouseEsceDaLabelDuques_MouseLeave)
    End Sub

    Public Sub AssegnaDuques()
        DisegnaDuques()
        ColoraGriglia(Lotofacil.PanelDuques, "LDuques", Duques.Duques)
        Lotofacil.LabelRegraDuques.Text = ""
        ' Quantita has 15 entries (0 to 14). For example, exceptions 0 and 2 build "0,2," and the
        ' Mid below trims the trailing comma to give "0,2".
        For K As Integer = 0 To RegraDuquesAr.Quantita.Length - 1
            If RegraDuquesAr.Quantita(K) = 1 Then Lotofacil.LabelRegraDuques.Text &= K & ","
        Next
        If Lotofacil.LabelRegraDuques.Text <> "" Then
            Lotofacil.LabelRegraDuques.Text = Mid(Lotofacil.LabelRegraDuques.Text, 1, Lotofacil.LabelRegraDuques.Text.Length - 1)
        End If
    End Sub

    Public Sub AssegnaDuquesTotais()
        DisegnaDuques()
        ColoraGriglia(Lotofacil.PanelDuquesTotais, "LDuquesT", DuquesTotais.Duques)
    End Sub

    ''' <summary>
    ''' For every draw, adds one to the cell (window, even count) of each pair window. The latest
    ''' draw's cells are shown in red.
    ''' </summary>
    Public Sub AssegnaValoriDuques()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaDuques()
            ' Conta is 14 by 3, one counter per cell. Ultimo keeps the even counts of the last
            ' counted draw, taken in array order.
            Dim Conta(NumeroDuques - 1, 2) As Integer
            Dim Ultimo(NumeroDuques - 1) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                ' Draws rejected here change neither Conta nor Ultimo.
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim P() As Byte = PariFinestre(Sorteios(K).Colonna, 2)
                    For R As Integer = 0 To NumeroDuques - 1
                        ' P(R) is used as a column index, so it must lie between 0 and 2. Any
                        ' other value raises an exception, which is caught below.
                        Conta(R, P(R)) += 1
                        Ultimo(R) = P(R)
                    Next
                End If
            Next
            ' The lambda builds each cell's description from its row R, its column C and the value
            ' V, which it passes to Concursos.
            ScriveGriglia(Lotofacil.PanelDuques, "LDuques", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " a dupla das posições " & (R + 1) & "-" & (R + 2) & " teve " & C & If(C = 1, " dezena par", " dezenas pares"))
            Duques.EstatisticaBaixada = True
        Catch ex As Exception
            ' The error is sent on through InviaEmailErrori, and EstatisticaBaixada keeps its
            ' previous value.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriDuquesTotais()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaDuques()
            ' Row R is the even count and column n is the number of windows, from 0 to 14.
            Dim Conta(2, NumeroDuques) As Integer
            Dim Ultimo(2) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    ' T(R) counts the windows of this draw that have R even dezenas, and it serves
                    ' as the column index.
                    Dim T() As Byte = TotaliFinestre(PariFinestre(Sorteios(K).Colonna, 2), 2)
                    For R As Integer = 0 To 2
                        Conta(R, T(R)) += 1
                        Ultimo(R) = T(R)
                    Next
                End If
            Next
            ScriveGriglia(Lotofacil.PanelDuquesTotais, "LDuquesT", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " teve " & C & If(C = 1, " dupla", " duplas") & " com " & R & If(R = 1, " dezena par", " dezenas pares"))
            DuquesTotais.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub MouseEsceDaLabelDuques_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneDuques.Text = ""
    End Sub

    Private Sub MouseSopraLabelDuques_MouseEnter(sender As Object, e As EventArgs)
        ' Cells with blank text show no description.
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneDuques.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneDuques.Text = ""
        End If
    End Sub

    Private Sub LabDuques_Click(sender As Object, e As EventArgs)
        ' CambiaCella updates the selection state before the check, so M_ControllaDuques sees the
        ' new state.
        CambiaCella(sender, Duques.Duques)
        M_ControllaDuques()
    End Sub

    Private Sub LabDuquesTotais_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, DuquesTotais.Duques)
        M_ControllaDuques()
    End Sub

    ''' <summary>
    ''' Clears both grids and every exception, then redraws them. The system is marked as modified
    ''' and the active flags are checked again.
    ''' </summary>
    Public Sub Sub_LinkLabelLimparDuques_LinkClicked()
        PulisceRighe(Duques.Duques)
        PulisceRighe(DuquesTotais.Duques)
        For K As Integer = 0 To RegraDuquesAr.Quantita.Length - 1
            RegraDuquesAr.Quantita(K) = 0
        Next
        AssegnaDuques()
        AssegnaDuquesTotais()
        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegraDuques, "")
        SistemaModificatoLF = True
        M_ControllaDuques()
    End Sub

    Public Function ControllaDuques() As Boolean
        ' Elaboration reads this stored flag and never ControllaRighe itself, so the flag is stale
        ' until this function runs again.
        Duques.Ativo = ControllaRighe(Duques.Duques)
        Return Duques.Ativo
    End Function

    Public Function ControllaDuquesTotais() As Boolean
        DuquesTotais.Ativo = ControllaRighe(DuquesTotais.Duques)
        Return DuquesTotais.Ativo
    End Function

    ''' <summary>
    ''' Each active pair window must have a selected even count. With exceptions chosen in
    ''' RegraDuques, the game passes when the number of failing active windows is a selected
    ''' exception count instead.
    ''' </summary>
    Public Function ElaboraDuques(Col() As Byte) As Boolean
        If Duques.Ativo Then
            Dim P() As Byte = PariFinestre(Col, 2)
            Dim Errori As Byte = 0
            ' Errori counts active windows whose even count is not selected. For example, window 1
            ' selects only {1} and window 3 selects {0,2}. A game with P(0) = 2 and P(2) = 1 then
            ' gives Errori = 2. The count is at most 14, so it always indexes Quantita.
            For K As Integer = 0 To Duques.Duques.Length - 1
                If Duques.Duques(K).Ativo AndAlso Duques.Duques(K).Quantidade(P(K)) = 0 Then Errori += 1
            Next
            ' Once any exception is set, Errori must be exactly one of the selected counts. A game
            ' with no failures is then rejected unless Quantita(0) is also set. With no
            ' exceptions, any failure rejects the game.
            If Array.IndexOf(RegraDuquesAr.Quantita, CByte(1)) <> -1 Then
                If RegraDuquesAr.Quantita(Errori) = 0 Then Return False
            ElseIf Errori > 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' For each active row q, the number of windows with q even dezenas must be a selected count.
    ''' </summary>
    Public Function ElaboraDuquesTotais(Col() As Byte) As Boolean
        If DuquesTotais.Ativo Then
            Dim T() As Byte = TotaliFinestre(PariFinestre(Col, 2), 2)
            ' Returns at the first failing row. For example, row 1 selects {7,8}: a game with 7
            ' single-even windows passes and one with 6 fails.
            For R As Integer = 0 To DuquesTotais.Duques.Length - 1
                If DuquesTotais.Duques(R).Ativo AndAlso DuquesTotais.Duques(R).Quantidade(T(R)) = 0 Then Return False
            Next
        End If
        Return True
    End Function

#Region "Filtro Estatísticas Duques"

    Public Sub ButtonFiltroEstDuques_Click_Sub()
        ' The dialog returns the filter, which replaces the stored one.
        FiltroEstDuques = ApreBoxFiltroEst(FiltroEstDuques, "Duques", Lotofacil.CbAtivarFiltroEstDuques)
    End Sub

    Public Sub ButtonFiltroEstDuquesGeral_Click_Sub()
        FiltroEstDuquesGeral = ApreBoxFiltroEst(FiltroEstDuquesGeral, "DuquesGeral", Lotofacil.CbAtivarFiltroEstDuquesGeral)
    End Sub

    ''' <summary>
    ''' Key: the even counts of the 14 pair windows, e.g. "1-2-1-0-1-1-2-1-1-0-1-2-1-1".
    ''' </summary>
    Public Sub CreaFiltroEstDuques(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        ' Walks from SorF down to SorI. Cont counts draws for the progress bar, and each draw's
        ' key is checked together with its draw number.
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(PariFinestre(Sorteios(k).Colonna, 2)), Sorteios(k).Numero)
        Next
    End Sub

    ''' <summary>
    ''' Key: how many pair windows have 0, 1 and 2 even dezenas, e.g. "3-7-4".
    ''' </summary>
    Public Sub CreaFiltroEstDuquesGeral(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(TotaliFinestre(PariFinestre(Sorteios(k).Colonna, 2), 2)), Sorteios(k).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasDuques(Col() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstDuques.Checked Then
            ' A key that ChiaveScartata reports as discarded rejects the game. An unchecked box
            ' lets every game through.
            If ChiaveScartata(FiltroEstDuques, UnisciValori(PariFinestre(Col, 2))) Then Return False
        End If
        Return True
    End Function

    Public Function ElaboraFiltroEstatisticasDuquesGeral(Col() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstDuquesGeral.Checked Then
            If ChiaveScartata(FiltroEstDuquesGeral, UnisciValori(TotaliFinestre(PariFinestre(Col, 2), 2))) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstDuques()
        AssegnaDaEstatisticaCarregada(FiltroEstDuques, Lotofacil.CbAtivarFiltroEstDuques, Lotofacil.ButtonFiltroEstDuques)
    End Sub

    Public Sub AssegnaDaEstatisticaCarregadaEstDuquesGeral()
        AssegnaDaEstatisticaCarregada(FiltroEstDuquesGeral, Lotofacil.CbAtivarFiltroEstDuquesGeral, Lotofacil.ButtonFiltroEstDuquesGeral)
    End Sub

#End Region

End Module
