Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

' The tests of every collection read and set the program's globals (Sorteios, the filters) and its
' default forms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Draws and bets made in the tests, and the state they share. The
''' program's default forms belong to the thread that made them, so each test reads them through
''' LF on its own thread.
''' </summary>
Friend Module DadosDeTeste

    ''' <summary>The main form, as the modules see it (Lotofacil.X) on this thread.</summary>
    Friend ReadOnly Property LF As Lotofacil
        Get
            Return FormPrincipale()
        End Get
    End Property

    ''' <summary>Locks every number, then clicks the given ones on the main form's grid.</summary>
    Friend Sub Escolhe(F As Lotofacil, Numeri As IEnumerable(Of Integer))
        F.ImpostaTuttiNumeri(False)
        For Each n In Numeri
            F.L_Click(F.PanelDezenas.Controls("LabelDez" & n), EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' The main form of this thread. As in the program, it is made with no draws in memory: made
    ''' while draws are loaded, its designer's RbAntPost event would count a panel not yet drawn.
    ''' </summary>
    Friend Function FormPrincipale() As Lotofacil
        Dim S() As ModuleGlobale.TipoSorteios = ModuleGlobale.Sorteios
        ModuleGlobale.Sorteios = Nothing
        Try
            Return TelriLix.My.MyProject.Forms.Lotofacil
        Finally
            ModuleGlobale.Sorteios = S
        End Try
    End Function

    ''' <summary>
    ''' The start state that the main form's redraw routines need: the program's state sized and
    ''' the sums panels drawn (the part of Load that ContaDezenas reads).
    ''' </summary>
    Friend Sub AvviaLF()
        LF.InizializzaStatoLF()
        If LF.PanelSomas2.Controls.Count = 0 Then
            M_Somas2.DisegnaSomas2()
            M_SomaPares.DisegnaSomaPares()
            LF.DisegnaAlgSomas()
        End If
    End Sub

    ''' <summary>
    ''' A new closing ("Novo"), so that the filter chain starts with no filter on, whatever an
    ''' earlier test left.
    ''' </summary>
    Friend Sub NovoFechamentoDeTeste()
        AvviaLF()
        LF.NovoFechamentoLF()
    End Sub

    Friend Function Aposta(ParamArray Dezenas() As Integer) As Byte()
        Return Dezenas.Select(Function(D) CByte(D)).ToArray()
    End Function

    Friend Function Sorteio(Numero As Integer, ParamArray Dezenas() As Integer) As TipoSorteios
        Dim S As TipoSorteios
        S.Numero = Numero
        S.Data = New Date(2020, 1, 1).AddDays(Numero)
        S.Colonna = Aposta(Dezenas)
        Return S
    End Function

    Friend Function DeAte(Da As Integer, A As Integer) As Integer()
        Return Enumerable.Range(Da, A - Da + 1).ToArray()
    End Function

    Friend Function Unisci(ParamArray Parti()() As Integer) As Integer()
        Return Parti.SelectMany(Function(P) P).ToArray()
    End Function

End Module

''' <summary>
''' Saves the globals these tests set and puts them back afterwards, so the tests do not depend
''' on their order.
''' </summary>
Public MustInherit Class StatoGlobaleDeTeste
    Implements IDisposable

    Private ReadOnly VecchiSorteios() As TipoSorteios = ModuleGlobale.Sorteios
    Private ReadOnly VecchioBenete As Boolean = ModuleGlobale.CbBeneteAttivo
    Private ReadOnly VecchioModificato As Boolean = ModuleGlobale.SistemaModificatoLF
    Private ReadOnly VecchioDezJogo As Byte = ModuleGlobale.DezJogo
    Private ReadOnly VecchiaDezLF() As Byte = ModuleGlobale.ArrayDezLF
    Private ReadOnly VecchioPercorso As String = ModuleGlobale.PercorsoFileProgramma
    Private ReadOnly VecchieFisse As TipoFisse = ModuleGlobale.FisseLF
    Private ReadOnly VecchiPari As TipoPari = ModuleGlobale.PariLF
    Private ReadOnly VecchiaRiduzione As Integer = ModuleGlobale.LivelloRiduzioneLF
    Private ReadOnly VecchieColonne As New List(Of TipoColonna)(ModuleGlobale.ListaColonne)
    Private ReadOnly VecchieElaborate As Integer = ModuleGlobale.CombinazioniElaborateLF
    Private ReadOnly VecchieSomas2 As TipoSomas2 = ModuleGlobale.Somas2
    Private ReadOnly VecchieSomaPares As TipoSomaPares = ModuleGlobale.SomaPares
    Private ReadOnly VecchieAlgSomas As TipoAlgSomas = ModuleGlobale.AlgSomas
    Private ReadOnly VecchiGruppi() As TipoGruppoCond = ModuleGlobale.GruppoCondLF
    Private ReadOnly VecchioDiv As Byte = ModuleGlobale.Div2345

    Protected Sub New()
        ModuleGlobale.CbBeneteAttivo = False
        ModuleGlobale.Sorteios = Nothing
        ModuleGlobale.DezJogo = 15
        ModuleGlobale.ArrayDezLF = Aposta(DeAte(1, 25))
        LF.CbSoltaza.Checked = False
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ModuleGlobale.Sorteios = VecchiSorteios
        ModuleGlobale.CbBeneteAttivo = VecchioBenete
        ModuleGlobale.SistemaModificatoLF = VecchioModificato
        ModuleGlobale.DezJogo = VecchioDezJogo
        ModuleGlobale.ArrayDezLF = VecchiaDezLF
        ModuleGlobale.PercorsoFileProgramma = VecchioPercorso
        ModuleGlobale.FisseLF = VecchieFisse
        ModuleGlobale.PariLF = VecchiPari
        ModuleGlobale.LivelloRiduzioneLF = VecchiaRiduzione
        ModuleGlobale.ListaColonne.Clear()
        ModuleGlobale.ListaColonne.AddRange(VecchieColonne)
        ModuleGlobale.CombinazioniElaborateLF = VecchieElaborate
        ModuleGlobale.Somas2 = VecchieSomas2
        ModuleGlobale.SomaPares = VecchieSomaPares
        ModuleGlobale.AlgSomas = VecchieAlgSomas
        ModuleGlobale.GruppoCondLF = VecchiGruppi
        ModuleGlobale.Div2345 = VecchioDiv
    End Sub
End Class

''' <summary>
''' The globals of ModuleGlobale.Variabili and the routines of Lotofacil.31 (Pulo, Pulo 3x5,
''' consecutive runs, row rules, Grupos 3x8, Soltaza, reduction, fixed numbers, new closing).
''' </summary>
<Collection("ModuleGlobale")>
Public Class GlobaisTests
    Inherits StatoGlobaleDeTeste

    Public Overrides Sub Dispose()
        Pulo.Pulo = Nothing : Pulo.Totais = Nothing : LF.ControllaPulo()
        If Not IsNothing(RegrasPulo.Quantita) Then Array.Clear(RegrasPulo.Quantita, 0, RegrasPulo.Quantita.Length)
        RegrasPulo.Attivo = False
        Pulo3x5.Pulo = Nothing : Pulo3x5.Totais = Nothing : LF.ControllaPulo3x5() : LF.ControllaPulo3x5Totais()
        ParesConsecutivos.Grupos = Nothing : LF.ControllaParesConsecutivos()
        RegraLinhas.Regra = Nothing : RegraLinhas.QuebraRegra = Nothing : LF.ControllaRegraLinha()
        LF.Grupos3x8.Grupos3x8 = Nothing : LF.ControllaGrupos3x8()
        If Not IsNothing(Posizione) Then
            For Y As Integer = 0 To Posizione.Length - 1
                Posizione(Y).Attivo = False
                If Not IsNothing(Posizione(Y).Posizione) Then Array.Clear(Posizione(Y).Posizione, 0, Posizione(Y).Posizione.Length)
            Next
        End If
        LF.CbAtivarExcluirDaFileSoltaza.Checked = False
        LF.LabelPathExcluirDaFileSoltaza.Text = ""
        M_Pares.FiltroEstPares = NuovoFiltroEstGeral()
        LF.CbAtivarFiltroEstPares.Checked = False
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Posizione (one row per drawn position, 25 numbers each) is ready at start: a row with a
    ''' selected number keeps the bets holding it in that position and drops the others, and with
    ''' no row selected every bet passes the filter chain.
    ''' </summary>
    <Fact>
    Public Sub PosizioneFiltraAPrimaDezenaEComNadaSelecionadoDeixaPassar()
        Dim Comeca1 = Aposta(DeAte(1, 15))
        Dim Comeca2 = Aposta(DeAte(2, 16))
        NovoFechamentoDeTeste()
        Assert.True(M_PosicoesSorteios.ElaboraPosizione(Comeca2))
        Assert.True(M_Condizionamento.Condizionamento(Comeca2))

        Posizione(0).Posizione(0) = 1
        Assert.True(M_PosicoesSorteios.ControllaPosizioni())
        Assert.True(M_PosicoesSorteios.ElaboraPosizione(Comeca1))
        Assert.False(M_PosicoesSorteios.ElaboraPosizione(Comeca2))
    End Sub

    ''' <summary>
    ''' Pontuacao holds the points 9 to 15 from the start: with "15 points in exactly one draw"
    ''' checked over the draw range, the bet equal to a draw passes and another does not.
    ''' </summary>
    <Fact>
    Public Sub PontuacaoContaOsPontosNosSorteiosDoIntervalo()
        Dim Vecchia As TipoPontuacao = Pontuacao
        Dim Copia() As TipoPontuacaoElemento = CType(Pontuacao.Pontuacao.Clone(), TipoPontuacaoElemento())
        Try
            Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
            Pontuacao.ConcursoInicio = 0 : Pontuacao.ConcursoFim = 0
            LF.AssegnaNudPontuacao()
            Assert.Equal({9, 10, 11, 12, 13, 14, 15}, Pontuacao.Pontuacao.Select(Function(P) P.Pontos).ToArray())
            Pontuacao.Pontuacao(6).Ativa = True
            Pontuacao.Pontuacao(6).Min = 1
            Pontuacao.Pontuacao(6).Max = 1
            Assert.True(LF.ControllaPontuacao())
            Assert.True(LF.ElaboraPontuacao(Aposta(DeAte(11, 25))))
            Assert.False(LF.ElaboraPontuacao(Aposta(DeAte(2, 16))))
        Finally
            Pontuacao = Vecchia
            Pontuacao.Pontuacao = Copia
        End Try
    End Sub

    ''' <summary>
    ''' A saved Pontuação range comes back as saved, also while the spinners still hold the 0 of
    ''' the state with no draws.
    ''' </summary>
    <Fact>
    Public Sub PontuacaoRestauraOIntervaloSalvo()
        Dim Vecchia As TipoPontuacao = Pontuacao
        Try
            Sorteios = Nothing
            LF.AssegnaNudPontuacao()
            Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16)), Sorteio(3, DeAte(3, 17))}
            Pontuacao.ConcursoInicio = 2 : Pontuacao.ConcursoFim = 3
            LF.AssegnaNudPontuacao()
            Assert.Equal({2D, 3D}, {LF.NudPontInicio.Value, LF.NudPontFim.Value})
            Assert.Equal({2, 3}, {Pontuacao.ConcursoInicio, Pontuacao.ConcursoFim})
        Finally
            Pontuacao = Vecchia
        End Try
    End Sub

    ''' <summary>
    ''' A statistics filter read back from the saved file stays on when its draw range lies within
    ''' the loaded draws, and is reset when it reaches past them (ControlarFiltroEst).
    ''' </summary>
    <Fact>
    Public Sub FiltroEstCarregadoForaDosSorteiosEZerado()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16)), Sorteio(3, DeAte(3, 17))}
        For Each Fim As Integer In {3, 9}
            M_Pares.FiltroEstPares = NuovoFiltroEstGeral()
            M_Pares.FiltroEstPares.Ativa = True
            M_Pares.FiltroEstPares.SorteioInicio = 1
            M_Pares.FiltroEstPares.SorteioFim = Fim
            M_Pares.FiltroEstPares.ListaFiltro.Add(New TipoFiltroEstatisticas With {
                .StringaEst = "7-8", .Quantidade = 1, .Selecionado = 1, .ListaSorteios = New List(Of Integer) From {2}})
            Dim Testo As String
            Using MS As New MemoryStream
                Using SW As New StreamWriter(MS, System.Text.Encoding.UTF8, 1024, True)
                    M_Pares.SalvaFiltroEstPares(SW)
                End Using
                Testo = System.Text.Encoding.UTF8.GetString(MS.ToArray())
            End Using
            M_Pares.FiltroEstPares = NuovoFiltroEstGeral()
            Dim SS1 As String = ""
            Using SR As New StreamReader(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(Testo)))
                M_Pares.CaricaFiltroEstPares(SR, 74, SS1)
            End Using
            If Fim = 3 Then
                Assert.True(M_Pares.FiltroEstPares.Ativa)
                Assert.Equal(1, M_Pares.FiltroEstPares.ListaFiltro.Count)
            Else
                Assert.False(M_Pares.FiltroEstPares.Ativa)
                Assert.False(LF.CbAtivarFiltroEstPares.Checked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A Pares statistics filter saved with a pattern that no draw had (its draw list empty, as
    ''' CreaFiltroEstPares leaves most patterns) reads back whole and stays on.
    ''' </summary>
    <Fact>
    Public Sub FiltroEstParesComPadraoSemSorteiosVoltaDoArquivo()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16)), Sorteio(3, DeAte(3, 17))}
        M_Pares.FiltroEstPares = NuovoFiltroEstGeral()
        M_Pares.FiltroEstPares.Ativa = True
        M_Pares.FiltroEstPares.SorteioInicio = 1
        M_Pares.FiltroEstPares.SorteioFim = 3
        M_Pares.FiltroEstPares.ListaFiltro.Add(New TipoFiltroEstatisticas With {
            .StringaEst = "0-0-0-1-1", .Quantidade = 0, .Selecionado = 0, .ListaSorteios = New List(Of Integer)})
        Dim Testo As String
        Using MS As New MemoryStream
            Using SW As New StreamWriter(MS, System.Text.Encoding.UTF8, 1024, True)
                M_Pares.SalvaFiltroEstPares(SW)
            End Using
            Testo = System.Text.Encoding.UTF8.GetString(MS.ToArray())
        End Using
        M_Pares.FiltroEstPares = NuovoFiltroEstGeral()
        Dim SS1 As String = ""
        Using SR As New StreamReader(New MemoryStream(System.Text.Encoding.UTF8.GetBytes(Testo)))
            M_Pares.CaricaFiltroEstPares(SR, 74, SS1)
        End Using
        Assert.True(M_Pares.FiltroEstPares.Ativa)
        Assert.Empty(M_Pares.FiltroEstPares.ListaFiltro.Single().ListaSorteios)
    End Sub

    ''' <summary>
    ''' Checking a draw whose Nove fora key is unselected and never came out in the range (an
    ''' empty draw list) reports the key instead of failing.
    ''' </summary>
    <Fact>
    Public Sub VerificaNoveForaComChaveQueNuncaSaiu()
        Dim Vecchio As TipoFiltroEstGeral = M_NoveFora.FiltroEstNovefora
        Try
            Dim Col = Aposta(DeAte(1, 15))
            Dim Chiave = M_NoveFora.CalcolaNovefora(1, 5, Col) & "-" & M_NoveFora.CalcolaNovefora(6, 10, Col) & "-" & M_NoveFora.CalcolaNovefora(11, 15, Col)
            M_NoveFora.FiltroEstNovefora = NuovoFiltroEstGeral()
            M_NoveFora.FiltroEstNovefora.Ativa = True
            M_NoveFora.FiltroEstNovefora.SorteioInicio = 1
            M_NoveFora.FiltroEstNovefora.SorteioFim = 1
            M_NoveFora.FiltroEstNovefora.ListaFiltro.Add(New TipoFiltroEstatisticas With {
                .StringaEst = Chiave, .Quantidade = 0, .Selecionado = 0, .ListaSorteios = New List(Of Integer)})
            Assert.Contains("Combinação " & Chiave & ",", M_NoveFora.VerificaFiltriFiltroEstNovefora(2, Col))
        Finally
            M_NoveFora.FiltroEstNovefora = Vecchio
        End Try
    End Sub

    ''' <summary>
    ''' Pulo: an active position keeps the bets whose gap there is selected; with the Regras the
    ''' bet passes when its number of unselected gaps is a chosen count instead.
    ''' </summary>
    <Fact>
    Public Sub PuloAceitaOEspacoSelecionadoEComRegrasContaAsExcecoes()
        Dim Junto = Aposta(DeAte(1, 15))                       ' positions 1-2: 1, 2 (gap 0)
        Dim Separado = Aposta(Unisci({1, 3}, DeAte(5, 17)))   ' positions 1-2: 1, 3 (gap 1)
        LF.ControllaPulo()
        Pulo.Pulo(0).Matrice(0) = 1
        Assert.True(LF.ControllaPulo())
        Assert.True(LF.ElaboraPulo(Junto))
        Assert.False(LF.ElaboraPulo(Separado))

        RegrasPulo.Quantita(1) = 1
        Assert.True(LF.ControllaRegraPulo())
        Assert.False(LF.ElaboraPulo(Junto))
        Assert.True(LF.ElaboraPulo(Separado))
    End Sub

    ''' <summary>
    ''' The Pulo statistics count, for each position, the draws with each gap; the latest draw's
    ''' cell is red.
    ''' </summary>
    <Fact>
    Public Sub AssegnaValoriPuloContaOsEspacosDosSorteios()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(1, 15)), Sorteio(3, Unisci({1, 4}, DeAte(6, 18)))}
        LF.AssegnaValoriPulo()
        Dim Gap0 As Label = LF.PanelPulo.Controls("LPulo0_0")
        Dim Gap2 As Label = LF.PanelPulo.Controls("LPulo0_2")
        Assert.Equal("2", Gap0.Text)
        Assert.Equal("1", Gap2.Text)
        Assert.Equal(Color.Red, Gap2.ForeColor)
        Assert.True(Pulo.EstatisticaBaixada)
    End Sub

    ''' <summary>
    ''' Pulo 3x5: a group's value is last - first - 2 of its three positions; the totals add the
    ''' five values.
    ''' </summary>
    <Fact>
    Public Sub Pulo3x5FiltraOGrupoEOTotal()
        Dim Seguidos = Aposta(DeAte(1, 15))                          ' every group 0, total 0
        Dim Abertos = Aposta(Unisci({1, 2, 5}, DeAte(6, 17)))        ' group 1 = 2, total 2
        LF.ControllaPulo3x5()
        Pulo3x5.Pulo(0).Matrice(0) = 1
        Assert.True(LF.ControllaPulo3x5())
        Assert.True(LF.ElaboraPulo3x5(Seguidos))
        Assert.False(LF.ElaboraPulo3x5(Abertos))

        Pulo3x5.Totais(2) = 1
        Assert.True(LF.ControllaPulo3x5Totais())
        Assert.False(LF.ElaboraPulo3x5Totais(Seguidos))
        Assert.True(LF.ElaboraPulo3x5Totais(Abertos))
    End Sub

    ''' <summary>
    ''' Pares consecutivos: runs of even numbers that follow each other in their series
    ''' (2-4-6); Grupos(k) limits the number of runs of k+1 numbers.
    ''' </summary>
    <Fact>
    Public Sub ParesConsecutivosContaAsSequenciasDePares()
        ' Evens 2,4,6,8 | 12,14 | 18,20 | 24: one run of 4, two runs of 2, one single.
        Dim A = Aposta(2, 4, 6, 8, 12, 14, 18, 20, 24, 1, 3, 5, 7, 9, 11)
        ' Evens 2 | 6 | 10 | 14 | 18 | 22: six singles, no run of 2.
        Dim B = Aposta(2, 6, 10, 14, 18, 22, 1, 3, 5, 7, 9, 11, 13, 15, 17)
        LF.ControllaParesConsecutivos()
        ParesConsecutivos.Grupos(1).Matrice(2) = 1      ' exactly two runs of 2 evens
        Assert.True(LF.ControllaParesConsecutivos())
        Assert.True(LF.ElaboraParesConsecutivos(A.OrderBy(Function(D) D).ToArray()))
        Assert.False(LF.ElaboraParesConsecutivos(B.OrderBy(Function(D) D).ToArray()))
    End Sub

    ''' <summary>
    ''' Regras linhas: a row with an outcome chosen counts as broken when the bet's outcome there
    ''' is another; the bet passes when its number of broken rows is a chosen "quebra".
    ''' </summary>
    <Fact>
    Public Sub RegraLinhasContaAsLinhasQuebradas()
        Dim MaisPares = Aposta(Unisci({2, 4, 1}, DeAte(6, 17)))      ' row 1: 2,4 even, 1 odd
        Dim MaisImpares = Aposta(Unisci({1, 3, 2}, DeAte(6, 17)))    ' row 1: 1,3 odd, 2 even
        LF.ControllaRegraLinha()
        RegraLinhas.Regra(0).Pares = 1
        RegraLinhas.QuebraRegra(0) = 1
        Assert.True(LF.ControllaRegraLinha())
        Assert.True(LF.ElaboraRegraLinhas(MaisPares.OrderBy(Function(D) D).ToArray()))
        Assert.False(LF.ElaboraRegraLinhas(MaisImpares.OrderBy(Function(D) D).ToArray()))
    End Sub

    ''' <summary>
    ''' Grupos 3x8: a new filter splits 1-24 into three groups of eight; a group with counts
    ''' selected limits how many of its numbers a bet may hold.
    ''' </summary>
    <Fact>
    Public Sub Grupos3x8LimitaAsDezenasDoGrupo()
        Dim F As TipoChaves3x8 = LF.NuovoFiltro3x8()
        F.Grupos(0).QuantidadeDeGrupos(8) = 1
        LF.Grupos3x8.Grupos3x8 = {F}
        Assert.True(LF.ControllaGrupos3x8())
        Assert.True(LF.ElaboraGrupos3x8(Aposta(DeAte(1, 15))))
        Assert.False(LF.ElaboraGrupos3x8(Aposta(DeAte(2, 16))))
    End Sub

    ''' <summary>
    ''' Soltaza: the "AND" of Pares, Interrupções and Somas drops a bet that the Pares choice
    ''' rejects, and the "Excluir da file" list drops the combinations it holds, whatever their
    ''' order or separators in the file.
    ''' </summary>
    <Fact>
    Public Sub SoltazaAplicaParesEExcluiAsCombinacoesDoArquivo()
        Dim A = Aposta(DeAte(1, 15))          ' 7 even
        Dim B = Aposta(DeAte(11, 25))         ' 7 even too
        Dim C = Aposta(Unisci(DeAte(1, 14), {16}))    ' 8 even
        ReDim PariLF.Pari(15)
        PariLF.Pari(7) = 1
        PariLF.Attivo = True
        Assert.True(LF.CondizionaFiltriSoltaza(A))
        Assert.False(LF.CondizionaFiltriSoltaza(C))

        Dim Arquivo As String = Path.GetTempFileName()
        Try
            File.WriteAllLines(Arquivo, {"15;14;13;12;11;10;9;8;7;6;5;4;3;2;1"})
            LF.LabelPathExcluirDaFileSoltaza.Text = Arquivo
            Assert.False(LF.ElaboraExcluirSoltaza(A))
            Assert.True(LF.ElaboraExcluirSoltaza(B))
        Finally
            File.Delete(Arquivo)
        End Try
    End Sub

    ''' <summary>
    ''' Garantia N: once a bet is kept, a bet sharing N or more numbers with it is covered and
    ''' dropped; one sharing fewer is kept.
    ''' </summary>
    <Fact>
    Public Sub ReducaoDescartaAApostaCobertaPelaJaAceita()
        ListaColonne.Clear()
        CombinazioniElaborateLF = 0
        LivelloRiduzioneLF = 14
        Dim Primeira = Aposta(DeAte(1, 15))
        Assert.True(LF.RiduzioneRidCond(Primeira))
        LF.AssegnaColonnaCond(Primeira)
        Assert.Equal(1, CombinazioniElaborateLF)
        Assert.False(LF.RiduzioneRidCond(Aposta(Unisci(DeAte(1, 14), {16}))))     ' 14 in common
        Assert.True(LF.RiduzioneRidCond(Aposta(Unisci(DeAte(1, 13), {16, 17}))))  ' 13 in common
    End Sub

    ''' <summary>
    ''' Fixed numbers: a bet must hold every one of them, and the count of bets left is
    ''' C(unlocked - fixed, 15 - fixed).
    ''' </summary>
    <Fact>
    Public Sub FixasExigemAsDezenasEContamAsApostas()
        ReDim FisseLF.Fisse(24)
        FisseLF.Fisse(24) = 25
        FisseLF.NumFisse = 1
        Assert.True(LF.ElaboraFisse(Aposta(DeAte(11, 25))))
        Assert.False(LF.ElaboraFisse(Aposta(DeAte(1, 15))))
        ArrayDezLF = Aposta(DeAte(1, 17).Concat(Enumerable.Repeat(0, 7)).Concat({25}).ToArray())
        ' 18 unlocked numbers, 25 fixed: C(17, 14) = 680.
        Assert.Equal(680, LF.contacolfisse())
    End Sub

    ''' <summary>
    ''' New closing: the numbers, the fixed numbers, the reduction, the bets and the selections of
    ''' the form's own filters start again from nothing, and the system counts as unchanged.
    ''' </summary>
    <Fact>
    Public Sub NovoFechamentoLimpaAsEscolhas()
        AvviaLF()
        ArrayDezLF(4) = 0
        ReDim FisseLF.Fisse(24)
        FisseLF.Fisse(0) = 1 : FisseLF.NumFisse = 1
        LivelloRiduzioneLF = 13
        LF.AssegnaColonnaCond(Aposta(DeAte(1, 15)))
        LF.ControllaPulo()
        Pulo.Pulo(3).Matrice(1) = 1
        LF.ControllaPulo()
        SistemaModificatoLF = True

        LF.NovoFechamento()

        Assert.Equal(Aposta(DeAte(1, 25)), ArrayDezLF)
        Assert.Equal(0, FisseLF.NumFisse)
        Assert.Equal(0, LivelloRiduzioneLF)
        Assert.Empty(ListaColonne)
        Assert.False(Pulo.Attivo)
        Assert.True(LF.ElaboraPulo(Aposta(Unisci({1, 2, 3, 4, 6}, DeAte(7, 16)))))
        Assert.False(SistemaModificatoLF)
    End Sub

End Class
