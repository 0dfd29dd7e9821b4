Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' What the main form's start-up draws and sizes (Grupos pares, CSN, Fechamento(),
''' UltimosConc) and three counts of its statistics, each through the routines a click calls.
''' </summary>
<Collection("Lotofacil")>
Public Class ArranqueTests
    Implements IClassFixture(Of StandInServerFixture)

    Private ReadOnly Fx As StandInServerFixture

    Public Sub New(ByVal Fx As StandInServerFixture)
        Me.Fx = Fx
    End Sub

    ''' <summary>
    ''' The main form, loaded as in the program (with no draws in memory), with a new fechamento
    ''' of 15-number bets.
    ''' </summary>
    Private Shared Function Forma() As Lotofacil
        Dim F As Lotofacil = FormPrincipale()
        If Not F.Visible Then
            ModuleGlobale.Sorteios = Nothing
            F.Show()
        End If
        Application.DoEvents()
        F.NovoFechamentoLF()
        F.ImpostaDezJogo(15)
        Return F
    End Function

    Private Shared Sub ImpostaSorteios(ParamArray Col()() As Integer)
        ModuleGlobale.Sorteios = Col.Select(Function(c, i) Sorteio(i + 1, c)).ToArray()
        ModuleGlobale.EstatisticaJalraniaAttiva = False
    End Sub

    ' 1: the refresh that follows Baixar mails no error report and fills Grupos pares and Naipes.
    <Fact>
    Public Sub AtualizacaoDepoisDeBaixarNaoEnviaRelatorioDeErro()
        Dim F = Forma()
        Dim W = ModuleGlobale.WebService, U = ModuleGlobale.UserName
        Try
            ModuleGlobale.WebService = Nothing : ModuleGlobale.InizializzaWebService()
            ModuleGlobale.WebService.Url = Fx.Url
            ModuleGlobale.UserName = ""
            ImpostaSorteios(DeAte(1, 15), DeAte(11, 25))
            ModuleGlobale.RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil()
            Assert.Empty(Directory.GetFiles(Fx.CartellaEmail))
            Assert.Equal("Sem grupos ativos", F.PanelGruposPares.Controls("SemGruposPares").Text)
            Assert.Equal(2, ModuleGlobale.ArNaipes.Estat.Sum())
        Finally
            ModuleGlobale.WebService = W : ModuleGlobale.UserName = U
        End Try
    End Sub

    ' 2: a CSN range typed in a box switches the filter on, and Gerar keeps the bets in it; each draw
    ' takes its index from the list, and Atualizar estatística counts the draws by it.
    <Fact>
    Public Sub CsnDigitadoFiltraOGerar()
        Dim F = Forma()
        Dim Cartella As String = Path.Combine(Path.GetTempPath(), "TelriLixCsn_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Cartella)
        Dim P As String = ModuleGlobale.PercorsoFileProgramma
        ModuleGlobale.PercorsoFileProgramma = Cartella
        Try
            ' The first three lines of basedadoscsn.csn: CSN 1 is 01-15, CSN 2 is 01-14 16, CSN 3 is 01-14 17.
            File.WriteAllLines(Path.Combine(Cartella, "basedadoscsn.csn"), {"ABCDEFGHIJKLMNO", "ABCDEFGHIJKLMNP", "ABCDEFGHIJKLMNQ"})
            Assert.NotNull(F.PanelCsnBasso.Controls("Lcsn34"))
            F.TextBoxCsnG1Inf.Text = "2" : F.TextBoxCsnG1Sup.Text = "3"
            Escolhe(F, DeAte(1, 16))
            Assert.True(F.Gerar())
            Assert.Equal({Aposta(Unisci(DeAte(1, 14), {16}))}, ModuleGlobale.ListaColonne.Select(Function(c) c.Colonna).ToArray())
            ImpostaSorteios(Unisci(DeAte(1, 14), {17}), DeAte(1, 15), Unisci(DeAte(1, 14), {16}))
            F.AsegnaNudCsn()
            F.AssegnaValoriCSN()
            Assert.Equal({3, 1, 2}, ModuleGlobale.Sorteios.Select(Function(s) s.Id))
            Assert.Equal("2", F.LabelCsnEst1.Text)
            Assert.Equal("3", F.PanelCsnBasso.Controls("Lcsn0").Text)
            Assert.Contains("   3 -    1 /       2", F.PanelCsnBasso.Controls("FrecciaCSN").AccessibleDescription)
        Finally
            F.TextBoxCsnG1Inf.Text = "" : F.TextBoxCsnG1Sup.Text = ""
            F.ListaCsn.Clear()
            ModuleGlobale.PercorsoFileProgramma = P
            Directory.Delete(Cartella, True)
            F.NovoFechamentoLF()
        End Try
    End Sub

    ' 3: Fechamento() (the Log window, the error report) lists the whole fechamento after Novo.
    <Fact>
    Public Sub FechamentoDepoisDeNovoListaAsApostas()
        Dim F = Forma()
        Assert.DoesNotContain("Errore", ModuleGlobale.Fechamento())
        Escolhe(F, DeAte(1, 16))
        Assert.True(F.Gerar())
        Dim S As String = ModuleGlobale.Fechamento()
        Assert.DoesNotContain("Errore", S)
        Assert.Contains("combinaçoes<br/>16<br/>", S)
        F.NovoFechamentoLF()
    End Sub

    ' 4: an arrow popup lists the last 10 draws.
    <Fact>
    Public Sub SetaDeConsecutivosListaOsUltimos10Sorteios()
        Dim F = Forma()
        ImpostaSorteios(Enumerable.Range(1, 12).Select(Function(n) DeAte(1, 15)).ToArray())
        F.AssegnaValoriConsecutivi2()
        Dim T As String = F.PanelConsecutivos2.Controls("FrecciaConsec").AccessibleDescription
        Assert.Contains("ultimos 10 concursos", T)
        Assert.Contains("  12 - ", T) : Assert.Contains("   3 - ", T) : Assert.DoesNotContain("   2 - ", T)
    End Sub

    ' 5: Soma dígitos counts every draw, the first one too.
    <Fact>
    Public Sub SomaDigitosContaOPrimeiroSorteio()
        Dim F = Forma()
        ImpostaSorteios(DeAte(1, 15), DeAte(11, 25))
        F.AssegnaValoriSomaDigitos()
        Assert.Equal("1", F.PanelSomaDigitos.Controls("LSomDig21").Text)
        Assert.Equal("1", F.PanelSomaDigitos.Controls("LSomDig30").Text)
    End Sub

    ' 6: "5 melhores" picks five sums when the fifth cannot be reached but a tie of it can.
    <Fact>
    Public Sub CincoMelhoresSomasComEmpateAlcancavel()
        Dim F = Forma()
        ' Sums 270, 269, 268, 267 twice each; 120 (out of reach of 10-25) and 266 once.
        Dim Sem = Function(n As Integer) DeAte(10, 25).Where(Function(d) d <> n).ToArray()
        ImpostaSorteios(Sem(10), Sem(10), Sem(11), Sem(11), Sem(12), Sem(12), Sem(13), Sem(13), DeAte(1, 15), Sem(14))
        Escolhe(F, DeAte(10, 25))
        M_Somas2.AssegnaValoriSomas2()
        F.CbSelecionarSomasMelhores.SelectedIndex = -1
        F.CbSelecionarSomasMelhores.SelectedItem = "5"
        Assert.Equal(5, CInt(M_Somas2.QuantitaLabelSelezionateSomas2()))
        Assert.Equal(CByte(1), ModuleGlobale.Somas2.Somas(266 - ModuleGlobale.Somas2.GamaMax.Inicio))
        F.NovoFechamentoLF()
    End Sub

    ' 7: Somas E/D, with its statistics box open, a click on a value lists the draws with it.
    <Fact>
    Public Sub SomasEDComACaixaAbertaListaOsSorteiosDoValor()
        Dim F = Forma()
        ImpostaSorteios(DeAte(1, 15), DeAte(11, 25), DeAte(1, 15))
        M_Soma_ED.AssegnaValoriSomasED()
        F.BoxEst_Click(F.PanelSomasED.Controls("FrecciaSomasED"), EventArgs.Empty)
        Try
            ' 01-15 scores 54.
            M_Soma_ED.LabSomasED_Click(F.PanelSomasED.Controls("LsomasED" & (54 - ModuleGlobale.SomasED.ElMin)), EventArgs.Empty)
            Assert.Equal("3" & vbNewLine & "1" & vbNewLine, TelriLix.My.MyProject.Forms.BoxEstatisticasSorteios.LabelSorteios.Text)
        Finally
            If TelriLix.My.MyProject.Forms.BoxEstatisticas.Created Then TelriLix.My.MyProject.Forms.BoxEstatisticas.Close()
        End Try
    End Sub

End Class
