Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Main form: start-up, number grid, bet generation ("Gerar"), reduced systems, the Arquivo
''' menu (.flt fechamento, txt import/export), copy/paste of the numbers and the log.
''' </summary>
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>Path of the .flt in use: "Salva" writes here, "Salvar como" asks for it.</summary>
    Public NomeFileFechamento As String = ""
    ''' <summary>
    ''' True only while Gerar is running. ButtonElabora_Click reads it to turn a second click into a
    ''' stop request, and TimerFinal_Tick reads it to keep the progress bar and message on screen
    ''' during a run.
    ''' </summary>
    Private ElaborazioneInCorso As Boolean

#Region "Avvio"
    ''' <summary>
    ''' The order of these steps matters. InizializzaStatoLF sizes every state array before any
    ''' Disegna call draws a grid. The bet size is then read from whichever radio button is checked,
    ''' and Div2345 = 1 starts the form in the normal mode, where every bet of the chosen numbers is
    ''' generated.
    ''' </summary>
    Private Sub Lotofacil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InizializzaWebService()
        InizializzaStatoLF()
        DezJogo = DezJogoSelezionato()
        Div2345 = 1
        DisegnaDezenas()
        DisegnaSomas2()
        DisegnaSomaPares()
        DisegnaAlgSomas()
        ' The statistics grids; each one fills in from draws already loaded, and one that cannot
        ' must not stop the start-up.
        Try
            ' If one of these calls throws, every call after it in this block is skipped. The
            ' error goes to InviaEmailErrori without a message box, and start-up carries on with
            ' DisegnaPari.
            M_Soma_ED.DisegnaSomasED()
            DisegnaSomaDigitos()
            DisegnaNovesFora()
            M_Repeticoes.DisegnaRepeticoes() : DisegnaRepeticoesSomaDiff()
            DisegnaRepeticoes2G1_8() : DisegnaRepeticoes2G9_15()
            DisegnaRepeticoesMesmaP1() : DisegnaRepeticoesMesmaP2()
            DisegnaPuloPosTotais() : DisegnaPontuacao()
            DisegnaPosizioniSX() : DisegnaPosizioniDX()
            ' The three naipes run 1..A2-1, A2..B2 and B2+1..25, as the arrows next to them show.
            NaipeB1 = NudNaipeA2.Value - 1 : NaipeA2 = NudNaipeA2.Value : NaipeB2 = NudNaipeB2.Value : NaipeA3 = NudNaipeB2.Value + 1
            ' Worked example: with A2 = 9 and B2 = 17 the three naipes are 1..8, 9..17 and 18..25.
            ' The four values are set just before DisegnaNaipes is called.
            DisegnaNaipes()
            DisegnaConsecutivosDuplas() : DisegnaConsecutivosSequencias()
            DisegnaAlgarismosSX() : DisegnaAlgarismosDX()
            DisegnaConsecutivos2()
            DisegnaRepeticoesGruposB()
            DisegnaQuadrantes() : DisegnaQuadrantes_Repeticoes_QualquerP() : DisegnaQuadrantes_Repeticoes_MesmaP()
            M_limitador.DisegnaLimitador()
            M_SomaOpostos.DisegnaOpostos()
            DisegnaMassimaDistanza()
            InicioInterrupcoes() : DisegnaRepeticoesTodosB() : DisegnaRepeticoesLC() : DisegnaNaipesColunas()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
        ' These calls are outside the Try, so an exception here ends Load itself.
        DisegnaPari()
        DisegnaFisse()
        ' Grupos por posição (its slots and "Sem grupos ativos" label) and the CSN groups.
        DisegnaGruposPares() : DesenharFiltroCSN()
        InicioEventiTabControl1_TabPageConjuntos()
        ' The grid of numbers gets the context menu whose Copiar and Colar items are handled
        ' further down.
        PanelDezenas.ContextMenuStrip = MenuContestuale
        LeggeRegistroFontB()
        AssegnaImageDezenas()
        ContaDezenas()
        AssegnaRiduzione()
        ' The cost box shows the current cost with two decimals before AggiornaCostiLF fills in
        ' the price labels.
        TextBoxCustoApostaSimples.Text = Format(CostoColonnaLF, "0.00")
        AggiornaCostiLF()
        LabelReduzindo.Visible = False
        PBelaborazione.Visible = False
        LabelElaborate.Text = 0
        AggiornaMenuFechamento()
        ' The filters' tab marks, which size the filters not yet used (as NovoFechamento does).
        M_AsteriscoTabControls.M_VerificaAsteriscoParaTodos()
        ' The steps above set controls whose handlers mark the fechamento as modified. The flag is
        ' cleared last so that a new form does not ask to be saved.
        SistemaModificatoLF = False
        ' From here on, TimerVerifica keeps the menus enabled or disabled to match ListaColonne
        ' and Sorteios.
        TimerVerifica.Start()
    End Sub

    ''' <summary>
    ''' Sizes the state that the grid, the sums and the generation read: all 25 numbers unlocked,
    ''' none fixed, and the ranges of sums reachable with 15 to 20 numbers per bet.
    ''' </summary>
    Public Sub InizializzaStatoLF()
        ' ArrayDezLF(d) holds d + 1 while number d + 1 is unlocked and 0 while it is locked.
        ' ImpostaTuttiNumeri, ImpostaNumeriDaTesto, ElaboraDezJogo and the .flt all follow this
        ' rule.
        ReDim ArrayDezLF(24)
        For d As Integer = 0 To 24
            ArrayDezLF(d) = d + 1
        Next
        ' Fisse(d) holds d + 1 when number d + 1 is fixed and 0 when it is not. LFisse_Click sets
        ' and clears these values.
        ReDim FisseLF.Fisse(24)
        FisseLF.NumFisse = 0
        ReDim PariLF.Pari(15)

        ' Sums of 15..20 distinct numbers (Somas2), of their even numbers (SomaPares) and of
        ' their digits (AlgSomas): Gama(n - 15) is the range for n numbers per bet.
        Dim Numeri(24) As Integer, SommeCifre(24) As Integer
        ' Example of a digit sum: 19 gives 1 + 9 = 10, and 20 gives 2 + 0 = 2.
        For d As Integer = 1 To 25
            Numeri(d - 1) = d
            SommeCifre(d - 1) = (d \ 10) + (d Mod 10)
        Next
        ' Sorting the digit sums lets Take(n) pick the n smallest and Skip(25 - n) the n largest,
        ' just as it does for Numeri, which is already in order.
        Array.Sort(SommeCifre)
        ReDim Somas2.Gama(5) : ReDim AlgSomas.Gama(5) : ReDim SomaPares.Gama(5) : ReDim SomaDigitos.Gama(5)
        For n As Integer = 15 To 20
            ' Worked numbers: 15 numbers sum from 1 + .. + 15 = 120 up to 11 + .. + 25 = 270; 20
            ' numbers sum from 210 up to 6 + .. + 25 = 310.
            Somas2.Gama(n - 15).Inicio = Numeri.Take(n).Sum()
            Somas2.Gama(n - 15).Fim = Numeri.Skip(25 - n).Sum()
            AlgSomas.Gama(n - 15).Inicio = SommeCifre.Take(n).Sum()
            AlgSomas.Gama(n - 15).Fim = SommeCifre.Skip(25 - n).Sum()
            ' At least n - 13 even numbers (there are 13 odd ones), at most all 12.
            Dim MinPari As Integer = 0
            ' Worked numbers: n = 15 needs at least 2 even numbers, so the minimum is 2 + 4 = 6. n
            ' = 20 needs at least 7, so the minimum is 2 + 4 + .. + 14 = 56. The maximum of 156 is
            ' 2 + 4 + .. + 24.
            For p As Integer = 1 To n - 13
                MinPari += 2 * p
            Next
            SomaPares.Gama(n - 15).Inicio = MinPari
            SomaPares.Gama(n - 15).Fim = 156
            ' Digits of the numbers (Soma dígitos): 9 one-digit numbers at most, and at least n - 16.
            SomaDigitos.Gama(n - 15).Inicio = 2 * n - 9 : SomaDigitos.Gama(n - 15).Fim = 2 * n - Math.Max(0, n - 16)
        Next
        ' GamaMax covers every bet size, from the 15-number minimum to the 20-number maximum:
        ' 120..310 for Somas2.
        Somas2.GamaMax.Inicio = Somas2.Gama(0).Inicio : Somas2.GamaMax.Fim = Somas2.Gama(5).Fim
        AlgSomas.GamaMax.Inicio = AlgSomas.Gama(0).Inicio : AlgSomas.GamaMax.Fim = AlgSomas.Gama(5).Fim
        ' One counter per reachable sum, indexed by sum minus GamaMax.Inicio. For Somas2 that is
        ' 310 - 120 = 190, so 191 slots.
        ReDim Somas2.Somas(Somas2.GamaMax.Fim - Somas2.GamaMax.Inicio)
        ReDim AlgSomas.AlgSomas(AlgSomas.GamaMax.Fim - AlgSomas.GamaMax.Inicio)
        ' Sized from the 15-number range, 6..156, giving 151 slots. The upper end, 156, is the
        ' same for every size.
        ReDim SomaPares.Somas(SomaPares.Gama(0).Fim - SomaPares.Gama(0).Inicio)
        ' Soma is indexed from 21, which is 2 * 15 - 9, the digit count of 15 numbers that include
        ' all nine one-digit numbers. Its top is 36 for 20 numbers (40 - 4), so there are 16
        ' slots.
        ReDim SomaDigitos.Soma(SomaDigitos.Gama(5).Fim - 21)
        ' Nine slots, one for each noves fora remainder from 0 to 8.
        ReDim NovesFora.NovesF(8)
        ' The statistics grids that Load draws: repetitions 5-15, sum differences 0-150, 2G halves,
        ' same-position repetitions 0-15, the 59 naipes and the Pulo totals.
        ReDim Repeticoes.Repet(10) : ReDim RepeticoesSomaDiff.Repet(150)
        ReDim Repeticoes2G.Grupo1_8.Repet(8) : ReDim Repeticoes2G.Grupo9_15.Repet(7)
        ReDim RepMesmaP.Rep1.Rep(15) : ReDim RepMesmaP.Rep2.Rep(15)
        ReDim ArNaipes.Naipe(58) : ReDim ArNaipes.Titolo(58) : ReDim ArNaipes.Estat(58)
        InizializzaPulo()
        ' Duplas 0-14 and sequences 0-8 of consecutive numbers; the ten digits, each with its counts.
        ReDim Duplas.Duplas(14) : ReDim Sequencias.Sequencias(8)
        ' Each of the ten digits gets its own Matrice. Its upper bound is whatever
        ' TrovaAlgarismoDaNumero returns for that digit.
        Algarismos.Algarismo = New TipoAlgarismosMatrice(0 To 9) {}
        For A As Byte = 0 To 9
            ReDim Algarismos.Algarismo(A).Matrice(0 To TrovaAlgarismoDaNumero(A.ToString))
        Next
        ' Consecutivos: row i counts the runs of i + 1 numbers, from 0 to 10 runs.
        Consecutivos2 = Enumerable.Range(0, 15).Select(Function(i) New TipoConsecutivos With {.Numero = i + 1, .Quantita = New Byte(10) {}}).ToArray()
        ' Repetições grupos B, as grupos A: three groups repeated and two not, counts 0 to 5, six exceptions.
        ReDim RepeticoesGruposB.Repetidos(2) : ReDim RepeticoesGruposB.NonRepetidos(1) : ReDim RepeticoesGruposB.Excecoes(5)
        ' The three repeated groups and the two non-repeated groups each get 6 counters (0 to 5).
        ' The k < 2 test is needed because NonRepetidos has only two entries.
        For k As Integer = 0 To 2
            ReDim RepeticoesGruposB.Repetidos(k).Grupo(5)
            If k < 2 Then ReDim RepeticoesGruposB.NonRepetidos(k).Grupo(5)
        Next
        ' Somas ED: units digits minus tens digits of the numbers, from the 15 lowest to the 20
        ' highest.
        Dim ED() As Integer = Numeri.Select(Function(d) (d Mod 10) - (d \ 10)).OrderBy(Function(v) v).ToArray()
        SomasED.ElMin = ED.Take(15).Sum() : SomasED.ElMax = ED.Skip(5).Sum()
        ReDim SomasED.SomasEd(SomasED.ElMax - SomasED.ElMin)
        ' Quadrantes: the 16 squares of 2 x 2 numbers on the 5 x 5 card, named by their top-left
        ' number (01 02 06 07 ... 19 20 24 25); 15 numbers fill 0 to 8 of them whole.
        Quadrantes.Numeros = New List(Of TipoNumerosQuadrantes)
        ' Example: n = 7 gives the square {7, 8, 12, 13}. Multiples of 5 are skipped because their
        ' square would wrap into the next row, and n stops at 19 so that n + 6 stays at 25 or
        ' below. That leaves 16 squares.
        For n As Byte = 1 To 19
            If n Mod 5 <> 0 Then Quadrantes.Numeros.Add(New TipoNumerosQuadrantes With {.Ar = {n, CByte(n + 1), CByte(n + 5), CByte(n + 6)}})
        Next
        ' Nine slots each, for 0 to 8 whole squares.
        ReDim Quadrantes.Quad(8) : ReDim QuadrantesRep_QualquerP.Repeticoes(8) : ReDim QuadrantesRep_MesmaP.Repeticoes(8)
        ' Limitador: one slot per total of its criteria (pares 12 + noves fora 9 + quadrantes 8 +
        ' repetições 15 + 15 + duplas 14 + sequências 7 = 80).
        Limitador.ArLimitador = Enumerable.Range(0, 81).Select(Function(t) New TipoLimitadorAr With {.Soma = t}).ToArray()
        ' Opostos: pairs of positions 1+n, 2+(n-1)... (10 for 20 numbers, 7 for 15), sums 16 to 36.
        Opostos.Grupos.SmMin15 = 16 : Opostos.Grupos.SmMax15 = 36 : Opostos.Grupos.Op15 = 6
        ' Ten groups of opposite pairs, each with one counter per pair sum from 16 to 36, which is
        ' 21 slots.
        ReDim Opostos.Grupos.Grupos(9)
        For G As Integer = 0 To 9
            ReDim Opostos.Grupos.Grupos(G).Oposto(Opostos.Grupos.SmMax15 - Opostos.Grupos.SmMin15)
        Next
        ' Distância: largest gap 0 to 10 and, per gap, how often it occurs (0 to 19); MaxDP(n - 15,
        ' gap) is the most a gap can occur among n numbers (n - 1 gaps, 25 - n numbers left out).
        ReDim MaxDistanza.MaxD(10) : ReDim MaxDistanza.PulosM(10) : ReDim MaxDP(5, 10)
        ' Worked example of MaxDP: for n = 15 and gap 3 it is Min(14, 10 \ 3) = 3. For gap 0 it is
        ' 14, the number of gaps between 15 numbers.
        For g As Integer = 0 To 10
            ReDim MaxDistanza.PulosM(g).GruposPulo(19)
            For n As Integer = 15 To 20
                MaxDP(n - 15, g) = If(g = 0, n - 1, Math.Min(n - 1, (25 - n) \ g))
            Next
        Next
        ' Naipes colunas: the 59 split slots; the three naipes of columns split the 5 x 5 card
        ' symmetrically, columns 1-2 / 3 / 4-5 (column 1 = 01 06 11 16 21).
        ReDim NaipesColunas.Filtro(58)
        NaipesColunas.DezCol1 = {1, 2, 6, 7, 11, 12, 16, 17, 21, 22} : NaipesColunas.DezCol2 = {3, 8, 13, 18, 23} : NaipesColunas.DezCol3 = {4, 5, 9, 10, 14, 15, 19, 20, 24, 25}
        ' Espaços 0-10.
        DesinharVariaveisInterrupcoes()
        ' CSN: the three free ranges (TextBoxCsnG1..G3) and the groups that DesenharFiltroCSN draws
        ' five to a column: seven columns fill PanelCsnBasso, so 35 groups share out evenly the
        ' 3,268,760 indexes (the bets of 15 of 25 numbers, one a line of basedadoscsn.csn).
        ReDim CSN.GruppiLiberi.Valori(2) : ReDim CSN.GruppiDeterm.Valori(34) : ReDim CSN.GruppiDeterm.ArrayCsn(34)
        ' The integer division splits the 3,268,760 indexes into 35 back-to-back groups with no
        ' gap or overlap. Group 0 is 1..93393, group 1 is 93394..186786, and group 34 ends exactly
        ' at 3268760.
        For g As Integer = 0 To 34
            CSN.GruppiDeterm.Valori(g).Inferiore = 3268760L * g \ 35 + 1 : CSN.GruppiDeterm.Valori(g).Superiore = 3268760L * (g + 1) \ 35
        Next
        ' Fechamento() writes these too: the column rules (as NovoFechamento sizes them), Repetições
        ' todos A and B (5 to 15 numbers shared) and Repetições L/C (0 to 5).
        InizializzaRegra(RegraColunas)
        ReDim Repeticoes.RepetTodosA(10) : ReDim Repeticoes.RepetTodosB(10)
        ReDim RepeticoesLC.RepeticoesL.Repeticoes(5) : ReDim RepeticoesLC.RepeticoesC.Repeticoes(5)
    End Sub

    ''' <summary>The fixed-number grid of the Fixas tab: labels Lfisse0..Lfisse24, five to a row.</summary>
    Public Sub DisegnaFisse()
        ' On a second call the labels already exist, so the sub returns at once and
        ' AssegnaFisseExcel is not run.
        If Not IsNothing(PanelFixas.Controls("Lfisse0")) Then Exit Sub
        For Ind As Integer = 0 To 24
            Dim L As New Label
            L.Name = "Lfisse" & Ind.ToString
            L.Text = Format(Ind + 1, "0#")
            L.TextAlign = ContentAlignment.MiddleCenter
            L.BorderStyle = BorderStyle.FixedSingle
            L.Font = New Font("Arial", 9 * FW, FontStyle.Bold, GraphicsUnit.Point)
            L.Size = New Size(30 * FW, 24 * FH)
            ' Layout example: cell 7 (number 08) sits in column 2, row 1, at (69 * FW, 31 * FH).
            ' Cells are 32 x 26 apart, both scaled by FW and FH.
            L.Location = New Point((5 + (Ind Mod 5) * 32) * FW, (5 + (Ind \ 5) * 26) * FH)
            AddHandler L.Click, AddressOf LFisse_Click
            PanelFixas.Controls.Add(L)
        Next
        AssegnaFisseExcel()
    End Sub

    ''' <summary>Click on a fixed-number cell: an unlocked number becomes fixed or free again.</summary>
    Public Sub LFisse_Click(sender As Object, e As EventArgs)
        ' "Lfisse" is six characters long, so the index starts at character 7. For example,
        ' "Lfisse12" gives 12, which is number 13.
        Dim Ind As Integer = Val(Mid(sender.Name, 7))
        ' A locked number cannot be fixed; a click on it does nothing.
        If ArrayDezLF(Ind) = 0 Then Exit Sub
        ' A fixed number is always freed. A free number becomes fixed only while fewer than
        ' DezJogo numbers are fixed, so a bet can still hold all the fixed ones.
        If FisseLF.Fisse(Ind) > 0 Then
            FisseLF.Fisse(Ind) = 0
        ElseIf FisseLF.NumFisse < DezJogo Then
            FisseLF.Fisse(Ind) = Ind + 1
        End If
        AssegnaFisseExcel()
        SistemaModificatoLF = True
    End Sub

    ''' <summary>Reads back the Combinadas font size that CbFontB saves (registry value FontB).</summary>
    Private Sub LeggeRegistroFontB()
        Try
            ' OpenSubKey returns Nothing when the key has never been written, for example on a
            ' first run. The combo box then keeps its designer value.
            Using K As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TelriLix")
                If Not IsNothing(K) Then
                    Dim V As Object = K.GetValue("FontB")
                    ' A stored index that is outside the combo box's items is ignored rather than
                    ' selected.
                    If Not IsNothing(V) AndAlso Val(V) >= 0 AndAlso Val(V) < CbFontB.Items.Count Then
                        CbFontB.SelectedIndex = Val(V)
                    End If
                End If
            End Using
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>Bet size chosen with Rb15Num..Rb20Num.</summary>
    Public Function DezJogoSelezionato() As Byte
        ' Returns the size shown on the first checked button, such as "17" giving 17. If none is
        ' checked, it falls back to 15.
        For Each Rb As RadioButton In {Rb15Num, Rb16Num, Rb17Num, Rb18Num, Rb19Num, Rb20Num}
            If Rb.Checked Then Return CByte(Val(Rb.Text))
        Next
        Return 15
    End Function

    ''' <summary>
    ''' The menus that need a fechamento are enabled only when it holds bets; the export of the
    ''' draws only when there are draws.
    ''' </summary>
    Public Sub AggiornaMenuFechamento()
        Dim Ha As Boolean = ListaColonne.Count > 0
        MenuP_Combinacoes.Enabled = Ha
        MenuP_Comparar.Enabled = Ha
        ' Sorteios is Nothing until draws have been loaded, so exporting them stays disabled until
        ' then.
        MenuP_Baixar_Exportar.Enabled = Not IsNothing(Sorteios)
    End Sub

    Private Sub TimerVerifica_Tick(sender As Object, e As EventArgs) Handles TimerVerifica.Tick
        AggiornaMenuFechamento()
    End Sub

    ''' <summary>A minute after a generation ends, its progress bar and message are put away.</summary>
    Private Sub TimerFinal_Tick(sender As Object, e As EventArgs) Handles TimerFinal.Tick
        ' Stopping the timer first makes it fire once per Start. Gerar starts it again after each
        ' run.
        TimerFinal.Stop()
        ' If a new generation started in the meantime, its bar and message stay on screen.
        If ElaborazioneInCorso Then Exit Sub
        PBelaborazione.Visible = False
        LabelReduzindo.Visible = False
    End Sub
#End Region

#Region "Griglia, costo, modalità"
    Private Sub PBselezionaTutti_Click(sender As Object, e As EventArgs) Handles PBselezionaTutti.Click
        ImpostaTuttiNumeri(True)
    End Sub

    Private Sub PBdeselezionaTutti_Click(sender As Object, e As EventArgs) Handles PBdeselezionaTutti.Click
        ImpostaTuttiNumeri(False)
    End Sub

    ''' <summary>Unlocks (True) or locks (False) all 25 numbers, as 25 clicks on the grid would.</summary>
    Public Sub ImpostaTuttiNumeri(Attivi As Boolean)
        ' Each number is set in the ArrayDezLF convention (N or 0), and the Chaves conditions are
        ' updated for it. The Conjuntos form is updated only once it has been created.
        For N As Integer = 1 To 25
            ArrayDezLF(N - 1) = If(Attivi, N, 0)
            M_Chaves.AssegnaCondSecondoDezenas(N - 1)
            If ConjuntosChaves.Created Then ConjuntosChaves.AssegnaCondSecondoDezenasConjuntos(N - 1)
        Next
        AssegnaImageDezenas()
        AssegnaFisseExcel()
        SistemaModificatoLF = True
    End Sub

    Private Sub RbNum_Click(sender As Object, e As EventArgs) Handles Rb15Num.Click, Rb16Num.Click, Rb17Num.Click, Rb18Num.Click, Rb19Num.Click, Rb20Num.Click
        ' The button's text is the bet size, for example "18".
        ImpostaDezJogo(CByte(Val(sender.Text)))
    End Sub

    ''' <summary>New bet size: a reduced system (.lre) holds 15-number bets only.</summary>
    Public Sub ImpostaDezJogo(N As Byte)
        ' The radio buttons are brought into line even when the size is unchanged, because callers
        ' such as ImportaFileTxt and ApriFechamento pass a size that may not match the checked
        ' button.
        For Each Rb As RadioButton In {Rb15Num, Rb16Num, Rb17Num, Rb18Num, Rb19Num, Rb20Num}
            Rb.Checked = (Val(Rb.Text) = N)
        Next
        ' With the same size there is nothing else to recompute.
        If DezJogo = N Then Exit Sub
        DezJogo = N
        ' Leaving 15 numbers drops the reduced-system mode and returns to the normal mode with
        ' Div2345 = 1.
        If N <> 15 And RadioButtonReduzidos.Checked Then
            RadioButtonNormale.Checked = True
            AssegnaReduzidosInizio()
            Div2345 = 1
        End If
        ' When more numbers are fixed than the new size holds, every fixed number is cleared
        ' rather than only some of them.
        If FisseLF.NumFisse > DezJogo Then
            For d As Integer = 0 To 24
                FisseLF.Fisse(d) = 0
            Next
            AssegnaFisseExcel()
        End If
        ContaDezenas()
        AggiornaCostiLF()
        SistemaModificatoLF = True
    End Sub

    Private Sub RadioButtonNormale_Click(sender As Object, e As EventArgs) Handles RadioButtonNormale.Click
        ' Div2345 = 1 marks the normal mode for the totals (ContaDezenas) and for the .flt.
        Div2345 = 1
        AbilitaPannelliNormale()
        ContaDezenas()
    End Sub

    ''' <summary>The panels that a reduced system locks (AssegnaReduzidosAttivo) open again.</summary>
    Private Sub AbilitaPannelliNormale()
        PanelReducaoGeral.Enabled = True
        PanelRiduzioneSx.Enabled = True
        PanelRidJS.Enabled = True
        PanelSelTodos.Enabled = True
        PanelProcessamentoNumDez.Enabled = True
        PanelDezenas.Enabled = True
    End Sub

    Private Sub RadioButtonReduzidos_Click(sender As Object, e As EventArgs) Handles RadioButtonReduzidos.Click
        ' Reduced systems hold 15-number bets; their total is the file's (Div2345 = 3).
        Div2345 = 3
        ImpostaDezJogo(15)
        ' If the file configuration cannot be loaded, the normal mode is restored and the totals
        ' are counted again.
        If Not CaricaConfigurazioneFileReduzido() Then
            Div2345 = 1
            AssegnaReduzidosInizio()
            ContaDezenas()
            Exit Sub
        End If
        AssegnaReduzidosAttivo()
        RadioButtonReduzidos.Checked = True
    End Sub

    Private Sub RadioButtonExcel_Click(sender As Object, e As EventArgs) Handles RadioButtonExcel.Click
        ' If there are no imported bets, nothing changes: Div2345 and the totals stay as they
        ' were.
        ControllaSeColonneExcelIsNothing()
        If ColonneExcelList.Count = 0 Then Exit Sub
        Div2345 = 2
        AbilitaPannelliNormale()
        AssegnaArrayDezDaExcel()
        AssegnaImageDezenas()
        AssegnaFisseExcel()
        ' In the imported-bets mode, the total is the number of imported bets.
        CombinazioniTotaliLF = ColonneExcelList.Count
        LabelTotali.Text = CombinazioniTotaliLF
    End Sub

    Private Sub PbJogoTradicional_Click(sender As Object, e As EventArgs) Handles PbJogoTradicional.Click
        CaricaFormHelp_Click(sender, e)
    End Sub

    Private Sub LinkLabelElaboracaoAleatoria_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelElaboracaoAleatoria.LinkClicked
        CaricaFormHelp_Click(sender, e)
    End Sub

    Private Sub CbAtivarElaboraAleatorio_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarElaboraAleatorio.CheckedChanged
        PanelAleatoriasGeral.Enabled = CbAtivarElaboraAleatorio.Checked
        SistemaModificatoLF = True
    End Sub

    Private Sub RbMetodo_CheckedChanged(sender As Object, e As EventArgs) Handles RbMetodo1.CheckedChanged, RbMetodo2.CheckedChanged, RbMetodo3.CheckedChanged
        ' "Gerar aleatório" / "Filtrar" belong to method 2 only.
        PanelAleatorioMetodo2.Enabled = RbMetodo2.Checked
    End Sub

    ''' <summary>Reduction "Garantia 9..14": a click chooses the level, a second click removes it.</summary>
    Private Sub PictureBoxRiduzione_Click(sender As Object, e As EventArgs) Handles PictureBox_9.Click, PictureBox_10.Click, PictureBox_11.Click, PictureBox_12.Click, PictureBox_13.Click, PictureBox_14.Click
        ' Len("PictureBox_") + 1 = 12, so "PictureBox_13" gives "13".
        ImpostaLivelloRiduzione(CInt(Val(Mid(sender.Name, Len("PictureBox_") + 1))))
    End Sub

    Public Sub ImpostaLivelloRiduzione(N As Integer)
        ' Clicking the level already chosen sets it to 0, meaning no reduction. Clicking any other
        ' level selects that level instead.
        If LivelloRiduzioneLF = N Then LivelloRiduzioneLF = 0 Else LivelloRiduzioneLF = N
        AssegnaRiduzione()
        SistemaModificatoLF = True
    End Sub

    Private Sub PictureBoxRiduzione_MouseHover(sender As Object, e As EventArgs) Handles PictureBox_9.MouseHover, PictureBox_10.MouseHover, PictureBox_11.MouseHover, PictureBox_12.MouseHover, PictureBox_13.MouseHover, PictureBox_14.MouseHover
        ' The hover image shows whether this box is the chosen level. MouseLeave puts the normal
        ' images back through AssegnaRiduzione.
        If LivelloRiduzioneLF = Val(Mid(sender.Name, Len("PictureBox_") + 1)) Then
            sender.Image = My.Resources.CheckBoxSelMouseOver
        Else
            sender.Image = My.Resources.CheckBoxVuotoMouseOver
        End If
    End Sub

    Private Sub PictureBoxRiduzione_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox_9.MouseLeave, PictureBox_10.MouseLeave, PictureBox_11.MouseLeave, PictureBox_12.MouseLeave, PictureBox_13.MouseLeave, PictureBox_14.MouseLeave
        AssegnaRiduzione()
    End Sub

    Private Sub TextBoxCustoApostaSimples_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCustoApostaSimples.KeyPress
        ' Digits, one decimal separator and Backspace.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ChrW(8) Then Exit Sub
        ' A separator is accepted only while the text has none yet, whether "," or ".". So after
        ' "2,5", a "." is rejected.
        If (e.KeyChar = "," Or e.KeyChar = ".") AndAlso Not TextBoxCustoApostaSimples.Text.Contains(",") AndAlso Not TextBoxCustoApostaSimples.Text.Contains(".") Then Exit Sub
        ' Setting Handled drops every other key.
        e.Handled = True
    End Sub

    Private Sub TextBoxCustoApostaSimples_Leave(sender As Object, e As EventArgs) Handles TextBoxCustoApostaSimples.Leave
        ImpostaCustoAposta(TextBoxCustoApostaSimples.Text)
    End Sub

    Private Sub BMudarCustoAposta_Click(sender As Object, e As EventArgs) Handles BMudarCustoAposta.Click
        ImpostaCustoAposta(TextBoxCustoApostaSimples.Text)
    End Sub

    ''' <summary>Cost of one simple bet, typed with "," or "."; the costs shown follow it.</summary>
    Public Sub ImpostaCustoAposta(Testo As String)
        ' Val reads up to the first character it cannot parse, so the comma is first turned into a
        ' point. "2,50" gives 2.5, and text with no leading number gives 0.
        CostoColonnaLF = CSng(Val(Trim(Testo).Replace(",", ".")))
        TextBoxCustoApostaSimples.Text = Format(CostoColonnaLF, "0.00")
        AggiornaCostiLF()
    End Sub

    ''' <summary>
    ''' A bet of N numbers costs as many simple bets as it holds 15-number bets: C(N,15).
    ''' LabelValor15..20 show that price, LabelCusto the price of the whole fechamento.
    ''' </summary>
    Public Sub AggiornaCostiLF()
        For N As Integer = 15 To 20
            ' Find searches nested controls too. A missing label is skipped.
            Dim L As Label = CType(Controls.Find("LabelValor" & N, True).FirstOrDefault(), Label)
            If Not IsNothing(L) Then L.Text = CalcolaCusto(Combinazioni15(N))
        Next
        ' The whole fechamento costs its bet count times C(DezJogo, 15) simple bets. For example,
        ' 10 bets of 17 numbers make 10 * 136 = 1360.
        LabelCusto.Text = CalcolaCusto(ListaColonne.Count * Combinazioni15(DezJogo))
    End Sub

    Private Shared Function Combinazioni15(N As Integer) As Integer
        Dim R As Double = 1
        For i As Integer = 1 To N - 15
            ' The running product stays exact at each step. Worked example for N = 17: after i = 1
            ' it is 16, after i = 2 it is 16 * 17 / 2 = 136. For N = 15 the loop does not run and
            ' the result is 1.
            R = R * (15 + i) / i
        Next
        Return CInt(Math.Round(R))
    End Function
