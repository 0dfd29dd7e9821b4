' Holds the module-wide statistic records and refreshes the statistics and filter panels of the
' main Lotofacil form. RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil splits its work in two
' parts. The value tables behind a tab are recomputed only when that tab and its inner tab are the
' ones selected. Reference-draw boxes, filter panels, sums and the other remaining parts are
' refreshed on every call. MetteEstatisticaBaixadaFalse clears the EstatisticaBaixada flags of
' these records and of a few others. Each call reads the form's current tab selection, so what
' gets recomputed depends on which page is showing when it runs.
Partial Module ModuleGlobale
    ''' <summary>
    ''' Of the four Sanduiche records, only Sanduiche_1 has its EstatisticaBaixada flag cleared in
    ''' MetteEstatisticaBaixadaFalse.
    ''' </summary>
    Public Sanduiche_1 As TipoSanduiche
    Public Sanduiche_2 As TipoSanduiche
    Public Sanduiche_3 As TipoSanduiche
    Public Sanduiche_4 As TipoSanduiche
    Public Sequencias As TipoConsecSequencias
    Public Duplas As TipoConsecDuplas
    Public DezenasXColunas As TipoDezenasXLC
    Public DezenasXLinhas As TipoDezenasXLC
    Public ImparesConsecutivos As TipoParesImparesConsecutivos
    Public ParesConsecutivos As TipoParesImparesConsecutivos
    Public PulosExternosColunas As TipoPulos_LCIE
    Public PulosInternosColunas As TipoPulos_LCIE
    Public PulosExternosLinhas As TipoPulos_LCIE
    Public PulosInternosLinhas As TipoPulos_LCIE
    Public Limitador As TipoLimitador
    Public RepMesmaP As TipoRepeticoesMesmaP
    Public Pulo As TipoPulo
    Public Pulo3x5 As TipoPulo3x5
    Public RepeticoesLC As TipoRepeticoesLC
    Public MaxDistanza As TipoMaxDistanza
    Public LinhasColunas As TipoLinhasColunas
    Public PariLF As TipoPari
    ''' <summary>
    ''' Repeticoes carries two separate flags, EstatisticaBaixadaR and EstatisticaBaixadaAB, and
    ''' MetteEstatisticaBaixadaFalse clears both.
    ''' </summary>
    Public Repeticoes As TipoRepeticoes
    Public RepeticoesSomaDiff As TipoRepeticoesMP
    Public Repeticoes2G As TipoRepeticoes2G
    Public RepeticoesGruposA As TipoRepeticoesGrupos
    Public RepeticoesGruposB As TipoRepeticoesGrupos
    ''' <summary>
    ''' A standalone flag rather than a field of a record, because no Consecutivos2 record is
    ''' declared here; MetteEstatisticaBaixadaFalse clears it alongside the record flags.
    ''' </summary>
    Public Consecutivos2_EstatisticaBaixada As Boolean

    ''' <summary>
    ''' Every selected-tab test compares control Name strings, so renaming a TabPage in the designer
    ''' silently stops its branch from running. Inside each ElseIf chain, at most one inner-tab
    ''' branch runs per call.
    ''' </summary>
    Public Sub RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil()

        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageLimitador" Then AssegnaValoriLimitador()

        AssegnaNUDsorteioDeReferenciaLimitador()

        ' Only the inner tab currently showing under TabPageParesImpares is recomputed. The other
        ' three inner tabs keep whatever values they had in this call.
        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageParesImpares" Then
            AssegnaValoriPares()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageParesConsecutivos" Then
            Lotofacil.AssegnaValoriParesConsecutivos()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageImparesConsecutivos" Then
            Lotofacil.AssegnaValoriImparesConsecutivos()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabPageParesImpares_TabPageSanduiche" Then
            AssegnaValoriSanduiche()
        End If

        ' The A and B repetition boxes are assigned before the Repeticoes branches below, whatever
        ' tab is selected.
        AsegnaNudRepeticoesTodosA()
        AsegnaNudRepeticoesTodosB()

        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_QualquerPosicao" Then
            AssegnaValoriRepeticoes()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Repeticoes2G" Then
            Lotofacil.AssegnaValoriRepeticoes2G1_8()
            Lotofacil.AssegnaValoriRepeticoes2G9_15()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_MesmaPosicao" Then
            Lotofacil.AssegnaValoriRepMesmaP1()
            Lotofacil.AssegnaValoriRepMesmaP2()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Todos" Then
            ' On TPR_Todos, both the A and the B tables are recomputed, matching the two box
            ' refreshes made above.
            AssegnaValoriRepeticoesTodosA()
            AssegnaValoriRepeticoesTodosB()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_GruposA" Then
            AssegnaValoriRepeticoesGA()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_GruposB" Then
            AssegnaValoriRepeticoesGB()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_LinhasColunas" Then
            Lotofacil.AssegnaValoriRepeticoesLC()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Diferencas" Then
            AssegnaValoriRepeticoesSD()
        End If

        ' These reference-draw refreshes run unconditionally, unlike the value tables they belong
        ' to. The boxes therefore stay current even for tabs that are not showing.
        Lotofacil.AssegnaNUDsorteioDeReferenciaLC()

        Lotofacil.AssegnaNUDsorteioDeReferenciaRepeticoes2G()
        AssegnaNUDsorteioDeReferencia()
        AssegnaNUDsorteioDeReferenciaSD()
        Lotofacil.AssegnaNUDsorteioDeReferencia_Quadrantes_QualquerP()
        Lotofacil.AssegnaNUDsorteioDeReferenciaMesmaP()
        AssegnaNUDsorteioDeReferenciaGruposA()
        AssegnaNUDsorteioDeReferenciaGruposB()

        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Cons2" Then
            Lotofacil.AssegnaValoriConsecutivi2()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Duplos" Then
            Lotofacil.AssegnaValoriDuplas()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Sequencias" Then
            Lotofacil.AssegnaValoriSequencias()
        End If


        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhasColunas" Then
            AssegnaValoriLinhasColunas()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhas" Then
            AssegnaValoriDezenasXLinhas()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageColunas" Then
            AssegnaValoriDezenasXColunas()
        End If


        If Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageDistancia" Then
            Lotofacil.AssegnaValoriMaxDistanza()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPagePulo" Then
            ' Each Pulos inner tab recomputes its table together with its totals, so the two never
            ' come from different calls.
            Lotofacil.AssegnaValoriPulo()
            Lotofacil.AssegnaValoriPuloPosTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPagePulo3x5" Then
            Lotofacil.AssegnaValoriPulo3x5()
            Lotofacil.AssegnaValoriPulo3x5Totais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageColunasInternos" Then
            AssegnaValoriPulosInternosColunas()
            AssegnaValoriPulosInternosColunasTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageColunasExternos" Then
            AssegnaValoriPulosExternosColunas()
            AssegnaValoriPulosExternosColunasTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageLinhasInternos" Then
            AssegnaValoriPulosInternosLinhas()
            AssegnaValoriPulosInternosLinhasTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageLinhasExternos" Then
            AssegnaValoriPulosExternosLinhas()
            AssegnaValoriPulosExternosLinhasTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageInterrupcoes" Then
            AssegnaValoriInterrupcoes()
        End If


        ' Grupos10, Espelho, Duques and Trios setup runs on every call. Their value tables are
        ' only recomputed in the TabPagePosicoes branches further down.
        AssegnaNudGrupos10()
        AssegnaEspelho()
        AssegnaDuques()
        AssegnaDuquesTotais()
        AssegnaTrios()
        AssegnaTriosTotais()
        AssegnaTriosSoma()

        If Lotofacil.TabControl1.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPagePosicoes" Then
            AssegnaValoriPosizione()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageGrupos10" Then
            AssegnaValoriGrupos10()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageEspelho" Then
            AtivarEspelhoDaSorteiosCarregados()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageDuques" Then
            AssegnaValoriDuques()
            AssegnaValoriDuquesTotais()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageTrios" Then
            AssegnaValoriTrios()
            AssegnaValoriTriosTotais()
            AssegnaValoriTriosSoma()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePontuacao2" And (Lotofacil.TabControlPontuacao.SelectedTab.Name = "TabControlPontuacao_TabPagePontuacaoNova" Or Lotofacil.TabControlPontuacao.SelectedTab.Name = "TabControlPontuacao_TabPagePontuacaoNovaSoma") Then
            AssegnaNudPontuacao50()
            AssegnaValoriPontuacao50()
        ElseIf Lotofacil.TabControl1.SelectedTab.Name = "TabPagePontuacao2" And Lotofacil.TabControlPontuacao.SelectedTab.Name = "TabControlPontuacao_TabPagePontuacaoVelha" Then
        End If

        AssegnaSorteioDeReferenciaEstatisticas()
        ' Refreshes filter A over Sorteios for the two groups shown in box0 and box1. For group
        ' BarraFiltroA.Value - 1 - i, it uses draws NUDi to NUDf (1-based). Count label q receives
        ' the number of draws in that range in which the group had q hits, and the label of the
        ' last draw in the range turns red. For example, hit counts 2, 0, 2 over three draws give
        ' label 0 the text "1" and label 2 the text "2", with label 2 in red. When GruppoCondLF or
        ' Sorteios is Nothing, only the asterisk check runs.
        AssegnaFiltroA()

        ' Filter B and Af are refreshed right after filter A on every call, independent of the
        ' selected tab.
        Lotofacil.AssegnaFiltroB()
        Lotofacil.AssegnaFiltroAf()

        ' Created stays False until the ConjuntosChaves form has been shown. The refresh is
        ' skipped when the form has never been opened.
        If ConjuntosChaves.Created Then ConjuntosChaves.AssegnaConjunto()

        AssegnaValoriSomas2()
        AssegnaValoriSomasED()
        AssegnaValoriSomaPares()

        Lotofacil.AssegnaValoriAlgSomas()
        Lotofacil.AssegnaValoriSomaDigitos()
        Lotofacil.AssegnaNudRegra()
        Lotofacil.AssegnaValoriRegraLinhas()
        Lotofacil.AssegnaValoriQuebraLinhas()
        Lotofacil.AssegnaValoriRegraColunas()
        Lotofacil.AssegnaValoriQuebraColunas()
        Lotofacil.AsegnaNudCsn()
        Lotofacil.AssegnaValoriCSN()

        AssegnaValoriNovesFora()
        Lotofacil.AssegnaValoriAlgarismos()
        Lotofacil.AssegnaNUDConcursoQuadrantes_Q()
        Lotofacil.AssegnaValoriQuadrantes()
        Lotofacil.AssegnaValoriQuadrantesRep_QualquerP()
        Lotofacil.AssegnaValoriQuadrantesRep_MesmaP()
        Lotofacil.AssegnaGrupos3x8()
        AssegnaValoriOpostos()
        AssegnaGruposPorPosicao()
        AssegnaNudSorteioReferenciaRep()
        AssegnaValoriNaipes()
        AssegnaValoriNaipesColunas()
        Lotofacil.AssegnaNudPontuacao()
        Lotofacil.AssegnaValoriPontuacao()

        ' Runs after all per-tab and always-on refreshes above.
        AssegnaDaEstatisticaCarregadaTodos()

        ' The two Jalrania buttons and the auto button are enabled only at the end, after the
        ' whole refresh has run without an exception.
        Lotofacil.ButtonAttiva2gJalrania.Enabled = True
        Lotofacil.ButtonAttivaMPJalrania.Enabled = True
        Lotofacil.ButtonAutoEnabled()

    End Sub

    ''' <summary>
    ''' Sets every listed EstatisticaBaixada flag to False. The list covers record flags, the two
    ''' Repeticoes flags, and the standalone Posizione and Consecutivos2 flags. Any new statistic
    ''' with such a flag has to be added here, or it will keep its old value.
    ''' </summary>
    Public Sub MetteEstatisticaBaixadaFalse()
        Duques.EstatisticaBaixada = False
        Espelho.EstatisticaBaixada = False
        Grupos10.EstatisticaBaixada = False
        Posizione_EstatisticaBaixada = False
        PariLF.EstatisticaBaixada = False
        ParesConsecutivos.EstatisticaBaixada = False
        ImparesConsecutivos.EstatisticaBaixada = False
        Sanduiche_1.EstatisticaBaixada = False
        Consecutivos2_EstatisticaBaixada = False
        Duplas.EstatisticaBaixada = False
        Sequencias.EstatisticaBaixada = False
        LinhasColunas.EstatisticaBaixada = False
        DezenasXLinhas.EstatisticaBaixada = False
        DezenasXColunas.EstatisticaBaixada = False
        MaxDistanza.EstatisticaBaixada = False
        Pulo.EstatisticaBaixada = False
        Pulo3x5.EstatisticaBaixada = False
        PulosInternosColunas.EstatisticaBaixada = False
        PulosExternosColunas.EstatisticaBaixada = False
        PulosInternosLinhas.EstatisticaBaixada = False
        PulosExternosLinhas.EstatisticaBaixada = False
        Repeticoes.EstatisticaBaixadaR = False
        Repeticoes2G.EstatisticaBaixada = False
        RepMesmaP.EstatisticaBaixada = False
        Repeticoes.EstatisticaBaixadaAB = False
        RepeticoesGruposA.EstatisticaBaixada = False
        RepeticoesGruposB.EstatisticaBaixada = False
        RepeticoesLC.EstatisticaBaixada = False
        RepeticoesSomaDiff.EstatisticaBaixada = False
        Limitador.EstatisticaBaixada = False
    End Sub

End Module
