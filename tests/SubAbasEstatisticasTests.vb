Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' Four statistic sub-tabs drawn by the main form's Load (Pulos › Espaços, Repetições ›
''' Todos B and Linhas/Colunas, Naipes › Colunas). Each test puts draws in memory, fills the
''' sub-tab as its tab change does, clicks values and checks that Gerar from 18 numbers keeps
''' exactly the bets with those values.
''' </summary>
<Collection("Lotofacil")>
Public Class SubAbasEstatisticasTests

    Private ReadOnly F As Lotofacil

    Public Sub New()
        F = FormPrincipale()
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        F.NovoFechamentoLF()
    End Sub

    ''' <summary>
    ''' Gerar on 1-18 in bets of 15: the bets kept are exactly the 15-number subsets of 1-18 that
    ''' Tem accepts.
    ''' </summary>
    Private Sub GeraEConfere(Tem As Func(Of Byte(), Boolean))
        Escolhe(F, Enumerable.Range(1, 18))
        F.ImpostaDezJogo(15)
        Assert.True(F.Gerar())
        Dim Esperadas As New List(Of String)
        For a = 1 To 16
            For b = a + 1 To 17
                For c = b + 1 To 18
                    Dim Fora = {a, b, c}
                    Dim Col = Aposta(DeAte(1, 18).Where(Function(n) Not Fora.Contains(n)).ToArray())
                    If Tem(Col) Then Esperadas.Add(String.Join("-", Col))
                Next
            Next
        Next
        Assert.NotEmpty(Esperadas)
        Assert.Equal(Esperadas.OrderBy(Function(s) s), ListaColonne.Select(Function(c) String.Join("-", c.Colonna)).OrderBy(Function(s) s))
    End Sub

    ''' <summary>Espaços: runs of numbers left out, before, between and after the drawn ones.</summary>
    Private Shared Function Espacos(Col As Byte()) As Integer
        Return Enumerable.Range(1, 25).Count(Function(n) Not Col.Contains(CByte(n)) AndAlso (n = 1 OrElse Col.Contains(CByte(n - 1))))
    End Function

    <Fact>
    Public Sub EspacosContaOsSorteiosEFiltra()
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25)), Sorteio(3, Unisci(DeAte(1, 14), {16}))}
        M_Interrupcoes.AssegnaValoriInterrupcoes()
        Assert.Equal({"0", "2", "1", "0"}, Enumerable.Range(0, 4).Select(Function(k) F.PanelInterrupcoes.Controls("Intp" & k).Text))
        Dim L As Label = F.PanelInterrupcoes.Controls("Intp2")
        M_Interrupcoes.Lintp_Click(L, EventArgs.Empty)
        Try
            GeraEConfere(Function(c) Espacos(c) = 2)
        Finally
            M_Interrupcoes.Lintp_Click(L, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub RepeticoesTodosBContaOsPares()
        ' Shared numbers: draws 1-2 14, 1-3 5, 2-3 6; each pair counts both ways.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16)), Sorteio(3, DeAte(11, 25))}
        AsegnaNudRepeticoesTodosB()
        AssegnaValoriRepeticoesTodosB()
        Dim Terco As String = Format(CSng(100 * 2 / 6), "#0.00") & "%"
        For Each k In {5, 6, 14}
            Assert.Equal(Terco, F.PanelRepeticoesTodosB.Controls("LrepetTodosB" & k).Text)
        Next
        Assert.Equal(Format(0, "#0.00") & "%", F.PanelRepeticoesTodosB.Controls("LrepetTodosB10").Text)
        ' Every draw but the last must share 12 or 13 numbers with the bet.
        Dim Cliques = {F.PanelRepeticoesTodosB.Controls("LrepetTodosB12"), F.PanelRepeticoesTodosB.Controls("LrepetTodosB13")}
        For Each L In Cliques : LabRepetTodosB_Click(L, EventArgs.Empty) : Next
        Try
            GeraEConfere(Function(c) Sorteios.Take(2).All(Function(s) {12, 13}.Contains(c.Intersect(s.Colonna).Count())))
        Finally
            For Each L In Cliques : LabRepetTodosB_Click(L, EventArgs.Empty) : Next
        End Try
    End Sub

    ''' <summary>Numbers of a bet in each row of the card (1-5, 6-10, ...), as in TrovaSL.</summary>
    Private Shared Function Linhas(Col As Byte()) As Integer()
        Return Enumerable.Range(0, 5).Select(Function(r) Col.Count(Function(n) (n - 1) \ 5 = r)).ToArray()
    End Function

    <Fact>
    Public Sub RepeticoesLinhasColunasContaEFiltraPeloSorteioDeReferencia()
        ' Rows 5-5-5-0-0 against 0-0-5-5-5: one the same; every column holds 3 in both draws.
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
        RepeticoesLC.SorteioDeReferencia = 0
        F.AssegnaNUDsorteioDeReferenciaLC()
        F.AssegnaValoriRepeticoesLC()
        Assert.Equal("1", F.PanelRepeticoesL.Controls("Ll1").Text)
        Assert.Equal("0", F.PanelRepeticoesL.Controls("Ll0").Text)
        Assert.Equal("1", F.PanelRepeticoesC.Controls("Lc5").Text)
        Dim L As Label = F.PanelRepeticoesL.Controls("Ll1")
        F.LabRepeticoesL_Click(L, EventArgs.Empty)
        Try
            Dim Rif = Linhas(Sorteios(1).Colonna)
            GeraEConfere(Function(c) Linhas(c).Where(Function(q, r) q = Rif(r)).Count() = 1)
        Finally
            F.LabRepeticoesL_Click(L, EventArgs.Empty)
        End Try
    End Sub

    ''' <summary>Naipes colunas of a bet: numbers in columns 1-2, 3 and 4-5 of the card.</summary>
    Private Shared Function NaipesColunasDe(Col As Byte()) As String
        Dim Q = {0, 0, 0}
        For Each n In Col
            Q({0, 0, 1, 2, 2}((n - 1) Mod 5)) += 1
        Next
        Return String.Join(".", Q)
    End Function

    <Fact>
    Public Sub NaipesColunasContaEFiltraOsTresNaipes()
        ' Three rows of the card give 6.3.6; columns 1-3 whole give 10.5.0.
        Dim Cols13 = {1, 2, 6, 7, 11, 12, 16, 17, 21, 22, 3, 8, 13, 18, 23}
        Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25)), Sorteio(3, Cols13.OrderBy(Function(n) n).ToArray())}
        ' Titles follow the bet size (15 here), as the start-up and an opened file give them.
        DezJogo = 15 : M_NaipesColunas.AssegnaTitoloNaipesColunas()
        M_NaipesColunas.AssegnaValoriNaipesColunas()
        Dim Slot = Function(t As String) F.PanelNaipesColunas.Controls("NaipeCo" & Array.FindIndex(NaipesColunas.Filtro, Function(x) x.Titolo = t))
        Assert.Equal("2", Slot("6.3.6").Text)
        Assert.Equal("1", Slot("10.5.0").Text)
        Assert.True(F.LLExemploNaipesColunas.Enabled)
        Dim Cliques = {Slot("6.3.6"), Slot("7.3.5")}
        For Each L In Cliques : M_NaipesColunas.NaipesColunas_Click(L, EventArgs.Empty) : Next
        Try
            GeraEConfere(Function(c) {"6.3.6", "7.3.5"}.Contains(NaipesColunasDe(c)))
        Finally
            For Each L In Cliques : M_NaipesColunas.NaipesColunas_Click(L, EventArgs.Empty) : Next
        End Try
    End Sub

End Class
