Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' The Soltaza box of the Processamento tab, through the routines its two file buttons
''' and its options call (the file dialog left out).
''' </summary>
<Collection("Lotofacil")>
Public Class ArquivoSoltazaTests
    Implements IDisposable

    Private ReadOnly Arquivo As String = Path.GetTempFileName()
    Private ReadOnly VecchiSorteios() As TipoSorteios = ModuleGlobale.Sorteios

    Public Sub Dispose() Implements IDisposable.Dispose
        ModuleGlobale.Sorteios = VecchiSorteios
        LF.SorteiosN = Nothing
        LF.RbEstSoltazaDaFile.Checked = True
        LF.CbAtivarExcluirDaFileSoltaza.Checked = False
        LF.LabelPathExcluirDaFileSoltaza.Text = ""
        File.Delete(Arquivo)
    End Sub

    Private Shared Function Forma() As Lotofacil
        If Not LF.Visible Then LF.Show()
        Application.DoEvents()
        LF.NovoFechamentoLF()
        Return LF
    End Function

    ''' <summary>Draws counted on the Pares, Soma dos algarismos, Distância, Posições and Somas tabs.</summary>
    Private Shared Function Totais(F As Lotofacil) As Integer()
        Dim Soma = Function(P As Control, Nome As String) P.Controls.Cast(Of Control).Where(Function(c) c.Name.StartsWith(Nome, StringComparison.OrdinalIgnoreCase)).Sum(Function(c) CInt(Val(c.Text)))
        Return {Soma(F.PanelPares, "Lpari"), Soma(F.PanelAlgSomas, "AlgSM"), Soma(F.PanelMaxDistancia, "LMax"), Soma(F.PanelPosizioniDX, "LP"), Soma(F.PanelSomas2, "SM2")}
    End Function

    Private Shared Function Pares(F As Lotofacil) As String()
        Return {7, 8, 12}.Select(Function(k) F.PanelPares.Controls("Lpari" & k).Text).ToArray()
    End Function

    <Fact>
    Public Sub EstatisticasDoArquivoEDeVoltaDosSorteiosBaixados()
        Dim F = Forma()
        ModuleGlobale.Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(2, 16))}
        F.RbEstSoltazaDaSorteios.Checked = True
        File.WriteAllLines(Arquivo, {"cabeçalho", "01 02 03"})
        Assert.Equal(0, F.ImportaFileSoltaza(Arquivo))
        Assert.False(F.RbEstSoltazaDaFile.Enabled)

        File.WriteAllLines(Arquivo, {"Sorteios", "01 02 03 04 05 06 07 08 09 10 11 12 13 14 15",
            "11;12;13;14;15;16;17;18;19;20;21;22;23;24;25", "02,04,06,08,10,12,14,16,18,20,22,24,01,03,05",
            "15-14-13-12-11-10-09-08-07-06-05-04-03-02-01", "02 03 04 05 06 07 08 09 10 11 12 13 14 15 16",
            "01 01 03 04 05 06 07 08 09 10 11 12 13 14 15", "01 02 03 04 05 06 07 08 09 10 11 12 13 14"})
        Assert.Equal(5, F.ImportaFileSoltaza(Arquivo))
        F.RbEstSoltazaDaFile.Checked = True
        Assert.Equal({5, 5, 5, 75, 5}, Totais(F))
        Assert.Equal({"3", "1", "1"}, Pares(F))

        F.RbEstSoltazaDaSorteios.Checked = True
        Assert.Equal({2, 2, 2, 30, 2}, Totais(F))
        Assert.Equal({"1", "1", "0"}, Pares(F))
    End Sub

    ''' <summary>The Distância tab counts a bet of the file in the row of its widest gap, as it does a draw.</summary>
    <Fact>
    Public Sub DistanciaDoArquivoNaLinhaDoMaiorPulo()
        Dim F = Forma()
        ' 12 to 17 leaves out 13, 14, 15 and 16: the widest gap is 4.
        File.WriteAllLines(Arquivo, {"01 02 03 04 05 06 07 08 09 10 11 12 17 20 25"})
        Assert.Equal(1, F.ImportaFileSoltaza(Arquivo))
        F.RbEstSoltazaDaFile.Checked = True
        Assert.Equal("1", F.PanelMaxDistancia.Controls("LMax4").Text)
    End Sub

    <Fact>
    Public Sub GerarDeixaForaAsApostasDoArquivo()
        Dim F = Forma()
        Escolhe(F, Enumerable.Range(1, 16))
        F.ImpostaDezJogo(15)
        File.WriteAllLines(Arquivo, {"01 02 03 04 05 06 07 08 09 10 11 12 13 14 15",
            "16;15;14;13;12;11;10;09;08;07;06;05;04;03;02", "01,03,04,05,06,07,08,09,10,11,12,13,14,15,16"})
        Assert.Equal(3, F.ImportaExcluirSoltaza(Arquivo))
        F.CbAtivarExcluirDaFileSoltaza.Checked = True
        Assert.True(F.Gerar())
        ' The 16 bets of 15 out of 1..16, less the three of the file (without 16, 1 and 2).
        Dim Fora = ListaColonne.Select(Function(c) Enumerable.Range(1, 16).Except(c.Colonna.Select(Function(d) CInt(d))).Single())
        Assert.Equal(DeAte(3, 15), Fora.OrderBy(Function(d) d).ToArray())
    End Sub

    ''' <summary>With "Filtragem AND" ticked, Sanduíche drops the same bets as unticked.</summary>
    <Fact>
    Public Sub FiltragemAndAplicaOSanduiche()
        Dim F = Forma()
        Dim VecchiPari As TipoPari = PariLF
        Try
            Escolhe(F, Enumerable.Range(1, 18))
            F.ImpostaDezJogo(15)
            ReDim PariLF.Pari(15) : PariLF.Pari(7) = 1 : PariLF.Pari(8) = 1 : PariLF.Attivo = True
            M_Sanduiche.ControllaSanduiche_1() : Sanduiche_1.Filtro01(1) = 1 : M_Sanduiche.ControllaSanduiche_1()
            Dim Apostas = Function(Soltaza As Boolean) As Integer
                              F.CbSoltaza.Checked = Soltaza
                              Assert.True(F.Gerar())
                              Return ListaColonne.Count
                          End Function
            ' Of the 648 bets with 7 or 8 even numbers, 30 have Sanduíche 1 = 1.
            Assert.Equal(30, Apostas(False))
            Assert.Equal(30, Apostas(True))
        Finally
            F.CbSoltaza.Checked = False
            PariLF = VecchiPari
            Sanduiche_1.Filtro01 = Nothing : M_Sanduiche.ControllaSanduiche_1()
        End Try
    End Sub

End Class
