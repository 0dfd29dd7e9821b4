Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' The filter modules. Each test selects values in a module's state, as
''' its labels do, runs the module's Controlla* and checks that its Elabora* keeps one bet and
''' drops another, on draws made in the test; where the module counts statistics over the draws,
''' the count shown on its grid is checked too.
''' </summary>
<Collection("ModuleGlobale")>
Public Class ModulosFiltroTests
    Inherits StatoGlobaleDeTeste

    Private Shared ReadOnly Um15 As Byte() = Aposta(DeAte(1, 15))
    Private Shared ReadOnly Dois16 As Byte() = Aposta(DeAte(2, 16))

    Public Overrides Sub Dispose()
        M_Trios.Sub_LinkLabelLimparTrios_LinkClicked()
        M_Duques.Sub_LinkLabelLimparDuques_LinkClicked()
        M_Espelho.Sub_LinkLabelLimparEspelho_LinkClicked()
        For Each T In {M_Pontuacao50.Pontuacao50, M_Pontuacao50.Pontuacao50Totais}
            M_Trios.PulisceRighe(T.Pontuacao)
        Next
        M_Pontuacao50.ControllaPontuacao50() : M_Pontuacao50.ControllaPontuacao50Totais()
        M_Grupos10.FiltroEstGrupos10 = NuovoFiltroEstGeral()
        LF.CbAtivarFiltroEstGrupos10.Checked = False
        RepeticoesGruposA.Repetidos = Nothing : RepeticoesGruposA.NonRepetidos = Nothing : RepeticoesGruposA.Excecoes = Nothing
        M_Repeticoes_Grupos_A.ControllaRepeticoesGruposA()
        Repeticoes.RepetTodosA = Nothing : M_Repeticoes_Todos_A.ControllaRepeticoesTodosA()
        LinhasColunas.Linhas = Nothing : M_LinhasColunas.ControllaLinhaColunas()
        DezenasXLinhas.Grupos = Nothing : M_DezenasXLinhas.ControllaDezenasXLinhas()
        DezenasXColunas.Grupos = Nothing : M_DezenasXColunas.ControllaDezenasXColunas()
        PulosInternosLinhas.Grupos = Nothing : PulosInternosLinhas.Totais.Totais = Nothing
        PulosInternosColunas.Grupos = Nothing : PulosInternosColunas.Totais.Totais = Nothing
        PulosExternosLinhas.Grupos = Nothing : PulosExternosLinhas.Totais.Totais = Nothing
        PulosExternosColunas.Grupos = Nothing : PulosExternosColunas.Totais.Totais = Nothing
        M_PulosLinhasInterno.ControllaPulosInternosLinhas() : M_PulosLinhasInterno.ControllaPulosInternosLinhasTotais()
        M_PulosColunasInterno.ControllaPulosInternosColunas() : M_PulosColunasInterno.ControllaPulosInternosColunasTotais()
        M_PulosLinhasExternos.ControllaPulosExternosLinhas() : M_PulosLinhasExternos.ControllaPulosExternosLinhasTotais()
        M_PulosColunasExterno.ControllaPulosExternosColunas() : M_PulosColunasExterno.ControllaPulosExternosColunasTotais()
        Sanduiche_1.Filtro01 = Nothing : M_Sanduiche.ControllaSanduiche_1()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Trios: each of the 13 windows of three positions counts its even numbers. A window with
    ''' a count selected keeps only that count; with the Regra the number of failing windows
    ''' decides; the totals count the windows with q evens. The statistics count the draws.
    ''' </summary>
    <Fact>
    Public Sub TriosFiltraAJanelaAsExcecoesEOsTotais()
        ' 1..15: window 1-2-3 holds one even; 2..16: window 2-3-4 holds two.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(1, 15)), Sorteio(3, DeAte(2, 16))}
        M_Trios.AssegnaValoriTrios()
        Assert.Equal("2", LF.PanelTrios.Controls("LTrios0_1").Text)
        Assert.Equal("1", LF.PanelTrios.Controls("LTrios0_2").Text)
        Assert.Equal(Color.Red, LF.PanelTrios.Controls("LTrios0_2").ForeColor)

        M_Trios.Trios.Trios(0).Quantidade(1) = 1
        Assert.True(M_Trios.ControllaTrios())
        Assert.True(M_Trios.ElaboraTrios(Um15))
        Assert.False(M_Trios.ElaboraTrios(Dois16))
        M_Trios.RegraTriosAr.Quantita(1) = 1
        Assert.False(M_Trios.ElaboraTrios(Um15))
        Assert.True(M_Trios.ElaboraTrios(Dois16))

        ' 1..15 has 7 windows with one even, 2..16 has 6.
        M_Trios.TriosTotais.Trios(1).Quantidade(7) = 1
        Assert.True(M_Trios.ControllaTriosTotais())
        Assert.True(M_Trios.ElaboraTriosTotais(Um15))
        Assert.False(M_Trios.ElaboraTriosTotais(Dois16))
    End Sub

    ''' <summary>
    ''' Duques: the 14 windows of two positions, and the totals of windows by their evens.
    ''' </summary>
    <Fact>
    Public Sub DuquesFiltraAJanelaEOsTotais()
        Dim ParesJuntos = Aposta(Unisci({2, 4}, DeAte(5, 17)))     ' window 1-2: 2, 4
        M_Duques.Duques.Duques(0).Quantidade(1) = 1
        Assert.True(M_Duques.ControllaDuques())
        Assert.True(M_Duques.ElaboraDuques(Um15))
        Assert.False(M_Duques.ElaboraDuques(ParesJuntos))

        M_Duques.DuquesTotais.Duques(1).Quantidade(14) = 1         ' all 14 windows with one even
        Assert.True(M_Duques.ControllaDuquesTotais())
        Assert.True(M_Duques.ElaboraDuquesTotais(Um15))
        Assert.False(M_Duques.ElaboraDuquesTotais(ParesJuntos))
    End Sub

    ''' <summary>
    ''' Espelho: position c holds c+1+l on line l; a line with a quantity selected keeps the bets
    ''' with that many numbers on it, and the Regra counts the failing lines instead.
    ''' </summary>
    <Fact>
    Public Sub EspelhoContaAsDezenasDaLinha()
        Dim Com25 = Aposta(Unisci(DeAte(1, 14), {25}))             ' 14 on line 1, 25 on line 11
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, Unisci(DeAte(1, 14), {25}))}
        M_Espelho.AssegnaValoriEspelho()
        Assert.Equal("1", LF.PanelEspelho.Controls("LEsp0_15").Text)
        Assert.Equal("1", LF.PanelEspelho.Controls("LEsp10_1").Text)

        M_Espelho.Espelho.Filtro(0).UnoOuZero(15) = 1
        Assert.True(M_Espelho.ControllaEspelho())
        Assert.True(M_Espelho.ElaboraEspelho(Um15))
        Assert.False(M_Espelho.ElaboraEspelho(Com25))
        M_Espelho.RegraEspelhoAr.Quantita(1) = 1
        Assert.False(M_Espelho.ElaboraEspelho(Um15))
        Assert.True(M_Espelho.ElaboraEspelho(Com25))
    End Sub

    ''' <summary>
    ''' Pontuação nova: the points a bet makes against each draw of the interval ending at the
    ''' reference draw. The statistics read each draw against the draws before it.
    ''' </summary>
    <Fact>
    Public Sub Pontuacao50ContaOsPontosNoIntervalo()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25)), Sorteio(3, DeAte(1, 15))}
        M_Pontuacao50.AssegnaNudPontuacao50()
        Assert.Equal(2D, LF.NudP50Intervalo.Value)
        Assert.Equal(3D, LF.NudP50Fim.Value)
        M_Pontuacao50.AssegnaValoriPontuacao50()
        ' Draw 3 made 15 points in one of the two draws before it.
        Assert.Equal("1", LF.PanelPontuacaoNova.Controls("LP504_1").Text)

        M_Pontuacao50.Pontuacao50.Pontuacao(4).Quantidade(1) = 1   ' 15 points in one draw
        Assert.True(M_Pontuacao50.ControllaPontuacao50())
        Assert.True(M_Pontuacao50.ElaboraPontuacao50(Um15))
        Assert.False(M_Pontuacao50.ElaboraPontuacao50(Dois16))
    End Sub

    ''' <summary>
    ''' Grupos de 10, through the statistics filter: the draws' keys (numbers in 01-10, 11-20,
    ''' 21-25) become the list, and a key left unselected drops the bets that have it.
    ''' </summary>
    <Fact>
    Public Sub Grupos10FiltroEstatisticasDescartaAChaveNaoSelecionada()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
        ListaFiltrosEstGeral = M_Grupos10.FiltroEstGrupos10
        M_Grupos10.CreaFiltroEstGrupos10(0, 1)
        M_Grupos10.FiltroEstGrupos10 = ListaFiltrosEstGeral
        Dim L = M_Grupos10.FiltroEstGrupos10.ListaFiltro
        Assert.Equal({"0-10-5", "10-5-0"}, L.Select(Function(F) F.StringaEst).OrderBy(Function(S) S).ToArray())
        Dim K As Integer = L.FindIndex(Function(F) F.StringaEst = "10-5-0")
        Dim R As TipoFiltroEstatisticas = L(K)
        R.Selecionado = 1
        L(K) = R
        LF.CbAtivarFiltroEstGrupos10.Checked = True
        Assert.True(M_Grupos10.ElaboraFiltroEstatisticasGrupos10(Um15))
        Assert.False(M_Grupos10.ElaboraFiltroEstatisticasGrupos10(Aposta(DeAte(11, 25))))
    End Sub

    ''' <summary>
    ''' Repetições grupos A: group k of the reference draw against group k of the bet; with
    ''' exceptions the number of failing groups decides.
    ''' </summary>
    <Fact>
    Public Sub RepeticoesGruposAComparaOGrupoComOSorteioDeReferencia()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
        M_Repeticoes_Grupos_A.AssegnaNUDsorteioDeReferenciaGruposA()
        Assert.Equal(2D, LF.NUDsorteioDeReferenciaGA.Value)
        LF.NUDsorteioDeReferenciaGA.Value = 1
        RepeticoesGruposA.Repetidos(0).Grupo(5) = 1                ' all of 1..5 in the first five
        Assert.True(M_Repeticoes_Grupos_A.ControllaRepeticoesGruposA())
        Assert.True(M_Repeticoes_Grupos_A.ElaboraRepeticoesGruposA(Um15))
        Assert.False(M_Repeticoes_Grupos_A.ElaboraRepeticoesGruposA(Dois16))
        RepeticoesGruposA.Excecoes(1) = 1
        M_Repeticoes_Grupos_A.ControllaRepeticoesGruposA()
        Assert.False(M_Repeticoes_Grupos_A.ElaboraRepeticoesGruposA(Um15))
        Assert.True(M_Repeticoes_Grupos_A.ElaboraRepeticoesGruposA(Dois16))
    End Sub

    ''' <summary>
    ''' Repetições todos A: the most numbers the bet shares with one draw of the chosen range.
    ''' </summary>
    <Fact>
    Public Sub RepeticoesTodosAOlhaSoOIntervaloEscolhido()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25)), Sorteio(3, DeAte(6, 20))}
        M_Repeticoes_Todos_A.AsegnaNudRepeticoesTodosA()
        LF.NUDRepInA.Value = 1
        LF.NUDRepFimA.Value = 2
        Repeticoes.RepetTodosA(10) = 1                             ' 15 shared with one draw
        Assert.True(M_Repeticoes_Todos_A.ControllaRepeticoesTodosA())
        Dim Seis20 = Aposta(DeAte(6, 20))
        Assert.True(M_Repeticoes_Todos_A.ElaboraRepeticoesTodosA(Um15))
        Assert.False(M_Repeticoes_Todos_A.ElaboraRepeticoesTodosA(Seis20))
        LF.NUDRepFimA.Value = 3
        Assert.True(M_Repeticoes_Todos_A.ElaboraRepeticoesTodosA(Seis20))
    End Sub

    ''' <summary>
    ''' Linhas e colunas: a row or column with a count selected keeps the bets holding that many
    ''' of its numbers.
    ''' </summary>
    <Fact>
    Public Sub LinhasColunasFiltraALinhaEAColuna()
        M_LinhasColunas.ControllaLinhaColunas()
        LinhasColunas.Linhas(0).Colunas(5) = 1                     ' row 1-5 full
        LinhasColunas.Linhas(5).Colunas(3) = 1                     ' column 1-6-11-16-21: three
        Assert.True(M_LinhasColunas.ControllaLinhaColunas())
        Assert.True(M_LinhasColunas.ElaboraLinhasColunas(Um15))
        Assert.False(M_LinhasColunas.ElaboraLinhasColunas(Dois16))
        Assert.False(M_LinhasColunas.ElaboraLinhasColunas(Aposta(Unisci(DeAte(1, 14), {16}))))
    End Sub

    ''' <summary>
    ''' Dezenas por linhas / por colunas: how many rows (columns) hold exactly G numbers; the
    ''' statistics count the draws per cell.
    ''' </summary>
    <Fact>
    Public Sub DezenasXLinhasEColunasContamAsLinhasComGDezenas()
        ' 1..15: rows 5,5,5,0,0 and columns 3,3,3,3,3.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(1, 15))}
        M_DezenasXLinhas.AssegnaValoriDezenasXLinhas()
        Assert.Equal("2", LF.PanelDezenasXLinhas.Controls("DezenasXLinhas53").Text)

        M_DezenasXLinhas.ControllaDezenasXLinhas()
        DezenasXLinhas.Grupos(5).Quantidade(3) = 1
        Assert.True(M_DezenasXLinhas.ControllaDezenasXLinhas())
        Assert.True(M_DezenasXLinhas.ElaboraDezenasXLinhas(Um15))
        Assert.False(M_DezenasXLinhas.ElaboraDezenasXLinhas(Dois16))

        M_DezenasXColunas.ControllaDezenasXColunas()
        DezenasXColunas.Grupos(3).Quantidade(5) = 1
        Assert.True(M_DezenasXColunas.ControllaDezenasXColunas())
        Assert.True(M_DezenasXColunas.ElaboraDezenasXColunas(Um15))
        Assert.False(M_DezenasXColunas.ElaboraDezenasXColunas(Aposta(Unisci(DeAte(1, 14), {16}))))
    End Sub

    ''' <summary>
    ''' Pulos internos: the empty cells of a row (column) between its first and last number;
    ''' the groups count the lines with P pulos, the totals add them.
    ''' </summary>
    <Fact>
    Public Sub PulosInternosContamOsVaziosEntreAsDezenas()
        Dim Linha135 = Aposta(Unisci({1, 3, 5}, DeAte(6, 17)))                    ' row 1: 2 pulos
        Dim Coluna11_21 = Aposta(Unisci({1, 2, 3, 4, 5, 7, 8, 9, 10}, DeAte(11, 15), {21}))   ' column 1: 2 pulos
        M_PulosLinhasInterno.ControllaPulosInternosLinhas()
        PulosInternosLinhas.Grupos(2).QuantidadeDeGrupos(1) = 1
        Assert.True(M_PulosLinhasInterno.ControllaPulosInternosLinhas())
        Assert.True(M_PulosLinhasInterno.ElaboraPulosInternosLinhas(Linha135))
        Assert.False(M_PulosLinhasInterno.ElaboraPulosInternosLinhas(Um15))
        PulosInternosLinhas.Totais.Totais(2) = 1
        Assert.True(M_PulosLinhasInterno.ControllaPulosInternosLinhasTotais())
        Assert.True(M_PulosLinhasInterno.ElaboraPulosInternosLinhasTotais(Linha135))
        Assert.False(M_PulosLinhasInterno.ElaboraPulosInternosLinhasTotais(Um15))

        M_PulosColunasInterno.ControllaPulosInternosColunas()
        PulosInternosColunas.Grupos(2).QuantidadeDeGrupos(1) = 1
        Assert.True(M_PulosColunasInterno.ControllaPulosInternosColunas())
        Assert.True(M_PulosColunasInterno.ElaboraPulosInternosColunas(Coluna11_21))
        Assert.False(M_PulosColunasInterno.ElaboraPulosInternosColunas(Linha135))
    End Sub

    ''' <summary>
    ''' Pulos externos: the empty cells before the first and after the last number of a line (an
    ''' empty line counts its five cells once).
    ''' </summary>
    <Fact>
    Public Sub PulosExternosContamOsVaziosNasPontas()
        Dim Cantos = Aposta(Unisci(DeAte(1, 10), DeAte(21, 25)))   ' rows 1,2,5 full; columns 0 pulos
        M_PulosLinhasExternos.ControllaPulosExternosLinhas()
        PulosExternosLinhas.Grupos(5).QuantidadeDeGrupos(2) = 1    ' two empty rows
        Assert.True(M_PulosLinhasExternos.ControllaPulosExternosLinhas())
        Assert.True(M_PulosLinhasExternos.ElaboraPulosExternosLinhas(Um15))
        Assert.False(M_PulosLinhasExternos.ElaboraPulosExternosLinhas(Aposta(DeAte(3, 17))))

        M_PulosColunasExterno.ControllaPulosExternosColunasTotais()
        PulosExternosColunas.Totais.Totais(10) = 1                 ' 1..15: 2 below each column
        Assert.True(M_PulosColunasExterno.ControllaPulosExternosColunasTotais())
        Assert.True(M_PulosColunasExterno.ElaboraPulosExternosColunasTotais(Um15))
        Assert.False(M_PulosColunasExterno.ElaboraPulosExternosColunasTotais(Cantos))
    End Sub

    ''' <summary>
    ''' Chaves (filter A): a group's hit count must be allowed, and its further filters (here the
    ''' evens among the group's numbers in the bet) must allow the bet too.
    ''' </summary>
    <Fact>
    Public Sub ChavesContaOsAcertosDoGrupoEOsMaisFiltros()
        Dim G As TipoGruppoCond
        ReDim G.NumeriCond(24)
        ReDim G.QuantitaCond(15)
        For N As Integer = 0 To 4
            G.NumeriCond(N) = 1                                    ' numbers 1 to 5
        Next
        G.QuantitaCond(2) = 1
        GruppoCondLF = {G}
        Assert.True(M_Chaves.ControllaCond())
        Dim Dois = Aposta(Unisci({1, 2}, DeAte(6, 18)))
        Dim Tres = Aposta(Unisci({1, 2, 3}, DeAte(6, 17)))
        Dim DoisImpares = Aposta(Unisci({1, 3}, DeAte(6, 18)))
        Assert.True(M_Chaves.ElaboraChaves(Dois))
        Assert.False(M_Chaves.ElaboraChaves(Tres))

        GruppoCondLF(0).MaisFiltros.Attivo = True
        GruppoCondLF(0).MaisFiltros.Pari.Attivo = True
        GruppoCondLF(0).MaisFiltros.Pari.Pari = New Byte(5) {}
        GruppoCondLF(0).MaisFiltros.Pari.Pari(1) = 1               ' one even among 1..5
        Assert.True(M_Chaves.ElaboraChaves(Dois))
        Assert.False(M_Chaves.ElaboraChaves(DoisImpares))
    End Sub

    ''' <summary>
    ''' Sanduíche: evens between two odds along a row; the statistics count the draws per value.
    ''' </summary>
    <Fact>
    Public Sub SanduicheContaOsParesEntreImpares()
        ' 1..15: 2, 4 | 8 | 12, 14 sit between two odds: 5. 2..16: 4 | 8 | 12, 14: 4.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16))}
        M_Sanduiche.AssegnaValoriSanduiche()
        Assert.Equal("1", LF.PanelSanduiche_1.Controls("LSand1_5").Text)
        Assert.Equal("1", LF.PanelSanduiche_1.Controls("LSand1_4").Text)

        M_Sanduiche.ControllaSanduiche_1()
        Sanduiche_1.Filtro01(5) = 1
        Assert.True(M_Sanduiche.ControllaSanduiche_1())
        Assert.True(M_Sanduiche.ElaboraSanduiche(Um15))
        Assert.False(M_Sanduiche.ElaboraSanduiche(Dois16))
    End Sub

    ''' <summary>
    ''' Functions_CaricaSalva: a Carica* reader echoes the lines it reads into the SS1 log, each
    ''' with the line break the saved file's log uses, and the filter comes back as saved.
    ''' </summary>
    <Fact>
    Public Sub CaricaParesEcoaAsLinhasNoSS1()
        ReDim PariLF.Pari(15)
        PariLF.Pari(7) = 1
        Dim Testo As String
        Using MS As New MemoryStream
            Using SW As New StreamWriter(MS, System.Text.Encoding.UTF8, 1024, True)
                M_Pares.SalvaPares(SW)
            End Using
            Testo = System.Text.Encoding.UTF8.GetString(MS.ToArray())
        End Using
        ReDim PariLF.Pari(15)
        Dim SS1 As String = ""
        Using SR As New StreamReader(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(Testo)))
            M_Pares.CaricaPares(SR, 74, SS1)
        End Using
        Assert.Equal("pares<br/>0000000100000000<br/>", SS1)
        Assert.Equal(1, PariLF.Pari(7))
    End Sub

    ''' <summary>
    ''' The generator's filter chain: a bet that one of the new filters rejects is dropped by
    ''' Condizionamento, another is kept.
    ''' </summary>
    <Fact>
    Public Sub CondizionamentoDescartaOQueUmFiltroNovoRejeita()
        NovoFechamentoDeTeste()
        M_Espelho.Espelho.Filtro(0).UnoOuZero(15) = 1
        M_Espelho.ControllaEspelho()
        Assert.True(M_Condizionamento.Condizionamento(Um15))
        Assert.False(M_Condizionamento.Condizionamento(Aposta(Unisci(DeAte(1, 14), {25}))))
    End Sub

End Class
