''' <summary>
''' Decides whether one candidate game, a byte array of its numbers, passes the configured filters,
''' returning True to keep it and False to drop it. Condizionamento chooses the path from a flag in
''' M_Combinadas. CondizionamentoNormale runs a long fixed chain of checks and stops at the first
''' rejection. CondizionamentoBratevia2 evaluates just five filters and merges their outcomes
''' according to the separate and inverted generation flags. All settings come from shared
''' module-level state and from controls on the Lotofacil form rather than from parameters, and
''' CondizionamentiAttivi reports whether any of them is switched on.
''' </summary>
Module M_Condizionamento




    ''' <summary>
    ''' Each step returns False as soon as its check fails, so later filters are never evaluated for
    ''' a rejected game. True comes only after every step in the chain has passed, and the order
    ''' decides which filter is the one that rejects.
    ''' </summary>
    Function CondizionamentoNormale(ByVal Col2 As Byte()) As Boolean
        ' With no sets defined, the whole block is skipped, including the two set statistics
        ' checks at its end.
        If IsNothing(Conjuntos.Conjuntos) = False Then
            For Ccj = 0 To Conjuntos.Conjuntos.Length - 1

                If IsNothing(Conjuntos.Conjuntos(Ccj).Grupos) = False Then

                    ' Counts how many active groups of this set land on a quantity marked 2, which
                    ' is treated as an exception. The total is later checked against ListExcecoes.
                    Dim CountExc As Integer = 0
                    For Cg = 0 To Conjuntos.Conjuntos(Ccj).Grupos.Length - 1

                        If Conjuntos.Conjuntos(Ccj).Grupos(Cg).Attivo = True Then
                            ' Counts how many of the group's numbers the game contains. NumeriCond
                            ' is indexed by number minus one, so a positive entry at index 4 puts
                            ' number 5 in the group.
                            Dim CountVinc As Byte = 0
                            For CountV As Byte = 0 To Conjuntos.Conjuntos(Ccj).Grupos(Cg).NumeriCond.Length - 1
                                If Conjuntos.Conjuntos(Ccj).Grupos(Cg).NumeriCond(CountV) > 0 Then
                                    Dim ValoreC = CountV + 1

                                    ' Array.IndexOf returns -1 when the number is absent, so only
                                    ' numbers present in Col2 add to the count.
                                    If Array.IndexOf(Col2, CByte(ValoreC)) <> -1 Then
                                        CountVinc += 1
                                    End If

                                End If
                            Next

                            ' QuantitaCond is indexed by the hit count. A value of 0 rejects the
                            ' game, 2 accepts it but counts an exception, and any other value
                            ' accepts. For example, a group of 1, 2 and 3 against a game holding 2
                            ' and 3 gives CountVinc 2, so QuantitaCond(2) decides.
                            If Conjuntos.Conjuntos(Ccj).Grupos(Cg).QuantitaCond(CountVinc) = 2 Then
                                CountExc += 1
                            ElseIf Conjuntos.Conjuntos(Ccj).Grupos(Cg).QuantitaCond(CountVinc) = 0 Then
                                Return False
                            End If


                        End If


                    Next

                    ' The exception rule applies only when the set lists allowed counts and its
                    ' rule is on. The game's exception count must then be one of them: with
                    ' ListExcecoes {0, 1}, a game where two groups hit a 2-marked quantity is
                    ' rejected.
                    If Conjuntos.Conjuntos(Ccj).ListExcecoes.Count <> 0 _
                        And Conjuntos.Conjuntos(Ccj).AttivaRegra = True Then
                        If Conjuntos.Conjuntos(Ccj).ListExcecoes.Contains(CountExc) = False Then
                            Return False
                        End If
                    End If

                    ' The sum rule totals the hits over all groups of the set, ignoring each
                    ' group's Attivo flag, so a present number listed in two groups adds 2.
                    If Conjuntos.Conjuntos(Ccj).AtivoSomas Then


                        Dim SomaEsiste As Integer = 0
                        For Cg = 0 To Conjuntos.Conjuntos(Ccj).Grupos.Length - 1
                            For CountV As Byte = 0 To Conjuntos.Conjuntos(Ccj).Grupos(Cg).NumeriCond.Length - 1
                                If Conjuntos.Conjuntos(Ccj).Grupos(Cg).NumeriCond(CountV) > 0 Then
                                    Dim ValoreC = CountV + 1
                                    If Array.IndexOf(Col2, CByte(ValoreC)) <> -1 Then
                                        SomaEsiste += 1
                                    End If
                                End If
                            Next
                        Next


                        ' An empty ListSomasQuantidades leaves the total unchecked, so any sum is
                        ' accepted.
                        If Conjuntos.Conjuntos(Ccj).ListSomasQuantidades.Count <> 0 Then
                            If Conjuntos.Conjuntos(Ccj).ListSomasQuantidades.Contains(SomaEsiste) = False Then
                                Return False
                            End If
                        End If

                    End If

                    ' The group-quantity rules receive the set index, so they run once per set,
                    ' after that set's exception and sum rules.
                    If M_Conjuntos_QuantidadesDeGrupos.ElaboraConjuntosQuantidadesDeGrupos(Ccj, Col2) = False Then
                        Return False
                    End If

                End If
            Next
            ' These two checks take no set index, so they run once after the per-set loop rather
            ' than for each set.
            If M_Conjuntos.ElaboraFiltroEstatisticasConjuntosExce(Col2) = False Then
                Return False
            End If
            If M_Conjuntos.ElaboraFiltroEstatisticasConjuntosSomas(Col2) = False Then
                Return False
            End If


        End If

        ' Runs even when no sets are defined, since it sits outside the Conjuntos block.
        If M_Conjuntos_Limitacoes.ElaboraConjuntosLimitacoes(Col2) = False Then
            Return False
        End If


        ' The Soltaza filter set is applied only when its checkbox is ticked.
        If Lotofacil.CbSoltaza.Checked = True Then
            If Lotofacil.CondizionaFiltriSoltaza(Col2) = False Then
                Return False
            End If
        End If

        If M_Chaves.ElaboraChaves(Col2) = False Then
            Return False
        End If

        If M_Combinadas.ElaboraCombinadas(Col2) = False Then
            Return False
        End If

        ' An active affinity rule applies only when its base number is in the game. It then counts
        ' how many of its affinity numbers are also present, and Quantita at that count must be
        ' nonzero. For example, with base 7 present, affinity numbers 3 and 9, and only 9 in the
        ' game, the count is 1 and Quantita(1) = 0 rejects.
        If IsNothing(Afinidade) = False Then
            For CountVinc = 0 To Afinidade.Length - 1
                If Afinidade(CountVinc).Attivo = True Then
                    If Array.IndexOf(Col2, Afinidade(CountVinc).NumeroBase) <> -1 Then

                        Dim CountVincAF As Byte = 0
                        For cloop As Byte = 0 To Afinidade(CountVinc).NumeriAf.Length - 1
                            ' Only entries exactly equal to 1 mark an affinity number, whereas
                            ' NumeriCond above accepts any positive value. Index cloop stands for
                            ' number cloop + 1.
                            If Afinidade(CountVinc).NumeriAf(cloop) = 1 Then
                                Dim VALOREVAF = cloop + 1

                                If Array.IndexOf(Col2, CByte(VALOREVAF)) <> -1 Then
                                    CountVincAF += 1

                                End If
                            End If
                        Next


                        ' Quantita must have an entry for every possible count from 0 up to the
                        ' number of marked affinity numbers.
                        If Afinidade(CountVinc).Quantita(CountVincAF) = 0 Then
                            Return False
                        End If
                    End If
                End If
            Next
        End If


        If Lotofacil.ElaboraConsecutivos2(Col2) = False Then
            Return False
        End If


        If Lotofacil.ElaboraFiltroEstatisticasConsecutivos(Col2) = False Then
            Return False
        End If


        If Lotofacil.ElaboraDuplas(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraSequencias(Col2) = False Then
            Return False
        End If


        ' The rows/columns rule is gated by LinhasColunas.Attivo, while its statistics check just
        ' below is called without that gate.
        If LinhasColunas.Attivo = True Then
            If M_LinhasColunas.ElaboraLinhasColunas(Col2) = False Then
                Return False
            End If
        End If


        If M_LinhasColunas.ElaboraFiltroEstatisticasLinhasColunas(Col2) = False Then
            Return False
        End If

        If M_Pares.ElaboraPares(Col2) = False Then
            Return False
        End If

        If M_Pares.ElaboraFiltroEstatisticasPares(Col2) = False Then
            Return False
        End If

        If M_Sanduiche.ElaboraSanduiche(Col2) = False Then
            Return False
        End If

        ' Somas2 is applied here only when the Soltaza option is off. CondizionamentoBratevia2
        ' checks Somas2 whatever that option is.
        If Lotofacil.CbSoltaza.Checked = False Then
            If Somas2.Ativo = True Then
                If M_Somas2.ElaboraSomas2(Col2) = False Then
                    Return False
                End If
            End If
        End If

        ' SomaPares, AlgSomas and SomaDigitos are each called only when their own settings object
        ' is marked active.
        If SomaPares.Ativo = True Then

            If M_SomaPares.ElaboraSomaPares(Col2) = False Then
                Return False
            End If

        End If

        If AlgSomas.Ativo = True Then
            If Lotofacil.ElaboraAlgSomas(Col2) = False Then
                Return False
            End If
        End If

        If SomaDigitos.Ativa = True Then
            If Lotofacil.ElaboraSomaDigitos(Col2) = False Then
                Return False
            End If

        End If

        If Lotofacil.ElaboraRepeticoes2G1_8(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraRepeticoes2G9_15(Col2) = False Then
            Return False
        End If

        If Lotofacil.Elabora2G(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraMP(Col2) = False Then
            Return False
        End If

        If M_Repeticoes.ElaboraRepeticoes(Col2) = False Then
            Return False
        End If
        If M_RepeticoesSomaDiff.ElaboraRepeticoesSomaDiff(Col2) = False Then
            Return False
        End If

        If M_Soma_ED.ElaboraSoma_ED(Col2) = False Then
            Return False
        End If

        If M_Repeticoes.ElaboraFiltroEstatisticasRepeticoes(Col2) = False Then
            Return False
        End If

        ' Same-position repetition checks compare against past draws, so the block is skipped when
        ' Sorteios is Nothing. Rep1 and Rep2 are then gated separately by their own flags.
        If RepMesmaP.Attivo = True And IsNothing(Sorteios) = False Then

            If RepMesmaP.Rep1.Attivo = True Then
                If Lotofacil.ElaboraRepMP1(Col2) = False Then
                    Return False
                End If
            End If

            If RepMesmaP.Rep2.Attivo = True Then
                If Lotofacil.ElaboraRepMP2(Col2) = False Then
                    Return False
                End If

            End If


        End If

        If M_Repeticoes_Todos_A.ElaboraRepeticoesTodosA(Col2) = False Then
            Return False
        End If

        If M_Repeticoes_Todos_B.ElaboraRepeticoesTodosB(Col2) = False Then
            Return False
        End If


        If M_Repeticoes_Grupos_A.ElaboraRepeticoesGruposA(Col2) = False Then
            Return False
        End If

        If M_Repeticoes_Grupos_A.ElaboraFiltroEstatisticasRepeticoesGruposA(Col2) = False Then
            Return False
        End If

        If M_Repeticoes_Grupos_B.ElaboraRepeticoesGruposB(Col2) = False Then
            Return False
        End If

        If M_Repeticoes_Grupos_B.ElaboraFiltroEstatisticasRepeticoesGruposB(Col2) = False Then
            Return False
        End If

        ' The maximum-distance check runs only when MaxDistanza is active.
        If MaxDistanza.Attivo = True Then
            If Lotofacil.ElaboraMaxDistancia(Col2) = False Then
                Return False
            End If
        End If

        If M_PosicoesSorteios.ElaboraPosizione(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraRegraLinhas(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraFiltroEstatisticasRegrasL(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraRegraColunas(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraFiltroEstatisticasRegrasC(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraRepeticoesL(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraRepeticoesC(Col2) = False Then
            Return False
        End If

        ' ElaboraCsn is applied only when games have 15 numbers and is skipped for any other game
        ' size.
        If DezJogo = 15 Then
            If Lotofacil.ElaboraCsn(Col2) = False Then

                Return False
            End If
        End If

        If M_ExcluirCombinacoes.ElaboraExcluir(Col2) = False Then

            Return False
        End If

        ' Exclusion by the Soltaza file has its own checkbox, independent of CbSoltaza, so either
        ' can be on without the other.
        If Lotofacil.CbAtivarExcluirDaFileSoltaza.Checked = True Then
            If Lotofacil.ElaboraExcluirSoltaza(Col2) = False Then
                Return False
            End If
        End If


        If M_NoveFora.ElaboraNovesFora(Col2) = False Then
            Return False
        End If
        If M_NoveFora.ElaboraFiltroEstatisticasNovefora(Col2) = False Then
            Return False
        End If


        If M_Grupos10.ElaboraFiltroEstatisticasGrupos10(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraAlgarismos(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraFiltroEstatisticasAlgarismos(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraPulo(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraFiltroEstatisticasDistancia(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraFiltroEstatisticasPuloPosicao(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraPuloPosTotais(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraPulo3x5(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraPulo3x5Totais(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraQuadrantes(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraQuadrantesRep_QualquerP(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraQuadrantesRep_MesmaP(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraGrupos3x8(Col2) = False Then
            Return False
        End If

        If M_limitador.ElaboraLimitador(Col2) = False Then
            Return False
        End If

        If M_PulosColunasInterno.ElaboraPulosInternosColunas(Col2) = False Then
            Return False
        End If

        If M_PulosColunasInterno.ElaboraPulosInternosColunasTotais(Col2) = False Then
            Return False
        End If

        If M_PulosColunasExterno.ElaboraPulosExternosColunas(Col2) = False Then
            Return False
        End If


        If M_PulosColunasExterno.ElaboraPulosExternosColunasTotais(Col2) = False Then
            Return False
        End If

        If M_PulosLinhasInterno.ElaboraPulosInternosLinhas(Col2) = False Then
            Return False
        End If


        If M_PulosLinhasInterno.ElaboraPulosInternosLinhasTotais(Col2) = False Then
            Return False
        End If

        If M_PulosLinhasExternos.ElaboraPulosExternosLinhas(Col2) = False Then
            Return False
        End If


        If M_PulosLinhasExternos.ElaboraPulosExternosLinhasTotais(Col2) = False Then
            Return False
        End If

        If M_Interrupcoes.ElaboraInterrupcoes(Col2) = False Then
            Return False
        End If

        If M_SomaOpostos.ElaboraOpostos(Col2) = False Then
            Return False
        End If

        If M_SomaOpostos.ElaboraFiltroEstatisticasOpostos(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraParesConsecutivos(Col2) = False Then
            Return False
        End If

        If Lotofacil.ElaboraImparesConsecutivos(Col2) = False Then
            Return False
        End If

        If M_GruposPorPosicao.ElaboraGruposPorPosicao(Col2) = False Then
            Return False
        End If


        If M_Espelho.ElaboraEspelho(Col2) = False Then
            Return False
        End If

        If M_Espelho.ElaboraFiltroEstatisticasEspelho(Col2) = False Then
            Return False
        End If

        If M_Duques.ElaboraDuques(Col2) = False Then
            Return False
        End If


        If M_Duques.ElaboraFiltroEstatisticasDuques(Col2) = False Then
            Return False
        End If


        If M_Duques.ElaboraDuquesTotais(Col2) = False Then
            Return False
        End If

        If M_Duques.ElaboraFiltroEstatisticasDuquesGeral(Col2) = False Then
            Return False
        End If

        If M_Trios.ElaboraTrios(Col2) = False Then
            Return False
        End If


        If M_Trios.ElaboraFiltroEstatisticasTrios(Col2) = False Then
            Return False
        End If


        If M_Trios.ElaboraTriosTotais(Col2) = False Then
            Return False
        End If

        If M_Trios.ElaboraFiltroEstatisticasTriosGeral(Col2) = False Then
            Return False
        End If


        If M_Trios.ElaboraTriosSoma(Col2) = False Then
            Return False
        End If

        If M_DezenasXLinhas.ElaboraDezenasXLinhas(Col2) = False Then
            Return False
        End If

        If M_DezenasXLinhas.ElaboraFiltroEstatisticasDezenasXLinhas(Col2) = False Then
            Return False
        End If


        If M_DezenasXColunas.ElaboraDezenasXColunas(Col2) = False Then
            Return False
        End If

        If M_DezenasXColunas.ElaboraFiltroEstatisticasDezenasXColunas(Col2) = False Then
            Return False
        End If

        If M_Naipes.ElaboraNaipes(Col2) = False Then
            Return False
        End If

        If M_NaipesColunas.ElaboraNaipesColunas(Col2) = False Then
            Return False
        End If

        If M_NaipesColunas.ElaboraNaipesColunas(Col2) = False Then
            Return False
        End If

        'GRUPPO PONTI
        If Lotofacil.ElaboraPontuacao(Col2) = False Then
            Return False
        End If
        'GRUPPO 50
        If M_Pontuacao50.ElaboraPontuacao50(Col2) = False Then
            Return False
        End If

        If M_Pontuacao50.ElaboraFiltroEstatisticasPontuacao50(Col2) = False Then
            Return False
        End If

        ' Reached only when no step in the chain rejected the game.
        Return True
    End Function

    ''' <summary>
    ''' Evaluates only the Combinadas, Somas2, SomaPares, opposites and Soma_ED filters, without
    ''' stopping early, then merges the five outcomes. It never consults the rest of the
    ''' CondizionamentoNormale chain.
    ''' </summary>
    Function CondizionamentoBratevia2(ByVal Col2 As Byte()) As Boolean


        ' Set to 1 at the first active GruppoCondB entry. The Combinadas check runs only then, so
        ' with no active group it stays "0".
        Dim ContrGruppoB As Integer = 0

        If Not IsNothing(GruppoCondB) Then
            For M = 0 To GruppoCondB.Length - 1
                If GruppoCondB(M).Attivo = True Then
                    ContrGruppoB = 1
                    Exit For
                End If
            Next
        End If


        ' The five outcome variables share one encoding: "0" when the filter is not set, "T" when
        ' it accepts Col2, and "F" when it rejects it.
        Dim TestoComb = "0"
        If ContrGruppoB = 1 Then

            If M_Combinadas.ElaboraCombinadasBratevia2(Col2) = True Then
                TestoComb = "T"
            Else
                TestoComb = "F"
            End If

        End If

        Dim Testo2 = "0"
        If Somas2.Ativo = True Then
            If M_Somas2.ElaboraSomas2(Col2) = True Then
                Testo2 = "T"
            Else
                Testo2 = "F"
            End If
        End If

        Dim TestoP = "0"
        If SomaPares.Ativo = True Then
            If M_SomaPares.ElaboraSomaPares(Col2) = True Then
                TestoP = "T"
            Else
                TestoP = "F"
            End If
        End If

        Dim TestOppositi = "0"
        ' ControllaOpostos and ControllaSoma_ED report whether those filters are set, and the
        ' matching Elabora check runs only when they are.
        If M_SomaOpostos.ControllaOpostos() = True Then
            If M_SomaOpostos.ElaboraOpostos(Col2) = True Then
                TestOppositi = "T"
            Else
                TestOppositi = "F"
            End If
        End If


        Dim TestoED = "0"
        If M_Soma_ED.ControllaSoma_ED() = True Then
            If M_Soma_ED.ElaboraSoma_ED(Col2) = True Then
                TestoED = "T"
            Else
                TestoED = "F"
            End If
        End If


        ' With none of the five filters set, every game is accepted.
        If TestoComb = "0" And Testo2 = "0" And TestoP = "0" And TestOppositi = "0" And TestoED = "0" Then

            Return True

        Else


            ' GerarSeparado treats the active filters as alternatives. A game passes if any active
            ' filter accepts it, or, with GerarInvertido, only if none does.
            If M_Combinadas.Combinadas_GerarSeparado = True Then


                If M_Combinadas.Combinadas_GerarInvertido = True Then
                    ' In every mode an inactive "0" counts as neither a pass nor a failure.
                    If (TestoComb = "F" Or TestoComb = "0") And
                       (Testo2 = "F" Or Testo2 = "0") And
                       (TestoP = "F" Or TestoP = "0") And
                       (TestOppositi = "F" Or TestOppositi = "0") And
                       (TestoED = "F" Or TestoED = "0") Then
                        Return True
                    Else
                        Return False
                    End If
                Else

                    If TestoComb = "T" Or
                       Testo2 = "T" Or
                      TestoP = "T" Or
                      TestOppositi = "T" Or
                      TestoED = "T" Then
                        Return True
                    Else
                        Return False
                    End If


                End If

            Else

                ' Otherwise the active filters must hold together. A game passes only if none
                ' rejects it, or, with GerarInvertido, if at least one does. For example, with
                ' Somas2 "T", SomaPares "F" and the rest "0", separate accepts, separate inverted
                ' rejects, joint rejects and joint inverted accepts.
                If M_Combinadas.Combinadas_GerarInvertido = True Then

                    If TestoComb = "F" Or
                       Testo2 = "F" Or
                       TestoP = "F" Or
                       TestOppositi = "F" Or
                       TestoED = "F" Then
                        Return True
                    Else
                        Return False
                    End If


                Else

                    If (TestoComb = "T" Or TestoComb = "0") And
                       (Testo2 = "T" Or Testo2 = "0") And
                       (TestoP = "T" Or TestoP = "0") And
                       (TestOppositi = "T" Or TestOppositi = "0") And
                       (TestoED = "T" Or TestoED = "0") Then
                        Return True
                    Else
                        Return False
                    End If

                End If
            End If


        End If


    End Function


    ''' <summary>
    ''' Filter chain for one game. "Processar apenas os meus filtros" (FormBratevia) limits it to the
    ''' Combinadas and Somas filters; otherwise every filter runs.
    ''' </summary>
    Function Condizionamento(ByVal Col2 As Byte()) As Boolean
        ' When the flag is set, CondizionamentoBratevia2 alone decides and no other filter of the
        ' normal chain is consulted.
        If M_Combinadas.Combinadas_ProcessaFiltrosBratevia = True Then
            Return CondizionamentoBratevia2(Col2)
        End If
        Return CondizionamentoNormale(Col2)
    End Function

    ''' <summary>
    ''' True when at least one filter is active, so that Condizionamento must run. The tab markers
    ''' ("*") are refreshed first; any marked filter tab counts. Fixas and Redução are handled by
    ''' their own steps, so only the exclusion filter of the Redução tab counts here.
    ''' </summary>
    Function CondizionamentiAttivi() As Boolean
        Try
            ' The refresh must come before the tab loop, because the loop reads the "*" prefix
            ' that it writes into the tab captions.
            M_AsteriscoTabControls.M_VerificaAsteriscoParaTodos()
        Catch ex As Exception
            ' The markers could not all be refreshed: the filters run, and with none active they
            ' accept every game.
            Return True
        End Try
        For Each T As TabPage In Lotofacil.TabControl1.TabPages
            If T.Name <> "TabPageFisse" And T.Name <> "TabPageReducao" Then
                ' Mid with start 1 and length 1 takes the caption's first character, so a tab
                ' captioned "*Somas" counts as an active filter.
                If Mid(T.Text, 1, 1) = "*" Then Return True
            End If
        Next
        Try
            ' If ControllaExcluir throws, the catch below swallows the exception and the decision
            ' falls to the checks that follow.
            If M_ExcluirCombinacoes.ControllaExcluir() = True Then Return True
        Catch ex As Exception
            ' No exclusion list yet: that filter is off.
        End Try
        ' Only the presence of the Conjuntos array is tested, so a defined array whose groups are
        ' all inactive still counts.
        If Not IsNothing(Conjuntos.Conjuntos) Then Return True
        If Lotofacil.CbSoltaza.Checked = True Then Return True
        If Lotofacil.CbAtivarExcluirDaFileSoltaza.Checked = True Then Return True
        ' This flag alone makes the result True, even when none of the five Bratevia filters is
        ' set, and CondizionamentoBratevia2 then accepts every game.
        If M_Combinadas.Combinadas_ProcessaFiltrosBratevia = True Then Return True
        Return False
    End Function

End Module
