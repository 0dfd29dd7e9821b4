''' <summary>
''' Load, closing and the events of the statistics window: each tab computes its figure from the
''' draws in Sorteios (index k is draw k + 1). With "Somente os concursos escolhidos" (CbBebete)
''' only the draws accepted by AssegnaNumeroSorteioBenete are used.
''' </summary>
Partial Public Class Statistiche

#Region "Dichiarazione Variabili"

    ''' <summary>Tabs already computed for the current draws; emptied by AggiornaStatistiche.</summary>
    Private TabCalcolate As New Generic.HashSet(Of String)
    ''' <summary>Groups of numbers of the "Personalizados" tab, in the order they were added.</summary>
    Private FiltriPersonalizzati As New Generic.List(Of Byte())
    ''' <summary>Counts of LinhasColunas: rows 0-4 lines 1-5, rows 5-9 columns 1-5; column q = q numbers drawn.</summary>
    Private MatriceLinhasColunas(9, 5) As Integer
    ''' <summary>
    ''' Number of draws behind MatriceLinhasColunas, kept for the hover text of its cells.
    ''' </summary>
    Private ConcorsiLinhasColunas As Integer
    ''' <summary>
    ''' Built in code on the first CompilaPosicoes and reused afterwards; Nothing until then.
    ''' </summary>
    Private DGVposicoes As DataGridView
    ''' <summary>
    ''' Same for the number table of the Sorteios tab, built on the first CompilaSorteios.
    ''' </summary>
    Private DGVsorteiosNumeros As DataGridView
    ''' <summary>
    ''' The hover box of ButtonBenete; the field lets MouseLeave and FormClosing close the one that
    ''' is open.
    ''' </summary>
    Private BoxBenete As BoxEstatisticasSorteios
    ''' <summary>
    ''' Height in pixels of a Personalizados row; the row layout and the scroll bar's page size are
    ''' both derived from it.
    ''' </summary>
    Private AltezzaRigaPers As Integer = 24

#End Region

#Region "Calcoli (from a list of draws)"

    ''' <summary>C(25, K): the number of K-number groups out of 25 (progress bar of Elabora18/19).</summary>
    Public Function ContaCombinazioniAAA(ByVal K As Byte) As Integer
        ' Long keeps the intermediate products in range.
        Dim R As Long = 1
        ' After step I, R equals C(25 - K + I, I), so R times the next factor always divides
        ' exactly by I. Example K = 18: 8, 36, … ending at 480,700.
        For I As Integer = 1 To K
            R = R * (25 - K + I) \ I
        Next
        ' The largest value, C(25, 12) = 5,200,300, fits an Integer, so CInt holds for every K
        ' from 0 to 25.
        Return CInt(R)
    End Function

    ''' <summary>Slot n is True when number n (1 to 25) is in the draw.</summary>
    Friend Shared Function Presenti(ByVal Col() As Byte) As Boolean()
        ' 27 slots, 0 to 26. Slots 0 and 26 stay False, so ContaConsecutivi can read the
        ' neighbours of 1 and 25 without a bound check.
        Dim P(26) As Boolean
        For Each N As Byte In Col
            ' Values outside 1 to 25, such as 0 padding, are skipped.
            If N >= 1 And N <= 25 Then P(N) = True
        Next
        Return P
    End Function

    ''' <summary>Draws at 1-based positions Inizio to Fine that pass the draw choice (Benete).</summary>
    Friend Shared Function SorteiosNelIntervallo(ByVal Inizio As Integer, ByVal Fine As Integer) As Generic.List(Of TipoSorteios)
        Dim L As New Generic.List(Of TipoSorteios)
        If IsNothing(Sorteios) Then Return L
        ' Bounds are clamped to the array, so an Inizio below 1 or a Fine past the last draw still
        ' works. With Inizio > Fine the loop doesn't run and the list is empty.
        If Inizio < 1 Then Inizio = 1
        If Fine > Sorteios.Length Then Fine = Sorteios.Length
        For I As Integer = Inizio - 1 To Fine - 1
            ' Example: Inizio 3, Fine 5 reads Sorteios(2) to Sorteios(4) and keeps those that
            ' AssegnaNumeroSorteioBenete accepts by their Numero.
            If AssegnaNumeroSorteioBenete(Sorteios(I).Numero) Then L.Add(Sorteios(I))
        Next
        Return L
    End Function

    Friend Shared Function SorteiosScelti() As Generic.List(Of TipoSorteios)
        ' With no draws it returns an empty list, so the Compila methods can loop over it without
        ' a check.
        If IsNothing(Sorteios) Then Return New Generic.List(Of TipoSorteios)
        Return SorteiosNelIntervallo(1, Sorteios.Length)
    End Function

    ''' <summary>
    ''' How many numbers of the draw have a drawn neighbour (n - 1 or n + 1): 5 to 15 for a draw of
    ''' 15 numbers out of 25.
    ''' </summary>
    Friend Shared Function ContaConsecutivi(ByVal Col() As Byte) As Integer
        Dim P() As Boolean = Presenti(Col)
        Dim C As Integer = 0
        For N As Integer = 1 To 25
            ' Example: with 3, 4, 5 and 9 drawn, 3, 4 and 5 each have a neighbour and 9 has none,
            ' giving 3.
            If P(N) AndAlso (P(N - 1) OrElse P(N + 1)) Then C += 1
        Next
        Return C
    End Function

    ''' <summary>
    ''' Counts the even numbers; the Par/Ímpar tab feeds it to Distribuzione.
    ''' </summary>
    Friend Shared Function ContaPari(ByVal Col() As Byte) As Integer
        Dim C As Integer = 0
        For Each N As Byte In Col
            If N Mod 2 = 0 Then C += 1
        Next
        Return C
    End Function

    ''' <summary>
    ''' Distribution of a figure over the draws: Quant(v) draws gave v, Ultimo(v) is the number of
    ''' the last of them (0 if none).
    ''' </summary>
    Friend Shared Sub Distribuzione(ByVal S As Generic.List(Of TipoSorteios), ByVal Figura As Func(Of Byte(), Integer), ByRef Quant() As Integer, ByRef Ultimo() As Integer)
        ' 26 slots for values 0 to 25, enough for ContaConsecutivi (5 to 15) and ContaPari. A
        ' figure above 25 would be out of range.
        ReDim Quant(25)
        ReDim Ultimo(25)
        For Each So As TipoSorteios In S
            Dim V As Integer = Figura(So.Colonna)
            Quant(V) += 1
            ' S is in draw order, so each later draw overwrites the slot, which ends with the
            ' latest draw that gave V.
            Ultimo(V) = So.Numero
        Next
    End Sub

    ''' <summary>
    ''' Delays of number N over S: Attuale = draws since its last appearance, Massimo = longest run of
    ''' draws without it (the current run included), ConcMax = number of the draw that ended that run
    ''' (the last draw when the run is the current one), Media = average length of the runs without it.
    ''' </summary>
    Friend Shared Sub CalcolaAtraso(ByVal S As Generic.List(Of TipoSorteios), ByVal N As Byte, ByRef Attuale As Integer, ByRef Massimo As Integer, ByRef ConcMax As Integer, ByRef Media As Double)
        ' Run counts the current stretch of draws without N. Somma and NumRun add up the finished
        ' stretches for the average.
        Dim Run As Integer = 0, Somma As Integer = 0, NumRun As Integer = 0
        Attuale = 0 : Massimo = 0 : ConcMax = 0 : Media = 0
        For I As Integer = 0 To S.Count - 1
            ' Example over draws 101 to 106 with N only in 102 and 105: runs of 1 (ended by 102)
            ' and 2 (ended by 105), then an open run of 1. Attuale 1, Massimo 2, ConcMax 105,
            ' Media (1 + 2 + 1) / 3 = 1.33.
            If Array.IndexOf(S(I).Colonna, N) <> -1 Then
                If Run > 0 Then
                    Somma += Run : NumRun += 1
                    ' Both assignments belong to the single-line If. The strict > keeps the first
                    ' of equally long runs.
                    If Run > Massimo Then Massimo = Run : ConcMax = S(I).Numero
                End If
                Run = 0
            Else
                Run += 1
            End If
        Next
        Attuale = Run
        ' The run still open at the end counts as a run too. A number never drawn gets Attuale =
        ' Massimo = S.Count, with ConcMax the last draw.
        If Run > 0 Then
            Somma += Run : NumRun += 1
            If Run > Massimo Then Massimo = Run : ConcMax = S(S.Count - 1).Numero
        End If
        ' When N is in every draw there is no run, and Media stays 0.
        If NumRun > 0 Then Media = Somma / NumRun
    End Sub

    ''' <summary>
    ''' Runs of number N over S: Attuale = consecutive draws with it up to the last draw, Massimo =
    ''' longest run, ConcMax = number of the last draw of that run, Media = average run length.
    ''' </summary>
    Friend Shared Sub CalcolaSequencia(ByVal S As Generic.List(Of TipoSorteios), ByVal N As Byte, ByRef Attuale As Integer, ByRef Massimo As Integer, ByRef ConcMax As Integer, ByRef Media As Double)
        Dim Run As Integer = 0, Somma As Integer = 0, NumRun As Integer = 0
        Attuale = 0 : Massimo = 0 : ConcMax = 0 : Media = 0
        ' Example: N in draws 101, 102, 104, 105 and 106 gives runs of 2 and 3: Massimo 3, ConcMax
        ' 106, Attuale 3, Media 2.5.
        For I As Integer = 0 To S.Count - 1
            If Array.IndexOf(S(I).Colonna, N) <> -1 Then
                Run += 1
                ' Massimo follows the run while it grows, so ConcMax moves with it and ends on the
                ' run's last draw. Ties keep the earlier run.
                If Run > Massimo Then Massimo = Run : ConcMax = S(I).Numero
            Else
                ' A gap closes the run; both Somma and NumRun are under the single-line If.
                If Run > 0 Then Somma += Run : NumRun += 1
                Run = 0
            End If
        Next
        Attuale = Run
        ' The run still open at the last draw enters the average too.
        If Run > 0 Then Somma += Run : NumRun += 1
        If NumRun > 0 Then Media = Somma / NumRun
    End Sub

    ''' <summary>Times each number (index 1 to 25) was drawn in S.</summary>
    Friend Shared Function CalcolaTotali(ByVal S As Generic.List(Of TipoSorteios)) As Integer()
        ' Index N is the number itself; slot 0 stays unused.
        Dim T(25) As Integer
        For Each So As TipoSorteios In S
            For Each N As Byte In So.Colonna
                T(N) += 1
            Next
        Next
        Return T
    End Function

    ''' <summary>
    ''' Sum of the numbers of a draw; CompilaSomme places it on the 120 to 270 scale.
    ''' </summary>
    Friend Shared Function Somma(ByVal Col() As Byte) As Integer
        Dim T As Integer = 0
        For Each N As Byte In Col
            T += N
        Next
        Return T
    End Function

    ''' <summary>
    ''' For draw I of S (I >= 1): Q(d) = how many of its numbers were last drawn d + 1 draws before
    ''' (Q(0) = repeated from the previous draw); 14 draws back or more, or never, count in Q(13).
    ''' </summary>
    Friend Shared Function CalcolaRepeticoes(ByVal S As Generic.List(Of TipoSorteios), ByVal I As Integer) As Integer()
        Dim Q(13) As Integer
        For Each N As Byte In S(I).Colonna
            ' Default when nothing is found, which also covers the early draws whose history is
            ' shorter than 13. For example, I = 1 checks only S(0).
            Dim D As Integer = 13
            ' J goes back from the previous draw to at most 13 draws before, stopping at the start
            ' of S. The first hit is the most recent appearance: N absent from S(I - 1) and S(I -
            ' 2) but in S(I - 3) gives D = 2.
            For J As Integer = I - 1 To Math.Max(0, I - 13) Step -1
                If Array.IndexOf(S(J).Colonna, N) <> -1 Then
                    D = I - J - 1
                    Exit For
                End If
            Next
            ' The slots add up to the size of the draw, 15 for a full draw.
            Q(D) += 1
        Next
        Return Q
    End Function

    ''' <summary>
    ''' The five groups of a draw: the drawn numbers in ascending order split into 1st-5th, 6th-10th,
    ''' 11th-15th, the 10 undrawn ones into 1st-5th and 6th-10th.
    ''' </summary>
    Friend Shared Function GruppiRepeticoes(ByVal Col() As Byte) As Generic.List(Of Byte())
        ' The list is a copy, so sorting leaves the draw's own array untouched.
        Dim Sorteggiati As New Generic.List(Of Byte)(Col)
        Sorteggiati.Sort()
        Dim NonSorteggiati As New Generic.List(Of Byte)
        ' Undrawn numbers are found in ascending order, so NonSorteggiati needs no sort.
        For N As Byte = 1 To 25
            If Not Sorteggiati.Contains(N) Then NonSorteggiati.Add(N)
        Next
        Dim G As New Generic.List(Of Byte())
        For K As Integer = 0 To 2
            ' Skip and Take give shorter or empty arrays for a draw with fewer than 15 numbers
            ' instead of failing.
            G.Add(Sorteggiati.Skip(K * 5).Take(5).ToArray)
        Next
        For K As Integer = 0 To 1
            G.Add(NonSorteggiati.Skip(K * 5).Take(5).ToArray)
        Next
        Return G
    End Function

    ''' <summary>For each of the five groups, how many of its numbers were in the same group of the previous draw.</summary>
    Friend Shared Function CalcolaRepeticoesGrupos(ByVal Col() As Byte, ByVal ColPrima() As Byte) As Integer()
        Dim G As Generic.List(Of Byte()) = GruppiRepeticoes(Col)
        Dim GP As Generic.List(Of Byte()) = GruppiRepeticoes(ColPrima)
        Dim R(4) As Integer
        ' Groups are matched by position. Example: if this draw's 1st-5th drawn numbers are 1 3 4
        ' 6 8 and the previous draw's are 1 2 3 5 7, group 0 scores 2 (for 1 and 3).
        For K As Integer = 0 To 4
            For Each N As Byte In G(K)
                If Array.IndexOf(GP(K), N) <> -1 Then R(K) += 1
            Next
        Next
        Return R
    End Function

    ''' <summary>Matrix (10 x 6): row L (0-4) line L + 1, row 5 + C column C + 1; cell q = draws with q numbers in it.</summary>
    Friend Shared Function CalcolaLinhasColunas(ByVal S As Generic.List(Of TipoSorteios)) As Integer(,)
        Dim M(9, 5) As Integer
        For Each So As TipoSorteios In S
            Dim Q(9) As Integer
            For Each N As Byte In So.Colonna
                Q((N - 1) \ 5) += 1
                Q(5 + (N - 1) Mod 5) += 1
            Next
            For R As Integer = 0 To 9
                ' Each line or column holds 5 numbers, so Q(R) runs 0 to 5 and fits the 6 columns
                ' of M.
                M(R, Q(R)) += 1
            Next
        Next
        Return M
    End Function

    ''' <summary>Matrix (15 x 26): cell (p, n) = draws whose p + 1-th number in ascending order is n.</summary>
    Friend Shared Function CalcolaPosicoes(ByVal S As Generic.List(Of TipoSorteios)) As Integer(,)
        Dim M(14, 25) As Integer
        For Each So As TipoSorteios In S
            ' Cloned so the stored draw keeps its own order.
            Dim C() As Byte = CType(So.Colonna.Clone, Byte())
            Array.Sort(C)
            ' Min guards draws with fewer than 15 numbers. Numbers 1 to 25 index columns 1 to 25,
            ' and column 0 is unused.
            For P As Integer = 0 To Math.Min(14, C.Length - 1)
                M(P, C(P)) += 1
            Next
        Next
        Return M
    End Function

    ''' <summary>How many numbers of the group were drawn in each draw: Q(k) = draws with k of them.</summary>
    Friend Shared Function CalcolaPersonalizzato(ByVal S As Generic.List(Of TipoSorteios), ByVal Gruppo() As Byte) As Integer()
        Dim Q(15) As Integer
        For Each So As TipoSorteios In S
            Dim K As Integer = 0
            For Each N As Byte In Gruppo
                If Array.IndexOf(So.Colonna, N) <> -1 Then K += 1
            Next
            ' K counts the group's numbers found in the draw; Math.Min keeps a K above 15 inside
            ' Q.
            Q(Math.Min(K, 15)) += 1
        Next
        Return Q
    End Function

    ''' <summary>
    ''' Winning combinations of a bet in a draw: (0) 15 points … (4) 11 points. A bet of 15 numbers
    ''' counts once at its hits; a bigger one (16-20) counts the combinations it holds, from the
    ''' tables of AssegnaLista (index hits - 11).
    ''' </summary>
    Public Function PontosAposta(ByVal Aposta() As Byte, ByVal PresentiSorteio() As Boolean) As Integer()
        Dim R(4) As Integer
        Dim Hits As Integer = 0
        For Each N As Byte In Aposta
            ' The range test comes before the lookup, so 0 padding or stray values never index
            ' PresentiSorteio.
            If N >= 1 And N <= 25 AndAlso PresentiSorteio(N) Then Hits += 1
        Next
        ' Fewer than 11 hits wins nothing at any level, and all five slots stay 0.
        If Hits < 11 Then Return R
        Dim Tabella As Generic.List(Of Integer()) = Nothing
        ' Any other length, 15 included, leaves Tabella Nothing and takes the single-count branch
        ' below.
        Select Case Aposta.Length
            Case 16 : Tabella = L16
            Case 17 : Tabella = L17
            Case 18 : Tabella = L18
            Case 19 : Tabella = L19
            Case 20 : Tabella = L20
        End Select
        If IsNothing(Tabella) OrElse Tabella.Count < 5 Then
            ' Example: a 15-number bet with 13 hits sets R(2) = 1, one 13-point prize.
            R(15 - Math.Min(Hits, 15)) = 1
        Else
            For Y As Integer = 0 To 4
                ' Row Hits - 11 of the table: 11 hits read row 0 and 15 hits read row 4. With
                ' distinct bet numbers, a 15-number draw keeps Hits at 15 or less, so the index
                ' stays within the five rows.
                R(Y) = Tabella(Hits - 11)(Y)
            Next
        End If
        Return R
    End Function

    ''' <summary>Lexicographic rank (1 to 3,268,760) of a 15-number bet among all 15-number groups of 1-25.</summary>
    Friend Shared Function CalcolaCsn(ByVal Col() As Byte) As Long
        ' A sorted copy; the caller's array keeps its order.
        Dim C() As Byte = CType(Col.Clone, Byte())
        Array.Sort(C)
        Dim K As Integer = C.Length
        Dim Rank As Long = 1
        Dim Prec As Integer = 0
        For I As Integer = 0 To K - 1
            ' At position I, each value V skipped between the previous number and C(I) stands for
            ' a block of earlier groups: those with V at this position, C(25 - V, K - I - 1) of
            ' them, for the ways to fill the remaining positions above V.
            For V As Integer = Prec + 1 To C(I) - 1
                Rank += Binomiale(25 - V, K - I - 1)
            Next
            Prec = C(I)
        Next
        ' Example: 1 to 15 skips nothing and ranks 1. Then 1 to 14 plus 16 skips V = 15 at the
        ' last position, adding C(10, 0) = 1 for rank 2.
        Return Rank
    End Function

    Friend Shared Function Binomiale(ByVal N As Integer, ByVal K As Integer) As Long
        ' K > N gives 0 ways, so AggiornaQuantFracoes shows 0 when fewer numbers are picked than
        ' the part size.
        If K < 0 Or K > N Then Return 0
        Dim R As Long = 1
        For I As Integer = 1 To K
            ' The same exact running product as ContaCombinazioniAAA: after step I, R = C(N - K +
            ' I, I). Example C(5, 2): 4, then 4 × 5 \ 2 = 10.
            R = R * (N - K + I) \ I
        Next
        Return R
    End Function

