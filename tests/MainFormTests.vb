Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' Main form jobs through the form's own routines. The form is the program's default
''' instance (My.Forms.Lotofacil, a New Lotofacil), because the modules address it by that name.
''' </summary>
<Collection("Lotofacil")>
Public Class MainFormTests

    ''' <summary>
    ''' Every test locks this shared object around its whole body, so no two tests here touch the
    ''' shared form and module state (ListaColonne, ArrayDezLF, LivelloRiduzioneLF) at the same
    ''' time.
    ''' </summary>
    Private Shared ReadOnly Bloqueio As New Object

    ''' <summary>
    ''' Returns the main form shown and with pending messages pumped, then starts a new fechamento.
    ''' The save test shows what that start does: ListaColonne is left empty and ArrayDezLF holds 1
    ''' to 25.
    ''' </summary>
    Private Shared Function Forma() As Lotofacil
        Dim F As Lotofacil = FormPrincipale()
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        F.NovoFechamentoLF()
        Return F
    End Function

    ''' <summary>Pares filter: only bets with these counts of even numbers, clicked on its labels.</summary>
    Private Shared Sub FiltroPares(F As Lotofacil, ParamArray Conte() As Integer)
        ' Each count is turned into a label name, so 8 clicks "Lpari8". The label's click handler
        ' in M_Pares is called directly, as a user's click would call it.
        For Each k In Conte
            M_Pares.LabPari_Click(F.PanelPares.Controls("Lpari" & k), EventArgs.Empty)
        Next
    End Sub

    ''' <summary>
    ''' Counts the even numbers in a bet; for 1..15 the count is 7 (2, 4, …, 14).
    ''' </summary>
    Private Shared Function Pari(C As Byte()) As Integer
        Return C.Count(Function(n) n Mod 2 = 0)
    End Function

    ''' <summary>
    ''' Generates bets of 15, 16 and 17 numbers from the numbers 1 to 18, keeping only bets with 7
    ''' or 8 even numbers, and reduces them. It then checks each size, the filter, the reduction
    ''' rule between every pair of bets, the total label and the menu.
    ''' </summary>
    <Fact>
    Public Sub GerarFechamento15_16_17ComReducaoEFiltro()
        SyncLock Bloqueio
            Dim F = Forma()
            For Each Tamanho As Byte In {15, 16, 17}
                ' Starts a new fechamento for each size, so the bets and the filter of the
                ' previous size don't carry over.
                F.NovoFechamentoLF()
                Escolhe(F, Enumerable.Range(1, 18))
                F.ImpostaDezJogo(Tamanho)
                FiltroPares(F, 7, 8)
                ' Sets the reduction level: 15 gives 13, 16 gives 14 and 17 gives min(14, 15) =
                ' 14.
                F.ImpostaLivelloRiduzione(Math.Min(14, Tamanho - 2))
                Assert.True(F.Gerar())
                Dim Apostas = ListaColonne.Select(Function(c) c.Colonna).ToList()
                Assert.NotEmpty(Apostas)
                ' The reduction must leave fewer bets than contacolfisse reports.
                Assert.True(Apostas.Count < F.contacolfisse())
                Assert.All(Apostas, Sub(c)
                                        Assert.Equal(CInt(Tamanho), c.Length)
                                        Assert.InRange(Pari(c), 7, 8)
                                    End Sub)
                ' Every pair of bets must share fewer numbers than the reduction level.
                For i = 0 To Apostas.Count - 1
                    For j = i + 1 To Apostas.Count - 1
                        Assert.True(Apostas(i).Intersect(Apostas(j)).Count() < LivelloRiduzioneLF)
                    Next
                Next
                Assert.Equal(CStr(Apostas.Count), F.LabelElaborate.Text)
                Assert.True(F.MenuP_Combinacoes.Enabled)
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Round trip of a saved fechamento of 17 numbers, with bets of 16, 8 even numbers and level
    ''' 13. The closing is saved, cleared, reopened and compared with what it held before.
    ''' </summary>
    <Fact>
    Public Sub SalvaNovoEAbreOFechamento()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, {1, 2, 3, 5, 8, 9, 10, 11, 13, 14, 16, 18, 20, 21, 22, 24, 25})
            F.ImpostaDezJogo(16)
            FiltroPares(F, 8)
            F.ImpostaLivelloRiduzione(13)
            F.Gerar()
            ' Clone keeps a copy of the selection for comparison after the reset below changes
            ' ArrayDezLF.
            Dim Numeri = CType(ArrayDezLF.Clone(), Byte())
            ' Each bet is turned into a string such as "1-2-3-…", so the bets are compared by
            ' their numbers.
            Dim Apostas = ListaColonne.Select(Function(c) String.Join("-", c.Colonna)).ToList()
            Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-teste.flt")
            Assert.True(F.SalvaFechamento(Arquivo))

            F.NovoFechamentoLF()
            Assert.Empty(ListaColonne)
            Assert.All(Enumerable.Range(0, 25), Sub(i) Assert.Equal(CByte(i + 1), ArrayDezLF(i)))

            Assert.True(F.ApriFechamento(Arquivo))
            Assert.Equal(Numeri, ArrayDezLF)
            Assert.Equal(Apostas, ListaColonne.Select(Function(c) String.Join("-", c.Colonna)).ToList())
            Assert.Equal(CByte(16), DezJogo)
            Assert.True(F.Rb16Num.Checked)
            Assert.Equal(13, LivelloRiduzioneLF)
            ' A count of 1 at index 8 means the 8-even filter was restored by the open.
            Assert.Equal(CByte(1), PariLF.Pari(8))
        End SyncLock
    End Sub

    ''' <summary>
    ''' Writes a reduced-system file by hand and loads it through the radio button. The file holds
    ''' 17 chosen numbers followed by eight zeros, the level 14 and three consecutive bets. With a
    ''' 7-even filter, generation must keep two of those bets.
    ''' </summary>
    <Fact>
    Public Sub GerarComSistemaReduzido()
        SyncLock Bloqueio
            Dim F = Forma()
            ' Turns each number n into the character with code 48 + n, so 1 becomes "1", 10
            ' becomes ":" and 0 becomes "0".
            Dim Cod = Function(ns As IEnumerable(Of Integer)) New String(ns.Select(Function(n) ChrW(48 + n)).ToArray())
            Dim Apostas = {Enumerable.Range(1, 15), Enumerable.Range(2, 15), Enumerable.Range(3, 15)}
            Dim Linhas As New List(Of String) From {"True", "0", Cod(Enumerable.Range(1, 17).Concat({0, 0, 0, 0, 0, 0, 0, 0})), "3", "14"}
            Linhas.AddRange(Enumerable.Repeat("", 16))
            Linhas.AddRange(Apostas.Select(Cod))
            Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-teste.lre")
            File.WriteAllLines(Arquivo, Linhas)
            F.TextBoxCaricaPercorsoReduzidos.Text = Arquivo
            ' The click loads the file named in the text box. The zero read into slot 17 shows
            ' that the eight trailing zeros were taken as read.
            F.RadioButtonReduzidos.PerformClick()
            Assert.True(F.RadioButtonReduzidos.Checked)
            Assert.Equal(14, LivelloRiduzioneLF)
            Assert.Equal(CByte(0), ArrayDezLF(17))
            FiltroPares(F, 7)
            Assert.True(F.Gerar())
            ' 1..15 and 3..17 hold 7 even numbers, 2..16 holds 8.
            Assert.Equal({"1-15", "3-17"}, ListaColonne.Select(Function(c) c.Colonna.First() & "-" & c.Colonna.Last()).ToArray())
        End SyncLock
    End Sub

    ''' <summary>
    ''' Imports a text list whose lines use ";", "," or spaces between numbers. Three bets are
    ''' counted, not five: the fourth line repeats 01, and the header is not a bet.
    ''' </summary>
    <Fact>
    Public Sub ImportaListaTxtEGera()
        SyncLock Bloqueio
            Dim F = Forma()
            Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-teste.txt")
            File.WriteAllLines(Arquivo, {
                "01;02;03;04;05;06;07;08;09;10;11;12;13;14;15",
                "02,04,06,08,10,12,14,16,18,20,22,24,01,03,05",
                "11 12 13 14 15 16 17 18 19 20 21 22 23 24 25",
                "01-01-03-04-05-06-07-08-09-10-11-12-13-14-15",
                "cabeçalho"})
            Assert.Equal(3, F.ImportaFileTxt(Arquivo))
            ' Importing switches the form to the imported-list mode, from which Gerar builds the
            ' bets.
            Assert.True(F.RadioButtonExcel.Checked)
            Assert.True(F.Gerar())
            Assert.Equal(3, ListaColonne.Count)
            ' The second line's numbers come back in ascending order.
            Assert.Equal(New Byte() {1, 2, 3, 4, 5, 6, 8, 10, 12, 14, 16, 18, 20, 22, 24}, ListaColonne(1).Colonna)
        End SyncLock
    End Sub

    <Fact>
    Public Sub ExportarTxtSoParaAssinante()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, Enumerable.Range(1, 16))
            F.ImpostaDezJogo(15)
            F.Gerar()
            TipoUtente = ""
            ' The value stays Nothing if the timer never saw the dialog, and Assert.False does not
            ' accept Nothing as false.
            Dim OkAtivo As Boolean? = Nothing
            ' This is a Windows Forms timer, so it ticks on the message loop that the modal export
            ' dialog runs while PerformClick below is blocked.
            Dim T As New Timer With {.Interval = 300}
            AddHandler T.Tick, Sub()
                                   T.Stop()
                                   Dim E As ExportaTxt = TelriLix.My.MyProject.Forms.ExportaTxt
                                   OkAtivo = E.ButtonOk.Enabled
                                   E.ButtonOk.PerformClick()
                                   E.Close()
                               End Sub
            T.Start()
            F.MenuP_Arquivos_Exportar_Txt.PerformClick()
            Assert.False(OkAtivo)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Number 1 is fixed through the first fixed-number label, and 19 random bets are drawn over 20
    ''' numbers. Each of the other 19 numbers must appear a nearly equal number of times, and every
    ''' bet must hold 1.
    ''' </summary>
    <Fact>
    Public Sub AleatorioComFixasUsaTodasAsDezenasNaMesmaProporcao()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, Enumerable.Range(1, 20))
            F.ImpostaDezJogo(15)
            F.LFisse_Click(F.PanelFixas.Controls("Lfisse0"), EventArgs.Empty)
            Dim Apostas = ElaboraAleatorio.GeraApostasCasuali(19, Nothing)
            ' All 19 bets must be different.
            Assert.Equal(19, Apostas.Select(Function(c) String.Join("-", c)).Distinct().Count())
            Assert.All(Apostas, Sub(c) Assert.Contains(CByte(1), c))
            ' 19 bets x 14 free numbers over 19 free numbers: about 14 times each.
            Dim Usi = Enumerable.Range(2, 19).Select(Function(n) Apostas.Where(Function(c) c.Contains(CByte(n))).Count()).ToList()
            Assert.True(Usi.Max() - Usi.Min() <= 2)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Method 1 draws 10 different bets out of the fechamento of 17 numbers.
    ''' </summary>
    <Fact>
    Public Sub AleatorioMetodo1ExtraiDoFechamento()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, Enumerable.Range(1, 17))
            F.ImpostaDezJogo(15)
            F.CbAtivarElaboraAleatorio.Checked = True
            F.RbMetodo1.Checked = True
            F.TbApostasAleatorias.Text = "10"
            Assert.True(F.Gerar())
            Assert.Equal(10, ListaColonne.Count)
            Assert.Equal(10, ListaColonne.Select(Function(c) String.Join("-", c.Colonna)).Distinct().Count())
        End SyncLock
    End Sub

    ''' <summary>
    ''' Method 3 makes 4 random bets that obey the reduction level: any two bets share at most 12
    ''' numbers.
    ''' </summary>
    <Fact>
    Public Sub AleatorioMetodo3ReduzCadaAposta()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, Enumerable.Range(1, 18))
            F.ImpostaDezJogo(15)
            F.ImpostaLivelloRiduzione(13)
            F.CbAtivarElaboraAleatorio.Checked = True
            F.RbMetodo3.Checked = True
            F.TbApostasAleatorias.Text = "4"
            Assert.True(F.Gerar())
            Dim Apostas = ListaColonne.Select(Function(c) c.Colonna).ToList()
            Assert.Equal(4, Apostas.Count)
            For i = 0 To 3
                For j = i + 1 To 3
                    Assert.True(Apostas(i).Intersect(Apostas(j)).Count() < 13)
                Next
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Pasted text is read as numbers: 30 and "xx" are dropped, and "7" becomes "07". Text with no
    ''' valid number returns False and leaves the earlier selection unchanged.
    ''' </summary>
    <Fact>
    Public Sub ColarEscolheAsDezenasDoTexto()
        SyncLock Bloqueio
            Dim F = Forma()
            Assert.True(F.ImpostaNumeriDaTesto("01 05, 7;25 30 xx"))
            Assert.Equal("01 05 07 25", F.TestoNumeriSelezionati())
            Assert.False(F.ImpostaNumeriDaTesto("nada"))
            Assert.Equal("01 05 07 25", F.TestoNumeriSelezionati())
        End SyncLock
    End Sub

    ''' <summary>
    ''' With 16 numbers chosen, bets of 17 give a total of 0 and bets of 16 give exactly one
    ''' combination.
    ''' </summary>
    <Fact>
    Public Sub TotalSegueOTamanhoDaAposta()
        SyncLock Bloqueio
            Dim F = Forma()
            Escolhe(F, Enumerable.Range(1, 16))
            F.ImpostaDezJogo(17)
            Assert.Equal("0", F.LabelTotali.Text)
            F.ImpostaDezJogo(16)
            Assert.Equal("1", F.LabelTotali.Text)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Filter first, then reduce: the total shows every filtered bet that awaits reduction.
    ''' </summary>
    <Fact>
    Public Sub FiltraDepoisReduzMostraTodasAsApostasFiltradas()
        SyncLock Bloqueio
            Dim F = Forma()
            ' 1-18 holds 9 even and 9 odd numbers: bets of 16 with 8 even leave out one of each
            ' (9 x 9); bets of 17 with 8 even leave out one even number (9).
            For Each Caso In {Tuple.Create(CByte(16), "81"), Tuple.Create(CByte(17), "9")}
                F.NovoFechamentoLF()
                Escolhe(F, Enumerable.Range(1, 18))
                F.ImpostaDezJogo(Caso.Item1)
                FiltroPares(F, 8)
                F.ImpostaLivelloRiduzione(14)
                ' Selects filtering before reduction; the Finally block sets the combined mode
                ' again and clears the closing, so later tests start from the usual mode.
                F.RbPrimaFiltraDopoRiduce.Checked = True
                Try
                    Assert.True(F.Gerar())
                    Assert.Equal(Caso.Item2, F.LabelTotali.Text)
                Finally
                    F.RadioButtonRidInsieme.Checked = True
                    F.NovoFechamentoLF()
                End Try
            Next
        End SyncLock
    End Sub

End Class
