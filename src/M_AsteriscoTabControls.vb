''' <summary>
''' Keeps an asterisk at the start of tab captions on the Lotofacil form while any filter behind
''' that tab is switched on, and removes it when none is. Each sub-tab method reads one or more
''' Boolean sources, such as module results, state objects and checkboxes, joined with Or. It passes
''' the result to CambiaTab and then calls its group's M_TabPage method. That method recomputes the
''' parent page in TabControl1 from the filters' state objects and checkboxes.
''' M_VerificaAsteriscoParaTodos refreshes every tab in turn. Four module fields carry sub-tab
''' results into the parent methods, so a group's parent marker is only current once its whole group
''' has run.
''' </summary>
Module M_AsteriscoTabControls
    ''' <summary>
    ''' Last value of Lotofacil.ControllaMP, written by M_ControllaRepMesmaP and read by
    ''' M_TabPageRepeticoesDeDezenas; it starts False and keeps its value between refreshes until
    ''' that method sets it again.
    ''' </summary>
    Private M_AtivaFiltroRepMP As Boolean
    ''' <summary>
    ''' Last value of Lotofacil.Controlla2G, written by M_ControllaRepeticoes2G and read by
    ''' M_TabPageRepeticoesDeDezenas; False until first written.
    ''' </summary>
    Private M_AtivaFiltroRep2G As Boolean
    ''' <summary>
    ''' Last value of M_PosicoesSorteios.ControllaPosizioni, written by M_ControllaPosizioni and
    ''' used by M_TabPagePosicoes in place of a state object; if that method throws before storing
    ''' it, the previous value stays.
    ''' </summary>
    Private B_Posizioni As Boolean
    ''' <summary>
    ''' Result of M_ControllaConsecutivi2, which already includes the CbAtivarFiltroEstConsecutivos
    ''' checkbox; read by M_TabPageConsecutivas.
    ''' </summary>
    Private B_Consecutivos As Boolean

    ''' <summary>
    ''' Adds one asterisk in front of the caption when B is True and strips one leading asterisk
    ''' when B is False, so repeated calls with the same B change nothing. Example: "Somas" with
    ''' True gives "*Somas", True again leaves "*Somas", and False gives "Somas" back. A caption
    ''' "**Somas" with False becomes "*Somas", because only one character is removed. If T is
    ''' Nothing, as TabPages returns for an unknown key, reading T.Text throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub CambiaTab(B As Boolean, T As TabPage)
        Dim C = "*"
        If B = True Then
            ' Mid of an empty caption returns an empty string, which differs from "*", so an empty
            ' caption becomes just "*".
            If Mid(T.Text, 1, 1) <> C Then
                T.Text = C & T.Text
            End If
        Else
            ' Only a leading asterisk is removed; an asterisk elsewhere in the caption is never
            ' touched.
            If Mid(T.Text, 1, 1) = C Then
                ' Mid from position 2 with no length returns the rest of the string, so a caption
                ' that is only "*" becomes empty.
                T.Text = Mid(T.Text, 2)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Applies the same single-asterisk rule as CambiaTab to any object, through late binding on
    ''' its Text member. Late binding needs Option Strict Off. An object with no readable and
    ''' writable Text fails at run time with a missing-member error rather than at compile time.
    ''' Here it is used on the ButtonAttivaMPJalrania and ButtonAttiva2gJalrania captions.
    ''' </summary>
    Public Sub CambiaTextControl(B As Boolean, C As Object)
        Dim cchiave = "*"
        If B = True Then
            If Mid(C.Text, 1, 1) <> cchiave Then
                C.Text = cchiave & C.Text
            End If
        Else
            If Mid(C.Text, 1, 1) = cchiave Then
                C.Text = Mid(C.Text, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes every top-level tab marker. Most steps catch their own exceptions, so a failed
    ''' lookup leaves that tab's caption as it was and the following steps still run. The exception
    ''' is the Posicoes step: M_ControllaDuques and M_ControllaTrios have no Try, so an error there
    ''' escapes and ends this method before the later tabs are refreshed. Groups share no fields
    ''' with one another, so only the order of calls inside a group affects results.
    ''' </summary>
    Public Sub M_VerificaAsteriscoParaTodos()
        M_VerificaAsteriscoAbaReducao()

        M_VerificaAsteriscoAbaFisse()

        M_VerificaAsteriscoAbaChaves()

        M_VerificaAsteriscoAbaCombinadas()

        M_VerificaAsteriscoAbaAfinidade()

        M_VerificaAsteriscoAbaLinhasColunas()

        M_VerificaAsteriscoAbaConsecutivas()

        M_VerificaAsteriscoAbaPari()

        M_VerificaAsteriscoAbaSomas()

        M_VerificaAsteriscoAbaRegraLC()

        M_VerificaAsteriscoAbaPosicoes()

        M_VerificaAsteriscoAbaRepeticoes()

        M_VerificaAsteriscoAbaCsn()

        M_VerificaAsteriscoAbaNoveFora()

        M_VerificaAsteriscoAbaAlgarismos()

        M_VerificaAsteriscoAbaPulos()

        M_VerificaAsteriscoAbaQuadrantes()

        M_VerificaAsteriscoAbaGrupos3x8()

        M_VerificaAsteriscoAbaLimitadorDeFiltros()

        M_VerificaAsteriscoAbaNaipes()

        M_VerificaAsteriscoAbaPontuacao()

        M_VerificaAsteriscoAbaConjuntos()
    End Sub

    ''' <summary>
    ''' Marks the Conjuntos page, which has no sub-tabs here, when any of three sources is set.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaConjuntos()
        Try
            ' VB Or does not short-circuit, so all three sources are evaluated even when the first
            ' is True. An exception from any of them reaches the Catch and leaves the caption
            ' unchanged.
            Dim B As Boolean = ConjuntosChaves.ControllaGruposConjuntosAtivos Or
                               M_Conjuntos.FiltroEstConjuntosExce.Ativa Or
                               M_Conjuntos.FiltroEstConjuntosSomas.Ativa

            ' TabPages looks a page up by its key, the page Name. An unknown key yields Nothing,
            ' CambiaTab then throws, and the Catch absorbs the error.
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageConjuntos")

            CambiaTab(B, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes both Naipes sub-tabs. Each one also recomputes TabPageNaipes, so the parent is
    ''' evaluated twice, and the state after the second call is what remains on screen.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaNaipes()
        M_ControllaNaipesGrupos()

        M_ControllaNaipesColunas()
    End Sub

    ''' <summary>
    ''' The sub-tab follows M_NaipesColunas.ControllaNaipesColunas, while the parent step reads
    ''' NaipesColunas.Attivo, so the two markers track different inputs.
    ''' </summary>
    Public Sub M_ControllaNaipesColunas()
        Try
            Dim B As Boolean = M_NaipesColunas.ControllaNaipesColunas

            Dim T As TabPage = Lotofacil.TabControlNaipes.TabPages("TabControlNaipes_TabPageColunas")

            CambiaTab(B, T)

            ' Reached only if the sub-tab update did not throw; otherwise the parent keeps its
            ' previous marker.
            M_TabPageNaipes()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the Colunas method: the sub-tab follows M_Naipes.ControllaNaipes, while the
    ''' parent step reads ArNaipes.Ativa.
    ''' </summary>
    Public Sub M_ControllaNaipesGrupos()
        Try
            Dim B As Boolean = M_Naipes.ControllaNaipes

            Dim T As TabPage = Lotofacil.TabControlNaipes.TabPages("TabControlNaipes_TabPageGrupos")

            CambiaTab(B, T)

            M_TabPageNaipes()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks TabPageNaipes when either Naipes state is active. It has no Try of its own, so its
    ''' errors are caught by whichever sub-tab method called it.
    ''' </summary>
    Public Sub M_TabPageNaipes()
        Dim B1 As Boolean = ArNaipes.Ativa
        Dim B2 As Boolean = NaipesColunas.Attivo

        Dim B3 = B1 Or B2

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageNaipes")

        CambiaTab(B3, T)
    End Sub

    ''' <summary>
    ''' Single-source tab: the marker follows M_limitador.ControllaLimitador alone.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaLimitadorDeFiltros()
        Try
            Dim B As Boolean = M_limitador.ControllaLimitador

            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageLimitador")

            CambiaTab(B, T)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The marker follows Lotofacil.ControllaGrupos3x8 and is placed on the page keyed
    ''' "TabPageChaves3x5".
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaGrupos3x8()
        Try
            Dim B As Boolean = Lotofacil.ControllaGrupos3x8
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageChaves3x5")
            CambiaTab(B, T)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Two sub-tabs, each followed by a recomputation of TabPageQuadrantes; after the second call
    ''' the parent reflects both states.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaQuadrantes()
        M_ControllaQuadrantesQuantidade()

        M_ControllaQuadrantesRepMesmaP()
    End Sub

    ''' <summary>
    ''' The sub-tab uses Lotofacil.ControllaQuadrantesRep_MesmaP, while the parent reads
    ''' ModuleGlobale.QuadrantesRep_MesmaP.Attivo.
    ''' </summary>
    Public Sub M_ControllaQuadrantesRepMesmaP()
        Try
            Dim B As Boolean = Lotofacil.ControllaQuadrantesRep_MesmaP

            Dim T As TabPage = Lotofacil.TabControlQuadrantes.TabPages("TabPageQuadrantes_Repeticoes")

            CambiaTab(B, T)

            M_TabPageQuadrantes()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaQuadrantesQuantidade()
        Try
            Dim B As Boolean = Lotofacil.ControllaQuadrantes

            Dim T As TabPage = Lotofacil.TabControlQuadrantes.TabPages("TabPageQuadrantes_Quantidade")

            CambiaTab(B, T)

            M_TabPageQuadrantes()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Parent marker is set when either quadrant state object is active. The sub-tab results are
    ''' not passed in, so this step can run on its own at any time.
    ''' </summary>
    Public Sub M_TabPageQuadrantes()
        Dim B1 As Boolean = ModuleGlobale.Quadrantes.Ativo
        Dim B2 As Boolean = ModuleGlobale.QuadrantesRep_MesmaP.Attivo

        Dim B3 = B1 Or B2

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageQuadrantes")

        CambiaTab(B3, T)
    End Sub


    ''' <summary>
    ''' Eight sub-tabs, each followed by a recomputation of TabPagePulos, so the parent is evaluated
    ''' eight times per refresh. M_TabPagePulos reads only state objects and checkboxes, never
    ''' module fields, so each evaluation gives the same answer unless one of those inputs changes
    ''' in between.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaPulos()
        M_ControllaPulosMaxDistancia()

        M_ControllaPulosPosicoes()

        M_ControllaPulo3x5()

        M_ControllaPulosInternosColunas()

        M_ControllaPulosExternosColunas()

        M_ControllaPulosInternosLinhas()

        M_ControllaPulosExternosLinhas()

        M_ControllaInterrupcoes()
    End Sub

    ''' <summary>
    ''' The sub-tab is marked when either the per-line result or its totals counterpart is True. The
    ''' three other internal and external row and column methods below follow the same two-source
    ''' pattern.
    ''' </summary>
    Public Sub M_ControllaPulosExternosLinhas()
        Try
            Dim B1 As Boolean = M_PulosLinhasExternos.ControllaPulosExternosLinhas Or M_PulosLinhasExternos.ControllaPulosExternosLinhasTotais

            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageLinhasExternos")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaPulosInternosLinhas()
        Try
            Dim B1 As Boolean = M_PulosLinhasInterno.ControllaPulosInternosLinhas Or M_PulosLinhasInterno.ControllaPulosInternosLinhasTotais

            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageLinhasInternos")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaPulosExternosColunas()
        Try
            Dim B1 As Boolean = M_PulosColunasExterno.ControllaPulosExternosColunas Or M_PulosColunasExterno.ControllaPulosExternosColunasTotais

            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageColunasExternos")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaPulosInternosColunas()
        Try
            Dim B1 As Boolean = M_PulosColunasInterno.ControllaPulosInternosColunas Or M_PulosColunasInterno.ControllaPulosInternosColunasTotais

            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageColunasInternos")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Same two-source pattern, using the Lotofacil 3x5 result and its totals variant.
    ''' </summary>
    Public Sub M_ControllaPulo3x5()
        Try
            Dim B1 As Boolean = Lotofacil.ControllaPulo3x5 Or Lotofacil.ControllaPulo3x5Totais

            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPagePulo3x5")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Three sources: the Controlla result, the CbAtivarFiltroEstPuloPosicao checkbox and the
    ''' totals result. M_TabPagePulos reads the same checkbox, so ticking it marks both this sub-tab
    ''' and the parent.
    ''' </summary>
    Public Sub M_ControllaPulosPosicoes()
        Try
            Dim B1 As Boolean = Lotofacil.ControllaPulo Or Lotofacil.CbAtivarFiltroEstPuloPosicao.Checked Or Lotofacil.ControllaPuloPosTotais

            Dim B4 = B1
            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPagePulo")

            CambiaTab(B4, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The distance sub-tab is marked by the Controlla result or by CbAtivarFiltroEstDistancia,
    ''' which M_TabPagePulos also reads directly.
    ''' </summary>
    Public Sub M_ControllaPulosMaxDistancia()
        Try
            Dim B1 As Boolean = Lotofacil.ControllaMaxDistancia Or Lotofacil.CbAtivarFiltroEstDistancia.Checked
            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageDistancia")

            CambiaTab(B1, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Single-source sub-tab; the parent step reads M_Interrupcoes.Interrupcoes.Ativo for the same
    ''' family.
    ''' </summary>
    Public Sub M_ControllaInterrupcoes()
        Try
            Dim B As Boolean = M_Interrupcoes.ControllaInterrupcoes
            Dim T As TabPage = Lotofacil.TabControlPulos.TabPages("TabControlPulos_TabPageInterrupcoes")

            CambiaTab(B, T)

            M_TabPagePulos()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Marks TabPagePulos when any of eight families is active. Each family is its main state Or
    ''' its totals state, or a checkbox for distance and position. Example: with only
    ''' PulosExternosLinhas.Totais.Ativo True, FiltroEst_PulosExternosLinhas is True, so A is True
    ''' and the page caption gains the asterisk.
    ''' </summary>
    Public Sub M_TabPagePulos()
        Dim FiltroEstDistancia = MaxDistanza.Attivo Or
                                    Lotofacil.CbAtivarFiltroEstDistancia.Checked


        Dim FiltroEstPulos = ModuleGlobale.Pulo.Attivo Or
                             Lotofacil.CbAtivarFiltroEstPuloPosicao.Checked Or
                             ModuleGlobale.Pulo.AttivoTotais

        Dim FiltroEst_Pulo_3x5 = ModuleGlobale.Pulo3x5.Attivo Or
                                 ModuleGlobale.Pulo3x5.AttivoTotais

        Dim FiltroEst_PulosInternosColuna = PulosInternosColunas.Ativo Or
                                                PulosInternosColunas.Totais.Ativo

        Dim FiltroEst_PulosExternosColuna = PulosExternosColunas.Ativo Or
                                                PulosExternosColunas.Totais.Ativo

        Dim FiltroEst_PulosInternosLinhas = PulosInternosLinhas.Ativo Or
                                                PulosInternosLinhas.Totais.Ativo

        Dim FiltroEst_PulosExternosLinhas = PulosExternosLinhas.Ativo Or
                                                PulosExternosLinhas.Totais.Ativo

        Dim FiltroEst_Interrupcoes = M_Interrupcoes.Interrupcoes.Ativo

        Dim A = FiltroEstDistancia Or
                FiltroEstPulos Or
                FiltroEst_Pulo_3x5 Or
                FiltroEst_PulosInternosColuna Or
                FiltroEst_PulosExternosColuna Or
                FiltroEst_PulosInternosLinhas Or
                FiltroEst_PulosExternosLinhas Or
                FiltroEst_Interrupcoes

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPagePulos")

        CambiaTab(A, T)
    End Sub

    ''' <summary>
    ''' Three sub-tabs share the parent TabPagePontuacao2, which is recomputed after each one.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaPontuacao()
        M_ControllaPontuacaoVelha()
        M_ControllaPontuacaoNova()
        M_ControllaPontuacaoNovaSoma()
    End Sub

    ''' <summary>
    ''' The old sub-tab follows Lotofacil.ControllaPontuacao, while the parent reads
    ''' Pontuacao.Ativa.
    ''' </summary>
    Public Sub M_ControllaPontuacaoVelha()

        Try
            Dim B As Boolean = Lotofacil.ControllaPontuacao
            Dim T As TabPage = Lotofacil.TabControlPontuacao.TabPages("TabControlPontuacao_TabPagePontuacaoVelha")

            CambiaTab(B, T)

            M_TabPagePontuacao2()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marked by the Pontuacao50 result or its checkbox; the checkbox is read again by the parent
    ''' step.
    ''' </summary>
    Public Sub M_ControllaPontuacaoNova()
        Try
            Dim B1 As Boolean = M_Pontuacao50.ControllaPontuacao50 Or Lotofacil.CbAtivarFiltroEstPontuacao50.Checked
            Dim T As TabPage = Lotofacil.TabControlPontuacao.TabPages("TabControlPontuacao_TabPagePontuacaoNova")

            CambiaTab(B1, T)

            M_TabPagePontuacao2()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the totals result drives this sub-tab.
    ''' </summary>
    Public Sub M_ControllaPontuacaoNovaSoma()
        Try
            Dim B1 As Boolean = M_Pontuacao50.ControllaPontuacao50Totais
            Dim T As TabPage = Lotofacil.TabControlPontuacao.TabPages("TabControlPontuacao_TabPagePontuacaoNovaSoma")

            CambiaTab(B1, T)

            M_TabPagePontuacao2()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The Pontuacao50 family counts as active through its main state, its totals state or its
    ''' checkbox. The Nova and NovaSoma sub-tabs therefore both feed the single FiltroPontuacao50
    ''' term, and the old family feeds the other term.
    ''' </summary>
    Public Sub M_TabPagePontuacao2()
        Dim FiltroPontuacao50 = M_Pontuacao50.Pontuacao50.Ativo Or
                                M_Pontuacao50.Pontuacao50Totais.Ativo Or
                                    Lotofacil.CbAtivarFiltroEstPontuacao50.Checked

        Dim FiltroEstPontuacao = Pontuacao.Ativa

        Dim Per = FiltroPontuacao50 Or
                  FiltroEstPontuacao

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPagePontuacao2")

        CambiaTab(Per, T)

    End Sub

    ''' <summary>
    ''' Quantity, sums and digit-sum sub-tabs, each followed by a recomputation of
    ''' TabPageAlgarismos.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaAlgarismos()
        M_ControllaAlgarismosQuantidade()
        M_ControllaAlgarismosSomas()
        M_ControllaAlgarismosSomaDigitos()
    End Sub

    Public Sub M_ControllaAlgarismosSomaDigitos()
        Try
            Dim B As Boolean = Lotofacil.ControllaSomaDigitos
            Dim T As TabPage = Lotofacil.TabControlAlgarismos.TabPages("TabControlAlgarismos_TabPageSomaDigitos")

            CambiaTab(B, T)

            M_TabPageAlgarismos()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaAlgarismosSomas()
        Try
            Dim B As Boolean = Lotofacil.ControllaAlgSomme
            Dim T As TabPage = Lotofacil.TabControlAlgarismos.TabPages("TabControlAlgarismos_TabPageSomas")

            CambiaTab(B, T)

            M_TabPageAlgarismos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Result or checkbox; the same checkbox also counts in M_TabPageAlgarismos, so it marks both
    ''' levels.
    ''' </summary>
    Public Sub M_ControllaAlgarismosQuantidade()
        Try
            Dim B1 As Boolean = Lotofacil.ControllaAlgarismos Or Lotofacil.CbAtivarFiltroEstAlgarismos.Checked
            Dim T As TabPage = Lotofacil.TabControlAlgarismos.TabPages("TabControlAlgarismos_TabPageQuantidade")

            CambiaTab(B1, T)

            M_TabPageAlgarismos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Parent marker is on when any of the three families is active. Only the quantity family has a
    ''' checkbox term; sums and digit sums come from their state objects alone.
    ''' </summary>
    Public Sub M_TabPageAlgarismos()
        Dim FiltroEstAlgarismos = Algarismos.Attivo Or
                                        Lotofacil.CbAtivarFiltroEstAlgarismos.Checked

        Dim FiltroEstSomasAlg = AlgSomas.Ativo
        Dim FiltroEstSomas_Digitos = SomaDigitos.Ativa

        Dim Per = FiltroEstAlgarismos Or
                  FiltroEstSomasAlg Or
                  FiltroEstSomas_Digitos

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageAlgarismos")

        CambiaTab(Per, T)
    End Sub

    ''' <summary>
    ''' No sub-tabs: the result of ControllaNovesFora Or the checkbox sets the marker directly.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaNoveFora()
        Try
            Dim B = M_NoveFora.ControllaNovesFora Or Lotofacil.CbAtivarFiltroEstNovefora.Checked

            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageNovesFora")

            CambiaTab(B, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Either of the two Csn results marks the tab.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaCsn()
        Try
            Dim B As Boolean = Lotofacil.ControllaCsnLiberi Or Lotofacil.ControllaCsnDeterm
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageCSN")

            CambiaTab(B, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. M_ControllaRepeticoes runs first, and its parent recomputation still
    ''' sees the 2G and MP fields left by the previous refresh. The second and third calls refresh
    ''' those fields, so the TabPageRepeticoesNew marker is current only from the third call on. The
    ''' last call, from M_ControllaRepeticoesSomaDiff, has all inputs fresh.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaRepeticoes()
        M_ControllaRepeticoes()
        M_ControllaRepeticoes2G()
        M_ControllaRepMesmaP()
        M_ControllaRepeticoesTodos()
        M_ControllaRepeticoesGruposA()
        M_ControllaRepeticoesGruposB()
        M_ControllaRepeticoesLC()
        M_ControllaRepeticoesSomaDiff()
    End Sub

    ''' <summary>
    ''' Single-source sub-tab; the parent reads RepeticoesSomaDiff.Ativo for this family.
    ''' </summary>
    Public Sub M_ControllaRepeticoesSomaDiff()
        Try
            Dim B = M_RepeticoesSomaDiff.ControllaRepeticoesSomaDiff
            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_Diferencas")

            CambiaTab(B, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row and column repetition results share one sub-tab; either one marks it.
    ''' </summary>
    Public Sub M_ControllaRepeticoesLC()
        Try
            Dim B As Boolean = Lotofacil.ControllaRepeticoesL Or
                                Lotofacil.ControllaRepeticoesC

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_LinhasColunas")

            CambiaTab(B, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Result Or CbAtivarFiltroEstRepGB; the parent reads the same checkbox, so it marks both
    ''' levels.
    ''' </summary>
    Public Sub M_ControllaRepeticoesGruposB()
        Try
            Dim B As Boolean = M_Repeticoes_Grupos_B.ControllaRepeticoesGruposB Or
                                Lotofacil.CbAtivarFiltroEstRepGB.Checked

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_GruposB")

            CambiaTab(B, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the B-groups method, using CbAtivarFiltroEstRepGA.
    ''' </summary>
    Public Sub M_ControllaRepeticoesGruposA()
        Try
            Dim B As Boolean = M_Repeticoes_Grupos_A.ControllaRepeticoesGruposA Or
                                    Lotofacil.CbAtivarFiltroEstRepGA.Checked
            Dim t As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_GruposA")

            CambiaTab(B, t)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaRepeticoesTodos()
        Try
            Dim B As Boolean = M_Repeticoes_Todos_A.ControllaRepeticoesTodosA Or
                               M_Repeticoes_Todos_B.ControllaRepeticoesTodosB

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_Todos")

            CambiaTab(B, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Besides the sub-tab, this sets the ButtonAttivaMPJalrania caption from ControllaMP alone and
    ''' stores that value for the parent step. The parent combines the stored value with
    ''' AtivarFiltroMP and the two RepMesmaP states.
    ''' </summary>
    Public Sub M_ControllaRepMesmaP()
        Try
            Dim BB As Boolean = Lotofacil.ControllaMP
            ' Stored before M_TabPageRepeticoesDeDezenas runs below, because that method reads
            ' this field instead of calling ControllaMP again.
            M_AtivaFiltroRepMP = BB
            CambiaTextControl(BB, Lotofacil.ButtonAttivaMPJalrania)

            ' Example: ControllaMP False and ControllaRepMesmaP2 True give B2 True, so the sub-tab
            ' gains the asterisk while the button caption does not.
            Dim B1 As Boolean = Lotofacil.ControllaRepMesmaP1 Or
                                Lotofacil.ControllaRepMesmaP2

            Dim B2 = BB Or B1

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_MesmaPosicao")

            CambiaTab(B2, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the MP method: the button follows Controlla2G alone, and the sub-tab also
    ''' counts the 1_8 and 9_15 group results.
    ''' </summary>
    Public Sub M_ControllaRepeticoes2G()
        Try
            Dim BB As Boolean = Lotofacil.Controlla2G
            ' Must be set before the parent recomputation below, which reads the field rather than
            ' Controlla2G.
            M_AtivaFiltroRep2G = BB
            CambiaTextControl(BB, Lotofacil.ButtonAttiva2gJalrania)

            Dim B1 As Boolean = Lotofacil.ControllaRepeticoes2G1_8 Or
                                Lotofacil.ControllaRepeticoes2G9_15

            Dim B2 = BB Or B1

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_Repeticoes2G")

            CambiaTab(B2, T)

            M_TabPageRepeticoesDeDezenas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Result Or CbAtivarFiltroEstRepeticoes marks the "any position" sub-tab; the parent reads the
    ''' same checkbox again.
    ''' </summary>
    Public Sub M_ControllaRepeticoes()
        Try

            Dim B1 As Boolean = M_Repeticoes.ControllaRepeticoes Or
                                    Lotofacil.CbAtivarFiltroEstRepeticoes.Checked
            Dim B2 = B1

            Dim T As TabPage = Lotofacil.TabControlRepeticoes.TabPages("TPR_QualquerPosicao")

            CambiaTab(B2, T)

            M_TabPageRepeticoesDeDezenas()


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Combines eight families into one marker for TabPageRepeticoesNew. Six come from state
    ''' objects and checkboxes. The 2G and MP terms also include the module fields, so this result
    ''' depends on M_ControllaRepeticoes2G and M_ControllaRepMesmaP having run first in the current
    ''' refresh.
    ''' </summary>
    Public Sub M_TabPageRepeticoesDeDezenas()
        Dim FiltroEstRepeticoesDezenas = Repeticoes.Attivo Or
                                            Lotofacil.CbAtivarFiltroEstRepeticoes.Checked


        Dim FiltroEstRep2G_1_8 = Repeticoes2G.Grupo1_8.Ativo
        Dim FiltroEstRep2G_9_15 = Repeticoes2G.Grupo9_15.Ativo
        ' A True field from an earlier refresh keeps this term True until M_ControllaRepeticoes2G
        ' stores a new value.
        Dim FiltroEstRep2G = M_AtivaFiltroRep2G Or
                             FiltroEstRep2G_1_8 Or
                             FiltroEstRep2G_9_15


        ' AtivarFiltroMP is read as an unqualified member and is not set by this module.
        Dim FiltroEstRepMP = M_AtivaFiltroRepMP Or
                            AtivarFiltroMP Or
                            RepMesmaP.Rep1.Attivo Or
                            RepMesmaP.Rep2.Attivo

        Dim FiltroEstRepQualquerP = Repeticoes.AttivoTodosA Or
                                    Repeticoes.AttivoTodosB


        Dim FiltroEstRepetGruposA = RepeticoesGruposA.Ativo Or
                                        Lotofacil.CbAtivarFiltroEstRepGA.Checked

        Dim FiltroEstRepetGruposB = RepeticoesGruposB.Ativo Or
                                        Lotofacil.CbAtivarFiltroEstRepGB.Checked

        Dim FiltroEstRepetRepeticoesL_RepeticoesC = RepeticoesLC.RepeticoesL.Attivo Or
                                                    RepeticoesLC.RepeticoesC.Attivo

        Dim FiltroEstRepeticoesSomaDiff = RepeticoesSomaDiff.Ativo

        Dim Per = FiltroEstRepeticoesDezenas Or
                  FiltroEstRep2G Or
                  FiltroEstRepMP Or
                  FiltroEstRepQualquerP Or
                  FiltroEstRepetGruposA Or
                  FiltroEstRepetGruposB Or
                  FiltroEstRepetRepeticoesL_RepeticoesC Or
                  FiltroEstRepeticoesSomaDiff

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageRepeticoesNew")

        CambiaTab(Per, T)

    End Sub


    ''' <summary>
    ''' M_ControllaPosizioni runs first so that B_Posizioni is fresh before the other five methods
    ''' recompute TabPagePosicoes. M_ControllaDuques and M_ControllaTrios have no Try, so an
    ''' exception in Duques also skips Trios and leaves this method.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaPosicoes()
        M_ControllaPosizioni()
        M_ControllaGruposPorPosicao()
        M_ControllaFiltroEstGrupos10()
        M_ControllaEspelho()
        M_ControllaDuques()
        M_ControllaTrios()
    End Sub

    ''' <summary>
    ''' The sub-tab follows the ControllaPosizioni result, and that same value is kept for the
    ''' parent step.
    ''' </summary>
    Public Sub M_ControllaPosizioni()
        Try
            Dim B As Boolean = M_PosicoesSorteios.ControllaPosizioni
            ' Stored before M_TabPagePosicoes runs below; if the lookup on the next line fails,
            ' the field is already updated but no tab changes.
            B_Posizioni = B
            Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPagePosicoes")
            CambiaTab(B, T)

            M_TabPagePosicoes()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The sub-tab uses the module result; the parent reads GruposPPosicao.Ativo instead.
    ''' </summary>
    Public Sub M_ControllaGruposPorPosicao()
        Try
            Dim B As Boolean = M_GruposPorPosicao.ControllaGruposPorPosicao
            Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPageGrupos")

            CambiaTab(B, T)

            M_TabPagePosicoes()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checkbox-only sub-tab; the parent reads the same checkbox, so both markers move together.
    ''' </summary>
    Public Sub M_ControllaFiltroEstGrupos10()
        Try

            Dim B As Boolean = Lotofacil.CbAtivarFiltroEstGrupos10.Checked
            Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPageGrupos10")

            CambiaTab(B, T)

            M_TabPagePosicoes()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Result Or CbAtivarFiltroestEspelho; the parent reads M_Espelho.Espelho.Ativa and the same
    ''' checkbox.
    ''' </summary>
    Public Sub M_ControllaEspelho()
        Try
            Dim B1 As Boolean = M_Espelho.ControllaEspelho Or Lotofacil.CbAtivarFiltroestEspelho.Checked
            Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPageEspelho")

            CambiaTab(B1, T)

            M_TabPagePosicoes()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Four sources mark the Duques sub-tab. Without a Try, a failed lookup or a failing source
    ''' propagates to M_VerificaAsteriscoAbaPosicoes and from there to its caller.
    ''' </summary>
    Public Sub M_ControllaDuques()
        Dim B As Boolean = M_Duques.ControllaDuques Or
                            Lotofacil.CbAtivarFiltroEstDuques.Checked Or
                            Lotofacil.CbAtivarFiltroEstDuquesGeral.Checked Or
                            M_Duques.ControllaDuquesTotais
        Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPageDuques")
        CambiaTab(B, T)
        M_TabPagePosicoes()
    End Sub

    ''' <summary>
    ''' Five sources, including the totals and sum results. Like Duques, this method has no Try, so
    ''' errors propagate.
    ''' </summary>
    Public Sub M_ControllaTrios()
        Dim B As Boolean = M_Trios.ControllaTrios Or
                           Lotofacil.CbAtivarFiltroEstTrios.Checked Or
                           Lotofacil.CbAtivarFiltroEstTriosGeral.Checked Or
                           M_Trios.ControllaTriosTotais Or
                           M_Trios.ControllaTriosSoma
        Dim T As TabPage = Lotofacil.TabControlPosicoes.TabPages("TabControlPosicoes_TabPageTrios")
        CambiaTab(B, T)
        M_TabPagePosicoes()
    End Sub

    ''' <summary>
    ''' Marks TabPagePosicoes when any of nine terms holds. Duques contributes its main and totals
    ''' states, and Trios adds a sum state as well. Only FiltroEstPosizioni comes from a cached
    ''' module field rather than a state object or checkbox.
    ''' </summary>
    Public Sub M_TabPagePosicoes()
        Dim FilttroEstEspelho = M_Espelho.Espelho.Ativa Or
                                    Lotofacil.CbAtivarFiltroestEspelho.Checked

        ' This value is fresh only if M_ControllaPosizioni has already run in the current refresh.
        Dim FiltroEstPosizioni = B_Posizioni

        Dim FiltroEstGruposPPosicao = GruposPPosicao.Ativo

        Dim FiltroEst_Grupos10 = Lotofacil.CbAtivarFiltroEstGrupos10.Checked

        Dim FiltroEst_Duques = M_Duques.Duques.Ativo Or
                                Lotofacil.CbAtivarFiltroEstDuques.Checked Or
                                Lotofacil.CbAtivarFiltroEstDuquesGeral.Checked

        Dim FiltroEst_DuquesTotali = M_Duques.DuquesTotais.Ativo

        Dim FiltroEst_Trios = M_Trios.Trios.Ativo Or
                              Lotofacil.CbAtivarFiltroEstTrios.Checked Or
                              Lotofacil.CbAtivarFiltroEstTriosGeral.Checked

        Dim FiltroEst_TriosTotali = M_Trios.TriosTotais.Ativo
        Dim FiltroEst_TriosSoma = M_Trios.TriosSoma.Ativo

        Dim A = FilttroEstEspelho Or
                FiltroEstPosizioni Or
                FiltroEstGruposPPosicao Or
                FiltroEst_Grupos10 Or
                FiltroEst_Duques Or
                FiltroEst_DuquesTotali Or
                FiltroEst_Trios Or
                FiltroEst_TriosTotali Or
                FiltroEst_TriosSoma

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPagePosicoes")

        CambiaTab(A, T)
    End Sub

    ''' <summary>
    ''' Row rules (result or CbAtivarFiltroEstRegrasL) and column rules (result or
    ''' CbAtivarFiltroEstRegrasC) share one tab; either one marks TabPageRegraLinhas.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaRegraLC()
        Try
            Dim B1 As Boolean = Lotofacil.ControllaRegraLinha Or
                                Lotofacil.CbAtivarFiltroEstRegrasL.Checked

            Dim B2 As Boolean = Lotofacil.ControllaRegraColunas Or
                                Lotofacil.CbAtivarFiltroEstRegrasC.Checked

            Dim B = B1 Or B2

            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageRegraLinhas")

            CambiaTab(B, T)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Four sum sub-tabs, each followed by a recomputation of TabPageSomas3.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaSomas()
        M_ControllaSomme2()
        M_ControllaSomaPares()
        M_ControllaOpostos()
        M_ControllaSoma_ED()
    End Sub

    Public Sub M_ControllaSoma_ED()
        Try
            Dim B As Boolean = M_Soma_ED.ControllaSoma_ED
            Dim T As TabPage = Lotofacil.TabControlSomas.TabPages("TabControlSomas_TabPageSomasED")

            CambiaTab(B, T)

            M_TabPageSomas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Result Or CbAtivarFiltroEstOpostos; the parent reads Opostos.Grupos.Attivo and the same
    ''' checkbox.
    ''' </summary>
    Public Sub M_ControllaOpostos()
        Try
            Dim B As Boolean = M_SomaOpostos.ControllaOpostos Or
                               Lotofacil.CbAtivarFiltroEstOpostos.Checked

            Dim T As TabPage = Lotofacil.TabControlSomas.TabPages("TabControlSomas_TabPageOpostos")

            CambiaTab(B, T)

            M_TabPageSomas()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaSomaPares()
        Try
            Dim B As Boolean = M_SomaPares.ControllaSomaPares
            Dim T As TabPage = Lotofacil.TabControlSomas.TabPages("TabControlSomas_TabPageSomasPares")

            CambiaTab(B, T)

            M_TabPageSomas()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaSomme2()
        Try
            Dim B As Boolean = M_Somas2.ControllaSomme2
            Dim T As TabPage = Lotofacil.TabControlSomas.TabPages("TabControlSomas_TabPageSomas")

            CambiaTab(B, T)

            M_TabPageSomas()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The parent marker is on when any sum family is active. Only the opposites family has a
    ''' checkbox term.
    ''' </summary>
    Public Sub M_TabPageSomas()
        Dim FiltroEstSomme = Somas2.Ativo
        Dim FiltroEstSommePares = SomaPares.Ativo
        Dim FiltroEstOpostos = Opostos.Grupos.Attivo Or
                                Lotofacil.CbAtivarFiltroEstOpostos.Checked

        Dim FiltroEstSomasED = SomasED.Ativo

        Dim Per = FiltroEstSomme Or
                  FiltroEstSommePares Or
                  FiltroEstOpostos Or
                  FiltroEstSomasED

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageSomas3")

        CambiaTab(Per, T)
    End Sub


    ''' <summary>
    ''' Four sub-tabs under TabPageParesImpares, each followed by a recomputation of the parent.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaPari()
        M_ControllaPari()
        M_ControllaParesConsecutivos()
        M_ControllaImparesConsecutivos()
        M_ControllaSanduiche()
    End Sub

    ''' <summary>
    ''' Any of the four Sanduiche results marks the sub-tab; the parent reads the four matching
    ''' Sanduiche state objects.
    ''' </summary>
    Public Sub M_ControllaSanduiche()
        Try
            Dim B As Boolean = M_Sanduiche.ControllaSanduiche_1 Or
                               M_Sanduiche.ControllaSanduiche_2 Or
                               M_Sanduiche.ControllaSanduiche_3 Or
                               M_Sanduiche.ControllaSanduiche_4

            Dim T As TabPage = Lotofacil.TabControlParesImpares.TabPages("TabPageParesImpares_TabPageSanduiche")

            CambiaTab(B, T)

            M_TabPageParesImpares()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaImparesConsecutivos()
        Try
            Dim B As Boolean = Lotofacil.ControllaImparesConsecutivos
            Dim T As TabPage = Lotofacil.TabControlParesImpares.TabPages("TabControlParesImpares_TabPageImparesConsecutivos")

            CambiaTab(B, T)

            M_TabPageParesImpares()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub M_ControllaParesConsecutivos()
        Try
            Dim B As Boolean = Lotofacil.ControllaParesConsecutivos
            Dim T As TabPage = Lotofacil.TabControlParesImpares.TabPages("TabControlParesImpares_TabPageParesConsecutivos")

            CambiaTab(B, T)

            M_TabPageParesImpares()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub M_ControllaPari()
        Try
            Dim B As Boolean = M_Pares.ControllaPari Or
                                Lotofacil.CbAtivarFiltroEstPares.Checked

            Dim T As TabPage = Lotofacil.TabControlParesImpares.TabPages("TabControlParesImpares_TabPageParesImpares")

            CambiaTab(B, T)

            M_TabPageParesImpares()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Parent marker from four families. Example: only Sanduiche_3.Ativa True makes
    ''' FiltroEstSanduiche True, so A is True and the page is marked.
    ''' </summary>
    Public Sub M_TabPageParesImpares()
        Dim FiltroEstPares = PariLF.Attivo Or
                                Lotofacil.CbAtivarFiltroEstPares.Checked
        Dim FiltroEstParesConsecutivos = ParesConsecutivos.Attivo
        Dim FiltroEstImparConsecutivo = ImparesConsecutivos.Attivo

        Dim FiltroEstSanduiche = Sanduiche_1.Ativa Or
                                 Sanduiche_2.Ativa Or
                                 Sanduiche_3.Ativa Or
                                 Sanduiche_4.Ativa

        Dim A = FiltroEstPares Or
                FiltroEstParesConsecutivos Or
                FiltroEstImparConsecutivo Or
                FiltroEstSanduiche

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageParesImpares")

        CambiaTab(A, T)
    End Sub


    ''' <summary>
    ''' M_ControllaConsecutivi2 runs first so B_Consecutivos is fresh before the Duplas and
    ''' Sequencias steps recompute TabPageConsecutivos.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaConsecutivas()
        M_ControllaConsecutivi2()
        M_ControllaDuplas()
        M_ControllaSequencias()
    End Sub

    Public Sub M_ControllaSequencias()
        Try
            Dim B As Boolean = Lotofacil.ControllaSequencias
            Dim T As TabPage = Lotofacil.TabControlConsecutivos.TabPages("TabPageConsecutivos_Sequencias")

            CambiaTab(B, T)

            M_TabPageConsecutivas()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub M_ControllaDuplas()
        Try
            Dim B As Boolean = Lotofacil.ControllaDuplas
            Dim T As TabPage = Lotofacil.TabControlConsecutivos.TabPages("TabPageConsecutivos_Duplos")

            CambiaTab(B, T)

            M_TabPageConsecutivas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The sub-tab is marked by the Controlla result or the checkbox, and the combined value is
    ''' cached for the parent step.
    ''' </summary>
    Public Sub M_ControllaConsecutivi2()
        Try
            Dim B As Boolean = Lotofacil.ControllaConsecutivi2 Or
                               Lotofacil.CbAtivarFiltroEstConsecutivos.Checked

            ' Kept for M_TabPageConsecutivas, which reads this field instead of calling
            ' ControllaConsecutivi2 again.
            B_Consecutivos = B

            Dim NB As Boolean = B


            Dim T As TabPage = Lotofacil.TabControlConsecutivos.TabPages("TabPageConsecutivos_Cons2")

            CambiaTab(NB, T)

            M_TabPageConsecutivas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The parent marker is on when the cached consecutive result, the checkbox, Duplas or
    ''' Sequencias holds. The checkbox term matches B_Consecutivos as long as the checkbox has not
    ''' changed since that field was stored.
    ''' </summary>
    Public Sub M_TabPageConsecutivas()
        Dim FiltroEstConsecutivos = B_Consecutivos Or
                                    Lotofacil.CbAtivarFiltroEstConsecutivos.Checked

        Dim FiltroEstDuplas = Duplas.Ativo
        Dim FiltroEstSequencias = Sequencias.Ativo

        Dim a = FiltroEstConsecutivos Or
                FiltroEstDuplas Or
                FiltroEstSequencias

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageConsecutivos")

        CambiaTab(a, T)
    End Sub

    ''' <summary>
    ''' Three sub-tabs under TabPageLinhasColunas, each followed by a recomputation of the parent.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaLinhasColunas()
        M_ControllaLinhaColunas()
        M_ControllaDezenasXLinhas()
        M_ControllaDezenasXColunas()
    End Sub

    Public Sub M_ControllaDezenasXColunas()
        Try
            Dim B As Boolean = M_DezenasXColunas.ControllaDezenasXColunas Or
                                    Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked

            Dim T As TabPage = Lotofacil.TabControlLinhasColunas.TabPages("TabControlLinhasColunas_TabPageColunas")

            CambiaTab(B, T)

            M_TabPageLinhasColunas()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaDezenasXLinhas()
        Try
            Dim B As Boolean = M_DezenasXLinhas.ControllaDezenasXLinhas Or
                               Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked
            Dim T As TabPage = Lotofacil.TabControlLinhasColunas.TabPages("TabControlLinhasColunas_TabPageLinhas")

            CambiaTab(B, T)

            M_TabPageLinhasColunas()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_ControllaLinhaColunas()
        Try
            Dim B As Boolean = M_LinhasColunas.ControllaLinhaColunas Or
                               Lotofacil.CbAtivarFiltroEstLinhasColunas.Checked

            Dim T As TabPage = Lotofacil.TabControlLinhasColunas.TabPages("TabControlLinhasColunas_TabPageLinhasColunas")

            CambiaTab(B, T)

            M_TabPageLinhasColunas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each family is its state object Or its checkbox, so ticking any of the three checkboxes
    ''' marks the parent even if that family's state object is inactive.
    ''' </summary>
    Public Sub M_TabPageLinhasColunas()
        Dim FiltroEstLinhasColunas = LinhasColunas.Attivo Or
                                        Lotofacil.CbAtivarFiltroEstLinhasColunas.Checked

        Dim FiltroEstDezenasXLinhas = DezenasXLinhas.Ativo Or
                                        Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked

        Dim FiltroEstDezenasXColunas = DezenasXColunas.Ativo Or
                                       Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked

        Dim Per = FiltroEstLinhasColunas Or
                  FiltroEstDezenasXLinhas Or
                  FiltroEstDezenasXColunas

        Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageLinhasColunas")

        CambiaTab(Per, T)
    End Sub


    ''' <summary>
    ''' Single-source tab driven by Lotofacil.ControllaCondAf.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaAfinidade()
        Try
            Dim B As Boolean = Lotofacil.ControllaCondAf
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageAfinidade")

            CambiaTab(B, T)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub M_VerificaAsteriscoAbaCombinadas()
        Try
            Dim b As Boolean = Lotofacil.ControllaCondB
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageFiltrosB")

            CambiaTab(b, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Either ControllaCond or ControlaMaisFiltros marks TabPageDesdobramento; both are evaluated
    ''' because Or does not short-circuit.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaChaves()
        Try
            Dim b As Boolean = M_Chaves.ControllaCond Or M_Chaves.ControlaMaisFiltros
            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageDesdobramento")

            CambiaTab(b, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks TabPageFisse from a count rather than a flag.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaFisse()
        Try
            Dim b As Boolean

            ' Only exactly 0 clears the marker; any other value, negative included, sets it.
            ' Example: NumFisse 3 gives b True, while 0 gives False and removes a leading
            ' asterisk.
            If ModuleGlobale.FisseLF.NumFisse = 0 Then
                b = False
            Else
                b = True
            End If

            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageFisse")

            CambiaTab(b, T)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The reduction page is marked when the reduction level is nonzero or the exclusion result is
    ''' True.
    ''' </summary>
    Public Sub M_VerificaAsteriscoAbaReducao()
        Try
            Dim B As Boolean
            If ModuleGlobale.LivelloRiduzioneLF = 0 Then
                B = False
            Else
                B = True
            End If


            ' Example: LivelloRiduzioneLF 0 gives B False, but ControllaExcluir True still makes
            ' B3 True, so the page keeps its asterisk.
            Dim B2 = M_ExcluirCombinacoes.ControllaExcluir

            Dim B3 = B Or B2

            Dim T As TabPage = Lotofacil.TabControl1.TabPages("TabPageReducao")

            CambiaTab(B3, T)
        Catch ex As Exception

        End Try

    End Sub

End Module