#End Region

#Region "Load, closing, tabs"

    Private Sub Statistiche_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "TelriLix - (Estatísticas: " & NomeSistemaLF & ")"
        ' AssegnaLista is called first in Load, before any comparison that uses PontosAposta can
        ' run.
        AssegnaLista()
        ' Both 5 × 5 boards are built here, before any handler looks their labels up by name.
        CreaGruposDezenas()
        CreaLabelsFracoes()
        ' When this changes the box, CbBebete_CheckedChanged runs. It finds the value equal to
        ' CbBeneteAttivo and recomputes nothing, unless an empty draw choice makes it ask for one
        ' first.
        CbBebete.Checked = CbBeneteAttivo
        ' With no draws, the timer opens AssegnaSorteios after Load has finished.
        If IsNothing(Sorteios) OrElse Sorteios.Length = 0 Then
            Timer1Sub4.Start()
        Else
            ' With draws already present, the tabs are set up at once.
            InizializzaStatistiche()
        End If
    End Sub

    ''' <summary>Ranges of the spinners from the draws, then the tabs' figures.</summary>
    Public Sub InizializzaStatistiche()
        ' At least one draw is needed, because Ultimo - 1 indexes the last one.
        Dim Ultimo As Integer = Sorteios.Length
        NUDsorteio.Minimum = 1
        ' This spinner works in draw numbers (Numero), read off the last draw; the others count
        ' positions 1 to Ultimo.
        NUDsorteio.Maximum = Sorteios(Ultimo - 1).Numero
        NUDsorteio.Value = Sorteios(Ultimo - 1).Numero
        NUDultimosTotais.Minimum = 1
        NUDultimosTotais.Maximum = Ultimo
        ' The Totais window defaults to 20 draws, or to all of them if there are fewer.
        NUDultimosTotais.Value = Math.Min(20, Ultimo)
        NUDconcursoInizioPerson.Minimum = 1
        NUDconcursoInizioPerson.Maximum = Ultimo
        NUDconcursoInizioPerson.Value = InizioPredefinito()
        NUDconcursoFinePerson.Minimum = 1
        NUDconcursoFinePerson.Maximum = Ultimo
        NUDconcursoFinePerson.Value = Ultimo
        NUDfracoes.Minimum = 1
        NUDfracoes.Maximum = 15
        ' Setting the value can raise NUDfracoes_ValueChanged, which recounts the parts of the
        ' chosen numbers.
        NUDfracoes.Value = 2
        CaricaJogos()
        AssegnaInizioAffinidade()
        ' Set before AggiornaStatistiche, because CalcolaTabCorrente does nothing while
        ' ProgrammaIniziato is False.
        ProgrammaIniziato = True
        AggiornaStatistiche()
    End Sub

    ''' <summary>First draw of the default range: the last 20 with the option "Últimos 20 sorteios", else 1.</summary>
    Private Function InizioPredefinito() As Integer
        If My.Forms.Lotofacil.MenuP_Opcoes_Sorteios_20.Checked = True Then
            ' Example: 100 draws give 81, so positions 81 to 100 are the last 20.
            Return Math.Max(1, Sorteios.Length - 19)
        End If
        Return 1
    End Function

    ''' <summary>Forgets the figures of every tab and computes the one on screen.</summary>
    Public Sub AggiornaStatistiche()
        ' The other tabs are recomputed only when next selected, through CalcolaTabCorrente.
        TabCalcolate.Clear()
        CalcolaTabCorrente()
    End Sub

    Private Sub CalcolaTabCorrente()
        ' Draws, a selected tab and a finished set-up are all required. Without them nothing is
        ' computed or marked.
        If Not ProgrammaIniziato OrElse IsNothing(Sorteios) OrElse IsNothing(TabControl1.SelectedTab) Then Exit Sub
        Dim Nome As String = TabControl1.SelectedTab.Name
        ' A tab is computed once per AggiornaStatistiche; switching back to it reuses what it
        ' already shows.
        If TabCalcolate.Contains(Nome) Then Exit Sub
        ' The tab is marked before computing, so one whose computation throws is not retried until
        ' the next AggiornaStatistiche.
        TabCalcolate.Add(Nome)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Tabs not listed here, such as Risultati, are only marked.
            Select Case Nome
                Case "TabPageConsecutivi" : CompilaConsecutivi()
                Case "TabPageParImpar" : CompilaParesImpares()
                Case "TabPageAtrasados" : CompilaAtrasados()
                Case "TabPageSequencias" : CompilaSequencias()
                Case "TabPageTotais" : CompilaTotali()
                Case "TabPageSomas" : CompilaSomme()
                Case "TabPageRepeticoes" : CompilaRepeticoes()
                Case "TabPagePersonalizados" : CompilaPersonalizados()
                Case "TabPageLinhasColunas" : CompilaLinhasColunas()
                Case "TabPagePosicoes" : CompilaPosicoes()
                Case "TabPageAfinidade" : AtualizaAfinidade()
                Case "TabPageSorteios" : CompilaSorteios()
            End Select
        Catch ex As Exception
            ' The error goes to InviaEmailErrori and the window stays usable; the cursor is reset
            ' below in either case.
            InviaEmailErrori(ex, "Statistiche: " & Nome)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        CalcolaTabCorrente()
    End Sub

    ''' <summary>A running search is asked to stop first; the window stays open until it has.</summary>
    Private Sub Statistiche_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A search runs inside Application.DoEvents, so this event can fire mid-loop. Termina
        ' makes the loop ask to stop at its next check, and the close is cancelled so the form
        ' isn't torn down under it.
        If InElaborazione Then
            Termina = True
            e.Cancel = True
            Exit Sub
        End If
        ' The hover box is a separate window, so it is closed here rather than left on screen.
        If Not IsNothing(BoxBenete) AndAlso BoxBenete.Created Then BoxBenete.Close()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>Stops first so AssegnaSorteios opens once; when it has loaded the draws the tabs are filled.</summary>
    Private Sub Timer1Sub4_Tick(sender As Object, e As EventArgs) Handles Timer1Sub4.Tick
        Timer1Sub4.Stop()
        AssegnaSorteios.FormArrivo = Me.Name
        ' The handler lets Statistiche finish its set-up once AssegnaSorteios closes.
        AddHandler AssegnaSorteios.FormClosed, AddressOf AssegnaSorteios_Chiuso
        AssegnaSorteios.Show()
    End Sub

    Private Sub AssegnaSorteios_Chiuso(sender As Object, e As FormClosedEventArgs)
        ' Removed at once, so later openings of AssegnaSorteios from elsewhere don't call back
        ' here.
        RemoveHandler CType(sender, Form).FormClosed, AddressOf AssegnaSorteios_Chiuso
        ' The statistics window may have been closed in the meantime.
        If Me.IsDisposed Then Exit Sub
        ' Runs only when draws were loaded and the set-up hasn't been done yet; closing without
        ' loading leaves the tabs empty.
        If Not IsNothing(Sorteios) AndAlso Sorteios.Length > 0 AndAlso Not ProgrammaIniziato Then InizializzaStatistiche()
    End Sub

    ''' <summary>A menu of the tabs; the chosen one is shown.</summary>
    Private Sub LinkLabelAbas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelAbas.LinkClicked
        Dim Menu As New ContextMenuStrip
        For Each Pg As TabPage In TabControl1.TabPages
            Dim Voce As ToolStripItem = Menu.Items.Add(Pg.Text)
            ' Tag carries the page. The handler reads it from the clicked item, so each entry
            ' opens its own page.
            Voce.Tag = Pg
            ' Selecting the page raises SelectedIndexChanged, which computes the page if needed.
            AddHandler Voce.Click, Sub(snd As Object, a As EventArgs) TabControl1.SelectedTab = CType(CType(snd, ToolStripItem).Tag, TabPage)
        Next
        ' Opens just below the link.
        Menu.Show(LinkLabelAbas, New Point(0, LinkLabelAbas.Height))
    End Sub

    Private Sub LinkLabelExemplo_Click(sender As Object, e As EventArgs) Handles LinkLabelExemplo.Click
        ' Repetitions compare a draw with the previous one, so the example needs at least two
        ' draws.
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        ExemploRep1.ShowDialog()
    End Sub

    Private Sub LinkLabelExemploLinhasColunas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploLinhasColunas.LinkClicked
        If IsNothing(Sorteios) Then Exit Sub
        ExemploDezenasXLinhas.ShowDialog()
    End Sub

    Private Sub LinkLabelExemploRepeticoesG_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploRepeticoesG.LinkClicked
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        ExemploRepG.ShowDialog()
    End Sub

#End Region

#Region "Benete (draws chosen for the statistics)"

    ''' <summary>
    ''' Asks for the draw numbers (e.g. "1-100, 250, 300-310"); they become ListaSorteiosBenete, the
    ''' list AssegnaNumeroSorteioBenete reads.
    ''' </summary>
    Private Sub ButtonBenete_Click(sender As Object, e As EventArgs) Handles ButtonBenete.Click
        ScegliSorteiosBenete()
    End Sub

    Private Function ScegliSorteiosBenete() As Boolean
        Dim Attuale As String = ""
        ' The current choice is offered as the default text, in the "a-b" form.
        If Not IsNothing(ListaSorteiosBenete) Then Attuale = TestoListaSorteios(ListaSorteiosBenete)
        Dim Testo As String = InputBox("Concursos para as estatísticas (ex.: 1-100, 250, 300-310):", "Escolher concursos", Attuale)
        ' Cancel or an empty answer returns False and leaves the choice unchanged.
        If Trim(Testo) = "" Then Return False
        Dim Lista As Generic.List(Of Integer) = LeggiListaSorteios(Testo)
        ' Text with nothing readable is refused, and the old list is kept.
        If Lista.Count = 0 Then
            MsgBox("Nenhum concurso válido.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ListaSorteiosBenete = Lista
        BeneteVerificato = True
        ' Recomputed only while the choice is in use; otherwise it is just stored.
        If CbBebete.Checked Then AggiornaTutto()
        Return True
    End Function

    ''' <summary>"1-3, 7" gives 1, 2, 3, 7 (sorted, without repeats).</summary>
    Friend Shared Function LeggiListaSorteios(ByVal Testo As String) As Generic.List(Of Integer)
        Dim Insieme As New Generic.SortedSet(Of Integer)
        ' Comma, semicolon and space all separate items, and empty pieces are dropped. "1 - 3"
        ' splits into "1", "-" and "3": the lone "-" has two empty ends and is ignored, so only 1
        ' and 3 are added.
        For Each Pezzo As String In Testo.Split(New Char() {","c, ";"c, " "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim Estremi() As String = Pezzo.Split("-"c)
            If Estremi.Length = 1 AndAlso IsNumeric(Estremi(0)) Then
                Insieme.Add(CInt(Estremi(0)))
            ElseIf Estremi.Length = 2 AndAlso IsNumeric(Estremi(0)) AndAlso IsNumeric(Estremi(1)) Then
                ' A reversed range such as "10-5" adds nothing, because the loop doesn't run.
                For N As Integer = CInt(Estremi(0)) To CInt(Estremi(1))
                    Insieme.Add(N)
                Next
            End If
        Next
        ' The SortedSet drops repeats and keeps the list ascending.
        Return Insieme.ToList
    End Function

    ''' <summary>The reverse of LeggiListaSorteios: runs written as "a-b".</summary>
    Friend Shared Function TestoListaSorteios(ByVal Lista As Generic.List(Of Integer)) As String
        Dim Parti As New Generic.List(Of String)
        Dim I As Integer = 0
        ' Expects an ascending list without repeats, as LeggiListaSorteios returns. Example: 1, 2,
        ' 3, 7, 9, 10 gives "1-3, 7, 9-10"; an empty list gives "".
        While I < Lista.Count
            Dim J As Integer = I
            ' J walks forward while the next value is one higher, ending on the last value of the
            ' run.
            While J + 1 < Lista.Count AndAlso Lista(J + 1) = Lista(J) + 1
                J += 1
            End While
            If J > I Then Parti.Add(Lista(I) & "-" & Lista(J)) Else Parti.Add(CStr(Lista(I)))
            ' Continues right after the run just written.
            I = J + 1
        End While
        Return String.Join(", ", Parti)
    End Function

    Private Sub CbBebete_CheckedChanged(sender As Object, e As EventArgs) Handles CbBebete.CheckedChanged
        ' Ticking the box with no choice yet asks for one; cancelling unticks it.
        If CbBebete.Checked AndAlso (IsNothing(ListaSorteiosBenete) OrElse ListaSorteiosBenete.Count = 0) Then
            If Not ScegliSorteiosBenete() Then
                ' This raises CheckedChanged again, and the nested call handles the unticked box
                ' through the test below.
                CbBebete.Checked = False
                Exit Sub
            End If
        End If
        ' Skips all work when nothing changed, as when Load copies CbBeneteAttivo into the box.
        If CbBeneteAttivo = CbBebete.Checked Then Exit Sub
        CbBeneteAttivo = CbBebete.Checked
        AggiornaTutto()
    End Sub

    Private Sub AggiornaTutto()
        ' Before set-up there is nothing to recompute; InizializzaStatistiche later computes with
        ' the current choice.
        If Not ProgrammaIniziato Then Exit Sub
        ' The affinity figures are refreshed at once. The other tabs are only forgotten, except
        ' the one on screen, which is recomputed.
        AtualizaAfinidade()
        AggiornaStatistiche()
    End Sub

    Private Sub ButtonBenete_MouseHover(sender As Object, e As EventArgs) Handles ButtonBenete.MouseHover
        ' One box at a time: repeated hover events while it is open do nothing.
        If Not IsNothing(BoxBenete) AndAlso BoxBenete.Created Then Exit Sub
        BoxBenete = New BoxEstatisticasSorteios
        ' Shows the current choice in the "a-b" form.
        If Not IsNothing(ListaSorteiosBenete) Then BoxBenete.StringaSorteios = TestoListaSorteios(ListaSorteiosBenete)
        BoxBenete.Show()
    End Sub

    Private Sub ButtonBenete_MouseLeave(sender As Object, e As EventArgs) Handles ButtonBenete.MouseLeave
        If Not IsNothing(BoxBenete) AndAlso BoxBenete.Created Then BoxBenete.Close()
        ' Dropped so that the next hover builds a fresh box.
        BoxBenete = Nothing
    End Sub

#End Region

#Region "Conferir (Risultati, Confrontar, ConfrontarJogos)"

    ''' <summary>The bets of the fechamento in memory, one row each; the whole bet sits in the row's Tag.</summary>
    Public Sub CaricaJogos()
        ' Clears first, then builds the rows in a list and adds them with a single AddRange
        ' instead of one by one.
        DGVJogos.Rows.Clear()
        Dim Righe As New Generic.List(Of DataGridViewRow)
        For Each C As TipoColonna In ListaColonne
            ' Entries without numbers are skipped.
            If Not IsNothing(C.Colonna) Then Righe.Add(RigaJogo(C.Colonna))
        Next
        DGVJogos.Rows.AddRange(Righe.ToArray)
    End Sub

    Private Sub AggiungiJogo(ByVal Colonna() As Byte)
        DGVJogos.Rows.Add(RigaJogo(Colonna))
    End Sub

    Private Function RigaJogo(ByVal Colonna() As Byte) As DataGridViewRow
        ' Zeros are dropped and the numbers sorted; this cleaned array is what the row keeps.
        Dim Col() As Byte = Colonna.Where(Function(x) x > 0).ToArray
        Array.Sort(Col)
        Dim Row As New DataGridViewRow
        Row.CreateCells(DGVJogos)
        ' Cells 0 to 14 take the first 15 numbers in ascending order.
        For I As Integer = 0 To Math.Min(14, Col.Length - 1)
            Row.Cells(I).Value = Col(I)
        Next
        ' A 15-number bet shows its CalcolaCsn rank in cell 15. A bigger bet lists there the
        ' numbers past the 15th, e.g. "24 25" for 1 to 15 plus 24 and 25.
        If Col.Length = 15 Then
            Row.Cells(15).Value = CalcolaCsn(Col)
        Else
            Row.Cells(15).Value = String.Join(" ", Col.Skip(15))
        End If
        Row.Cells(16).Value = My.Resources.CancellaRosso16
        Row.Cells(16).ToolTipText = "Tirar a aposta"
        ' JogosDaGriglia and DGVrisultatoSt_CellClick read the bet from Tag, not from the cells.
        Row.Tag = Col
        Return Row
    End Function

    Private Function JogosDaGriglia() As Generic.List(Of Byte())
        Dim L As New Generic.List(Of Byte())
        For Each R As DataGridViewRow In DGVJogos.Rows
            ' Bets come out in grid order; rows removed with the Cancella cell are no longer
            ' included.
            L.Add(CType(R.Tag, Byte()))
        Next
        Return L
    End Function

    ''' <summary>Asks for 15 to 20 numbers and adds them as a bet.</summary>
    Private Sub LinkLabelAdizionar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelAdizionar.LinkClicked
        Dim Testo As String = InputBox("Dezenas da aposta (15 a 20 números de 1 a 25):", "Adicionar aposta")
        If Trim(Testo) = "" Then Exit Sub
        ' The SortedSet sorts and drops repeats, and numbers outside 1 to 25 are left out before
        ' the count check. Example: 15 numbers with one typed twice count 14 and are refused.
        Dim Numeri As New Generic.SortedSet(Of Byte)
        For Each Pezzo As String In System.Text.RegularExpressions.Regex.Split(Testo, "[^0-9]+")
            If Pezzo <> "" AndAlso Val(Pezzo) >= 1 AndAlso Val(Pezzo) <= 25 Then Numeri.Add(CByte(Val(Pezzo)))
        Next
        If Numeri.Count < 15 Or Numeri.Count > 20 Then
            MsgBox("A aposta precisa de 15 a 20 dezenas diferentes de 1 a 25.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        AggiungiJogo(Numeri.ToArray)
    End Sub

    Private Sub DGVJogos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVJogos.CellClick
        ' Clicks on the header row have RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' Only the column named "Cancella" removes the bet; other cells do nothing.
        If DGVJogos.Columns(e.ColumnIndex).Name = "Cancella" Then
            DGVJogos.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub RadioButtonTodos_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTodos.CheckedChanged
        ' The spinner only matters when a single draw is compared.
        NUDsorteio.Enabled = Not RadioButtonTodos.Checked
    End Sub

    ''' <summary>The draws to compare: all of them (with the draw choice) or the one in NUDsorteio.</summary>
    Private Function SorteiosDaConfrontare() As Generic.List(Of TipoSorteios)
        If RadioButtonTodos.Checked Then Return SorteiosScelti()
        Dim L As New Generic.List(Of TipoSorteios)
        For Each So As TipoSorteios In Sorteios
            If So.Numero = NUDsorteio.Value Then L.Add(So)
        Next
        ' The list is empty when no draw has that number, and ConfrontaJogos then returns no rows.
        Return L
    End Function

    ''' <summary>Points of every bet against each draw; only the points checked in GroupBoxPontos count.</summary>
    Private Function ConfrontaJogos(ByVal Jogos As Generic.List(Of Byte()), ByVal S As Generic.List(Of TipoSorteios)) As TipoRisultati()
        ' Same order as the slots of PontosAposta: index 0 is 15 points, down to index 4 for 11.
        Dim Attivi() As Boolean = {CBpontos15.Checked, CBpontos14.Checked, CBpontos13.Checked, CBpontos12.Checked, CBpontos11.Checked}
        Dim R(S.Count - 1) As TipoRisultati
        For I As Integer = 0 To S.Count - 1
            R(I).Numero = S(I).Numero
            R(I).Data = S(I).Data
            ' Slots of unchecked levels stay 0.
            ReDim R(I).Pontos(4)
            ' One presence table per draw, shared by all the bets checked against it.
            Dim P() As Boolean = Presenti(S(I).Colonna)
            For Each J As Byte() In Jogos
                Dim Pt() As Integer = PontosAposta(J, P)
                For Y As Integer = 0 To 4
                    If Attivi(Y) Then R(I).Pontos(Y) += Pt(Y)
                Next
            Next
            ' Lets the window respond every 50 draws, starting with the first.
            If I Mod 50 = 0 Then Application.DoEvents()
        Next
        Return R
    End Function

    Private Sub ButtonConfrontar_Click(sender As Object, e As EventArgs) Handles ButtonConfrontar.Click
        If IsNothing(Sorteios) Then Exit Sub
        If DGVJogos.Rows.Count = 0 Then
            MsgBox("Não há apostas para conferir.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' ConfrontaJogos pumps messages with Application.DoEvents, so the button is disabled to
        ' keep a second click from starting a nested comparison.
        ButtonConfrontar.Enabled = False
        Try
            ' Risultato keeps the points of each draw.
            Risultato = ConfrontaJogos(JogosDaGriglia(), SorteiosDaConfrontare())
            Dim Attivi() As Boolean = {CBpontos15.Checked, CBpontos14.Checked, CBpontos13.Checked, CBpontos12.Checked, CBpontos11.Checked}
            Dim Tot(4) As Integer
            DGVrisultatoSt.Rows.Clear()
            ' Walked backwards so the newest draw is the top row.
            For I As Integer = Risultato.Length - 1 To 0 Step -1
                Dim Row As New DataGridViewRow
                Row.CreateCells(DGVrisultatoSt)
                Row.Cells(0).Value = Risultato(I).Numero
                Row.Cells(1).Value = Format(Risultato(I).Data, "dd/MM/yyyy")
                For Y As Integer = 0 To 4
                    If Attivi(Y) Then Row.Cells(Y + 2).Value = Risultato(I).Pontos(Y)
                    ' Unchecked levels are 0 in Pontos, so the totals can add all five.
                    Tot(Y) += Risultato(I).Pontos(Y)
                Next
                DGVrisultatoSt.Rows.Add(Row)
            Next
            Dim RigaTotale As New DataGridViewRow
            RigaTotale.CreateCells(DGVrisultatoSt)
            RigaTotale.DefaultCellStyle.BackColor = Color.PaleGreen
            ' "Total" in cell 0 isn't numeric, so DGVrisultatoSt_CellClick ignores this row.
            RigaTotale.Cells(0).Value = "Total"
            For Y As Integer = 0 To 4
                If Attivi(Y) Then RigaTotale.Cells(Y + 2).Value = Tot(Y)
            Next
            DGVrisultatoSt.Rows.Add(RigaTotale)
            ' The results tab isn't in CalcolaTabCorrente's list, so switching to it recomputes
            ' nothing.
            TabControl1.SelectedTab = TabPageRisultati
        Catch ex As Exception
            InviaEmailErrori(ex, "Statistiche: Conferir", True)
        End Try
        ' Restored after the Try, so the button is re-enabled even after an error.
        ButtonConfrontar.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>The bets that made 11 points or more in the clicked draw.</summary>
    Private Sub DGVrisultatoSt_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVrisultatoSt.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Numero As Object = DGVrisultatoSt.Rows(e.RowIndex).Cells(0).Value
        ' Rows without a draw number, such as the total row, are ignored.
        If Not IsNumeric(Numero) Then Exit Sub
        Dim So As TipoSorteios = Sorteios.FirstOrDefault(Function(x) x.Numero = CInt(Numero))
        If IsNothing(So.Colonna) Then Exit Sub
        Dim P() As Boolean = Presenti(So.Colonna)
        Dim Testo As New System.Text.StringBuilder
        Dim Conta As Integer = 0
        For I As Integer = 0 To DGVJogos.Rows.Count - 1
            Dim J() As Byte = CType(DGVJogos.Rows(I).Tag, Byte())
            ' P is indexed by the numbers themselves (1 to 25), as Presenti returns it.
            Dim Hits As Integer = J.Count(Function(x) P(x))
            If Hits >= 11 Then
                Conta += 1
                ' Only the first 40 bets are listed; the rest are counted in one closing line.
                If Conta <= 40 Then Testo.AppendLine("Aposta " & (I + 1) & ": " & Math.Min(Hits, 15) & " dezenas acertadas")
            End If
        Next
        If Conta > 40 Then Testo.AppendLine("… e mais " & (Conta - 40))
        If Conta = 0 Then Testo.AppendLine("Nenhuma aposta com 11 pontos ou mais.")
        ' The draw is shown with its numbers sorted, followed by the list.
        MsgBox("Concurso " & So.Numero & " (" & String.Join("-", So.Colonna.OrderBy(Function(x) x)) & ")" & vbNewLine & vbNewLine & Testo.ToString, MsgBoxStyle.Information)
    End Sub

    Private Sub ButtonPasta_Click(sender As Object, e As EventArgs) Handles ButtonPasta.Click
        ' The dialog starts in the current folder when that folder exists.
        If TextBoxPasta.Text <> "" AndAlso System.IO.Directory.Exists(TextBoxPasta.Text) Then OpenFileDialog1.InitialDirectory = TextBoxPasta.Text
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' A file is picked only to take its folder.
            TextBoxPasta.Text = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The combinations of a saved fechamento (.flt): after "combinaçoes" come their count and one
    ''' line per combination, each number written as the character of code number + 33. Items end
    ''' with a line break (SalvaFechamento) or, in older files, with "<br/>".
    ''' </summary>
    Friend Shared Function LeggiCombinacoesFlt(ByVal Path As String) As Generic.List(Of Byte())
        Dim L As New Generic.List(Of Byte())
        ' vbCrLf is a separator of its own, so Windows line ends leave no carriage return on an
        ' item. StringSplitOptions.None keeps empty items, so every break counts as a position.
        Dim Parti() As String = System.IO.File.ReadAllText(Path).Split(New String() {"<br/>", vbCrLf, vbLf}, StringSplitOptions.None)
        ' The last "combinaçoes" item is taken as the start.
        Dim Pos As Integer = Array.LastIndexOf(Parti, "combinaçoes")
        ' A missing marker or a missing count gives an empty list rather than an error.
        If Pos = -1 OrElse Pos + 1 >= Parti.Length OrElse Not IsNumeric(Parti(Pos + 1)) Then Return L
        Dim N As Integer = CInt(Parti(Pos + 1))
        ' Reads N items after the count, or up to the end of a shorter file. Example: marker at 10
        ' and count 3 read items 12 to 14.
        For I As Integer = Pos + 2 To Math.Min(Pos + 1 + N, Parti.Length - 1)
            ' A character with code below 33 makes CByte fail; ButtonConfrontarTodos catches that
            ' for the file.
            L.Add(Parti(I).Select(Function(c) CByte(AscW(c) - 33)).ToArray)
        Next
        Return L
    End Function

    Private Sub ButtonConfrontarTodos_Click(sender As Object, e As EventArgs) Handles ButtonConfrontarTodos.Click
        If IsNothing(Sorteios) Then Exit Sub
        If TextBoxPasta.Text = "" OrElse Not System.IO.Directory.Exists(TextBoxPasta.Text) Then
            MsgBox("Escolher a pasta dos fechamentos.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ButtonConfrontarTodos.Enabled = False
        DGVConfrontarTodos.Rows.Clear()
        ' The draws are taken once and used for every file.
        Dim S As Generic.List(Of TipoSorteios) = SorteiosDaConfrontare()
        For Each F As String In System.IO.Directory.GetFiles(TextBoxPasta.Text, "*.flt")
            ' The Try is per file, so a bad file is reported and the others still run.
            Try
                Dim Jogos As Generic.List(Of Byte()) = LeggiCombinacoesFlt(F)
                Dim R() As TipoRisultati = ConfrontaJogos(Jogos, S)
                Dim Row As New DataGridViewRow
                Row.CreateCells(DGVConfrontarTodos)
                Row.Cells(0).Value = System.IO.Path.GetFileName(F)
                Row.Cells(1).Value = Jogos.Count
                For Y As Integer = 0 To 4
                    ' The loop variable is copied for the lambda passed to Sum.
                    Dim Yp As Integer = Y
                    ' Sums the level-Y points over all compared draws; unchecked levels add 0.
                    Row.Cells(Y + 2).Value = R.Sum(Function(x) x.Pontos(Yp))
                Next
                DGVConfrontarTodos.Rows.Add(Row)
            Catch ex As Exception
                InviaEmailErrori(ex, "Statistiche: Conferir todos " & F)
            End Try
            ' Lets the window respond between files.
            Application.DoEvents()
        Next
        ButtonConfrontarTodos.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Consecutivi, ParImpar, Atrasados, Sequencias, Totais, Somas"

    ''' <summary>Rows "Concursos", "%" and "Último" of a distribution grid whose column c is value Da + c.</summary>
    Private Sub CompilaDistribuzione(ByVal G As DataGridView, ByVal Da As Integer, ByVal Quant() As Integer, ByVal Ultimo() As Integer, ByVal Totale As Integer)
        G.Rows.Clear()
        G.RowHeadersWidth = 90
        Dim Titoli() As String = {"Concursos", "%", "Último"}
        For R As Integer = 0 To 2
            Dim Row As New DataGridViewRow
            Row.CreateCells(G)
            Row.HeaderCell.Value = Titoli(R)
            For C As Integer = 0 To G.Columns.Count - 1
                ' Column C holds value Da + C, so Da plus the column count must stay within the 26
                ' slots of Quant.
                Dim V As Integer = Da + C
                Select Case R
                    Case 0 : Row.Cells(C).Value = Quant(V)
                    ' Share of the draws: 30 of 200 gives 15.00. A zero total shows "0".
                    Case 1 : Row.Cells(C).Value = If(Totale = 0, "0", Format(Quant(V) * 100 / Totale, "0.00"))
                    ' A value no draw had shows a blank "Último".
                    Case 2 : Row.Cells(C).Value = If(Ultimo(V) = 0, "", CStr(Ultimo(V)))
                End Select
            Next
            G.Rows.Add(Row)
        Next
    End Sub

    Public Sub CompilaConsecutivi()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        Dim Q() As Integer = Nothing, U() As Integer = Nothing
        Distribuzione(S, AddressOf ContaConsecutivi, Q, U)
        ' Shows how many draws were used.
        LabelConcursosElaborados.Text = S.Count
        ' Starts at 5, the fewest numbers with a neighbour in a 15-number draw.
        CompilaDistribuzione(DGVconsecutivos, 5, Q, U, S.Count)
    End Sub

    Public Sub CompilaParesImpares()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        Dim Q() As Integer = Nothing, U() As Integer = Nothing
        Distribuzione(S, AddressOf ContaPari, Q, U)
        ' Starts at 2: 1 to 25 hold 13 odd numbers, so a 15-number draw has at least 2 even ones.
        CompilaDistribuzione(DGVparesImpares, 2, Q, U, S.Count)
    End Sub

    Public Sub CompilaAtrasados()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        DGVatrasados.Rows.Clear()
        For N As Byte = 1 To 25
            Dim Att, Mx, CMx As Integer, Med As Double
            CalcolaAtraso(S, N, Att, Mx, CMx, Med)
            ' A ConcMax of 0, no draw, shows blank.
            DGVatrasados.Rows.Add(N, Att, Mx, If(CMx = 0, "", CStr(CMx)), Format(Med, "0.00"))
        Next
    End Sub

    Public Sub CompilaSequencias()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        DGVsequencias.Rows.Clear()
        For N As Byte = 1 To 25
            Dim Att, Mx, CMx As Integer, Med As Double
            CalcolaSequencia(S, N, Att, Mx, CMx, Med)
            DGVsequencias.Rows.Add(N, Att, Mx, If(CMx = 0, "", CStr(CMx)), Format(Med, "0.00"))
        Next
    End Sub

    ''' <summary>Totals over all the draws or over the last NUDultimosTotais, most drawn first.</summary>
    Public Sub CompilaTotali()
        Dim Inizio As Integer = 1
        ' Example: 500 draws with the last 20 requested start at 481.
        If RbTotaisNumero.Checked Then Inizio = Sorteios.Length - CInt(NUDultimosTotais.Value) + 1
        ' The range also passes through the draw choice in SorteiosNelIntervallo.
        Dim S As Generic.List(Of TipoSorteios) = SorteiosNelIntervallo(Inizio, Sorteios.Length)
        Dim T() As Integer = CalcolaTotali(S)
        ' Most drawn first; equal totals follow number order.
        Dim Ordine As Generic.List(Of Integer) = Enumerable.Range(1, 25).OrderByDescending(Function(n) T(n)).ThenBy(Function(n) n).ToList
        DGVtotali.Rows.Clear()
        For Each N As Integer In Ordine
            ' Percent of the draws in the range: a number drawn 12 times in 20 draws gives 60.00.
            DGVtotali.Rows.Add(N, T(N), If(S.Count = 0, "0", Format(T(N) * 100 / S.Count, "0.00")))
        Next
        ' Marks the tab as computed even when called from the refresh button, so selecting it
        ' again doesn't redo the work.
        TabCalcolate.Add(TabPageTotais.Name)
    End Sub

    Private Sub ButtonAtualizarTotais_Click(sender As Object, e As EventArgs) Handles ButtonAtualizarTotais.Click
        If IsNothing(Sorteios) Then Exit Sub
        CompilaTotali()
    End Sub

    Private Sub RbTotaisNumero_CheckedChanged(sender As Object, e As EventArgs) Handles RbTotaisNumero.CheckedChanged
        NUDultimosTotais.Enabled = RbTotaisNumero.Checked
    End Sub

    ''' <summary>Elenco(s - 120) = draws whose numbers add up to s (120 to 270); PresenzaMax is the highest.</summary>
    Public Sub CompilaSomme()
        ' Elenco and PresenzaMax are shared with PBsomme_Paint, so both start from zero.
        Array.Clear(Elenco, 0, Elenco.Length)
        PresenzaMax = 0
        For Each So As TipoSorteios In SorteiosScelti()
            ' Sums of 15 distinct numbers run from 120 (1 to 15) to 270 (11 to 25), index 0 to
            ' 150; any other sum is skipped.
            Dim I As Integer = Somma(So.Colonna) - 120
            If I >= 0 And I <= 150 Then
                Elenco(I) += 1
                If Elenco(I) > PresenzaMax Then PresenzaMax = Elenco(I)
            End If
        Next
        ' Repaints the box with the new counts.
        PBsomme.Invalidate()
    End Sub

    ''' <summary>A bar per sum from 120 to 270, as high as the draws with that sum.</summary>
    Private Sub PBsomme_Paint(sender As Object, e As PaintEventArgs) Handles PBsomme.Paint
        Dim G As Graphics = e.Graphics
        Dim Sx As Integer = 40, Basso As Integer = PBsomme.Height - 30, Alto As Integer = 20
        ' Width of each bar: the plot area split into 151 sums.
        Dim Lb As Single = (PBsomme.Width - Sx - 10) / 151.0F
        G.DrawLine(Pens.Gray, Sx, Basso, PBsomme.Width - 10, Basso)
        G.DrawLine(Pens.Gray, Sx, Alto, Sx, Basso)
        ' Elenco.Sum counts the draws whose sum is in range.
        G.DrawString("Somas das dezenas por concurso (" & Elenco.Sum & " concursos)", FontTop, Brushes.Blue, Sx, 2)
        ' Axes and title are drawn first. With no data there are no bars, and no division by zero.
        If PresenzaMax = 0 Then Exit Sub
        For I As Integer = 0 To 150
            If Elenco(I) > 0 Then
                ' Heights are scaled to the highest count: with PresenzaMax 40 and a 200 px plot,
                ' a sum found in 10 draws is 50 px high.
                Dim H As Single = (Basso - Alto) * Elenco(I) / PresenzaMax
                ' Bars are at least 1 px wide, so they stay visible on a narrow box.
                G.FillRectangle(Brushes.SteelBlue, Sx + I * Lb, Basso - H, Math.Max(1, Lb - 1), H)
            End If
            ' Axis labels at every multiple of 10, from 120 to 270.
            If (I + 120) Mod 10 = 0 Then
                G.DrawString(CStr(I + 120), FontDez, Brushes.Black, Sx + I * Lb - 8, Basso + 4)
            End If
        Next
        G.DrawString(CStr(PresenzaMax), FontDez, Brushes.Black, 2, Alto)
        G.DrawString("0", FontDez, Brushes.Black, 2, Basso - 8)
    End Sub

#End Region

#Region "Repeticoes"

    Public Sub CompilaRepeticoes()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        DGVrepeticoes.Rows.Clear()
        DGVrepeticoesG.Rows.Clear()
        Dim Righe As New Generic.List(Of DataGridViewRow)
        Dim RigheG As New Generic.List(Of DataGridViewRow)
        ' Stops at 1 because the first draw has none before it. Walked backwards, so the newest
        ' row comes first.
        For I As Integer = S.Count - 1 To 1 Step -1
            Dim Q() As Integer = CalcolaRepeticoes(S, I)
            Dim Row As New DataGridViewRow
            Row.CreateCells(DGVrepeticoes)
            Row.Cells(0).Value = S(I).Numero
            Row.Cells(1).Value = Format(S(I).Data, "dd/MM/yyyy")
            For D As Integer = 0 To 13
                Row.Cells(D + 2).Value = Q(D)
            Next
            Righe.Add(Row)
            ' The previous draw in S, i.e. the previous chosen draw under the draw choice.
            Dim R() As Integer = CalcolaRepeticoesGrupos(S(I).Colonna, S(I - 1).Colonna)
            Dim RowG As New DataGridViewRow
            RowG.CreateCells(DGVrepeticoesG)
            RowG.Cells(0).Value = S(I).Numero
            For K As Integer = 0 To 4
                RowG.Cells(K + 1).Value = R(K)
            Next
            RigheG.Add(RowG)
        Next
        ' Both tables get their rows in one AddRange each.
        DGVrepeticoes.Rows.AddRange(Righe.ToArray)
        DGVrepeticoesG.Rows.AddRange(RigheG.ToArray)
    End Sub

    Private Sub DGVrepeticoesG_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGVrepeticoesG.CellMouseEnter
        ' Column 0 is the draw number, not a group.
        If e.RowIndex < 0 Or e.ColumnIndex < 1 Then Exit Sub
        Dim Riga As DataGridViewRow = DGVrepeticoesG.Rows(e.RowIndex)
        Dim Gruppo As String = DGVrepeticoesG.Columns(e.ColumnIndex).HeaderText
        ' Columns 1 to 3 are the groups of drawn numbers and 4 and 5 those of undrawn ones, in
        ' GruppiRepeticoes' order.
        Dim Tipo As String = If(e.ColumnIndex <= 3, "sorteadas", "não sorteadas")
        LabelDescrizioneRepeticoesGrupos.Text = "Concurso " & Riga.Cells(0).Value & ": " & Riga.Cells(e.ColumnIndex).Value &
            " das dezenas do grupo """ & Gruppo & """ (dezenas " & Tipo & " em ordem crescente) estavam no mesmo grupo do concurso anterior"
    End Sub

    Private Sub DGVrepeticoesG_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGVrepeticoesG.CellMouseLeave
        LabelDescrizioneRepeticoesGrupos.Text = ""
    End Sub

#End Region

#Region "Personalizados"

    ''' <summary>Asks for a group of numbers; it gets a row showing how many of them each draw had.</summary>
    Private Sub ButtonNovoFiltro_Click(sender As Object, e As EventArgs) Handles ButtonNovoFiltro.Click
        Dim Testo As String = InputBox("Dezenas do grupo (números de 1 a 25, ex.: 1 2 3 10 25):", "Novo filtro")
        If Trim(Testo) = "" Then Exit Sub
        ' Sorted, without repeats; values outside 1 to 25 are dropped.
        Dim Numeri As New Generic.SortedSet(Of Byte)
        For Each Pezzo As String In System.Text.RegularExpressions.Regex.Split(Testo, "[^0-9]+")
            If Pezzo <> "" AndAlso Val(Pezzo) >= 1 AndAlso Val(Pezzo) <= 25 Then Numeri.Add(CByte(Val(Pezzo)))
        Next
        ' Nothing valid means no new group.
        If Numeri.Count = 0 Then Exit Sub
        FiltriPersonalizzati.Add(Numeri.ToArray)
        CompilaPersonalizados()
        ' Scrolls the new row into view. Maximum - LargeChange + 1 is the highest value the bar
        ' reaches: with 10 groups and 4 visible it gives 6, showing rows 7 to 10.
        BarraPersonalizadas.Value = Math.Max(0, Math.Min(BarraPersonalizadas.Maximum - BarraPersonalizadas.LargeChange + 1, FiltriPersonalizzati.Count - 1))
    End Sub

    Private Sub ButtonAtualizarEstPerson_Click(sender As Object, e As EventArgs) Handles ButtonAtualizarEstPerson.Click
        ' The two spinner values are compared before recomputing.
        If NUDconcursoInizioPerson.Value > NUDconcursoFinePerson.Value Then
            MsgBox("O concurso início intervalo não pode ser maior do concurso fim intervalo!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        CompilaPersonalizados()
    End Sub

    ''' <summary>One row per group: its numbers, then "k: draws" for k numbers of it drawn.</summary>
    Public Sub CompilaPersonalizados()
        PanelFiltrosPessoais.SuspendLayout()
        ' Disposed from a copy of the collection, because disposing a control removes it from the
        ' panel while the loop runs.
        For Each C As Control In PanelFiltrosPessoais.Controls.Cast(Of Control).ToList
            C.Dispose()
        Next
        PanelFiltrosPessoais.Controls.Clear()
        ' Without draws the panel stays empty.
        If IsNothing(Sorteios) Then Exit Sub
        ' The interval is in positions and passes through the draw choice.
        Dim S As Generic.List(Of TipoSorteios) = SorteiosNelIntervallo(NUDconcursoInizioPerson.Value, NUDconcursoFinePerson.Value)
        ' ElPerson holds the group count for the caption and the scroll bar.
        ElPerson = FiltriPersonalizzati.Count
        For I As Integer = 0 To FiltriPersonalizzati.Count - 1
            Dim Gruppo() As Byte = FiltriPersonalizzati(I)
            Dim Q() As Integer = CalcolaPersonalizzato(S, Gruppo)
            Dim Riga As New Panel
            Riga.Name = "Pers" & I
            Riga.Size = New Size(PanelFiltrosPessoais.Width - 4, AltezzaRigaPers)
            Dim LN As New Label
            LN.AutoSize = False
            LN.Size = New Size(220, AltezzaRigaPers - 2)
            LN.TextAlign = ContentAlignment.MiddleLeft
            LN.BackColor = Color.Gainsboro
            LN.Text = (I + 1) & ") " & String.Join(" ", Gruppo)
            Riga.Controls.Add(LN)
            ' Cells run from 0 to the group's size, at most 15. A group of 3 has cells 0: to 3: at
            ' x = 224 + 38k.
            For K As Integer = 0 To Math.Min(Gruppo.Length, 15)
                Dim LQ As New Label
                LQ.AutoSize = False
                LQ.Location = New Point(224 + K * 38, 0)
                LQ.Size = New Size(36, AltezzaRigaPers - 2)
                LQ.TextAlign = ContentAlignment.MiddleCenter
                LQ.BorderStyle = BorderStyle.FixedSingle
                ' Cells with draws are tinted Ivory, empty ones Snow.
                LQ.BackColor = If(Q(K) > 0, Color.Ivory, Color.Snow)
                LQ.Text = K & ":" & Q(K)
                ' Tag keeps k for the hover text.
                LQ.Tag = K
                ' Gruppo is declared inside the loop, so each lambda keeps its own group.
                AddHandler LQ.MouseEnter, Sub(snd As Object, a As EventArgs)
                                              Dim Kx As Integer = CInt(CType(snd, Label).Tag)
                                              ' The count is read back from the label text after
                                              ' ":".
                                              LabelDescrizione.Text = "Concursos " & NUDconcursoInizioPerson.Value & " a " & NUDconcursoFinePerson.Value & ": " & CType(snd, Label).Text.Split(":"c)(1) & " concursos tiveram " & Kx & " dezenas do grupo " & String.Join(" ", Gruppo)
                                          End Sub
                AddHandler LQ.MouseLeave, Sub(snd As Object, a As EventArgs) LabelDescrizione.Text = ""
                Riga.Controls.Add(LQ)
            Next
            PanelFiltrosPessoais.Controls.Add(Riga)
        Next
        LabelContaPersonalizadas.Text = ElPerson & " filtro(s)"
        ' The number of rows that fit the panel height becomes the bar's page size.
        Dim Visibili As Integer = Math.Max(1, PanelFiltrosPessoais.Height \ AltezzaRigaPers)
        BarraPersonalizadas.Minimum = 0
        BarraPersonalizadas.LargeChange = Visibili
        BarraPersonalizadas.SmallChange = 1
        ' One scroll step per group.
        BarraPersonalizadas.Maximum = Math.Max(0, ElPerson - 1)
        ' Keeps the value in range after Maximum changes.
        If BarraPersonalizadas.Value > BarraPersonalizadas.Maximum Then BarraPersonalizadas.Value = BarraPersonalizadas.Maximum
        ' Lays the rows out at the current scroll position.
        PosizionaPersonalizadas()
        PanelFiltrosPessoais.ResumeLayout()
    End Sub

    ''' <summary>Rows above the bar's value go out of sight; the others follow from the top.</summary>
    Private Sub PosizionaPersonalizadas()
        For I As Integer = 0 To PanelFiltrosPessoais.Controls.Count - 1
            PanelFiltrosPessoais.Controls(I).Location = New Point(2, (I - BarraPersonalizadas.Value) * AltezzaRigaPers + 2)
        Next
    End Sub

    Private Sub BarraPersonalizadas_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraPersonalizadas.Scroll
        ' Follows the user's scrolling.
        PosizionaPersonalizadas()
    End Sub

    Private Sub BarraPersonalizadas_ValueChanged(sender As Object, e As EventArgs) Handles BarraPersonalizadas.ValueChanged
        ' ValueChanged also covers values set in code, by ButtonNovoFiltro and
        ' CompilaPersonalizados.
        PosizionaPersonalizadas()
    End Sub

#End Region

#Region "LinhasColunas, Posicoes"

    ''' <summary>For each line and column of the 5 x 5 ticket: draws with 0, 1, … 5 numbers in it.</summary>
    Public Sub CompilaLinhasColunas()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        ' Both results are kept in fields for the hover text of each cell.
        MatriceLinhasColunas = CalcolaLinhasColunas(S)
        ConcorsiLinhasColunas = S.Count
        ' Six count columns share the panel's width.
        Dim Lc As Integer = PanelLinhasColunasDx.Width \ 6
        ' The old labels are removed before the 60 new ones are added.
        PanelLinhasColunasDx.Controls.Clear()
        For R As Integer = 0 To 9
            For Q As Integer = 0 To 5
                Dim L As New Label
                L.AutoSize = False
                L.Name = "LC" & R & "_" & Q
                L.Location = New Point(Q * Lc, 2 + R * 22)
                L.Size = New Size(Lc - 2, 20)
                L.TextAlign = ContentAlignment.MiddleCenter
                L.BackColor = If(R Mod 2 = 0, Color.Snow, Color.Ivory)
                L.Text = MatriceLinhasColunas(R, Q)
                ' Tag = R * 10 + Q packs row and count: 73 means row 7 (column 3) with 3 numbers.
                L.Tag = R * 10 + Q
                AddHandler L.MouseEnter, AddressOf LabelLinhasColunas_MouseEnter
                AddHandler L.MouseLeave, Sub(snd As Object, a As EventArgs) LabelDescrizioneLinhasColunas.Text = ""
                PanelLinhasColunasDx.Controls.Add(L)
            Next
        Next
        PanelLinhasColunasAlto.Invalidate()
    End Sub

    Private Sub LabelLinhasColunas_MouseEnter(sender As Object, e As EventArgs)
        Dim T As Integer = CInt(CType(sender, Label).Tag)
        ' Unpacks the Tag written by CompilaLinhasColunas.
        Dim R As Integer = T \ 10, Q As Integer = T Mod 10
        Dim Nome As String = If(R < 5, "na linha " & (R + 1), "na coluna " & (R - 4))
        LabelDescrizioneLinhasColunas.Text = "Em " & MatriceLinhasColunas(R, Q) & " de " & ConcorsiLinhasColunas & " concursos foram sorteadas " & Q & " dezenas " & Nome
    End Sub

    ''' <summary>The header of the LinhasColunas table: the number of drawn numbers of each column.</summary>
    Private Sub PanelLinhasColunasAlto_Paint(sender As Object, e As PaintEventArgs) Handles PanelLinhasColunasAlto.Paint
        ' Uses the width of PanelLinhasColunasDx, so the header cells line up with the cells
        ' below.
        Dim Lc As Integer = PanelLinhasColunasDx.Width \ 6
        For Q As Integer = 0 To 5
            Dim Rett As New Rectangle(Q * Lc, PosY, Lc - 2, Hg)
            e.Graphics.FillRectangle(FondoTop, Rett)
            e.Graphics.DrawRectangle(PenTop, Rett)
            Dim Testo As String = Q & If(Q = 1, " dezena", " dezenas")
            Dim Misura As SizeF = e.Graphics.MeasureString(Testo, FontTop)
            ' The text is measured so it can be centred in its cell.
            e.Graphics.DrawString(Testo, FontTop, ColoreTestoTop, Rett.X + (Rett.Width - Misura.Width) / 2, Rett.Y + (Rett.Height - Misura.Height) / 2, SformatTop)
        Next
    End Sub

    ''' <summary>A table of 15 positions x 25 numbers in PanelPosicoes.</summary>
    Public Sub CompilaPosicoes()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        Dim M(,) As Integer = CalcolaPosicoes(S)
        ' Built once; later calls only refill the rows.
        If IsNothing(DGVposicoes) Then
            DGVposicoes = New DataGridView
            DGVposicoes.Name = "DGVposicoes"
            DGVposicoes.Dock = DockStyle.Fill
            DGVposicoes.AllowUserToAddRows = False
            DGVposicoes.AllowUserToDeleteRows = False
            DGVposicoes.ReadOnly = True
            DGVposicoes.BackgroundColor = Color.White
            DGVposicoes.RowHeadersWidth = 50
            For N As Integer = 1 To 25
                DGVposicoes.Columns.Add("Pos" & N, CStr(N))
                DGVposicoes.Columns(N - 1).Width = 32
                DGVposicoes.Columns(N - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            AddHandler DGVposicoes.CellMouseEnter, AddressOf DGVposicoes_CellMouseEnter
            AddHandler DGVposicoes.CellMouseLeave, Sub(snd As Object, a As DataGridViewCellEventArgs) LabelDescrizionePosizioni.Text = ""
            PanelPosicoes.Controls.Add(DGVposicoes)
        End If
        DGVposicoes.Rows.Clear()
        For P As Integer = 0 To 14
            Dim Row As New DataGridViewRow
            Row.CreateCells(DGVposicoes)
            Row.HeaderCell.Value = CStr(P + 1)
            For N As Integer = 1 To 25
                ' Zero counts are left blank.
                If M(P, N) > 0 Then Row.Cells(N - 1).Value = M(P, N)
            Next
            DGVposicoes.Rows.Add(Row)
        Next
    End Sub

    Private Sub DGVposicoes_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim V As Object = DGVposicoes.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        ' A blank cell is read as 0.
        LabelDescrizionePosizioni.Text = "A dezena " & (e.ColumnIndex + 1) & " foi a " & (e.RowIndex + 1) & "ª dezena do concurso " & If(IsNothing(V), "0", V.ToString) & " vezes"
    End Sub

#End Region

#Region "GruposDeDezenas"

    ''' <summary>
    ''' The labels Prefisso &amp; 0 to Prefisso &amp; 24 of Pan for the numbers 1 to 25 on a 5×5 board,
    ''' Bisque, with the index in Tag; Click handles a click.
    ''' </summary>
    Private Sub CreaTabellone25(Pan As Panel, Prefisso As String, Click As EventHandler)
        Pan.Controls.Clear()
        For I As Integer = 0 To 24
            Dim L As New Label
            L.Name = Prefisso & Format(I, "")
            L.AutoSize = False
            L.Size = New Size(34, 34)
            ' 34 px cells on a 37 px step, five per row: I = 7, number 08, sits at (76, 39).
            L.Location = New Point((I Mod 5) * 37 + 2, (I \ 5) * 37 + 2)
            L.TextAlign = ContentAlignment.MiddleCenter
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.Bisque
            L.Text = Format(I + 1, "00")
            L.Tag = I
            ' All labels share the one handler; Tag tells them apart.
            AddHandler L.Click, Click
            Pan.Controls.Add(L)
        Next
    End Sub

    ''' <summary>Labels Gdez0 to Gdez24 (numbers 1 to 25) of PanelGruposDezenas; a click picks or drops the number.</summary>
    Public Sub CreaGruposDezenas()
        CreaTabellone25(PanelGruposDezenas, "Gdez", AddressOf Gdez_Click)
    End Sub

    Private Sub Gdez_Click(sender As Object, e As EventArgs)
        ' Clicks are ignored while a search runs.
        If InElaborazione Then Exit Sub
        Dim I As Integer = CInt(CType(sender, Label).Tag)
        ArDez(I) = If(ArDez(I) = 1, CByte(0), CByte(1))
        CType(sender, Label).BackColor = If(ArDez(I) = 1, Color.Tomato, Color.Bisque)
        LabelQuantDez.Text = ArDez.Count(Function(x) x = 1)
    End Sub

    ''' <summary>The draws in which the chosen group held 15 or 14 of the drawn numbers.</summary>
    Private Sub ButtonVerificar_Click(sender As Object, e As EventArgs) Handles ButtonVerificar.Click
        If IsNothing(Sorteios) Then Exit Sub
        ' The picked numbers, ascending.
        Dim Gruppo() As Byte = Enumerable.Range(0, 25).Where(Function(i) ArDez(i) = 1).Select(Function(i) CByte(i + 1)).ToArray
        ' 14 hits need at least 14 numbers in the group.
        If Gruppo.Length < 14 Then
            MsgBox("Escolher pelo menos 14 dezenas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DGVso.Rows.Clear()
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        ' Newest draws first.
        For I As Integer = S.Count - 1 To 0 Step -1
            ' Hits counts the draw's numbers found in the group. Example: a group of 18 holding 14
            ' of a draw's 15 numbers gives 14.
            Dim Hits As Integer = S(I).Colonna.Count(Function(n) Array.IndexOf(Gruppo, n) <> -1)
            ' Each level is listed only when its box is checked.
            If (Hits = 15 And CB15Punti.Checked) Or (Hits = 14 And CB14Punti.Checked) Then
                DGVso.Rows.Add(S(I).Numero, Format(S(I).Data, "dd/MM/yyyy"), If(Hits = 15, "X", ""), If(Hits = 14, "X", ""))
            End If
        Next
        LabelQuantDez.Text = Gruppo.Length
    End Sub

    Private Sub CheckBoxVerificarDaFile_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVerificarDaFile.CheckedChanged
        ButtonVerificarDaArquivo.Enabled = CheckBoxVerificarDaFile.Checked
    End Sub

    ''' <summary>The numbers (1 to 25) written in a text file become the chosen group.</summary>
    Private Sub ButtonVerificarDaArquivo_Click(sender As Object, e As EventArgs) Handles ButtonVerificarDaArquivo.Click
        Using Dlg As New OpenFileDialog
            Dlg.Filter = "Texto (*.txt;*.csv)|*.txt;*.csv|Todos os arquivos (*.*)|*.*"
            If Dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            LabelVerificarDaArquivo.Text = Dlg.FileName
            ' Cleared so the file replaces the previous choice instead of adding to it.
            Array.Clear(ArDez, 0, ArDez.Length)
            ' Any run of non-digits separates numbers; values outside 1 to 25 are ignored.
            For Each Pezzo As String In System.Text.RegularExpressions.Regex.Split(System.IO.File.ReadAllText(Dlg.FileName), "[^0-9]+")
                If Pezzo <> "" AndAlso Val(Pezzo) >= 1 AndAlso Val(Pezzo) <= 25 Then ArDez(CInt(Val(Pezzo)) - 1) = 1
            Next
        End Using
        For I As Integer = 0 To 24
            ' The labels are found by the names CreaGruposDezenas gave them.
            PanelGruposDezenas.Controls("Gdez" & I).BackColor = If(ArDez(I) = 1, Color.Tomato, Color.Bisque)
        Next
        LabelQuantDez.Text = ArDez.Count(Function(x) x = 1)
    End Sub

    ''' <summary>
    ''' Starts the search of the group most (or least) often holding a whole draw; pressed again
    ''' while it runs, it asks the search to stop.
    ''' </summary>
    Private Sub ButtonGelabora_Click(sender As Object, e As EventArgs) Handles ButtonGelabora.Click
        If IsNothing(Sorteios) Then Exit Sub
        ' A second press is handled inside the search's own Application.DoEvents and only sets
        ' Termina for the loop to see.
        If InElaborazione Then
            Termina = True
            Exit Sub
        End If
        InElaborazione = True
        Termina = False
        ButtonGelabora.Text = "Encerrar"
        ' Panel3 stays disabled until the Finally below.
        Panel3.Enabled = False
        Try
            If RbG18.Checked Then
                Elabora18()
            ElseIf RbG19.Checked Then
                Elabora19()
            Else
                ' Defaults to 17 when none of the listed buttons is checked; otherwise the checked
                ' button's text, such as "21", gives the size.
                Dim K As Byte = 17
                For Each Rb As RadioButton In {RbG17, RbG20, RbG21, RbG22, RbG23}
                    If Rb.Checked Then K = CByte(Rb.Text)
                Next
                ElaboraGruppo(K)
            End If
            LabelQuantDez.Text = ArDez.Count(Function(x) x = 1)
        Finally
            PbProcurar.Visible = False
            Panel3.Enabled = True
            ButtonGelabora.Text = "Elaborar"
            InElaborazione = False
            Termina = False
        End Try
    End Sub

    ''' <summary>
    ''' Elabora18 for any group size K: every K-number group, counting the draws lying wholly in it;
    ''' the first group with the most (ColonnaMax) and with the fewest (ColonnaMin) is kept.
    ''' </summary>
    Public Sub ElaboraGruppo(ByVal K As Byte)
        ' Result arrays sized to K.
        ReDim ColonnaMax(K - 1)
        ReDim ColonnaMin(K - 1)
        ColMaxMin()
        ' Max starts at 0 and Min at the number of draws, so any group holding a draw beats Max
        ' and any group missing a draw beats Min.
        Dim Max As Integer = 0
        Dim Min As Integer = Sorteios.Length
        ' Each draw as a bit mask of its numbers: a draw lies in the group when it has no bit outside.
        Dim Maschere(Sorteios.Length - 1) As Integer
        ' Uses every draw; the draw choice does not apply here.
        For I As Integer = 0 To Sorteios.Length - 1
            For Each N As Byte In Sorteios(I).Colonna
                ' Number N sets bit N - 1, and 25 bits fit an Integer. Example: 1, 2 and 4 give 1
                ' + 2 + 8 = 11.
                Maschere(I) = Maschere(I) Or (1 << (N - 1))
            Next
        Next
        PbProcurar.Minimum = 0
        ' For example, K = 17 gives 1,081,575 groups.
        PbProcurar.Maximum = ContaCombinazioniAAA(K)
        PbProcurar.Value = 0
        PbProcurar.Visible = True
        ' C holds the numbers themselves in ascending order, starting from the group 1 to K.
        Dim C(K - 1) As Integer
        For I As Integer = 0 To K - 1
            C(I) = I + 1
        Next
        Dim Conta As Integer = 0
        Do
            Dim MG As Integer = 0
            For I As Integer = 0 To K - 1
                MG = MG Or (1 << (C(I) - 1))
            Next
            ' Fuori has every bit outside the group set, including bits 25 to 31, which no draw
            ' uses.
            Dim Fuori As Integer = Not MG
            Dim Dentro As Integer = 0
            For I As Integer = 0 To Maschere.Length - 1
                ' A draw is inside when none of its bits falls in Fuori. With group 1 to 17, a
                ' draw holding 18 sets bit 17 and is outside.
                If (Maschere(I) And Fuori) = 0 Then Dentro += 1
            Next
            ' Strict comparisons keep the earliest group in ascending order when counts tie.
            If Dentro > Max Then
                Max = Dentro
                For I As Integer = 0 To K - 1 : ColonnaMax(I) = C(I) : Next
            End If
            If Dentro < Min Then
                Min = Dentro
                For I As Integer = 0 To K - 1 : ColonnaMin(I) = C(I) : Next
            End If
            Conta += 1
            ' Every 1000 groups the bar moves and events run, so an Encerrar press or a close
            ' request gets through.
            If Conta Mod 1000 = 0 Then
                PbProcurar.Value = Conta
                Application.DoEvents()
                If Termina Then
                    ' OK ends the search at once: ColonnaMax and ColonnaMin keep the best groups
                    ' so far, and nothing is highlighted. Cancel clears Termina and the search
                    ' goes on.
                    If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then Exit Sub
                    Termina = False
                End If
            End If
            ' Next group in ascending order.
            Dim P As Integer = K - 1
            ' Finds the rightmost position still below its highest value, 25 - (K - 1 - P). For K
            ' = 3, position 0 tops out at 23 and position 2 at 25.
            While P >= 0 AndAlso C(P) = 25 - (K - 1 - P)
                P -= 1
            End While
            ' When every position is at its highest, the last group (23 24 25 for K = 3) is done.
            If P < 0 Then Exit Do
            C(P) += 1
            For I As Integer = P + 1 To K - 1
                ' Raises that position and resets the following ones to consecutive values, so for
                ' K = 3, 1 24 25 becomes 2 3 4.
                C(I) = C(I - 1) + 1
            Next
        Loop
        If RbMaisSorteados.Checked = True Then
            EvidenziaColMax()
        Else
            EvidenziaColMin()
        End If
    End Sub

#End Region

#Region "Sorteios, Fracoes"

    ''' <summary>The draws, newest first: a table of numbers and a picture (one row per draw, red = drawn).</summary>
    Public Sub CompilaSorteios()
        ' Built once and kept in DGVsorteiosNumeros.
        If IsNothing(DGVsorteiosNumeros) Then
            DGVsorteiosNumeros = New DataGridView
            DGVsorteiosNumeros.Name = "DGVsorteiosNumeros"
            DGVsorteiosNumeros.Dock = DockStyle.Fill
            DGVsorteiosNumeros.AllowUserToAddRows = False
            DGVsorteiosNumeros.AllowUserToDeleteRows = False
            DGVsorteiosNumeros.ReadOnly = True
            DGVsorteiosNumeros.BackgroundColor = Color.White
            DGVsorteiosNumeros.RowHeadersVisible = False
            DGVsorteiosNumeros.Columns.Add("SorNumero", "Concurso")
            DGVsorteiosNumeros.Columns.Add("SorData", "Data")
            For I As Integer = 1 To 15
                DGVsorteiosNumeros.Columns.Add("SorN" & I, CStr(I))
                ' Columns 2 to 16 hold the 15 numbers: the I-th goes in column I + 1.
                DGVsorteiosNumeros.Columns(I + 1).Width = 32
            Next
            TabPageSorteios_Numeros.Controls.Add(DGVsorteiosNumeros)
        End If
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        DGVsorteiosNumeros.Rows.Clear()
        Dim Righe As New Generic.List(Of DataGridViewRow)
        ' Newest first.
        For I As Integer = S.Count - 1 To 0 Step -1
            Dim Row As New DataGridViewRow
            Row.CreateCells(DGVsorteiosNumeros)
            Row.Cells(0).Value = S(I).Numero
            Row.Cells(1).Value = Format(S(I).Data, "dd/MM/yyyy")
            ' A sorted copy; the draw keeps its own order.
            Dim C() As Byte = S(I).Colonna.OrderBy(Function(x) x).ToArray
            For J As Integer = 0 To Math.Min(14, C.Length - 1)
                Row.Cells(J + 2).Value = C(J)
            Next
            Righe.Add(Row)
        Next
        DGVsorteiosNumeros.Rows.AddRange(Righe.ToArray)
        ' The number of 16 px rows that fit below the header of height Hg becomes a page of
        ' BarraV.
        Dim Visibili As Integer = Math.Max(1, (Pbox.Height - Hg) \ 16)
        BarraV.Minimum = 0
        BarraV.LargeChange = Visibili
        BarraV.Maximum = Math.Max(0, S.Count - 1)
        ' Value 0 shows the newest draw at the top.
        BarraV.Value = 0
        DisegnaGraficoSorteios()
    End Sub

    ''' <summary>From the draw at BarraV's value down: a row of 25 cells per draw, red where the number was drawn.</summary>
    Private Sub DisegnaGraficoSorteios()
        ' Reread on each drawing, so scrolling follows the current draw choice.
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        ' At least 1 × 1, because a Bitmap can't be made with a zero size, which a box with no
        ' area would give.
        Dim Bmp As New Bitmap(Math.Max(1, Pbox.Width), Math.Max(1, Pbox.Height))
        ' Cell width: the width left after the margin, split into 25.
        Dim Lc As Integer = (Pbox.Width - SpazioSx) \ 25
        Using G As Graphics = Graphics.FromImage(Bmp)
            G.Clear(Color.White)
            For N As Integer = 1 To 25
                Dim R As New Rectangle(CInt(SpazioSx) + (N - 1) * Lc, PosY, Lc - 1, Hg - 4)
                G.FillRectangle(FondoTop, R)
                G.DrawString(Format(N, "00"), FontTop, ColoreTestoTop, R.X + 2, R.Y + 2)
            Next
            Dim Y As Integer = Hg
            ' Value 0 starts at the newest draw; higher values start further back.
            Dim I As Integer = S.Count - 1 - BarraV.Value
            ' Rows stop when the next 16 px row no longer fits, or after the oldest draw.
            While I >= 0 AndAlso Y + 16 <= Bmp.Height
                G.DrawString(CStr(S(I).Numero), FontSx, ColoreTestoSx, 2, Y + 1)
                Dim P() As Boolean = Presenti(S(I).Colonna)
                For N As Integer = 1 To 25
                    Dim R As New Rectangle(CInt(SpazioSx) + (N - 1) * Lc, Y, Lc - 1, 15)
                    ' Drawn numbers are red; the other cells alternate their background by row.
                    G.FillRectangle(If(P(N), Brushes.Tomato, If(I Mod 2 = 0, FondoDezPari, FondoDezDispari)), R)
                Next
                Y += 16
                I -= 1
            End While
        End Using
        ' The old image is disposed only after the new one is in place.
        Dim Vecchia As Image = Pbox.Image
        Pbox.Image = Bmp
        If Not IsNothing(Vecchia) Then Vecchia.Dispose()
    End Sub

    Private Sub BarraV_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraV.Scroll
        ' During Scroll the bar still holds its old Value, so Value is set to NewValue before
        ' drawing, which reads BarraV.Value.
        If e.NewValue <> e.OldValue Then
            BarraV.Value = e.NewValue
            DisegnaGraficoSorteios()
        End If
    End Sub

    Private Sub ButtonExportar_Click(sender As Object, e As EventArgs) Handles ButtonExportar.Click
        If IsNothing(Pbox.Image) Then Exit Sub
        If SaveFileDialogExportar.ShowDialog() = DialogResult.OK Then
            ' Saved as PNG whatever extension is typed.
            Pbox.Image.Save(SaveFileDialogExportar.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End If
    End Sub

    ''' <summary>Labels of PanelFracoesCombinacoes (numbers 1 to 25); a click picks or drops the number (ArFracoesComb).</summary>
    Public Sub CreaLabelsFracoes()
        CreaTabellone25(PanelFracoesCombinacoes, "Frac", AddressOf Frac_Click)
    End Sub

    Private Sub Frac_Click(sender As Object, e As EventArgs)
        Dim I As Integer = CInt(CType(sender, Label).Tag)
        ArFracoesComb(I) = If(ArFracoesComb(I) = 1, CByte(0), CByte(1))
        CType(sender, Label).BackColor = If(ArFracoesComb(I) = 1, Color.Tomato, Color.Bisque)
        AggiornaQuantFracoes()
    End Sub

    Private Sub NUDfracoes_ValueChanged(sender As Object, e As EventArgs) Handles NUDfracoes.ValueChanged
        AggiornaQuantFracoes()
    End Sub

    Private Sub AggiornaQuantFracoes()
        ' The picked numbers, ascending.
        ListFracNumeri = Enumerable.Range(0, 25).Where(Function(i) ArFracoesComb(i) = 1).Select(Function(i) CByte(i + 1)).ToList
        FracoesQuant = ListFracNumeri.Count
        LabelQuantFracoesCombinacoes.Text = FracoesQuant
        ' Number of parts: 10 numbers in parts of 3 give 120. Fewer numbers picked than the part
        ' size give 0.
        LabelFracoesQuantidadeDeCombinacoes.Text = Format(Binomiale(FracoesQuant, CInt(NUDfracoes.Value)), "#,0")
    End Sub

    ''' <summary>
    ''' Every NUDfracoes-number part of the chosen numbers: in how many draws it came out whole, and
    ''' the last of them.
    ''' </summary>
    Private Sub ButtonFracoesProcessar_Click(sender As Object, e As EventArgs) Handles ButtonFracoesProcessar.Click
        If IsNothing(Sorteios) Then Exit Sub
        ' Refreshed first so the list matches the board.
        AggiornaQuantFracoes()
        Dim K As Integer = CInt(NUDfracoes.Value)
        If FracoesQuant < K Then
            MsgBox("Escolher pelo menos " & K & " dezenas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Larger counts are refused before any work, since each part becomes a grid row.
        Dim Totale As Long = Binomiale(FracoesQuant, K)
        If Totale > 200000 Then
            MsgBox("São " & Format(Totale, "#,0") & " combinações: escolher menos dezenas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim S As Generic.List(Of TipoSorteios) = SorteiosScelti()
        ' One bit mask per chosen draw, bit N - 1 for number N, as in ElaboraGruppo.
        Dim Maschere As Integer() = S.Select(Function(so) so.Colonna.Aggregate(0, Function(m, n) m Or (1 << (n - 1)))).ToArray
        Dim C(K - 1) As Integer
        ' Unlike ElaboraGruppo, C holds positions in ListFracNumeri, starting at 0 to K - 1.
        For I As Integer = 0 To K - 1 : C(I) = I : Next
        ' Fits an Integer because Totale is at most 200,000.
        PbFracoes.Maximum = CInt(Totale)
        PbFracoes.Value = 0
        PbFracoes.Visible = True
        Dim Righe As New Generic.List(Of DataGridViewRow)
        IncListaFracoes = 0
        Do
            Dim MG As Integer = 0
            Dim Numeri(K - 1) As Byte
            For I As Integer = 0 To K - 1
                Numeri(I) = ListFracNumeri(C(I))
                MG = MG Or (1 << (Numeri(I) - 1))
            Next
            Dim Quant As Integer = 0, Ultimo As Integer = 0
            For I As Integer = 0 To Maschere.Length - 1
                ' A part came out whole when all its bits are in the draw's mask. Both statements
                ' belong to the single-line If, so Ultimo ends on the latest such draw in S.
                If (Maschere(I) And MG) = MG Then Quant += 1 : Ultimo = S(I).Numero
            Next
            Dim Row As New DataGridViewRow
            Row.CreateCells(DGVfracoes)
            Row.Cells(0).Value = String.Join("-", Numeri.Select(Function(n) Format(n, "00")))
            Row.Cells(1).Value = Quant
            Row.Cells(2).Value = If(Ultimo = 0, "", CStr(Ultimo))
            Righe.Add(Row)
            IncListaFracoes += 1
            ' Progress and events every IntervalloDoEventsFrac parts.
            If IncListaFracoes Mod IntervalloDoEventsFrac = 0 Then
                PbFracoes.Value = IncListaFracoes
                Application.DoEvents()
            End If
            Dim P As Integer = K - 1
            ' Position P tops out at FracoesQuant - (K - P): with 10 numbers and K = 3, position 0
            ' stops at 7 and position 2 at 9.
            While P >= 0 AndAlso C(P) = FracoesQuant - (K - P)
                P -= 1
            End While
            ' Past the last part, the loop ends.
            If P < 0 Then Exit Do
            C(P) += 1
            For I As Integer = P + 1 To K - 1
                C(I) = C(I - 1) + 1
            Next
        Loop
        ' The rows are replaced in one AddRange after the loop.
        DGVfracoes.Rows.Clear()
        DGVfracoes.Rows.AddRange(Righe.ToArray)
        PbFracoes.Visible = False
        ComboBoxFracoesVer.Items.Clear()
        ' The filter list is refilled and reset to "Todas", which matches the new rows, all
        ' visible.
        ComboBoxFracoesVer.Items.AddRange(New Object() {"Todas", "Sorteadas", "Nunca sorteadas"})
        ComboBoxFracoesVer.SelectedIndex = 0
    End Sub

    ''' <summary>Shows all the parts, only those drawn at least once, or only those never drawn.</summary>
    Private Sub ButtonFracoesVer_Click(sender As Object, e As EventArgs) Handles ButtonFracoesVer.Click
        For Each R As DataGridViewRow In DGVfracoes.Rows
            ' Column 1 holds the draw count.
            Dim Q As Integer = CInt(R.Cells(1).Value)
            Select Case ComboBoxFracoesVer.SelectedIndex
                Case 1 : R.Visible = Q > 0
                Case 2 : R.Visible = Q = 0
                Case Else : R.Visible = True
            End Select
        Next
    End Sub

    Private Sub ButtonFracoesExportar_Click(sender As Object, e As EventArgs) Handles ButtonFracoesExportar.Click
        If DGVfracoes.Rows.Count = 0 Then Exit Sub
        Dim Dlg As New SaveFileDialog
        Dlg.Filter = "Texto (*.txt)|*.txt"
        If Dlg.ShowDialog() = DialogResult.OK Then
            Dim Testo As New System.Text.StringBuilder
            For Each R As DataGridViewRow In DGVfracoes.Rows
                ' Only visible rows are written, so the filter in use applies. Each line is
                ' numbers;count;last, e.g. "01-05;0;" for a part never drawn.
                If R.Visible Then Testo.AppendLine(R.Cells(0).Value & ";" & R.Cells(1).Value & ";" & R.Cells(2).Value)
            Next
            System.IO.File.WriteAllText(Dlg.FileName, Testo.ToString)
        End If
        Dlg.Dispose()
    End Sub

    Private Sub LinkLabelLerTextFracoes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLerTextFracoes.LinkClicked
        MsgBox("Escolher as dezenas e quantas dezenas tem cada fração; ""Processar"" mostra cada fração (combinação das dezenas escolhidas), " &
               "em quantos concursos ela saiu inteira e o último deles.", MsgBoxStyle.Information)
    End Sub

#End Region

End Class
