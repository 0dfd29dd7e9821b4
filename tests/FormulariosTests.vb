Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' The forms, each opened as its caller opens it, on draws made in the
''' test, and checked on the figure or the state it leaves.
''' </summary>
<Collection("ModuleGlobale")>
Public Class FormulariosTests
    Inherits StatoGlobaleDeTeste

    Private ReadOnly VecchioWebService As com.telmetec.www.WSlf = ModuleGlobale.WebService
    Private ReadOnly VecchioTipoUtente As String = ModuleGlobale.TipoUtente
    Private ReadOnly VecchiConjuntos() As TipoConjuntosArConjuntos = Conjuntos.Conjuntos

    Public Overrides Sub Dispose()
        ModuleGlobale.WebService = VecchioWebService
        ModuleGlobale.TipoUtente = VecchioTipoUtente
        Conjuntos.Conjuntos = VecchiConjuntos
        M_Duques.Sub_LinkLabelLimparDuques_LinkClicked()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Closes every window still open after Secondi seconds, so that a message box a failing
    ''' routine shows ends the test instead of hanging it.
    ''' </summary>
    Private Shared Function Guardia(Secondi As Integer) As Timer
        Dim T As New Timer With {.Interval = Secondi * 1000}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   F.Close()
                               Next
                           End Sub
        T.Start()
        Return T
    End Function

    ''' <summary>
    ''' VerificaFiltri (Resultado's "Filtros"): lists the active filters the draw breaks, with
    ''' what was selected and what came out, and says so when the draw passes them all.
    ''' </summary>
    <Fact>
    Public Sub VerificaFiltriListaOFiltroQueOSorteioQuebra()
        NovoFechamentoDeTeste()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16))}
        Dim VecchiPari As TipoPari = PariLF
        ReDim PariLF.Pari(15)
        PariLF.Pari(7) = 1
        PariLF.Attivo = True
        Try
            Using F As New VerificaFiltri
                Dim Col(24) As Byte
                For N As Integer = 2 To 16                 ' 8 evens
                    Col(N - 1) = N
                Next
                F.Col = Col
                F.Conc = 2
                F.Show()
                Assert.Equal("Concurso 2", F.LabelConcurso.Text)
                Assert.DoesNotContain("Erro", F.TextBoxFiltros.Text)
                Assert.Contains("Pares: Selecionados 7 - No Sorteio saiu 8", F.TextBoxFiltros.Text)

                F.Hide()
                Array.Clear(Col, 0, 25)
                For N As Integer = 1 To 15                 ' 7 evens
                    Col(N - 1) = N
                Next
                F.Conc = 1
                F.Show()
                Assert.Equal("O sorteio passa por todos os filtros ativos.", F.TextBoxFiltros.Text)
            End Using
        Finally
            PariLF = VecchiPari
        End Try
    End Sub

    ''' <summary>
    ''' ConjuntosChaves: a new set, a new group of the numbers 1 to 5 with "2 of them" allowed;
    ''' the generator's filter chain then keeps a bet with two of them and drops one with three.
    ''' </summary>
    <Fact>
    Public Sub ConjuntosChavesMontaOGrupoQueOFiltroAplica()
        NovoFechamentoDeTeste()
        Conjuntos.Conjuntos = Nothing
        Dim F As ConjuntosChaves = TelriLix.My.MyProject.Forms.ConjuntosChaves
        Try
            F.Show()
            F.ButtonNovoConjunto.PerformClick()
            F.ButtonNovoGrupo.PerformClick()
            For K As Integer = 0 To 4
                F.LDezena_Click(F.PanelDezenas.Controls("D" & K), EventArgs.Empty)
            Next
            Dim Due As Control = F.PanelQuantita.Controls.Cast(Of Control)().
                First(Function(C) C.AccessibleName = "2" AndAlso CType(C, Label).BorderStyle = BorderStyle.FixedSingle)
            F.LQuantita_Click(Due, EventArgs.Empty)

            Assert.Equal("Grupo 1: 1,2,3,4,5", F.ListBoxGrupos.Items(0))
            Assert.True(Conjuntos.Conjuntos(0).Grupos(0).Attivo)
            Assert.True(M_Condizionamento.Condizionamento(Aposta(Unisci({1, 2}, DeAte(6, 18)))))
            Assert.False(M_Condizionamento.Condizionamento(Aposta(Unisci({1, 2, 3}, DeAte(6, 17)))))
        Finally
            Conjuntos.Conjuntos = Nothing
            F.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' NovoIntervalo: on OK, the group's numbers come back sorted, with the draws of the interval
    ''' that hold all of them.
    ''' </summary>
    <Fact>
    Public Sub NovoIntervaloContaOsSorteiosComOGrupo()
        Sorteios = {Sorteio(10, DeAte(1, 15)), Sorteio(11, DeAte(2, 16)), Sorteio(12, Unisci({1, 3}, DeAte(11, 23))), Sorteio(13, DeAte(1, 15))}
        Using F As New NovoIntervalo
            F.Dezenas = "3 1"
            F.Inizio = 1
            F.Fine = 3
            F.Show()
            F.ButtonOk.PerformClick()
            Assert.Equal(DialogResult.OK, F.DialogResult)
            Assert.Equal("01-03", F.Dezenas)
            Assert.Equal(2, F.Quantidade)
            Assert.Equal({10, 12}, F.Conc)
        End Using
    End Sub

    ''' <summary>
    ''' FormVerPulos ("Ver pulos"): the gaps between consecutive numbers of every draw, the most
    ''' frequent first.
    ''' </summary>
    <Fact>
    Public Sub FormVerPulosListaOsPulosDoMaisFrequente()
        ' 1..15: fourteen gaps of 0. 1,3,5,7,9,10..19: four gaps of 1, ten of 0. 1,4,7,10,11..21:
        ' three gaps of 2, eleven of 0.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, Unisci({1, 3, 5, 7, 9}, DeAte(10, 19))),
                    Sorteio(3, Unisci({1, 4, 7, 10}, DeAte(11, 21)))}
        Using F As New FormVerPulos
            F.Show()
            Assert.Equal({"Pulo 0:  35 vezes", "Pulo 1:  4 vezes", "Pulo 2:  3 vezes"}, F.ListBoxPulos.Items.Cast(Of String)().ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' BoxEstatisticas, opened from a filter's arrow: the value of each draw, newest first.
    ''' </summary>
    <Fact>
    Public Sub BoxEstatisticasMostraOsSorteiosDoMaisRecente()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16))}
        Dim Freccia As New PictureBox With {.Name = "FrecciaPari"}
        Dim B As BoxEstatisticas = TelriLix.My.MyProject.Forms.BoxEstatisticas
        Try
            LF.BoxEst_Click(Freccia, EventArgs.Empty)
            B = TelriLix.My.MyProject.Forms.BoxEstatisticas
            Assert.Equal("Dezenas pares", B.Text)
            Assert.Equal({"   2 -   8", "   1 -   7"}, B.TextBoxEstatisticas.Lines.Where(Function(L) L <> "").ToArray())
        Finally
            B.Close()
        End Try
    End Sub

    ''' <summary>
    ''' RegraDuques: for each number of exceptions, the draws that had it under the pair windows
    ''' chosen; OK hands the chosen exceptions to the filter, which then keeps the bet with one.
    ''' </summary>
    <Fact>
    Public Sub RegraDuquesContaAsExcecoesEAsEntregaAoFiltro()
        Dim ParesJuntos = Aposta(Unisci({2, 4}, DeAte(5, 17)))
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, Unisci({2, 4}, DeAte(5, 17))), Sorteio(3, DeAte(1, 15))}
        M_Duques.Duques.Duques(0).Quantidade(1) = 1
        M_Duques.ControllaDuques()
        Using F As New RegraDuques
            F.Show()
            Assert.Equal("2", F.PanelQuantidade.Controls("L0").Text)
            Assert.Equal("1", F.PanelQuantidade.Controls("L1").Text)
            F.LPosizione_Click(F.PanelQuantidade.Controls("L1"), EventArgs.Empty)
            F.ButtonOk.PerformClick()
        End Using
        Assert.Equal("1", LF.LabelRegraDuques.Text)
        Assert.True(M_Duques.ElaboraDuques(ParesJuntos))
        Assert.False(M_Duques.ElaboraDuques(Aposta(DeAte(1, 15))))
    End Sub

    ''' <summary>
    ''' FiltroRep2G: a new filter on the latest draw with "all 8 of its first eight numbers"
    ''' selected; switched on, the 2G filter keeps the bet repeating them and drops another.
    ''' </summary>
    <Fact>
    Public Sub FiltroRep2GMontaOFiltroQueElabora2GAplica()
        Dim VecchiFiltri As New List(Of TipoRepeticoes2G)(Filtro2G)
        Dim VecchioAtivo As Boolean = AtivarFiltro2G
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
        Filtro2G.Clear()
        AtivarFiltro2G = False
        Try
            Using F As New FiltroRep2G
                F.Show()
                F.ButtonNovo.PerformClick()
                Assert.Equal("Filtro 1 - Concurso 2", F.ListBoxFiltros.Items(0))
                F.LRepet_Click(F.PanelGrupo1_8.Controls("A8"), EventArgs.Empty)
                F.CbAtivar.Checked = True
            End Using
            Assert.True(AtivarFiltro2G)
            Assert.True(Filtro2G(0).Grupo1_8.Ativo)
            Assert.True(LF.Elabora2G(Aposta(DeAte(11, 25))))
            Assert.False(LF.Elabora2G(Aposta(DeAte(1, 15))))
        Finally
            Filtro2G.Clear()
            Filtro2G.AddRange(VecchiFiltri)
            AtivarFiltro2G = VecchioAtivo
        End Try
    End Sub

    ''' <summary>
    ''' ExcluirCombinacoes (the Redução tab's exclusion list): the run of columns 1 to 3 of a
    ''' ticked draw is excluded, so a bet starting with it is dropped and another is kept.
    ''' </summary>
    <Fact>
    Public Sub ExcluirCombinacoesExcluiASequenciaDoSorteioMarcado()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16))}
        ListaExcluir.ListaExcluir.Clear()
        Dim Azione As New Timer With {.Interval = 200}
        AddHandler Azione.Tick, Sub()
                                    Azione.Stop()
                                    Dim F As ExcluirCombinacoes = TelriLix.My.MyProject.Forms.ExcluirCombinacoes
                                    F.CbColunaX.SelectedIndex = 0
                                    F.CbColunaY.SelectedIndex = 2
                                    F.DGVexcluir.Rows(0).Cells("Aceitar").Value = True
                                    F.ButtonOk.PerformClick()
                                End Sub
        Try
            Using G As Timer = Guardia(20)
                Azione.Start()
                M_ExcluirCombinacoes.AssegnaListaExcluir()
            End Using
            Assert.Equal(1, ListaExcluir.ListaExcluir.Count)
            Assert.Equal(2, ListaExcluir.ListaExcluir(0).Sorteio)
            Assert.Equal("2-3-4", ListaExcluir.ListaExcluir(0).Colonna)
            Assert.True(LF.CbAtivarFiltroExcluirComb.Checked)
            Assert.False(M_ExcluirCombinacoes.ElaboraExcluir(Aposta(DeAte(2, 16))))
            Assert.True(M_ExcluirCombinacoes.ElaboraExcluir(Aposta(DeAte(1, 15))))
        Finally
            Azione.Dispose()
            ListaExcluir.ListaExcluir.Clear()
            ListaExcluir.IndexColInicio = -1 : ListaExcluir.IndexColFim = -1
            LF.CbAtivarFiltroExcluirComb.Checked = False
            TelriLix.My.MyProject.Forms.ExcluirCombinacoes.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' CriarGruposCombinadas (Ctrl+click on "Novo grupo"): a new Combinadas group of 5 random
    ''' numbers allowing 2 or 3 of them; the Combinadas filter then keeps a bet with 2 of them and
    ''' drops one with 4.
    ''' </summary>
    <Fact>
    Public Sub CriarGruposCombinadasAcrescentaOGrupoQueOFiltroAplica()
        Dim VecchiGruppi() As TipoGruppoCondB = GruppoCondB
        GruppoCondB = Nothing
        Try
            Using F As New CriarGruposCombinadas
                F.Show()
                F.NUDgrupos.Value = 1
                F.NUDdezenas.Value = 5
                F.NUDmin.Value = 2
                F.NUDmax.Value = 3
                F.ButtonOk.PerformClick()
            End Using
            Assert.Equal(1, GruppoCondB.Length)
            Dim Dentro As Integer() = Enumerable.Range(1, 25).Where(Function(D) GruppoCondB(0).NumeriPresenti(D - 1) = 1).ToArray()
            Dim Fora As Integer() = Enumerable.Range(1, 25).Except(Dentro).ToArray()
            Assert.Equal(5, Dentro.Length)
            Assert.Equal({2, 3}, Enumerable.Range(0, GruppoCondB(0).Quantita.Length).Where(Function(Q) GruppoCondB(0).Quantita(Q) = 1).ToArray())
            Assert.True(LF.ControllaCondB())
            Dim ComDois = Aposta(Dentro.Take(2).Concat(Fora.Take(13)).OrderBy(Function(D) D).ToArray())
            Dim ComQuatro = Aposta(Dentro.Take(4).Concat(Fora.Take(11)).OrderBy(Function(D) D).ToArray())
            Assert.True(M_Combinadas.ElaboraCombinadas(ComDois))
            Assert.False(M_Combinadas.ElaboraCombinadas(ComQuatro))
        Finally
            GruppoCondB = VecchiGruppi
        End Try
    End Sub

    ''' <summary>
    ''' AssegnaSorteios, opened where the draws are missing: it downloads them from the service
    ''' (here the stand-in on localhost:8089) and closes.
    ''' </summary>
    <Fact>
    Public Sub AssegnaSorteiosBaixaOsSorteios()
        ModuleGlobale.WebService = New com.telmetec.www.WSlf With {.Url = "http://localhost:8089/WsLf.asmx"}
        ModuleGlobale.TipoUtente = ""
        Using F As New AssegnaSorteios, G As Timer = Guardia(20)
            F.ShowDialog()
        End Using
        Assert.NotNull(Sorteios)
        Assert.True(Sorteios.Length > 0)
        Assert.Equal(1, Sorteios(0).Numero)
        Assert.Equal(15, Sorteios(0).Colonna.Length)
    End Sub

    ''' <summary>
    ''' CriarFileCsn: basedadoscsn.csn holds every combination of 15 of 25 in order, which
    ''' CaricaListaCsn reads back; a bet's CSN is its line number.
    ''' </summary>
    <Fact>
    Public Sub CriarFileCsnEscreveTodasAsCombinacoesLidasPorCaricaListaCsn()
        Dim Cartella As String = Path.Combine(Path.GetTempPath(), "TelriLixCsn_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Cartella)
        PercorsoFileProgramma = Cartella
        Try
            Using F As New CriarFileCsn, G As Timer = Guardia(120)
                Assert.Equal(DialogResult.OK, F.ShowDialog())
            End Using
            Assert.True(LF.CaricaListaCsn())
            Assert.Equal(3268760, LF.ListaCsn.Count)
            Assert.Equal(LF.TrasformaColonnaDaByteAStringCsn(Aposta(DeAte(1, 15))), LF.ListaCsn(0))
            Assert.Equal(LF.TrasformaColonnaDaByteAStringCsn(Aposta(Unisci(DeAte(1, 14), {16}))), LF.ListaCsn(1))
            Assert.Equal(LF.TrasformaColonnaDaByteAStringCsn(Aposta(DeAte(11, 25))), LF.ListaCsn(3268759))
        Finally
            If Not IsNothing(LF.ListaCsn) Then LF.ListaCsn.Clear()
            Directory.Delete(Cartella, True)
        End Try
    End Sub

    ''' <summary>
    ''' ConjuntoLimitacoes with six limits: the first slot shows the first limit as the window
    ''' opens, and scrolled by two its quantity box opens the third limit.
    ''' </summary>
    <Fact>
    Public Sub ConjuntoLimitacoesMostraEAbreOLimiteDoSlot()
        Sorteios = {Sorteio(1, DeAte(1, 15))}
        Dim C As TipoConjuntosArConjuntos
        ReDim C.Grupos(0)
        ReDim C.Grupos(0).NumeriCond(24) : ReDim C.Grupos(0).QuantitaCond(15)
        C.Limitacoes.ListaLimitacoes = New List(Of TipoConjuntoLimitacoes)
        For K As Integer = 0 To 5
            Dim L As TipoConjuntoLimitacoes
            ReDim L.ArQuantCol(15) : L.ArQuantCol(K) = 1
            L.StringQuantQuant = CStr(K)
            L.ListLimitacoesQuantidade = New List(Of Integer)
            C.Limitacoes.ListaLimitacoes.Add(L)
        Next
        Conjuntos.Conjuntos = {C}
        Dim Colunas As String = ""
        Dim Azione As New Timer With {.Interval = 200}
        AddHandler Azione.Tick, Sub()
                                    Azione.Stop()
                                    Dim Q As ConjuntosLimitacoesQuant = TelriLix.My.MyProject.Forms.ConjuntosLimitacoesQuant
                                    Colunas = Q.LabelColunas.Text
                                    Q.ButtonCancelar.PerformClick()
                                End Sub
        Try
            Using F As New ConjuntoLimitacoes
                F.NConjunto = 0
                F.Show()
                Assert.Equal("0", F.PanelLimitacoes.Controls("Group0").Controls("TbQuan0").Text)
                F.Barra.Value = 2
                Using G As Timer = Guardia(20)
                    Azione.Start()
                    F.TbQuan_Click(F.PanelLimitacoes.Controls("Group0").Controls("TbQuan0"), EventArgs.Empty)
                End Using
            End Using
            Assert.Equal("Dezenas sorteadas nos grupos: 2", Colunas)
        Finally
            Azione.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' FormBratevia left open after "Novo" (no Combinadas groups): filling violets does nothing.
    ''' </summary>
    <Fact>
    Public Sub BrateviaSemGruposNaoCompletaVioletas()
        Dim Vecchi() As TipoGruppoCondB = GruppoCondB
        GruppoCondB = Nothing
        Try
            Using F As New FormBratevia
                F.Show()
                F.RbTodos.Checked = True
                F.ButtonQuadrantesVioletas.PerformClick()
                Assert.Null(GruppoCondB)
            End Using
        Finally
            GruppoCondB = Vecchi
        End Try
    End Sub

    ''' <summary>
    ''' ExemploSomasED: a half whose units digits add up to less than its tens digits (10 to 13 and
    ''' 20 to 22: 9 - 10 = -1) still gives the draw's score, 36 - 1 = 35, and names the draw chosen.
    ''' </summary>
    <Fact>
    Public Sub ExemploSomasEDMarcaASomaComUmaMetadeNegativa()
        AvviaLF()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, Unisci(DeAte(1, 8), DeAte(10, 13), DeAte(20, 22)))}
        Using G As Timer = Guardia(5), F As New ExemploSomasED
            F.Show()
            Dim Cella As Label = CType(F.PanelFiltro.Controls("LsomasED" & (35 - SomasED.ElMin)), Label)
            Assert.Equal("X", Cella.Text)
            Assert.Equal("    A soma dos digitos do sorteio Nº2 foi 35", Cella.AccessibleDescription)
        End Using
    End Sub
End Class