#End Region

#Region "Gerar"
    Private Sub ButtonElabora_Click(sender As Object, e As EventArgs) Handles ButtonElabora.Click
        ' This handler can run during a generation, because the loops call Application.DoEvents.
        ' The button then reads "Parar".
        If ElaborazioneInCorso Then
            ' A second click while running asks the loops to stop.
            Termina = True
            Exit Sub
        End If
        Gerar()
    End Sub

    ''' <summary>
    ''' Generates the fechamento in the chosen mode: reduced system (.lre), imported bets
    ''' (txt/csv) or every bet of the chosen numbers, optionally random; then shows the totals.
    ''' </summary>
    Public Function Gerar() As Boolean
        ' The minimum count of unlocked numbers is checked only in the normal mode. For example,
        ' with DezJogo = 17 and 16 numbers unlocked, nothing is generated.
        If RadioButtonNormale.Checked Or Not (RadioButtonReduzidos.Checked Or RadioButtonExcel.Checked) Then
            ContaDezenas()
            If QuantitaNumeriLF < DezJogo Then
                MsgBox("Selecione pelo menos " & DezJogo & " dezenas.", MsgBoxStyle.Exclamation)
                Return False
            End If
        End If
        If CbAtivarElaboraAleatorio.Checked AndAlso Val(TbApostasAleatorias.Text) <= 0 Then
            MsgBox("Digite a quantidade de apostas aleatórias.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Termina is reset here so that a stop request left over from an earlier run does not end
        ' this one straight away.
        ElaborazioneInCorso = True
        Termina = False
        TimerFinal.Stop()
        ButtonElabora.Text = "Parar"
        ' Finally restores the flag and the button even if the chosen routine throws. The
        ' exception then propagates, and the totals below are skipped.
        Try
            If RadioButtonReduzidos.Checked Then
                Div2345 = 3
                ElaboraConFileReduzido()
            ElseIf RadioButtonExcel.Checked Then
                Div2345 = 2
                ElaboraExcel()
            Else
                Div2345 = 1
                If CbAtivarElaboraAleatorio.Checked Then
                    ElaboraAleatorio.ElaboraApostasAleatorie(Me)
                Else
                    ElaboraTradizionale()
                End If
            End If
        Finally
            ElaborazioneInCorso = False
            Termina = False
            ButtonElabora.Text = "Gerar"
        End Try
        ' The number of bets generated is the size of ListaColonne after the run, including a run
        ' that was stopped early.
        CombinazioniElaborateLF = ListaColonne.Count
        LabelElaborate.Text = CombinazioniElaborateLF
        LabelReduzindo.Text = "Fechamento gerado."
        AggiornaCostiLF()
        AggiornaMenuFechamento()
        SistemaModificatoLF = True
        ' TimerFinal later hides the bar and the message.
        TimerFinal.Start()
        Return True
    End Function

    ''' <summary>Every bet of DezJogo numbers, through Elabora_16 / Elabora_17 where they exist.</summary>
    Public Sub ElaboraTradizionale()
        Select Case DezJogo
            Case 16 : Elabora_16()
            Case 17 : Elabora_17()
            Case Else : ElaboraDezJogo()
        End Select
    End Sub

    ''' <summary>
    ''' Enumerates every bet of DezJogo numbers from the unlocked numbers, always with the fixed
    ''' ones, and reduces/filters each one in the mode chosen, like Elabora_16 for any size.
    ''' </summary>
    Public Sub ElaboraDezJogo()
        ' Scanning 0..24 puts both lists in ascending order. Fixed numbers count only if they are
        ' also unlocked.
        Dim Fissi As New List(Of Byte), Liberi As New List(Of Byte)
        For c As Integer = 0 To 24
            If ArrayDezLF(c) = 0 Then Continue For
            If FisseLF.Fisse(c) > 0 Then Fissi.Add(FisseLF.Fisse(c)) Else Liberi.Add(ArrayDezLF(c))
        Next
        ' K is the number of free numbers each bet still needs once the fixed ones are in.
        Dim K As Integer = DezJogo - Fissi.Count
        ListaColRid.Clear()
        ListaColonne.Clear()
        ' lcond is worked out once here and passed to every bet and to the second pass.
        Dim lcond As Boolean = CondizionamentiAttivi()
        PBelaborazione.Minimum = 0
        ' Math.Max keeps the bar's maximum at 1 or more.
        PBelaborazione.Maximum = Math.Max(1, contacolfisse())
        PBelaborazione.Value = 0
        PBelaborazione.Visible = True
        If RadioButtonRidSeparato.Checked And LivelloRiduzioneLF > 0 Then
            LabelReduzindo.Text = "Reduzindo números.."
        Else
            LabelReduzindo.Text = "Elaborando números.."
        End If
        LabelReduzindo.Visible = True
        LabelReduzindo.Refresh()
        CombinazioniElaborateLF = 0
        LabelElaborate.Text = CombinazioniElaborateLF
        LabelElaborate.Refresh()
        ' This check comes after the lists and labels are reset, so an impossible size leaves an
        ' empty fechamento. K = 0, when all numbers are fixed, yields exactly one bet.
        If K < 0 Or K > Liberi.Count Then Exit Sub
        ' Idx holds K ascending positions in Liberi. It starts at 0..K-1, the first combination in
        ' lexicographic order.
        Dim Idx(K - 1) As Integer
        For i As Integer = 0 To K - 1
            Idx(i) = i
        Next
        Dim Col(DezJogo - 1) As Byte
        Dim cont As Long = 0
        Try
            Do
                For i As Integer = 0 To Fissi.Count - 1
                    Col(i) = Fissi(i)
                Next
                For i As Integer = 0 To K - 1
                    Col(Fissi.Count + i) = Liberi(Idx(i))
                Next
                ' The fixed numbers go in first, so sorting puts every bet in ascending order.
                Array.Sort(Col)
                cont += 1
                ' If cont runs past the maximum the bar stays full, since Value may not exceed
                ' Maximum.
                If cont <= PBelaborazione.Maximum Then PBelaborazione.Value = cont
                ' Every 1000 bets the form processes pending events, so a Parar click can reach
                ' ButtonElabora_Click and set Termina.
                If cont Mod 1000 = 0 Then
                    Application.DoEvents()
                    If Termina Then
                        ' Ok ends the sub at once: SecondaFaseLF is skipped and the bets kept so
                        ' far stay in ListaColonne. Cancel clears the request and the enumeration
                        ' goes on.
                        If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Ok Then Exit Sub
                        Termina = False
                    End If
                End If
                ProcessaColonnaLF(Col, lcond)
                ' Next combination of K indexes out of Liberi.Count.
                Dim p As Integer = K - 1
                While p >= 0 AndAlso Idx(p) = Liberi.Count - K + p
                    p -= 1
                End While
                If p < 0 Then Exit Do
                Idx(p) += 1
                For q As Integer = p + 1 To K - 1
                    Idx(q) = Idx(q - 1) + 1
                Next
            Loop
            ' For the two-stage orders, the bets collected during the enumeration are filtered or
            ' reduced here.
            SecondaFaseLF(lcond)
        Catch ex As Exception
            ' On an error the report carries the bet size and how many bets were enumerated, and
            ' the partial fechamento is thrown away.
            InviaEmailErrori(ex, "DezJogos=" & Format(DezJogo, "") & "&conta=" & cont, True)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ListaColonne.Clear()
            CombinazioniElaborateLF = 0
            LabelElaborate.Text = CombinazioniElaborateLF
            Exit Sub
        End Try
        ListaColRid.Clear()
    End Sub

    ''' <summary>One bet of the enumeration, in the order chosen (Lotofacil.3.designer "Redução").</summary>
    Public Sub ProcessaColonnaLF(Col() As Byte, lcond As Boolean)
        ' Stage-free path: each bet is reduced and filtered at once and goes straight to
        ' AssegnaColonnaCond. This path is taken when the two are combined, when there is no
        ' reduction level, or when no condition is active. The ND check here runs even at level 0.
        If RadioButtonRidInsieme.Checked Or LivelloRiduzioneLF = 0 Or lcond = False Then
            If CbAtivarND.Checked Then
                If Not RiduzioneRidCondND(Col) Then Exit Sub
            ElseIf LivelloRiduzioneLF > 0 Then
                If Not RiduzioneRidCond(Col) Then Exit Sub
            End If
            ' With no active condition, every bet that passes the reduction is kept.
            If lcond = False OrElse Condizionamento(Col) Then AssegnaColonnaCond(Col)
        ElseIf RadioButtonRidSeparato.Checked Then
            If CbAtivarND.Checked Then
                If Riduzione3ND(Col) Then AssegnaColonnaRid(Col)
            Else
                If Riduzione3(Col) Then AssegnaColonnaRid(Col)
            End If
        ElseIf RbPrimaFiltraDopoRiduce.Checked Then
            If Condizionamento(Col) Then AssegnaColonnaRid(Col)
        End If
    End Sub

    ''' <summary>Second pass of the two-stage orders: filter the reduced bets, or reduce the filtered ones.</summary>
    Public Sub SecondaFaseLF(lcond As Boolean)
        ' There is nothing to do unless both a reduction (level or ND) and conditions are active,
        ' bets were collected, and the order is a two-stage one.
        If Not ((LivelloRiduzioneLF > 0 Or CbAtivarND.Checked) And lcond) Then Exit Sub
        If ListaColRid.Count = 0 Then Exit Sub
        If RadioButtonRidInsieme.Checked Then Exit Sub
        ' Which pass is second depends on the order: after "reduce first" the second pass filters,
        ' and after "filter first" it reduces.
        Dim Filtra As Boolean = RadioButtonRidSeparato.Checked
        LabelReduzindo.Text = If(Filtra, "Filtrando números..", "Reduzindo números..")
        LabelReduzindo.Refresh()
        CombinazioniElaborateLF = 0
        PBelaborazione.Value = 0
        ' The bar's top is the last index so that the final bet fills it.
        PBelaborazione.Maximum = Math.Max(1, ListaColRid.Count - 1)
        For i As Integer = 0 To ListaColRid.Count - 1
            Dim Col() As Byte = ListaColRid(i).Colonna
            If Filtra Then
                If Condizionamento(Col) Then AssegnaColonnaCond(Col)
            ElseIf CbAtivarND.Checked Then
                If RiduzioneRidCondND(Col) Then AssegnaColonnaCond(Col)
            Else
                If RiduzioneRidCond(Col) Then AssegnaColonnaCond(Col)
            End If
            If i <= PBelaborazione.Maximum Then PBelaborazione.Value = i
        Next
    End Sub
#End Region

#Region "Arquivo"
    Private Sub MenuP_Arquivos_Novo_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_Novo.Click
        ' ChiedeSeSalvareSistemaModificato returns False when the user cancels. In that case the
        ' current fechamento stays.
        If ChiedeSeSalvareSistemaModificato() Then NovoFechamentoLF()
    End Sub

    ''' <summary>New fechamento: NovoFechamento plus the file, the imported bets and the mode.</summary>
    Public Sub NovoFechamentoLF()
        NovoFechamento()
        GruppoCondLF = Nothing
        ' The even-number choices are cleared, and the Pares grid is redrawn only if its labels
        ' exist.
        If Not IsNothing(PariLF.Pari) Then
            Array.Clear(PariLF.Pari, 0, PariLF.Pari.Length)
            M_ControllaPari()
            If Not IsNothing(PanelPares.Controls("Lpari0")) Then AssegnaPari()
        End If
        ColonneExcelList.Clear()
        NomeFileExcel = "" : NomeFoglioExcel = ""
        ControllaSeColonneExcelIsNothing()
        TextBoxCaricaPercorsoReduzidos.Text = ""
        ' Normal mode, with no reduced-system file and no random generation.
        RadioButtonNormale.Checked = True
        AssegnaReduzidosInizio()
        Div2345 = 1
        CbAtivarElaboraAleatorio.Checked = False
        NomeFileFechamento = ""
        ' The form title loses its " - file" suffix.
        Me.Text = NomeFormBase()
        ContaDezenas()
        LabelElaborate.Text = 0
        AggiornaCostiLF()
        AggiornaMenuFechamento()
        ' Clearing the controls above raises handlers that set the flag, so it is reset last.
        SistemaModificatoLF = False
    End Sub

    Private Function NomeFormBase() As String
        Dim T As String = Me.Text
        ' Example: "Lotofacil - jogo.flt" becomes "Lotofacil". A title without " - " is returned
        ' unchanged.
        Dim P As Integer = T.IndexOf(" - ")
        If P >= 0 Then T = T.Substring(0, P)
        Return T
    End Function

    Private Sub MenuP_Arquivos_Abrir_Usuario_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_Abrir_Usuario.Click
        If Not ChiedeSeSalvareSistemaModificato() Then Exit Sub
        If OpenFileDialogApri.ShowDialog() = DialogResult.OK Then
            ' A file that ApriFechamento rejects gets this message. ApriFechamento reports its own
            ' errors without a message box.
            If Not ApriFechamento(OpenFileDialogApri.FileName) Then
                MsgBox("Não foi possível abrir o arquivo " & OpenFileDialogApri.FileName, MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    Private Sub MenuP_Arquivos_Salva_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_Salva.Click
        ' A fechamento that has never been saved or opened has no path yet, so Salva asks for one.
        If NomeFileFechamento = "" Then
            SalvarComo()
        Else
            SalvaFechamento(NomeFileFechamento)
        End If
    End Sub

    Private Sub MenuP_Arquivos_SalvarComo_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_SalvarComo.Click
        SalvarComo()
    End Sub

    Private Sub SalvarComo()
        If SaveFileDialogSalva.ShowDialog() = DialogResult.OK Then SalvaFechamento(SaveFileDialogSalva.FileName)
    End Sub

    Private Sub MenuP_Arquivos_Exportar_Txt_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_Exportar_Txt.Click
        ' The export dialog opens only when there are bets to write.
        If ListaColonne.Count = 0 Then
            MsgBox("Não tem combinações para exportar!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ExportaTxt.ShowDialog()
    End Sub

    Private Sub MenuP_Arquivo_Importar_Txt_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivo_Importar_Txt.Click
        If Not ChiedeSeSalvareSistemaModificato() Then Exit Sub
        Dim NomeFile As String = ScegliFileTxt()
        If NomeFile = "" Then Exit Sub
        ' The import itself switches the form to the imported-bets mode. The message then tells
        ' the user to run Gerar.
        Dim N As Integer = ImportaFileTxt(NomeFile)
        If N = 0 Then
            MsgBox("Nenhuma aposta válida (15 a 20 dezenas de 01 a 25 por linha) foi encontrada no arquivo.", MsgBoxStyle.Exclamation)
        Else
            MsgBox(N & " apostas importadas. Clique em Gerar para processá-las com os filtros.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>A txt/csv file chosen from the folder of the txt files; "" when none is chosen.</summary>
    Public Function ScegliFileTxt() As String
        ' Using disposes the dialog. When it is cancelled, the caller gets "" and stops.
        Using D As New OpenFileDialog
            D.Filter = "Texto (*.txt;*.csv)|*.txt;*.csv|Todos (*.*)|*.*"
            D.InitialDirectory = PercorsoCartellaTxt
            Return If(D.ShowDialog() = DialogResult.OK, D.FileName, "")
        End Using
    End Function

    ''' <summary>
    ''' Reads a bet list, one bet per line, its numbers (01..25) split by tab , ; space - or any
    ''' other non-digit. The first valid line sets the bet size (15..20); lines with letters (a
    ''' header), of another size, with repeated numbers or numbers out of range are skipped. The
    ''' bets go to ColonneExcelList and the mode "Texto" is chosen. Returns how many bets were read.
    ''' </summary>
    Public Function ImportaFileTxt(NomeFile As String) As Integer
        Dim Lette As New List(Of TipoColonna)
        Dim Dimensione As Integer = 0
        ' Example line: "01;02 03-04 ..." splits into "01", "02", "03", "04", .... A line starting
        ' with a separator yields an empty first item, which the Where removes.
        For Each Riga As String In File.ReadAllLines(NomeFile)
            If Riga.Any(AddressOf Char.IsLetter) Then Continue For
            Dim Parti() As String = System.Text.RegularExpressions.Regex.Split(Riga, "[^0-9]+").Where(Function(s) s <> "").ToArray()
            If Parti.Length < 15 Or Parti.Length > 20 Then Continue For
            ' Dimensione stays 0 until the first valid line. After that, every line must have that
            ' many numbers.
            If Dimensione <> 0 And Parti.Length <> Dimensione Then Continue For
            Dim C As TipoColonna = AddColonnaExeclListString(Parti)
            If C.Colonna.Any(Function(n) n < 1 Or n > 25) Then Continue For
            ' Example: a line with 07 twice has fewer distinct numbers than it has entries, so it
            ' is skipped.
            If C.Colonna.Distinct().Count() <> C.Colonna.Length Then Continue For
            Dimensione = Parti.Length
            Lette.Add(C)
        Next
        ' The current fechamento is cleared only after at least one bet has been read, so a file
        ' with no valid line leaves everything as it was.
        If Lette.Count = 0 Then Return 0
        NovoFechamentoLF()
        ColonneExcelList.AddRange(Lette)
        NomeFileExcel = NomeFile : NomeFoglioExcel = ""
        ' The size is set from the file before the mode switch, so the totals are counted for bets
        ' of that size.
        ImpostaDezJogo(CByte(Dimensione))
        RadioButtonExcel.Enabled = True
        RadioButtonExcel.Checked = True
        ' Setting Checked from code does not raise Click, so the handler is called directly. It
        ' sets Div2345 = 2 and the totals.
        RadioButtonExcel_Click(RadioButtonExcel, EventArgs.Empty)
        SistemaModificatoLF = True
        Return Lette.Count
    End Function

    Private Sub MenuP_Arquivo_Importar_Excel_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivo_Importar_Excel.Click
        MsgBox("Para importar do Excel:" & vbCr & vbCr &
               "1. No Excel, deixe uma aposta por linha, uma dezena por célula;" & vbCr &
               "2. Salve a planilha como ""CSV"" ou ""Texto (separado por tabulações)"";" & vbCr &
               "3. Aqui, use Arquivo > Importar > Arquivo de texto (*.txt/*.csv).", MsgBoxStyle.Information)
    End Sub

    Private Sub MenuP_Arquivo_Exportar_Excel_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivo_Exportar_Excel.Click
        MsgBox("Para exportar para o Excel:" & vbCr & vbCr &
               "1. Use Arquivo > Exportar > Arquivo de texto (*.txt), com o separador ""Tabulação"" ou ""Ponto e vírgula"";" & vbCr &
               "2. No Excel, abra o arquivo gerado: cada aposta ficará em uma linha, uma dezena por célula.", MsgBoxStyle.Information)
    End Sub

    Private Sub MenuP_Arquivos_Sair_Click(sender As Object, e As EventArgs) Handles MenuP_Arquivos_Sair.Click
        If ChiedeSeSalvareSistemaModificato() Then
            ' The flag is cleared before Close so that closing the form does not ask a second
            ' time.
            SistemaModificatoLF = False
            Me.Close()
        End If
    End Sub
#End Region

#Region "File .flt"
    ' The .flt follows the order of Fechamento(): version, bet size, numbers, origin, random,
    ' reduction, Chaves/Combinadas/Afinidade groups, fixed numbers; then each filter section of
    ' the Salva*/Carica* routines (its name, its line count, its lines, so that a section
    ' that cannot be written or read does not move the others); then the imported bets, "start"
    ' and the bets.

    Private Function SezioniFlt() As List(Of Tuple(Of String, Action(Of StreamWriter), Action(Of StreamReader, Integer)))
        ' Each entry holds a section name, a writer and a reader. SalvaFechamento writes the
        ' entries in this list's order. ApriFechamento looks up readers by name, so renaming an
        ' entry leaves older files' section of that name unread.
        Dim L As New List(Of Tuple(Of String, Action(Of StreamWriter), Action(Of StreamReader, Integer)))
        Dim SS1 As String = ""
        Dim Er As String = ""
        ' Add only gathers the three parts into the list.
        Dim Add = Sub(N As String, S As Action(Of StreamWriter), C As Action(Of StreamReader, Integer))
                      L.Add(Tuple.Create(N, S, C))
                  End Sub
        ' SS1 and Er are passed to the Carica routines that take them. This function does not read
        ' them afterwards.
        Add("conjuntos", Sub(W) SalvaTodosFiltroSConjuntos(W), Sub(R, V) CaricaTodosFiltrosConjuntos(R, V, SS1))
        Add("conjuntosexce", Sub(W) SalvaFiltroEstConjuntosExce(W), Sub(R, V) CaricaFiltroEstConjuntosExce(R, V, SS1))
        Add("conjuntossomas", Sub(W) SalvaFiltroEstConjuntosSomas(W), Sub(R, V) CaricaFiltroEstConjuntosSomas(R, V, SS1))
        ' CaricaLimitacoes takes a Byte, so the file version is capped at 255 before conversion.
        Add("limitacoes", Sub(W) SalvaLimitacoes(W), Sub(R, V) CaricaLimitacoes(R, CByte(Math.Min(V, 255)), SS1))
        Add("pares", Sub(W) SalvaPares(W), Sub(R, V) CaricaPares(R, V, SS1))
        Add("filtroestpares", Sub(W) SalvaFiltroEstPares(W), Sub(R, V) CaricaFiltroEstPares(R, V, SS1))
        Add("somas2", Sub(W) SalvaSomas2(W), Sub(R, V) CaricaSomas2(R, V, SS1))
        Add("somapares", Sub(W) SalvaSomaPares(W), Sub(R, V) CaricaSomaPares(R, V, SS1))
        Add("somased", Sub(W) SalvaSomasED(W), Sub(R, V) CaricaSomasED(R, V, SS1))
        Add("algsomas", Sub(W) SalvaAlgSomas(W), Sub(R, V) CaricaAlgSomas(R, V, SS1))
        Add("somadigitos", Sub(W) SalvaSomaDigitos(W), Sub(R, V) CaricaSomaDigitos(R, V, SS1))
        Add("opostos", Sub(W) SalvaOpostos(W), Sub(R, V) CaricaOpostos(R, V, SS1))
        Add("filtroestopostos", Sub(W) SalvaFiltroEstOpostos(W), Sub(R, V) CaricaFiltroEstOpostos(R, V, SS1))
        Add("repeticoes", Sub(W) SalvaRepeticoes(W), Sub(R, V) CaricaRepeticoes(R, V, SS1))
        Add("filtroestrepeticoes", Sub(W) SalvaFiltroEstRepeticoes(W), Sub(R, V) CaricaFiltroEstRepeticoes(R, V, SS1))
        Add("repeticoessomadiff", Sub(W) SalvaRepeticoesSomaDiff(W), Sub(R, V) CaricaRepeticoesSomaDiff(R, V, SS1))
        Add("repeticoes2g1_8", Sub(W) SalvaRepeticoe2G1_8(W), Sub(R, V) CaricaRepeticoes2G1_8(R, V, SS1))
        Add("repeticoes2g9_15", Sub(W) SalvaRepeticoe2G9_15(W), Sub(R, V) CaricaRepeticoes2G9_15(R, V, SS1))
        Add("repeticoesgruposb", Sub(W) SalvaRepeticoesGruposB(W), Sub(R, V) CaricaRepeticoesGruposB(R, V, SS1, Er))
        Add("excecoesrepeticoesgruposb", Sub(W) SalvaExcecoesRepeticoesGruposB(W), Sub(R, V) CaricaExcecoesRepeticoesGruposB(R, V, SS1))
        Add("filtroestrepeticoesgruposb", Sub(W) SalvaFiltroEstRepeticoesGruposB(W), Sub(R, V) CaricaFiltroEstRepeticoesGruposB(R, V, SS1))
        Add("grupospares", Sub(W) SalvaGruposPares(W), Sub(R, V) CaricaGruposPares(R, V, SS1))
        Add("interrupcoes", Sub(W) SalvaInterrupcoes(W), Sub(R, V) CaricaInterrupcoes(R, V, SS1))
        ' This reader takes the version as a string.
        Add("puloregra", Sub(W) SalvaPuloRegra(W), Sub(R, V) CaricaPuloRegra(R, CStr(V), SS1))
        Add("novesfora", Sub(W) SalvaNovefora(W), Sub(R, V) CaricaNoveFora(R, V, SS1))
        Add("filtroestnovefora", Sub(W) SalvaFiltroEstNovefora(W), Sub(R, V) CaricaFiltroEstNovefora(R, V, SS1))
        Add("filtroestalgarismos", Sub(W) SalvaFiltroEstAlgarismos(W), Sub(R, V) CaricaFiltroEstAlgarismos(R, V, SS1))
        Add("limitador", Sub(W) SalvaLimitador(W), Sub(R, V) CaricaLimitador(R, V, SS1))
        Add("naipes", Sub(W) SalvaNaipes(W), Sub(R, V) CaricaNaipes(R, V, SS1))
        Add("naipescolunas", Sub(W) SalvaNaipesColunas(W), Sub(R, V) CaricaNaipesColunas(R, V, SS1))
        Add("excluircombinacoes", Sub(W) SalvaExcluirCombinacoes(W), Sub(R, V) CaricaExcluirCombinacoes(R, V, SS1))
        Add("pontuacao", Sub(W) SalvaPontuacao(W), Sub(R, V) CaricaPontuacao(R, V, SS1))
        ' Sections of Fechamento() that have no Salva*/Carica* routine: one line of digits per row.
        Add("consecutivos", Sub(W) ScriveMatrice(W, Consecutivos2.Length, Function(k) Consecutivos2(k).Quantita),
                            Sub(R, V) LeggeMatrice(R, Consecutivos2.Length, Sub(k, a) Consecutivos2(k).Quantita = a))
        Add("linhas/colunas", Sub(W) ScriveMatrice(W, LinhasColunas.Linhas.Length, Function(k) LinhasColunas.Linhas(k).Colunas),
                              Sub(R, V) LeggeMatrice(R, LinhasColunas.Linhas.Length, Sub(k, a) LinhasColunas.Linhas(k).Colunas = a))
        Add("RegraL", Sub(W) ScriveRegra(W, RegraLinhas), Sub(R, V) LeggeRegra(R, RegraLinhas))
        Add("RegraC", Sub(W) ScriveRegra(W, RegraColunas), Sub(R, V) LeggeRegra(R, RegraColunas))
        ' The reference draw is one line written before the two rows, and the reader takes it back
        ' in the same place.
        Add("RepMesmaP", Sub(W)
                             W.WriteLine(RepMesmaP.SorteioDeReferencia)
                             ScriveMatrice(W, 2, Function(k) If(k = 0, RepMesmaP.Rep1.Rep, RepMesmaP.Rep2.Rep))
                         End Sub,
                         Sub(R, V)
                             RepMesmaP.SorteioDeReferencia = Val(R.ReadLine())
                             LeggeMatrice(R, 2, Sub(k, a)
                                                    If k = 0 Then RepMesmaP.Rep1.Rep = a Else RepMesmaP.Rep2.Rep = a
                                                End Sub)
                         End Sub)
        ' The reference draw comes first, then the repeated groups and then the non-repeated
        ' groups, each as a count followed by its rows.
        Add("repeticoes em grupos", Sub(W)
                                        W.WriteLine(SorteioDeReferenciaRepGA)
                                        ScriveMatrice(W, RepeticoesGruposA.Repetidos.Length, Function(k) RepeticoesGruposA.Repetidos(k).Grupo)
                                        ScriveMatrice(W, RepeticoesGruposA.NonRepetidos.Length, Function(k) RepeticoesGruposA.NonRepetidos(k).Grupo)
                                    End Sub,
                                    Sub(R, V)
                                        SorteioDeReferenciaRepGA = Val(R.ReadLine())
                                        LeggeMatrice(R, RepeticoesGruposA.Repetidos.Length, Sub(k, a) RepeticoesGruposA.Repetidos(k).Grupo = a)
                                        LeggeMatrice(R, RepeticoesGruposA.NonRepetidos.Length, Sub(k, a) RepeticoesGruposA.NonRepetidos(k).Grupo = a)
                                    End Sub)
        ' The largest-gap counters are written as a matrix of one row, followed by one row per
        ' gap.
        Add("distancia", Sub(W)
                             ScriveMatrice(W, 1, Function(k) MaxDistanza.MaxD)
                             ScriveMatrice(W, MaxDistanza.PulosM.Length, Function(k) MaxDistanza.PulosM(k).GruposPulo)
                         End Sub,
                         Sub(R, V)
                             LeggeMatrice(R, 1, Sub(k, a) MaxDistanza.MaxD = a)
                             LeggeMatrice(R, MaxDistanza.PulosM.Length, Sub(k, a) MaxDistanza.PulosM(k).GruposPulo = a)
                         End Sub)
        Add("Pulo", Sub(W) ScriveMatrice(W, Pulo.Pulo.Length, Function(k) Pulo.Pulo(k).Matrice),
                    Sub(R, V) LeggeMatrice(R, Pulo.Pulo.Length, Sub(k, a) Pulo.Pulo(k).Matrice = a))
        ' The rows of Pulo3x5 come first, then its totals as a one-row matrix.
        Add("Pulo3x5", Sub(W)
                           ScriveMatrice(W, Pulo3x5.Pulo.Length, Function(k) Pulo3x5.Pulo(k).Matrice)
                           ScriveMatrice(W, 1, Function(k) Pulo3x5.Totais)
                       End Sub,
                       Sub(R, V)
                           LeggeMatrice(R, Pulo3x5.Pulo.Length, Sub(k, a) Pulo3x5.Pulo(k).Matrice = a)
                           LeggeMatrice(R, 1, Sub(k, a) Pulo3x5.Totais = a)
                       End Sub)
        Add("posiçao", Sub(W) ScriveMatrice(W, Posizione.Length, Function(k) Posizione(k).Posizione),
                       Sub(R, V) LeggeMatrice(R, Posizione.Length, Sub(k, a) Posizione(k).Posizione = a))
        Add("RegraPosições", Sub(W) ScriveMatrice(W, 1, Function(k) RegraPosizione.Quantita),
                             Sub(R, V)
                                 ' Once the rule is read, it is checked and its labels are
                                 ' redrawn.
                                 LeggeMatrice(R, 1, Sub(k, a) RegraPosizione.Quantita = a)
                                 ControllaRegraPosizioni() : AssegnaLabelRegraPosizioni()
                             End Sub)
        Add("Repetições L/C", Sub(W)
                                  W.WriteLine(RepeticoesLC.SorteioDeReferencia)
                                  ScriveMatrice(W, 2, Function(k) If(k = 0, RepeticoesLC.RepeticoesL.Repeticoes, RepeticoesLC.RepeticoesC.Repeticoes))
                              End Sub,
                              Sub(R, V)
                                  RepeticoesLC.SorteioDeReferencia = Val(R.ReadLine())
                                  LeggeMatrice(R, 2, Sub(k, a)
                                                         If k = 0 Then RepeticoesLC.RepeticoesL.Repeticoes = a Else RepeticoesLC.RepeticoesC.Repeticoes = a
                                                     End Sub)
                              End Sub)
        ' Algarismos holds Integers, but the rows are written as Bytes. A value above 255 makes
        ' CByte throw, and that section is then saved with no lines.
        Add("Algarismos", Sub(W) ScriveMatrice(W, Algarismos.Algarismo.Length, Function(k) Algarismos.Algarismo(k).Matrice.Select(Function(x) CByte(x)).ToArray()),
                          Sub(R, V) LeggeMatrice(R, Algarismos.Algarismo.Length, Sub(k, a) Algarismos.Algarismo(k).Matrice = a.Select(Function(x) CInt(x)).ToArray()))
        Add("Quadrantes", Sub(W) ScriveMatrice(W, 1, Function(k) Quadrantes.Quad),
                          Sub(R, V) LeggeMatrice(R, 1, Sub(k, a) Quadrantes.Quad = a))
        ' ScrivePulos and LeggePulos handle the four Pulos sections the same way: group rows
        ' first, then the totals.
        Add("PulosInternosC", Sub(W) ScrivePulos(W, PulosInternosColunas), Sub(R, V) LeggePulos(R, PulosInternosColunas))
        Add("PulosExternosC", Sub(W) ScrivePulos(W, PulosExternosColunas), Sub(R, V) LeggePulos(R, PulosExternosColunas))
        Add("PulosInternosL", Sub(W) ScrivePulos(W, PulosInternosLinhas), Sub(R, V) LeggePulos(R, PulosInternosLinhas))
        Add("PulosExternosL", Sub(W) ScrivePulos(W, PulosExternosLinhas), Sub(R, V) LeggePulos(R, PulosExternosLinhas))
        Add("ParesC", Sub(W) ScriveMatrice(W, ParesConsecutivos.Grupos.Length, Function(k) ParesConsecutivos.Grupos(k).Matrice),
                      Sub(R, V) LeggeMatrice(R, ParesConsecutivos.Grupos.Length, Sub(k, a) ParesConsecutivos.Grupos(k).Matrice = a))
        Add("ImparesC", Sub(W) ScriveMatrice(W, ImparesConsecutivos.Grupos.Length, Function(k) ImparesConsecutivos.Grupos(k).Matrice),
                        Sub(R, V) LeggeMatrice(R, ImparesConsecutivos.Grupos.Length, Sub(k, a) ImparesConsecutivos.Grupos(k).Matrice = a))
        Add("DezenasXlinhas", Sub(W) ScriveMatrice(W, DezenasXLinhas.Grupos.Length, Function(k) DezenasXLinhas.Grupos(k).Quantidade),
                              Sub(R, V) LeggeMatrice(R, DezenasXLinhas.Grupos.Length, Sub(k, a) DezenasXLinhas.Grupos(k).Quantidade = a))
        Add("DezenasXcolunas", Sub(W) ScriveMatrice(W, DezenasXColunas.Grupos.Length, Function(k) DezenasXColunas.Grupos(k).Quantidade),
                               Sub(R, V) LeggeMatrice(R, DezenasXColunas.Grupos.Length, Sub(k, a) DezenasXColunas.Grupos(k).Quantidade = a))
        Return L
    End Function

    ''' <summary>Writes the current fechamento to NomeFile (.flt). True when written.</summary>
    Public Function SalvaFechamento(NomeFile As String) As Boolean
        Try
            ' False overwrites any existing file. ApriFechamento reads it back with the same UTF-8
            ' encoding.
            Using SW As New StreamWriter(NomeFile, False, System.Text.Encoding.UTF8)
                ' The order below has to stay in step with ApriFechamento, which reads by
                ' position. Each label line, such as "DezJogos", is read and skipped there.
                SW.WriteLine(VersioneFileLF)
                SW.WriteLine("DezJogos") : SW.WriteLine(DezJogo)
                ' One character per number, 25 in all, using the 0-or-number convention of
                ' ArrayDezLF.
                SW.WriteLine("ArrayDezLF") : SW.WriteLine(CodificaNumeri(ArrayDezLF, 25))
                SW.WriteLine("Div2345") : SW.WriteLine(Div2345)
                ' The number of extra lines depends on the mode: three for imported bets (total,
                ' file, sheet), one for a reduced system (its path) and none for the normal mode.
                ' ApriFechamento reads the same number back.
                If Div2345 = 2 Then
                    SW.WriteLine(CombinazioniTotaliLF) : SW.WriteLine(NomeFileExcel) : SW.WriteLine(NomeFoglioExcel)
                ElseIf Div2345 = 3 Then
                    SW.WriteLine(TextBoxCaricaPercorsoReduzidos.Text)
                End If
                SW.WriteLine("Aleatorio") : SW.WriteLine(CbAtivarElaboraAleatorio.Checked)
                ' Text that is not a number is written as "null", which ApriFechamento turns back
                ' into an empty box.
                SW.WriteLine(If(IsNumeric(TbApostasAleatorias.Text), Trim(TbApostasAleatorias.Text), "null"))
                ' The chosen method is stored as 1, 2 or 3.
                SW.WriteLine(If(RbMetodo3.Checked, 3, If(RbMetodo2.Checked, 2, 1)))
                SW.WriteLine("nivelred") : SW.WriteLine(LivelloRiduzioneLF)
                ' The three reduction orders are written as three booleans, in the same order
                ' ApriFechamento reads them.
                SW.WriteLine(RadioButtonRidInsieme.Checked) : SW.WriteLine(RadioButtonRidSeparato.Checked) : SW.WriteLine(RbPrimaFiltraDopoRiduce.Checked)

                SW.WriteLine("filtros")
                ' A group list that is Nothing is written as a count of 0, and ApriFechamento then
                ' leaves it unset.
                If IsNothing(GruppoCondLF) Then
                    SW.WriteLine(0)
                Else
                    SW.WriteLine(GruppoCondLF.Length)
                    For Each G As TipoGruppoCond In GruppoCondLF
                        ' Each group takes exactly four lines. Cifre writes its arrays as digit
                        ' strings, so each value has to be 0..9 to read back the same.
                        SW.WriteLine(G.FiltroPers) : SW.WriteLine(Cifre(G.NumeriCond)) : SW.WriteLine(Cifre(G.QuantitaCond)) : SW.WriteLine(G.Attivo)
                    Next
                End If
                SW.WriteLine("filtrosB")
                If IsNothing(GruppoCondB) Then
                    SW.WriteLine(0)
                Else
                    SW.WriteLine(GruppoCondB.Length)
                    For Each G As TipoGruppoCondB In GruppoCondB
                        SW.WriteLine(Cifre(G.NumeriPresenti)) : SW.WriteLine(Cifre(G.NumeriAssenti)) : SW.WriteLine(Cifre(G.Quantita)) : SW.WriteLine(G.Attivo)
                    Next
                End If
                SW.WriteLine("afinidade")
                If IsNothing(Afinidade) Then
                    SW.WriteLine(0)
                Else
                    SW.WriteLine(Afinidade.Length)
                    For Each A As TipoAfinidade In Afinidade
                        SW.WriteLine(A.NumeroBase) : SW.WriteLine(Cifre(A.NumeriAf)) : SW.WriteLine(Cifre(A.Quantita)) : SW.WriteLine(A.Attivo)
                    Next
                End If
                SW.WriteLine("fixas") : SW.WriteLine(CodificaNumeri(FisseLF.Fisse, 25))

                Dim Sezioni = SezioniFlt()
                SW.WriteLine("sezioni") : SW.WriteLine(Sezioni.Count)
                For Each S In Sezioni
                    ' A section whose writer throws gets no lines. The section still follows its
                    ' name and count, so the sections after it stay aligned.
                    Dim Righe As List(Of String) = RigheSezione(S.Item2)
                    ' Each section is written as its name, then its line count, then its lines.
                    SW.WriteLine(S.Item1) : SW.WriteLine(Righe.Count)
                    For Each R As String In Righe
                        SW.WriteLine(R)
                    Next
                Next

                ' The imported bets are written whatever the mode, with each bet encoded at its
                ' own length.
                SW.WriteLine("Excel/Txt") : SW.WriteLine(ColonneExcelList.Count)
                For Each C As TipoColonna In ColonneExcelList
                    SW.WriteLine(CodificaNumeri(C.Colonna, C.Colonna.Length))
                Next
                SW.WriteLine("start")
                SW.WriteLine("combinaçoes") : SW.WriteLine(ListaColonne.Count)
                For Each C As TipoColonna In ListaColonne
                    ' The generated bets are encoded at DezJogo characters each.
                    SW.WriteLine(CodificaNumeri(C.Colonna, DezJogo))
                Next
            End Using
            ' Only a successful write makes this file the target of Salva and clears the modified
            ' flag.
            NomeFileFechamento = NomeFile
            Me.Text = NomeFormBase() & " - " & Path.GetFileName(NomeFile)
            SistemaModificatoLF = False
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "NomeFile=" & NomeFile, True)
            MsgBox("Mensagem de erro!" & vbCr & vbCr & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    ''' <summary>Reads a .flt written by SalvaFechamento and shows its numbers, settings and bets.</summary>
    Public Function ApriFechamento(NomeFile As String) As Boolean
        Try
            ' Not a fechamento (its second line is "DezJogos"): the current one stays as it is.
            If File.ReadLines(NomeFile).ElementAtOrDefault(1) <> "DezJogos" Then Return False
            ' From here on the current fechamento is replaced, even if reading fails further down.
            NovoFechamentoLF()
            Using SR As New StreamReader(NomeFile, System.Text.Encoding.UTF8)
                ' VerFile goes to every section reader, so older layouts can be told apart there.
                Dim VerFile As Integer = TrasformaVersioneFile(SR.ReadLine())
                ' The bet size is held in N and applied only after all the bets are read, through
                ' ImpostaDezJogo(N).
                SR.ReadLine() : Dim N As Byte = CByte(Val(SR.ReadLine()))
                SR.ReadLine() : DecodificaNumeri(SR.ReadLine(), ArrayDezLF)
                ' The mode decides how many extra lines follow, matching what SalvaFechamento
                ' wrote.
                SR.ReadLine() : Div2345 = CByte(Val(SR.ReadLine()))
                Dim FileReduzido As String = ""
                If Div2345 = 2 Then
                    CombinazioniTotaliLF = Val(SR.ReadLine()) : NomeFileExcel = SR.ReadLine() : NomeFoglioExcel = SR.ReadLine()
                ElseIf Div2345 = 3 Then
                    FileReduzido = SR.ReadLine()
                End If
                SR.ReadLine()
                ' Booleans come back from "True" or "False" as written by WriteLine.
                Dim Aleatorio As Boolean = CBool(SR.ReadLine())
                Dim Quante As String = SR.ReadLine()
                TbApostasAleatorias.Text = If(Quante = "null", "", Quante)
                Select Case Val(SR.ReadLine())
                    Case 3 : RbMetodo3.Checked = True
                    Case 2 : RbMetodo2.Checked = True
                    Case Else : RbMetodo1.Checked = True
                End Select
                ' The checkbox is set after the method buttons. Its CheckedChanged handler sets
                ' the modified flag, which is reset at the end.
                CbAtivarElaboraAleatorio.Checked = Aleatorio
                SR.ReadLine() : LivelloRiduzioneLF = Val(SR.ReadLine())
                RadioButtonRidInsieme.Checked = CBool(SR.ReadLine())
                RadioButtonRidSeparato.Checked = CBool(SR.ReadLine())
                RbPrimaFiltraDopoRiduce.Checked = CBool(SR.ReadLine())

                SR.ReadLine()
                ' A count of 0 reads nothing, and the list keeps the state NovoFechamentoLF left
                ' it in.
                Dim Q As Integer = Val(SR.ReadLine())
                If Q > 0 Then
                    ReDim GruppoCondLF(Q - 1)
                    For i As Integer = 0 To Q - 1
                        GruppoCondLF(i).FiltroPers = SR.ReadLine()
                        GruppoCondLF(i).NumeriCond = DaCifre(SR.ReadLine())
                        GruppoCondLF(i).QuantitaCond = DaCifre(SR.ReadLine())
                        GruppoCondLF(i).Attivo = CBool(SR.ReadLine())
                    Next
                End If
                SR.ReadLine()
                Q = Val(SR.ReadLine())
                If Q > 0 Then
                    ReDim GruppoCondB(Q - 1)
                    For i As Integer = 0 To Q - 1
                        GruppoCondB(i).NumeriPresenti = DaCifre(SR.ReadLine())
                        GruppoCondB(i).NumeriAssenti = DaCifre(SR.ReadLine())
                        GruppoCondB(i).Quantita = DaCifre(SR.ReadLine())
                        GruppoCondB(i).Attivo = CBool(SR.ReadLine())
                    Next
                End If
                SR.ReadLine()
                Q = Val(SR.ReadLine())
                If Q > 0 Then
                    ReDim Afinidade(Q - 1)
                    For i As Integer = 0 To Q - 1
                        Afinidade(i).NumeroBase = CByte(Val(SR.ReadLine()))
                        Afinidade(i).NumeriAf = DaCifre(SR.ReadLine())
                        Afinidade(i).Quantita = DaCifre(SR.ReadLine())
                        Afinidade(i).Attivo = CBool(SR.ReadLine())
                    Next
                End If
                SR.ReadLine() : DecodificaNumeri(SR.ReadLine(), FisseLF.Fisse)

                SR.ReadLine()
                ' Readers are found by name, so sections can come in any order. Names the current
                ' code does not know are read and skipped.
                Dim Lettori As New Dictionary(Of String, Action(Of StreamReader, Integer))
                For Each S In SezioniFlt()
                    Lettori(S.Item1) = S.Item3
                Next
                ' Every section's lines are read in full before its reader runs. Even when a
                ' reader fails or reads too little, the main file stays on the next section.
                Dim NS As Integer = Val(SR.ReadLine())
                For s As Integer = 1 To NS
                    Dim Nome As String = SR.ReadLine()
                    Dim Righe As New List(Of String)
                    Dim NR As Integer = Val(SR.ReadLine())
                    For r As Integer = 1 To NR
                        Righe.Add(SR.ReadLine())
                    Next
                    ' A section with no lines, one whose writer failed on save, keeps the default
                    ' that NovoFechamentoLF set.
                    If NR > 0 AndAlso Lettori.ContainsKey(Nome) Then LeggeSezione(Righe, Lettori(Nome), VerFile)
                Next

                SR.ReadLine()
                Q = Val(SR.ReadLine())
                For i As Integer = 1 To Q
                    Dim C As TipoColonna
                    ' DecodificaColonna sizes each bet to its line, so imported bets of any size
                    ' come back.
                    C.Colonna = DecodificaColonna(SR.ReadLine())
                    ColonneExcelList.Add(C)
                Next
                ' Skips the "start" line and the "combinaçoes" label.
                SR.ReadLine() : SR.ReadLine()
                Q = Val(SR.ReadLine())
                ListaColonne.Clear()
                For i As Integer = 1 To Q
                    Dim C As TipoColonna
                    C.Colonna = DecodificaColonna(SR.ReadLine())
                    ListaColonne.Add(C)
                Next

                ImpostaDezJogo(N)
                ' The imported-bets mode is offered whenever there are imported bets, but it is
                ' chosen only when the file was saved in that mode.
                If ColonneExcelList.Count > 0 Then RadioButtonExcel.Enabled = True
                If Div2345 = 2 And ColonneExcelList.Count > 0 Then
                    RadioButtonExcel.Checked = True
                ElseIf Div2345 = 3 Then
                    TextBoxCaricaPercorsoReduzidos.Text = FileReduzido
                    ' A reduced system whose file no longer exists keeps its path in the box, but
                    ' its mode is not switched on.
                    If File.Exists(FileReduzido) Then
                        RadioButtonReduzidos.Enabled = True : RadioButtonReduzidos.Checked = True
                        AssegnaReduzidosAttivo()
                    End If
                End If
            End Using
            ControllaFisse()
            AssegnaImageDezenas()
            AssegnaFisseExcel()
            AssegnaRiduzione()
            M_ControllaPari()
            If Not IsNothing(PanelPares.Controls("Lpari0")) Then AssegnaPari()
            ' The total held before ContaDezenas is put back for the imported and reduced modes,
            ' in case ContaDezenas changed it.
            Dim Tot As Integer = CombinazioniTotaliLF
            ContaDezenas()
            If Div2345 <> 1 Then CombinazioniTotaliLF = Tot : LabelTotali.Text = Tot
            ' Setting the tab marks can fail for filters whose statistics are not loaded yet. That
            ' must not stop the opening.
            Try
                M_AsteriscoTabControls.M_VerificaAsteriscoParaTodos()
            Catch ex As Exception
                ' A filter whose statistics are not loaded yet keeps its tab mark as it was.
            End Try
            CombinazioniElaborateLF = ListaColonne.Count
            LabelElaborate.Text = CombinazioniElaborateLF
            AggiornaCostiLF()
            AggiornaMenuFechamento()
            NomeFileFechamento = NomeFile
            Me.Text = NomeFormBase() & " - " & Path.GetFileName(NomeFile)
            ' The controls set while reading have raised handlers that mark the fechamento as
            ' modified, so the flag is cleared last.
            SistemaModificatoLF = False
            Return True
        Catch ex As Exception
            ' The error is reported without a message box. The menu handler then shows that the
            ' file could not be opened.
            InviaEmailErrori(ex, "NomeFile=" & NomeFile, False)
            Return False
        End Try
    End Function

    ''' <summary>A count, then one line of digits per row; a row that is not set up stops the section.</summary>
    Private Shared Sub ScriveMatrice(W As StreamWriter, N As Integer, Riga As Func(Of Integer, Byte()))
        ' The count is written first, so LeggeMatrice knows how many rows to read even when the
        ' current array has another length.
        W.WriteLine(N)
        For k As Integer = 0 To N - 1
            Dim A() As Byte = Riga(k)
            If IsNothing(A) Then Throw New ArgumentNullException("Riga " & k)
            ' Each value is written as its digits with no separator, so a row reads back unchanged
            ' only when every value is 0..9. For example, {3, 0, 5} becomes "305".
            W.WriteLine(Cifre(A))
        Next
    End Sub

    Private Shared Sub LeggeMatrice(R As StreamReader, N As Integer, Assegna As Action(Of Integer, Byte()))
        Dim Q As Integer = Val(R.ReadLine())
        ' Every row in the file is read, but only the first N are assigned. Rows beyond the
        ' current array are skipped, and rows the file lacks keep their current values.
        For k As Integer = 0 To Q - 1
            ' Each character becomes one value: "305" gives {3, 0, 5}.
            Dim A() As Byte = DaCifre(R.ReadLine())
            If k < N Then Assegna(k, A)
        Next
    End Sub

    Private Shared Sub ScriveRegra(W As StreamWriter, Regra As TipoRegraLinhasColunas)
        ' Each rule row is written as "Pares|Impares|Igual|Ativo", followed by one line of
        ' QuebraRegra digits.
        W.WriteLine(Regra.Regra.Length)
        For Each G As TipoRegraLinhasColunasRegra In Regra.Regra
            W.WriteLine(G.Pares & "|" & G.Impares & "|" & G.Igual & "|" & G.Ativo)
        Next
        W.WriteLine(Cifre(Regra.QuebraRegra))
    End Sub

    Private Shared Sub LeggeRegra(R As StreamReader, ByRef Regra As TipoRegraLinhasColunas)
        Dim Q As Integer = Val(R.ReadLine())
        For k As Integer = 0 To Q - 1
            ' The line is split before the length check, so extra rows are still read and the
            ' QuebraRegra line is found after them.
            Dim P() As String = R.ReadLine().Split("|"c)
            If k >= Regra.Regra.Length Then Continue For
            Regra.Regra(k).Pares = CByte(Val(P(0)))
            Regra.Regra(k).Impares = CByte(Val(P(1)))
            Regra.Regra(k).Igual = CByte(Val(P(2)))
            Regra.Regra(k).Ativo = CBool(P(3))
        Next
        Regra.QuebraRegra = DaCifre(R.ReadLine())
    End Sub

    Private Shared Sub ScrivePulos(W As StreamWriter, P As TipoPulos_LCIE)
        ScriveMatrice(W, P.Grupos.Length, Function(k) P.Grupos(k).QuantidadeDeGrupos)
        ScriveMatrice(W, 1, Function(k) P.Totais.Totais)
    End Sub

    Private Shared Sub LeggePulos(R As StreamReader, ByRef P As TipoPulos_LCIE)
        ' The array goes through a local copy because a lambda cannot use a ByRef parameter. Since
        ' the local refers to the same array, assignments to its elements reach P.Grupos.
        Dim Grupos = P.Grupos
        LeggeMatrice(R, Grupos.Length, Sub(k, a) Grupos(k).QuantidadeDeGrupos = a)
        ' The totals are read only when their row count is at least 1.
        If Val(R.ReadLine()) >= 1 Then P.Totais.Totais = DaCifre(R.ReadLine())
    End Sub

    ''' <summary>The lines that a Salva* routine writes; none when its filter is not set up.</summary>
    Private Shared Function RigheSezione(Scrive As Action(Of StreamWriter)) As List(Of String)
        Dim Righe As New List(Of String)
        Try
            Using MS As New MemoryStream
                ' UTF8Encoding(False) writes no byte-order mark, so the first line of a section
                ' does not start with a stray character.
                Dim W As New StreamWriter(MS, New System.Text.UTF8Encoding(False))
                Scrive(W)
                W.Flush()
                Dim Testo As String = New System.Text.UTF8Encoding(False).GetString(MS.ToArray())
                ' Line ends are normalised to LF before splitting, and the empty piece after the
                ' final newline is dropped.
                Righe.AddRange(Testo.Replace(vbCrLf, vbLf).Split(CChar(vbLf)))
                If Righe.Count > 0 AndAlso Righe(Righe.Count - 1) = "" Then Righe.RemoveAt(Righe.Count - 1)
            End Using
        Catch ex As Exception
            ' A writer that throws leaves no partial lines: its section is saved with a count of
            ' 0.
            Righe.Clear()
        End Try
        Return Righe
    End Function

    ''' <summary>Hands the lines of one section to its Carica* routine.</summary>
    Private Shared Sub LeggeSezione(Righe As List(Of String), Legge As Action(Of StreamReader, Integer), VerFile As Integer)
        Try
            ' The trailing line break lets the reader's last ReadLine return the final line. Each
            ' section reads from its own stream, so it cannot run into the next section.
            Dim Testo As String = String.Join(vbCrLf, Righe) & vbCrLf
            Using R As New StreamReader(New MemoryStream(New System.Text.UTF8Encoding(False).GetBytes(Testo)))
                Legge(R, VerFile)
            End Using
        Catch ex As Exception
            ' A section that does not fit the filter as it is now is left at its default.
        End Try
    End Sub

    ''' <summary>Numbers as one character each, value + 33 (as in Fechamento()).</summary>
    Public Shared Function CodificaNumeri(Ar() As Byte, Quanti As Integer) As String
        Dim S As New System.Text.StringBuilder
        For k As Integer = 0 To Quanti - 1
            ' Adding 33 maps values 0..25 to the printable characters with codes 33..58, so an
            ' encoded line never holds a line break. Missing entries, or a Nothing array, are
            ' written as 0.
            S.Append(Chr(If(IsNothing(Ar) OrElse k >= Ar.Length, 0, Ar(k)) + 33))
        Next
        Return S.ToString
    End Function

    Private Shared Sub DecodificaNumeri(S As String, Ar() As Byte)
        ' Only as many entries as both lengths allow are filled. A short line leaves the rest of
        ' Ar unchanged.
        For k As Integer = 0 To Math.Min(S.Length, Ar.Length) - 1
            Ar(k) = CByte(Asc(S(k)) - 33)
        Next
    End Sub

    Public Shared Function DecodificaColonna(S As String) As Byte()
        Dim C(S.Length - 1) As Byte
        DecodificaNumeri(S, C)
        Return C
    End Function

    Private Shared Function Cifre(Ar() As Byte) As String
        If IsNothing(Ar) Then Return ""
        ' Example: {2, 0, 1} becomes "201".
        Return String.Join("", Ar.Select(Function(b) Format(b, "")))
    End Function

    Private Shared Function DaCifre(S As String) As Byte()
        ' Val of each character turns "201" back into {2, 0, 1}.
        Return S.Select(Function(c) CByte(Val(c))).ToArray()
    End Function
#End Region

#Region "Copiar/Colar, log, fontes"
    ''' <summary>Copiar: the unlocked numbers, "01 02 ..", to the clipboard.</summary>
    Private Sub MenuContestuale_Copiar_Click(sender As Object, e As EventArgs) Handles MenuContestuale_Copiar.Click
        Try
            ' A clipboard that is busy or unavailable shows the error instead of ending the
            ' program.
            Clipboard.SetText(TestoNumeriSelezionati())
        Catch ex As Exception
            MsgBox("Não foi possível copiar: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Function TestoNumeriSelezionati() As String
        ' Example: with 1, 5 and 13 unlocked, the text is "01 05 13".
        Return String.Join(" ", ArrayDezLF.Where(Function(n) n > 0).Select(Function(n) Format(n, "0#")))
    End Function

    ''' <summary>Colar: the numbers in the clipboard text become the unlocked numbers.</summary>
    Private Sub MenuContestuale_Colar_Click(sender As Object, e As EventArgs) Handles MenuContestuale_Colar.Click
        Dim Testo As String = ""
        Try
            ' Clipboard errors are ignored. The text stays "", which ends in the message below.
            If Clipboard.ContainsText Then Testo = Clipboard.GetText()
        Catch ex As Exception
        End Try
        If Not ImpostaNumeriDaTesto(Testo) Then
            MsgBox("A área de transferência não tem dezenas de 01 a 25.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>Unlocks exactly the numbers 1..25 found in Testo; False (nothing changed) when none.</summary>
    Public Function ImpostaNumeriDaTesto(Testo As String) As Boolean
        ' Example: "3, 7; 26 07" gives {3, 7}, since 26 is out of range and 07 repeats 7.
        Dim Numeri = System.Text.RegularExpressions.Regex.Split(Testo, "[^0-9]+").Where(Function(s) s <> "").Select(Function(s) Val(s)).Where(Function(n) n >= 1 And n <= 25).Distinct().ToList()
        If Numeri.Count = 0 Then Return False
        For d As Integer = 1 To 25
            ' Every number not in the text is locked. The Chaves conditions and, once created, the
            ' Conjuntos form follow each number, as in ImpostaTuttiNumeri.
            ArrayDezLF(d - 1) = If(Numeri.Contains(d), d, 0)
            M_Chaves.AssegnaCondSecondoDezenas(d - 1)
            If ConjuntosChaves.Created Then ConjuntosChaves.AssegnaCondSecondoDezenasConjuntos(d - 1)
        Next
        AssegnaImageDezenas()
        AssegnaFisseExcel()
        SistemaModificatoLF = True
        Return True
    End Function

    ''' <summary>Log: the whole current fechamento as the error report shows it (Fechamento()).</summary>
    Private Sub ButtonLog_Click(sender As Object, e As EventArgs) Handles ButtonLog.Click
        ' The dialog shows the text that Fechamento() builds from the current state.
        Errori.Erro = Fechamento()
        Errori.ShowDialog()
    End Sub

    ''' <summary>Erros of the Combinadas groups: how many groups a bet may fail.</summary>
    Private Sub LabelErros_Click(sender As Object, e As EventArgs) Handles LabelErros.Click
        Dim F As New Erros_Combinadas
        F.Erros = Erros_GruppoCombinadas
        ' Only OK takes the new value, updates the label and marks the fechamento as modified.
        ' Disposing the dialog frees it in either case.
        If F.ShowDialog() = DialogResult.OK Then
            Erros_GruppoCombinadas = F.Erros
            LabelErros.Text = Erros_GruppoCombinadas
            SistemaModificatoLF = True
        End If
        F.Dispose()
    End Sub

    ''' <summary>Font size of the Chaves groups (PanelCondizionamento), saved like FontB.</summary>
    Private Sub CbFontA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbFontA.SelectedIndexChanged
        CambiaFontGruppi(CbFontA, "FontA", PanelCondizionamento)
    End Sub

    ''' <summary>Font size of the Afinidade groups.</summary>
    Private Sub CbFontAf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbFontAf.SelectedIndexChanged
        ' The new Afinidade font is also kept in FontFiltriAf.
        FontFiltriAf = New Font("arial", Val(CbFontAf.SelectedItem) * FW, FontStyle.Regular, GraphicsUnit.Pixel)
        CambiaFontGruppi(CbFontAf, "FontAf", PanelCondizionamentoAf)
    End Sub

    Private Sub CambiaFontGruppi(Cb As ComboBox, NomeRegistro As String, Pannello As Control)
        Try
            ' CreateSubKey opens the key or creates it. The index is stored as text under the
            ' given value name, beside FontB.
            Using K As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\TelriLix")
                K.SetValue(NomeRegistro, Format(Cb.SelectedIndex, ""))
            End Using
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
        ' The size is in pixels scaled by FW. It is applied only to labels and number boxes inside
        ' group boxes placed directly in the panel.
        Dim F As New Font("arial", Val(Cb.SelectedItem) * FW, FontStyle.Regular, GraphicsUnit.Pixel)
        For Each G As Control In Pannello.Controls
            If TypeOf G Is GroupBox Then
                For Each L As Control In G.Controls
                    If TypeOf L Is Label Or TypeOf L Is NumericUpDown Then L.Font = F
                Next
            End If
        Next
    End Sub
#End Region

End Class
