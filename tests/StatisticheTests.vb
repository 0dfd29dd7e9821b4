Imports TelriLix
Imports System.Windows.Forms

Public Class StatisticheTests

    ''' <summary>
    ''' Builds a draw dated 2020-01-01 plus Numero days, with the numbers narrowed to Byte and kept
    ''' in the order given, so B below stays unsorted.
    ''' </summary>
    Private Shared Function Sorteio(ByVal Numero As Integer, ByVal ParamArray N() As Integer) As TipoSorteios
        Dim S As New TipoSorteios
        S.Numero = Numero
        S.Data = New Date(2020, 1, 1).AddDays(Numero)
        S.Colonna = N.Select(Function(x) CByte(x)).ToArray
        Return S
    End Function

    ''' <summary>Draw k (0-based) holds the 15 numbers from k + 1 going round 1-25, in order as a real draw.</summary>
    Private Shared Function Giro(ByVal Quanti As Integer) As TipoSorteios()
        Dim L As New List(Of TipoSorteios)
        For K As Integer = 0 To Quanti - 1
            Dim Kk As Integer = K
            ' Example: K = 11 gives (11 + j) Mod 25 + 1 for j = 0..14, which is 12..25 then 1,
            ' sorted to 1, 12..25. That is draw 12, which the consecutive-count comment further
            ' down relies on.
            L.Add(Sorteio(K + 1, Enumerable.Range(0, 15).Select(Function(j) ((Kk + j) Mod 25) + 1).OrderBy(Function(x) x).ToArray))
        Next
        Return L.ToArray
    End Function

    <Fact>
    Public Sub Figure()
        Dim A = Sorteio(1, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15)
        Dim B = Sorteio(2, 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 2, 4)
        Assert.Equal(15, Statistiche.ContaConsecutivi(A.Colonna))
        Assert.Equal(5, Statistiche.ContaConsecutivi(B.Colonna))
        ' A holds the evens 2, 4, ..., 14, seven of them.
        Assert.Equal(7, Statistiche.ContaPari(A.Colonna))
        Assert.Equal(1L, Statistiche.CalcolaCsn(A.Colonna))
        ' The asserts pin 1..15 to 1 and 11..25 to 3268760, which is C(25,15), the count of all
        ' 15-number bets from 25.
        Assert.Equal(3268760L, Statistiche.CalcolaCsn(Enumerable.Range(11, 15).Select(Function(x) CByte(x)).ToArray))
    End Sub

    <Fact>
    Public Sub AtrasosESequencias()
        Dim S As New List(Of TipoSorteios)(Giro(30))
        Dim Att, Mx, CMx As Integer, Med As Double
        ' 25 is in draws 11..25 (k = 10..24): absent in draws 1..10, then runs 11..25, absent 26..30.
        Statistiche.CalcolaAtraso(S, 25, Att, Mx, CMx, Med)
        ' Att 5 counts draws 26..30, where 25 has been absent since it last showed. Mx 10 is the
        ' gap over draws 1..10, and CMx 11 is the draw that ends that gap.
        Assert.Equal(5, Att)
        Assert.Equal(10, Mx)
        Assert.Equal(11, CMx)
        Statistiche.CalcolaSequencia(S, 25, Att, Mx, CMx, Med)
        ' 25 is absent from the last draw, so the current run is 0. The longest run is 15 draws
        ' (11..25) and ends at draw 25.
        Assert.Equal(0, Att)
        Assert.Equal(15, Mx)
        Assert.Equal(25, CMx)
        Dim T() As Integer = Statistiche.CalcolaTotali(S)
        ' The totals are indexed by the number itself, and every draw adds 15, so 30 draws sum to
        ' 450.
        Assert.Equal(15, T(25))
        Assert.Equal(30 * 15, T.Sum)
        Dim Q() As Integer = Statistiche.CalcolaRepeticoes(S, 1)
        Assert.Equal(14, Q(0))
        Assert.Equal(1, Q(13))
        Dim M(,) As Integer = Statistiche.CalcolaLinhasColunas(S.Take(1).ToList)
        Assert.Equal(1, M(0, 5))
        Assert.Equal(1, M(3, 0))
        Assert.Equal(1, M(5, 3))
    End Sub

    <Fact>
    Public Sub Finestra()
        ' The draws are cleared before the main form is first touched, so the form is built with
        ' no draws in memory.
        ModuleGlobale.Sorteios = Nothing
        Dim Principale = TelriLix.My.MyProject.Forms.Lotofacil ' the main form exists before the draws, as in the program
        ModuleGlobale.Sorteios = Giro(30)
        ' The single bet 1..15 is the one the Confrontar tab compares against the draws.
        ModuleGlobale.ListaColonne.Clear()
        Dim C As New TipoColonna
        C.Colonna = Enumerable.Range(1, 15).Select(Function(x) CByte(x)).ToArray
        ModuleGlobale.ListaColonne.Add(C)
        Dim F As New Statistiche
        F.Show()
        Application.DoEvents()
        F.TabControl1.SelectedTab = F.TabPageTotais
        Application.DoEvents()
        ' The row is found by its number cell rather than by position, so the check does not
        ' depend on row order.
        Dim Riga = F.DGVtotali.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 25)
        Assert.Equal(15, CInt(Riga.Cells(1).Value))
        F.TabControl1.SelectedTab = F.TabPageAtrasados
        ' Row 24 is number 25 here, and its delay matches Att in AtrasosESequencias.
        Assert.Equal(5, CInt(F.DGVatrasados.Rows(24).Cells(1).Value))
        F.TabControl1.SelectedTab = F.TabPageConsecutivi
        ' Draws 12 (1, 12-25) and 25 (25, 1-14) each leave one number alone.
        Assert.Equal(28, CInt(F.DGVconsecutivos.Rows(0).Cells(15 - 5).Value))
        Assert.Equal(2, CInt(F.DGVconsecutivos.Rows(0).Cells(14 - 5).Value))
        ' Each tab is selected and the message loop is pumped so the tab fills itself, which
        ' exercises every tab's fill path.
        For Each P As TabPage In F.TabControl1.TabPages
            F.TabControl1.SelectedTab = P
            Application.DoEvents()
        Next
        ' Draw 1 is 1..15: the bet 1..15 makes 15 points there, and in draw 2 (2..16) 14.
        F.TabControl1.SelectedTab = F.TabPageConfrontar
        F.ButtonConfrontar.PerformClick()
        Dim R1 = F.DGVrisultatoSt.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "1")
        Assert.Equal(1, CInt(R1.Cells(2).Value))
        Dim R2 = F.DGVrisultatoSt.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "2")
        Assert.Equal(1, CInt(R2.Cells(3).Value))
        F.TabControl1.SelectedTab = F.TabPageGruposDeDezenas
        F.RbG23.Checked = True
        F.ButtonGelabora.PerformClick()
        Assert.Equal(23, F.Controls.Find("PanelGruposDezenas", True)(0).Controls.Cast(Of Control).Count(Function(l) l.BackColor = Drawing.Color.Tomato))
        ' Frações: numbers 1, 2, 3 in pairs -> 1-2 is in draws 1..24 (k = 0..23 hold both 1 and 2 when 1 and 2 are both in range).
        F.TabControl1.SelectedTab = F.TabPageFracoes
        For Each N In {"Frac0", "Frac1", "Frac2"}
            Dim Lb = F.PanelFracoesCombinacoes.Controls(N)
            ' OnClick is protected, so reflection raises each label's click as a user click would.
            Lb.GetType.GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Lb, {EventArgs.Empty})
        Next
        F.ButtonFracoesProcessar.PerformClick()
        Assert.Equal(3, F.DGVfracoes.Rows.Count)
        ' The expected count is taken from the draws themselves rather than fixed, so it follows
        ' whatever Giro produces.
        Dim Atteso = ModuleGlobale.Sorteios.Count(Function(x) x.Colonna.Contains(CByte(1)) AndAlso x.Colonna.Contains(CByte(2)))
        Assert.Equal(Atteso, CInt(F.DGVfracoes.Rows(0).Cells(1).Value))
        ' Sorteios tab, graphic page.
        F.TabControl1.SelectedTab = F.TabPageSorteios
        F.TabControlSorteios.SelectedTab = F.TabPageSorteios_Grafico
        Application.DoEvents()
        Assert.NotNull(F.Pbox.Image)
        ' Benete: only draws 1-10 -> totals of 25 become 0 (25 is in draws 11..25).
        ModuleGlobale.ListaSorteiosBenete = Enumerable.Range(1, 10).ToList
        F.TabControl1.SelectedTab = F.TabPageTotais
        F.CbBebete.Checked = True
        Application.DoEvents()
        Dim Riga25 = F.DGVtotali.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 25)
        Assert.Equal(0, CInt(Riga25.Cells(1).Value))
        ' Unchecking the box must reset the shared flag, since ModuleGlobale state is seen by
        ' every later test.
        F.CbBebete.Checked = False
        Assert.False(ModuleGlobale.CbBeneteAttivo)
        F.Close()
    End Sub

End Class
