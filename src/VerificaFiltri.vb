Public Class VerificaFiltri
    ''' <summary>
    ''' The draw to check, as Resultado keeps it: 25 slots, slot n - 1 holding n when number n is
    ''' marked and 0 otherwise. The caller passes its own array, so it is only read here.
    ''' </summary>
    Public Col As Byte()
    ''' <summary>
    ''' Number of the draw being checked. Filters that count repetitions from a reference draw
    ''' compare it with that reference.
    ''' </summary>
    Public Conc As Integer

    ''' <summary>
    ''' Runs every filter check on the marked numbers and lists the filters the draw breaks, one
    ''' line each. An empty list means the draw passes all active filters. It runs each time the
    ''' window is shown, since the caller reuses the same instance for other draws.
    ''' </summary>
    Private Sub VerificaFiltri_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim ColSorteio As Byte() = DezenasDaCol()

        LabelConcurso.Text = "Concurso " & Conc
        LabelDezenas.Text = "Dezenas: " & String.Join("-", Array.ConvertAll(ColSorteio, Function(n As Byte) n.ToString()))

        Dim Testo As String = ""
        Try
            VerificaTodosFiltros(Conc, ColSorteio, Testo)
        Catch ex As Exception
            ' The lines found so far stay, followed by the error, so a failing check is not taken
            ' for a pass.
            Testo &= "Erro na verificação dos filtros: " & ex.Message & vbCrLf
            InviaEmailErrori(ex, "", False)
        End Try

        If Testo = "" Then
            Testo = "O sorteio passa por todos os filtros ativos."
        End If
        TextBoxFiltros.Text = Testo
        TextBoxFiltros.SelectionStart = 0
    End Sub

    ''' <summary>
    ''' The marked numbers in ascending order, e.g. slots {1,0,3,...} give 1, 3, ...
    ''' </summary>
    Function DezenasDaCol() As Byte()
        Dim L As New List(Of Byte)
        If Not IsNothing(Col) Then
            For I As Integer = 0 To Col.Length - 1
                If Col(I) > 0 Then L.Add(Col(I))
            Next
        End If
        L.Sort()
        Return L.ToArray
    End Function

    ''' <summary>
    ''' Appends to T the reports of the filter checks, in the order the filters run when games
    ''' are made.
    ''' </summary>
    Sub VerificaTodosFiltros(ConcN As Integer, ColSorteio As Byte(), ByRef T As String)

        If Not IsNothing(Conjuntos.Conjuntos) Then
            For Cj As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                T &= M_Conjuntos_QuantidadesDeGrupos.VerificaFiltriConjunto_QuantidadeDeGrupos(Cj, ColSorteio)
            Next
            T &= M_Conjuntos.VerificaFiltriFiltroEstConjuntosExce(ConcN, ColSorteio)
            T &= M_Conjuntos.VerificaFiltriFiltroEstConjuntosSomas(ConcN, ColSorteio)
        End If
        T &= M_Conjuntos_Limitacoes.VerificaFiltriLimitacoes(ColSorteio)
        T &= Lotofacil.VerificaFiltriCombinadas(ColSorteio)
        T &= Lotofacil.VerificaFiltriDuplas(ColSorteio)
        T &= Lotofacil.VerificaFiltriSequencias(ColSorteio)
        T &= M_Pares.VerificaFiltriParesImpares(ColSorteio)
        T &= M_Pares.VerificaFiltriFiltroEstPares(ConcN, ColSorteio)
        T &= M_Somas2.VerificaFiltriSomas2(ColSorteio)
        T &= M_SomaPares.VerificaFiltriSomaPares(ColSorteio)
        T &= Lotofacil.VerificaFiltriAlgSomas(ColSorteio)
        T &= Lotofacil.VerificaFiltriSomaDigitos(ColSorteio)
        T &= Lotofacil.VerificaFiltriRepeticoes2G1_8(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriRepeticoes2G9_15(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltri2G(ColSorteio)
        T &= Lotofacil.VerificaFiltriMP(ColSorteio)
        T &= M_Repeticoes.VerificaFiltriRepeticoes(ConcN, ColSorteio)
        T &= M_RepeticoesSomaDiff.VerificaFiltriRepeticoesSomaDiff(ConcN, ColSorteio)
        T &= M_Soma_ED.VerificaFiltriSomasED(ColSorteio)
        T &= M_Repeticoes.VerificaFiltriFiltroEstRepeticoes(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriRepeticoesMesmaPosicao(ConcN, ColSorteio)
        T &= M_Repeticoes_Todos_B.VerificaFiltriRepeticoesTodosB(ConcN, ColSorteio)
        T &= M_Repeticoes_Grupos_B.VerificaFiltriRepeticoesGruposB(ConcN, ColSorteio)
        T &= M_Repeticoes_Grupos_B.VerificaFiltriFiltroEstRepeticoesGruposB(ConcN, ColSorteio)
        T &= M_PosicoesSorteios.VerificaFiltriPosizioni(ColSorteio)
        T &= Lotofacil.VerificaFiltriFiltroEstRegrasC(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriRepeticoesLinhas(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriRepeticoesColunas(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriCSN(ColSorteio)
        T &= M_ExcluirCombinacoes.VerificaExcluirCombinacoes(ColSorteio)
        T &= M_NoveFora.VerificaFiltriNoveFora(ColSorteio)
        T &= M_NoveFora.VerificaFiltriFiltroEstNovefora(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriAlgarismos(ColSorteio)
        T &= Lotofacil.VerificaFiltriFiltroEstAlgarismos(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriPuloPosicoes(ColSorteio)
        T &= Lotofacil.VerificaFiltriFiltroEstPuloPosicao(ConcN, ColSorteio)
        T &= Lotofacil.VerificaFiltriPulosPosTotais(ColSorteio)
        T &= Lotofacil.VerificaFiltriQuadrantesQuantidade(ColSorteio)
        T &= M_limitador.VerificaFiltriLimitador(ConcN, ColSorteio)
        T &= M_Interrupcoes.VerificaFiltriInterrupcoes(ColSorteio)
        T &= M_SomaOpostos.VerificaFiltriSomasOpostos(ColSorteio)
        T &= M_SomaOpostos.VerificaFiltriFiltroEstOpostos(ConcN, ColSorteio)
        T &= M_GruposPorPosicao.VerificaFiltriGruposPosicao(ConcN, ColSorteio)
        T &= M_Naipes.VerificaFiltriNaipes(ColSorteio)
        T &= M_NaipesColunas.VerificaFiltriNaipesColunas(ColSorteio)
        T &= Lotofacil.VerificaFiltriPontuacao(ColSorteio)
    End Sub

    ''' <summary>
    ''' Joins the listed values with ",", or gives "nenhum" for an empty list.
    ''' </summary>
    Shared Function ListaSelecionados(L As List(Of String)) As String
        If L.Count = 0 Then Return "nenhum"
        Return String.Join(",", L.ToArray)
    End Function

    ''' <summary>
    ''' Selected slots of a 0/1 filter array, where slot i stands for the value i. {0,1,1,0,1}
    ''' gives "1,2,4".
    ''' </summary>
    Public Shared Function QuantidadeFiltrosDaZero(ByVal Ar As Array) As String
        Return SelecionadosComBase(Ar, 0)
    End Function

    ''' <summary>
    ''' Selected slots of an array of numbers, where slot i stands for number i + 1. {1,0,1} gives
    ''' "1,3".
    ''' </summary>
    Public Shared Function QuantidadeFiltrosDaUno(ByVal Ar As Array) As String
        Return SelecionadosComBase(Ar, 1)
    End Function

    ''' <summary>
    ''' Repetition arrays start at 5 repeated numbers: slot i stands for i + 5.
    ''' </summary>
    Public Shared Function QuantidadeRepeticoes(ByVal Ar As Array) As String
        Return SelecionadosComBase(Ar, 5)
    End Function

    ''' <summary>
    ''' The digit-count sum of 15 numbers runs from 21 upwards: slot i stands for i + 21.
    ''' </summary>
    Public Shared Function QuantidadeSomaDigitos(ByVal Ar As Array) As String
        Return SelecionadosComBase(Ar, 21)
    End Function

    ''' <summary>
    ''' Opposite sums start at 16: slot i stands for the sum i + 16.
    ''' </summary>
    Public Shared Function QuantidadeFiltrosOpostos(ByVal Ar As Array) As String
        Return SelecionadosComBase(Ar, 16)
    End Function

    Shared Function SelecionadosComBase(ByVal Ar As Array, ByVal Base As Integer) As String
        Dim L As New List(Of String)
        If Not IsNothing(Ar) Then
            For I As Integer = 0 To Ar.Length - 1
                If CInt(Ar.GetValue(I)) <> 0 Then L.Add(Format(I + Base, ""))
            Next
        End If
        Return ListaSelecionados(L)
    End Function

    ''' <summary>
    ''' Selected splits of the Naipes filter by their titles, e.g. "5.5.5,6.5.4".
    ''' </summary>
    Public Shared Function QuantidadeNaipes(ByVal Ar As Array) As String
        Dim L As New List(Of String)
        If Not IsNothing(Ar) Then
            For I As Integer = 0 To Ar.Length - 1
                If CInt(Ar.GetValue(I)) <> 0 AndAlso I < ArNaipes.Titolo.Length Then L.Add(ArNaipes.Titolo(I))
            Next
        End If
        Return ListaSelecionados(L)
    End Function

    ''' <summary>
    ''' Selected splits of the Naipes Colunas filter by their titles.
    ''' </summary>
    Public Shared Function QuantidadeNaipesColunas() As String
        Dim L As New List(Of String)
        If Not IsNothing(NaipesColunas.Filtro) Then
            For I As Integer = 0 To NaipesColunas.Filtro.Length - 1
                If NaipesColunas.Filtro(I).Filtro01 <> 0 Then L.Add(NaipesColunas.Filtro(I).Titolo)
            Next
        End If
        Return ListaSelecionados(L)
    End Function

    ''' <summary>
    ''' Selected sums of group G of the Grupos por posição filter, by their values.
    ''' </summary>
    Public Shared Function QuantidadeFiltroSomasGruposPares(ByVal G As Integer) As String
        Dim L As New List(Of String)
        If Not IsNothing(GruposPPosicao.Grupos(G).FiltroSomas) Then
            For I As Integer = 0 To GruposPPosicao.Grupos(G).FiltroSomas.Length - 1
                If GruposPPosicao.Grupos(G).FiltroSomas(I).UnoOuZero = 1 Then L.Add(Format(GruposPPosicao.Grupos(G).FiltroSomas(I).ValoreSomma, ""))
            Next
        End If
        Return ListaSelecionados(L)
    End Function

    ''' <summary>
    ''' Selected totals of the Limitador filter; slot i stands for the total i.
    ''' </summary>
    Public Shared Function QuantidadeFiltroLimitador() As String
        Dim L As New List(Of String)
        If Not IsNothing(Limitador.ArLimitador) Then
            For I As Integer = 0 To Limitador.ArLimitador.Length - 1
                If Limitador.ArLimitador(I).ZeroUm <> 0 Then L.Add(Format(I, ""))
            Next
        End If
        Return ListaSelecionados(L)
    End Function

    ''' <summary>
    ''' Rep is a repetition selection (slot i stands for i + 5 repeated numbers) and Cola the
    ''' distinct counts that occurred. Returns the counts of Cola that are not selected, e.g.
    ''' "4,10", or "" when every count is selected.
    ''' </summary>
    Public Shared Function CalcolaRepeticoes(ByVal Rep As Byte(), ByVal Cola As Byte()) As String
        Dim L As New List(Of String)
        If Not IsNothing(Cola) Then
            For I As Integer = 0 To Cola.Length - 1
                Dim Idx As Integer = CInt(Cola(I)) - 5
                If Idx < 0 OrElse Idx > Rep.Length - 1 OrElse Rep(Idx) = 0 Then L.Add(Format(Cola(I), ""))
            Next
        End If
        Return String.Join(",", L.ToArray)
    End Function
End Class
