Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' One test per filter family of the main form: draws are set, a value is clicked on (and off)
''' through the form's own handlers, and the filter keeps one bet and drops another.
''' </summary>
<Collection("Lotofacil")>
Public Class FiltrosTests

    ''' <summary>
    ''' Every test reaches the main form through this and then sets the global draws and filter
    ''' state its assertions rest on.
    ''' </summary>
    Private Shared Function Form() As Lotofacil
        Return FormPrincipale()
    End Function

    Private Shared Function Aposta(ParamArray N() As Integer) As Byte()
        Return N.Select(Function(x) CByte(x)).ToArray
    End Function

    ''' <summary>
    ''' Builds a sorted bet from the range Inizio to Fine plus the extra numbers, with repeats kept:
    ''' Da(1, 14, 20) gives 1 to 14 and 20, fifteen numbers. A Fine below Inizio - 1 gives
    ''' Enumerable.Range a negative count, which throws.
    ''' </summary>
    Private Shared Function Da(Inizio As Integer, Fine As Integer, ParamArray Altri() As Integer) As Byte()
        Return Enumerable.Range(Inizio, Fine - Inizio + 1).Concat(Altri).OrderBy(Function(x) x).Select(Function(x) CByte(x)).ToArray
    End Function

    ''' <summary>
    ''' Replaces the global draws: column i becomes draw i + 1 in both Numero and Id. The numbers in
    ''' play are set to 1-25, the alternate-draw statistics are switched off and bets are of 15
    ''' numbers, so each filter below works on just these draws.
    ''' </summary>
    Private Shared Sub ImpostaSorteios(ParamArray Col()() As Byte)
        ModuleGlobale.Sorteios = Col.Select(Function(c, i) New ModuleGlobale.TipoSorteios With {.Colonna = c, .Numero = i + 1, .Id = i + 1}).ToArray
        ModuleGlobale.ArrayDezLF = Enumerable.Range(1, 25).Select(Function(x) CByte(x)).ToArray
        ModuleGlobale.EstatisticaJalraniaAttiva = False
        ModuleGlobale.DezJogo = 15
    End Sub

    ''' <summary>
    ''' Calls the handler with the named child as sender, as a click on it would.
    ''' ControlCollection's string indexer yields Nothing for an unknown name, so Assert.NotNull
    ''' stops the test here rather than inside the handler. A second call on the same label is how
    ''' the tests below switch a value back off.
    ''' </summary>
    Private Shared Sub Clicca(Box As Control, Nome As String, Gestore As Action(Of Object, EventArgs))
        Dim L As Control = Box.Controls(Nome)
        Assert.NotNull(L)
        Gestore(L, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub FiltroEstatisticoDistanciaSegueOsSorteiosEOCheckBox()
        Dim L = Form()
        ' 1-15 has no gap, and 1-14 20 skips 15 to 19, a gap of 5; these give the two keys below.
        ImpostaSorteios(Da(1, 15), Da(1, 14, 20))
        ' The list BoxFiltroEstatisticas builds from the draws: keys "5" and "0" (largest gap).
        ModuleGlobale.ListaFiltrosEstGeral = ModuleGlobale.NuovoFiltroEstGeral()
        TelriLix.My.MyProject.Forms.BoxFiltroEstatisticas.Barra.Maximum = 10
        L.CreaFiltroEstDistancia(0, 1)
        Dim Lista = ModuleGlobale.ListaFiltrosEstGeral.ListaFiltro
        Assert.Equal({"5", "0"}, Lista.Select(Function(r) r.StringaEst).ToArray)
        ' The "0" entry is read, marked selected and stored back into the list, and the list then
        ' becomes the form's Distância filter.
        Dim Zero = Lista(1) : Zero.Selecionado = 1 : Lista(1) = Zero
        L.FiltroEstDistancia = ModuleGlobale.ListaFiltrosEstGeral

        ' Only gap 0 is selected: 2-16 has no gap and passes, while 2-15 21 skips 16 to 20 and is
        ' dropped.
        L.CbAtivarFiltroEstDistancia.Checked = True
        Assert.True(L.FiltroEstDistancia.Ativa)
        Assert.True(L.ElaboraFiltroEstatisticasDistancia(Da(2, 16)))
        Assert.False(L.ElaboraFiltroEstatisticasDistancia(Da(2, 15, 21)))

        ' Unticked, the filter is off and the same bet passes.
        L.CbAtivarFiltroEstDistancia.Checked = False
        Assert.False(L.FiltroEstDistancia.Ativa)
        Assert.True(L.ElaboraFiltroEstatisticasDistancia(Da(2, 15, 21)))
    End Sub

    <Fact>
    Public Sub ChavesGrupoComTresDezenas()
        Dim L = Form()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' Emptied first, so NovoGrupoChaves makes box0, the group clicked below.
        ModuleGlobale.GruppoCondLF = Nothing
        L.NovoGrupoChaves()
        Dim Box As Control = L.PanelCondizionamento.Controls("box0")
        For Each n In {"Lcond0", "Lcond1", "Lcond2"}
            Clicca(Box, n, AddressOf L.LabCondA_Click)
        Next
        Clicca(Box, "Lquant3", AddressOf L.LabQuantA_Click)
        ' With three numbers clicked and quantity 3 ticked, a bet must hold all three: 1-15 passes
        ' and 2-16 does not.
        Assert.True(M_Chaves.ControllaCond())
        Assert.True(M_Chaves.ElaboraChaves(Da(1, 15)))
        Assert.False(M_Chaves.ElaboraChaves(Da(2, 16)))

        ' A second click on Lquant3 leaves no quantity ticked, so ControllaCond reports no active
        ' group; removing groups 0 to 0 then leaves none at all.
        Clicca(Box, "Lquant3", AddressOf L.LabQuantA_Click)
        Assert.False(M_Chaves.ControllaCond())
        L.EliminaGruppiChaves(0, 0)
        Assert.Null(ModuleGlobale.GruppoCondLF)
    End Sub

    <Fact>
    Public Sub AfinidadeDezenaBaseComUmaAfinidade()
        Dim L = Form()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' Emptied, so the group made next is boxAf0 and Afinidade(0).
        ModuleGlobale.Afinidade = Nothing
        L.NovoGrupoAfinidade()
        ModuleGlobale.Afinidade(0).NumeroBase = 1
        Dim Box As Control = L.PanelCondizionamentoAf.Controls("boxAf0")
        ' Base 1 with affinity 2, and exactly one affinity number allowed with the base.
        Clicca(Box, "LcondAf1", AddressOf L.LabCondAf_Click)
        Clicca(Box, "LquantAf1", AddressOf L.LabQuantAf_Click)
        Assert.True(L.ControllaCondAf())
        ' The two clicks set position 1 of both NumeriAf and Quantita to 1 and leave Quantita(0)
        ' at 0.
        Assert.Equal(CByte(1), ModuleGlobale.Afinidade(0).NumeriAf(1))
        Assert.Equal({CByte(0), CByte(1)}, ModuleGlobale.Afinidade(0).Quantita.Take(2).ToArray)

        ' Clicking the quantity again clears it, and the condition check fails before the group is
        ' removed.
        Clicca(Box, "LquantAf1", AddressOf L.LabQuantAf_Click)
        Assert.False(L.ControllaCondAf())
        L.EliminaGruppiAfinidade(0, 0)
    End Sub

    <Fact>
    Public Sub Grupos3x8OitoDezenasNoPrimeiroGrupo()
        Dim L = Form()
        ImpostaSorteios(Da(1, 15))
        ' Cleared, so NovoGrupo3x8 starts from no groups.
        L.Grupos3x8.Grupos3x8 = Nothing
        L.NovoGrupo3x8()
        ' L3x80_8 asks for 8 numbers in group 0: 1-15 passes and 2-16 fails.
        Clicca(L.Panel3x8, "L3x80_8", AddressOf L.Lab3x8_Click)
        Assert.True(L.ControllaGrupos3x8())
        Assert.True(L.ElaboraGrupos3x8(Da(1, 15)))
        Assert.False(L.ElaboraGrupos3x8(Da(2, 16)))

        ' The first group becomes the odd numbers 1-15: 3-16 holds only 7 of them.
        Assert.True(L.PersonalizaGrupos3x8("1 3 5 7 9 11 13 15; 2 4 6 8 10 12 14 16; 17 18 19 20 21 22 23 24"))
        Assert.True(L.ElaboraGrupos3x8(Da(1, 15)))
        Assert.False(L.ElaboraGrupos3x8(Da(3, 17)))
        ' A second click frees group 0, so the check fails and 3-17 passes.
        Clicca(L.Panel3x8, "L3x80_8", AddressOf L.Lab3x8_Click)
        Assert.False(L.ControllaGrupos3x8())
        Assert.True(L.ElaboraGrupos3x8(Da(3, 17)))
    End Sub

    <Fact>
    Public Sub LinhasColunasLimparDesligaOFiltro()
        Dim L = Form()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' The grid is drawn from the draws first, and Limpar then clears any choice, so only LC0_5
        ' is ticked.
        M_LinhasColunas.AssegnaValoriLinhasColunas()
        L.LimparLinhasColunas()
        Clicca(L.PanelLinhasColunasDx, "LC0_5", AddressOf M_LinhasColunas.LabLinhasColunas_Click)
        Assert.True(M_LinhasColunas.ControllaLinhaColunas())
        Assert.True(M_LinhasColunas.ElaboraLinhasColunas(Da(1, 15)))
        Assert.False(M_LinhasColunas.ElaboraLinhasColunas(Da(2, 16)))

        ' Limpar on its own switches the filter off: ControllaLinhaColunas fails and 2-16 passes
        ' again.
        L.LimparLinhasColunas()
        Assert.False(M_LinhasColunas.ControllaLinhaColunas())
        Assert.True(M_LinhasColunas.ElaboraLinhasColunas(Da(2, 16)))
    End Sub

    <Fact>
    Public Sub NumerosDiferentesSoDoisNumeros()
        Dim L = Form()
        ModuleGlobale.LivelloRiduzioneLF = 0
        ' ListaColonne is left holding the single bet 1-15, which the ND checks below measure
        ' against.
        ModuleGlobale.ListaColonne.Clear()
        ModuleGlobale.ListaColonne.Add(New ModuleGlobale.TipoColonna With {.Colonna = Da(1, 15)})
        L.CbAtivarND.Checked = True
        ' Reset here, so the assert shows that ticking CbNd2 marks the system changed.
        ModuleGlobale.SistemaModificatoLF = False
        L.CbNd2.Checked = True
        Assert.True(ModuleGlobale.SistemaModificatoLF)
        Assert.True(L.PanelAtivarND.Enabled)
        ' 1-13 16 17 differs from 1-15 in two numbers and passes; 1-14 16 differs in one and is
        ' dropped.
        Assert.True(L.RiduzioneRidCondND(Da(1, 13, 16, 17)))
        Assert.False(L.RiduzioneRidCondND(Da(1, 14, 16)))

        L.CbNd2.Checked = False
        ' Unticked, the one-number difference passes; the list is then emptied because it is
        ' global.
        Assert.True(L.RiduzioneRidCondND(Da(1, 14, 16)))
        ModuleGlobale.ListaColonne.Clear()
    End Sub

    <Fact>
    Public Sub SomasEDDoLoadMostraOsSorteiosEFiltra()
        Dim L = Form()
        ' Shown so the form's Load runs, and Application.DoEvents lets pending messages through
        ' before the grid is drawn.
        If Not L.Visible Then L.Show()
        Application.DoEvents()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' Load sizes the scores (units minus tens digits) and draws their grid: 1-15 scores 54.
        M_Soma_ED.AssegnaValoriSomasED()
        ' Worked: 1 to 9 score 1 to 9, a total of 45, and 10 to 15 score -1, 0, 1, 2, 3, 4, a
        ' total of 9, so 54. The label index is the score less the lowest score, ElMin. 11-25
        ' scores 39, so the label counts one draw.
        Dim Nome As String = "LsomasED" & (54 - ModuleGlobale.SomasED.ElMin)
        Assert.Equal("1", L.PanelSomasED.Controls(Nome).Text)
        Assert.True(L.LLexemploSomasED.Enabled)
        Clicca(L.PanelSomasED, Nome, AddressOf M_Soma_ED.LabSomasED_Click)
        ' With 54 ticked, 2-16 scores 54 - 1 + 5 = 58 and is dropped.
        Assert.True(M_Soma_ED.ElaboraSoma_ED(Da(1, 15)))
        Assert.False(M_Soma_ED.ElaboraSoma_ED(Da(2, 16)))

        ' Unticking leaves no score chosen, so the filter is off.
        Clicca(L.PanelSomasED, Nome, AddressOf M_Soma_ED.LabSomasED_Click)
        Assert.False(M_Soma_ED.ControllaSoma_ED())
        Assert.True(M_Soma_ED.ElaboraSoma_ED(Da(2, 16)))
    End Sub

    ''' <summary>
    ''' The refresh after Baixar when the chosen draws (Benete) hold none of the draws: Somas E/D
    ''' and Soma dos dígitos count nothing and mark no value red, and the refresh reaches its end.
    ''' </summary>
    <Fact>
    Public Sub AtualizacaoSemSorteioContadoNaoMarcaNenhumValor()
        Dim L = Form()
        If Not L.Visible Then L.Show()
        Application.DoEvents()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' No draw has Id 99, so with Benete on no draw is counted.
        ModuleGlobale.ListaSorteiosBenete = New List(Of Integer) From {99}
        ModuleGlobale.CbBeneteAttivo = True
        ' Disabled here, so that finding it enabled afterwards shows the refresh set it.
        L.ButtonFiltroEstOpostos.Enabled = False
        Try
            ModuleGlobale.RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil()
            Dim Etichette = L.PanelSomasED.Controls.OfType(Of Label).Concat(L.PanelSomaDigitos.Controls.OfType(Of Label))
            Assert.DoesNotContain(Etichette, Function(x) x.ForeColor = System.Drawing.Color.Red)
            Assert.True(L.ButtonFiltroEstOpostos.Enabled)
        Finally
            ' Benete is switched off in Finally, so the following tests do not run with it on.
            ModuleGlobale.CbBeneteAttivo = False
        End Try
    End Sub

    <Fact>
    Public Sub AtualizacaoDepoisDeBaixarChegaAoFimEHabilitaConfigurar()
        ' As in the program, the form is made and loaded before any draw is in memory.
        ModuleGlobale.Sorteios = Nothing
        Dim L = Form()
        If Not L.Visible Then L.Show()
        Application.DoEvents()
        ImpostaSorteios(Da(1, 15), Da(11, 25))
        ' Both buttons are disabled, so the asserts after the refresh show that it re-enabled
        ' them.
        L.ButtonFiltroEstOpostos.Enabled = False
        L.ButtonNaipesAuto.Enabled = False
        ModuleGlobale.RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil()
        ' Both draws fill three rows of the card: 8 whole quadrants each.
        Assert.Equal("2", L.PanelQuadrantesFiltro.Controls("Lquad8").Text)
        Assert.True(L.ButtonFiltroEstOpostos.Enabled)
        Assert.True(L.ButtonNaipesAuto.Enabled)
        ' Ticking 8 whole quadrants keeps 1-15 and drops 2-16; the second click unticks it and
        ' 2-16 passes.
        Clicca(L.PanelQuadrantesFiltro, "Lquad8", AddressOf L.Quadrante_Click)
        Assert.True(L.ElaboraQuadrantes(Da(1, 15)))
        Assert.False(L.ElaboraQuadrantes(Da(2, 16)))
        Clicca(L.PanelQuadrantesFiltro, "Lquad8", AddressOf L.Quadrante_Click)
        Assert.True(L.ElaboraQuadrantes(Da(2, 16)))
    End Sub

    ''' <summary>
    ''' With the alternate draws on, the Repetições Grupos B statistics count the groups of those
    ''' draws, not of the real ones.
    ''' </summary>
    <Fact>
    Public Sub FiltroEstRepeticoesGruposBContaOsSorteiosAlternativos()
        ' The alternate draws are saved and restored in Finally, with the switch set back off,
        ' even when an assert fails.
        Dim VecchiJ = ModuleGlobale.SorteiosJalrania
        Try
            Form()
            ' The real draws repeat 1-15 while the alternate ones are 1-15 then 11-25, so counting
            ' the wrong set would give a different key.
            ImpostaSorteios(Da(1, 15), Da(1, 15))
            ModuleGlobale.SorteiosJalrania = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
            ModuleGlobale.EstatisticaJalraniaAttiva = True
            ModuleGlobale.ListaFiltrosEstGeral = ModuleGlobale.NuovoFiltroEstGeral()
            TelriLix.My.MyProject.Forms.BoxFiltroEstatisticas.Barra.Maximum = 10
            M_Repeticoes_Grupos_B.CreaFiltroEstRepeticoesGruposB(0, 1)
            ' Draw 1 groups 1-5, 6-10, 11-15 and the missing 16-20, 21-25; draw 2 is 11..25.
            Assert.Equal({"0-0-5-5-5"}, ModuleGlobale.ListaFiltrosEstGeral.ListaFiltro.Select(Function(r) r.StringaEst).ToArray)
        Finally
            ModuleGlobale.EstatisticaJalraniaAttiva = False
            ModuleGlobale.SorteiosJalrania = VecchiJ
        End Try
    End Sub

End Class
