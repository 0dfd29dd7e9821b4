''' <summary>
''' Lazily fills the statistics shown on the pages of the main form's tab controls. Each handler
''' takes a TabControl, reads the Name of its selected page and, for the first page that matches and
''' whose statistics flag is still False, calls the routines that assign that page's values.
''' Sub_TabControl1_SelectedIndexChanged covers the outer control, and for each outer page it also
''' checks which page of the matching nested control on Lotofacil is showing. The other handlers
''' repeat the same page-to-routine mapping for one nested control each. Page names are compared as
''' literal strings, so a page renamed in the designer silently stops matching its branch. The flags
''' are only read here and never set, so whether a page is filled again on a later visit depends on
''' the routines that are called.
''' </summary>
Module M_TabControls

    ''' <summary>
    ''' Handler for the outer control, built as one If/ElseIf chain, so at most one branch runs per
    ''' call, chosen by the pair of outer page and inner page. VB's And does not short-circuit, so
    ''' every condition reached reads the nested control's SelectedTab.Name even when the outer name
    ''' already fails. Each nested control must therefore have a selected page when this runs. For
    ''' example, outer TabPagePulos, inner TabControlPulos_TabPagePulo and Pulo.EstatisticaBaixada
    ''' False call AssegnaValoriPulo then AssegnaValoriPuloPosTotais; with the flag True the chain
    ''' falls through and nothing runs.
    ''' </summary>
    Public Sub Sub_TabControl1_SelectedIndexChanged(TabC As TabControl)

        ' The Limitador branch reads the page name from Lotofacil.TabControl1 instead of TabC and
        ' checks no nested control, so it depends only on that form control's selection and on
        ' Limitador.EstatisticaBaixada.
        If Lotofacil.TabControl1.SelectedTab.Name = "TabPageLimitador" And Limitador.EstatisticaBaixada = False Then
            AssegnaValoriLimitador()

        ElseIf TabC.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageDuques" And Duques.EstatisticaBaixada = False Then
            ' The Duques page needs two calls, values then totals, and both sit under the single
            ' Duques flag check.
            AssegnaValoriDuques()
            AssegnaValoriDuquesTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageTrios" And Trios.EstatisticaBaixada = False Then
            ' The Trios page makes three calls under one flag: values, totals, then sums.
            AssegnaValoriTrios()
            AssegnaValoriTriosTotais()
            AssegnaValoriTriosSoma()

        ElseIf TabC.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageEspelho" And Espelho.EstatisticaBaixada = False Then
            AssegnaValoriEspelho()

        ElseIf TabC.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPageGrupos10" And Grupos10.EstatisticaBaixada = False Then
            AssegnaValoriGrupos10()

        ElseIf TabC.SelectedTab.Name = "TabPagePosicoes" And Lotofacil.TabControlPosicoes.SelectedTab.Name = "TabControlPosicoes_TabPagePosicoes" And Posizione_EstatisticaBaixada = False Then
            ' This page's flag is the plain variable Posizione_EstatisticaBaixada rather than a
            ' member of an object, so it is gated separately from the other Posicoes pages.
            AssegnaValoriPosizione()

        ElseIf TabC.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageParesImpares" And PariLF.EstatisticaBaixada = False Then
            ' From here the branches cover the even/odd pages, with each inner page gated by its
            ' own object's flag.
            AssegnaValoriPares()

        ElseIf TabC.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageParesConsecutivos" And ParesConsecutivos.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriParesConsecutivos()

        ElseIf TabC.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabControlParesImpares_TabPageImparesConsecutivos" And ImparesConsecutivos.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriImparesConsecutivos()

        ElseIf TabC.SelectedTab.Name = "TabPageParesImpares" And Lotofacil.TabControlParesImpares.SelectedTab.Name = "TabPageParesImpares_TabPageSanduiche" And Sanduiche_1.EstatisticaBaixada = False Then
            ' The Sanduiche page name carries the prefix TabPageParesImpares_ rather than
            ' TabControlParesImpares_, and it must match the designer's Name exactly as written
            ' here.
            AssegnaValoriSanduiche()

        ElseIf TabC.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Cons2" And Consecutivos2_EstatisticaBaixada = False Then
            ' Consecutivos2 also uses a plain variable flag, Consecutivos2_EstatisticaBaixada.
            Lotofacil.AssegnaValoriConsecutivi2()

        ElseIf TabC.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Duplos" And Duplas.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriDuplas()

        ElseIf TabC.SelectedTab.Name = "TabPageConsecutivos" And Lotofacil.TabControlConsecutivos.SelectedTab.Name = "TabPageConsecutivos_Sequencias" And Sequencias.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriSequencias()

        ElseIf TabC.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhasColunas" And LinhasColunas.EstatisticaBaixada = False Then
            AssegnaValoriLinhasColunas()

        ElseIf TabC.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhas" And DezenasXLinhas.EstatisticaBaixada = False Then
            AssegnaValoriDezenasXLinhas()

        ElseIf TabC.SelectedTab.Name = "TabPageLinhasColunas" And Lotofacil.TabControlLinhasColunas.SelectedTab.Name = "TabControlLinhasColunas_TabPageColunas" And DezenasXColunas.EstatisticaBaixada = False Then
            AssegnaValoriDezenasXColunas()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageDistancia" And MaxDistanza.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriMaxDistanza()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPagePulo" And Pulo.EstatisticaBaixada = False Then
            ' Each Pulo-family page calls its values routine first and its totals routine second,
            ' both under that page's one flag.
            Lotofacil.AssegnaValoriPulo()
            Lotofacil.AssegnaValoriPuloPosTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPagePulo3x5" And Pulo3x5.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriPulo3x5()
            Lotofacil.AssegnaValoriPulo3x5Totais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageColunasInternos" And PulosInternosColunas.EstatisticaBaixada = False Then
            AssegnaValoriPulosInternosColunas()
            AssegnaValoriPulosInternosColunasTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageColunasExternos" And PulosExternosColunas.EstatisticaBaixada = False Then
            AssegnaValoriPulosExternosColunas()
            AssegnaValoriPulosExternosColunasTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageLinhasInternos" And PulosInternosLinhas.EstatisticaBaixada = False Then
            AssegnaValoriPulosInternosLinhas()
            AssegnaValoriPulosInternosLinhasTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageLinhasExternos" And PulosExternosLinhas.EstatisticaBaixada = False Then
            AssegnaValoriPulosExternosLinhas()
            AssegnaValoriPulosExternosLinhasTotais()

        ElseIf TabC.SelectedTab.Name = "TabPagePulos" And Lotofacil.TabControlPulos.SelectedTab.Name = "TabControlPulos_TabPageInterrupcoes" And Interrupcoes.EstatisticaBaixada = False Then
            AssegnaValoriInterrupcoes()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_QualquerPosicao" And Repeticoes.EstatisticaBaixadaR = False Then
            ' Repeticoes has two flags. EstatisticaBaixadaR gates TPR_QualquerPosicao, and
            ' EstatisticaBaixadaAB gates TPR_Todos, so those two pages load independently of each
            ' other.
            AssegnaValoriRepeticoes()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Repeticoes2G" And Repeticoes2G.EstatisticaBaixada = False Then
            ' The 2G page fills its data in two calls, 1_8 and then 9_15.
            Lotofacil.AssegnaValoriRepeticoes2G1_8()
            Lotofacil.AssegnaValoriRepeticoes2G9_15()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_MesmaPosicao" And RepMesmaP.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriRepMesmaP1()
            Lotofacil.AssegnaValoriRepMesmaP2()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Todos" And Repeticoes.EstatisticaBaixadaAB = False Then
            ' TPR_Todos runs four calls in this order, Nud A, values A, Nud B, values B, all under
            ' the single EstatisticaBaixadaAB check.
            AsegnaNudRepeticoesTodosA()
            AssegnaValoriRepeticoesTodosA()
            AsegnaNudRepeticoesTodosB()
            AssegnaValoriRepeticoesTodosB()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_GruposA" And RepeticoesGruposA.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesGA()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_GruposB" And RepeticoesGruposB.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesGB()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_LinhasColunas" And RepeticoesLC.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriRepeticoesLC()

        ElseIf TabC.SelectedTab.Name = "TabPageRepeticoesNew" And Lotofacil.TabControlRepeticoes.SelectedTab.Name = "TPR_Diferencas" And RepeticoesSomaDiff.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesSD()

        ElseIf TabC.SelectedTab.Name = "TabPagePontuacao2" And Lotofacil.TabControlPontuacao.SelectedTab.Name = "TabControlPontuacao_TabPagePontuacaoNova" And Pontuacao50.EstatisticaBaixada = False Then
            ' Only the new-scoring page of TabControlPontuacao is handled, with the Nud call made
            ' before the values call.
            AssegnaNudPontuacao50()
            AssegnaValoriPontuacao50()

        End If

    End Sub

    ''' <summary>
    ''' Handler for the scoring control. It mirrors the last outer branch, and selecting any other
    ''' scoring page does nothing.
    ''' </summary>
    Public Sub Sub_TabControlPontuacao_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabControlPontuacao_TabPagePontuacaoNova" And Pontuacao50.EstatisticaBaixada = False Then
            AssegnaNudPontuacao50()
            AssegnaValoriPontuacao50()
        End If

    End Sub


    ''' <summary>
    ''' Same mapping as the TabPageRepeticoesNew branches of the outer handler, keyed only on the
    ''' inner page name. Switching pages within the repetitions control therefore fills the page
    ''' just shown without checking the outer page.
    ''' </summary>
    Public Sub Sub_TabControlRepeticoes_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TPR_QualquerPosicao" And Repeticoes.EstatisticaBaixadaR = False Then
            ' Uses EstatisticaBaixadaR, while TPR_Todos below uses EstatisticaBaixadaAB of the
            ' same Repeticoes object.
            AssegnaValoriRepeticoes()

        ElseIf TabC.SelectedTab.Name = "TPR_Repeticoes2G" And Repeticoes2G.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriRepeticoes2G1_8()
            Lotofacil.AssegnaValoriRepeticoes2G9_15()

        ElseIf TabC.SelectedTab.Name = "TPR_MesmaPosicao" And RepMesmaP.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriRepMesmaP1()
            Lotofacil.AssegnaValoriRepMesmaP2()

        ElseIf TabC.SelectedTab.Name = "TPR_Todos" And Repeticoes.EstatisticaBaixadaAB = False Then
            AsegnaNudRepeticoesTodosA()
            AssegnaValoriRepeticoesTodosA()
            AsegnaNudRepeticoesTodosB()
            AssegnaValoriRepeticoesTodosB()

        ElseIf TabC.SelectedTab.Name = "TPR_GruposA" And RepeticoesGruposA.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesGA()

        ElseIf TabC.SelectedTab.Name = "TPR_GruposB" And RepeticoesGruposB.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesGB()

        ElseIf TabC.SelectedTab.Name = "TPR_LinhasColunas" And RepeticoesLC.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriRepeticoesLC()

        ElseIf TabC.SelectedTab.Name = "TPR_Diferencas" And RepeticoesSomaDiff.EstatisticaBaixada = False Then
            AssegnaValoriRepeticoesSD()

        End If

    End Sub

    ''' <summary>
    ''' Inner handler for the Pulos pages, with the same page names and calls as the outer
    ''' TabPagePulos branches.
    ''' </summary>
    Public Sub Sub_TabControlPulos_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabControlPulos_TabPageDistancia" And MaxDistanza.EstatisticaBaixada = False Then
            ' MaxDistanza has one routine, while each of the other Pulos pages adds a totals call
            ' after its values call.
            Lotofacil.AssegnaValoriMaxDistanza()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPagePulo" And Pulo.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriPulo()
            Lotofacil.AssegnaValoriPuloPosTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPagePulo3x5" And Pulo3x5.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriPulo3x5()
            Lotofacil.AssegnaValoriPulo3x5Totais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPageColunasInternos" And PulosInternosColunas.EstatisticaBaixada = False Then
            AssegnaValoriPulosInternosColunas()
            AssegnaValoriPulosInternosColunasTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPageColunasExternos" And PulosExternosColunas.EstatisticaBaixada = False Then
            AssegnaValoriPulosExternosColunas()
            AssegnaValoriPulosExternosColunasTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPageLinhasInternos" And PulosInternosLinhas.EstatisticaBaixada = False Then
            AssegnaValoriPulosInternosLinhas()
            AssegnaValoriPulosInternosLinhasTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPageLinhasExternos" And PulosExternosLinhas.EstatisticaBaixada = False Then
            AssegnaValoriPulosExternosLinhas()
            AssegnaValoriPulosExternosLinhasTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPulos_TabPageInterrupcoes" And Interrupcoes.EstatisticaBaixada = False Then
            ' Interrupcoes is the only Pulos page without a separate totals call.
            AssegnaValoriInterrupcoes()

        End If

    End Sub

    ''' <summary>
    ''' Inner handler for the rows/columns pages. Each of its three pages has its own flag, so
    ''' filling one page does not affect the others.
    ''' </summary>
    Public Sub Sub_TabControlLinhasColunas_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhasColunas" And LinhasColunas.EstatisticaBaixada = False Then
            AssegnaValoriLinhasColunas()

        ElseIf TabC.SelectedTab.Name = "TabControlLinhasColunas_TabPageLinhas" And DezenasXLinhas.EstatisticaBaixada = False Then
            AssegnaValoriDezenasXLinhas()

        ElseIf TabC.SelectedTab.Name = "TabControlLinhasColunas_TabPageColunas" And DezenasXColunas.EstatisticaBaixada = False Then
            AssegnaValoriDezenasXColunas()

        End If

    End Sub

    ''' <summary>
    ''' Inner handler for the consecutive-number pages. The Cons2 page uses the variable
    ''' Consecutivos2_EstatisticaBaixada, and the other two use object flags.
    ''' </summary>
    Public Sub Sub_TabControlConsecutivos_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabPageConsecutivos_Cons2" And Consecutivos2_EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriConsecutivi2()

        ElseIf TabC.SelectedTab.Name = "TabPageConsecutivos_Duplos" And Duplas.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriDuplas()

        ElseIf TabC.SelectedTab.Name = "TabPageConsecutivos_Sequencias" And Sequencias.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriSequencias()

        End If

    End Sub

    ''' <summary>
    ''' Checks Espelho first, unlike the outer handler. Because the five page names are distinct, at
    ''' most one can match, so the branch order does not change which routine runs.
    ''' </summary>
    Public Sub Sub_TabControlPosicoes_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabControlPosicoes_TabPageEspelho" And Espelho.EstatisticaBaixada = False Then
            AssegnaValoriEspelho()

        ElseIf TabC.SelectedTab.Name = "TabControlPosicoes_TabPageDuques" And Duques.EstatisticaBaixada = False Then
            ' The same two Duques calls as the outer handler, in the same order.
            AssegnaValoriDuques()
            AssegnaValoriDuquesTotais()

        ElseIf TabC.SelectedTab.Name = "TabControlPosicoes_TabPageTrios" And Trios.EstatisticaBaixada = False Then
            AssegnaValoriTrios()
            AssegnaValoriTriosTotais()
            AssegnaValoriTriosSoma()

        ElseIf TabC.SelectedTab.Name = "TabControlPosicoes_TabPageGrupos10" And Grupos10.EstatisticaBaixada = False Then
            AssegnaValoriGrupos10()

        ElseIf TabC.SelectedTab.Name = "TabControlPosicoes_TabPagePosicoes" And Posizione_EstatisticaBaixada = False Then
            ' Gated by Posizione_EstatisticaBaixada, the same variable the outer handler tests.
            AssegnaValoriPosizione()

        End If

    End Sub

    ''' <summary>
    ''' Inner handler for the even/odd pages, with the same mapping as the outer TabPageParesImpares
    ''' branches.
    ''' </summary>
    Public Sub Sub_TabControlParesImpares_SelectedIndexChanged(TabC As TabControl)

        If TabC.SelectedTab.Name = "TabControlParesImpares_TabPageParesImpares" And PariLF.EstatisticaBaixada = False Then
            ' PariLF.EstatisticaBaixada gates the plain even/odd page, while the consecutive-even
            ' and consecutive-odd pages each have their own object flag.
            AssegnaValoriPares()

        ElseIf TabC.SelectedTab.Name = "TabControlParesImpares_TabPageParesConsecutivos" And ParesConsecutivos.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriParesConsecutivos()

        ElseIf TabC.SelectedTab.Name = "TabControlParesImpares_TabPageImparesConsecutivos" And ImparesConsecutivos.EstatisticaBaixada = False Then
            Lotofacil.AssegnaValoriImparesConsecutivos()

        ElseIf TabC.SelectedTab.Name = "TabPageParesImpares_TabPageSanduiche" And Sanduiche_1.EstatisticaBaixada = False Then
            ' Reached only when the page Name is exactly TabPageParesImpares_TabPageSanduiche and
            ' Sanduiche_1's flag is False. Any other unmatched name leaves every page untouched.
            AssegnaValoriSanduiche()

        End If
    End Sub


End Module
