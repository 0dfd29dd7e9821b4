Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' Windows of a generated fechamento: Ver fechamento, Resultado's bet popup,
''' Estatísticas › Conferir fechamentos, Importar and Abrir, through the main form's routines.
''' </summary>
<Collection("Lotofacil")>
Public Class JanelasFechamentoTests

    ''' <summary>
    ''' Builds a bet of Quanti consecutive numbers starting at Primo; for example Aposta(3, 15)
    ''' holds 3 through 17.
    ''' </summary>
    Private Shared Function Aposta(Primo As Integer, Quanti As Integer) As TipoColonna
        Dim C As New TipoColonna
        C.Colonna = Enumerable.Range(Primo, Quanti).Select(Function(x) CByte(x)).ToArray()
        Return C
    End Function

    ''' <summary>The main form, started, with a fechamento of bets of Quanti numbers from 1, 2 and 3.</summary>
    Private Shared Function ComFechamento(Quanti As Byte) As Lotofacil
        ' LF is one main form shared by every test, so it is shown only the first time and reused
        ' afterwards.
        Dim F As Lotofacil = LF
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        ' The bets are added after NovoFechamentoLF and ImpostaDezJogo. The later check of exactly
        ' 3 bets expects the new fechamento to start with none.
        F.NovoFechamentoLF()
        F.ImpostaDezJogo(Quanti)
        ' With Quanti = 15 the three bets are 1–15, 2–16 and 3–17, each shifted by one number.
        ListaColonne.AddRange({Aposta(1, Quanti), Aposta(2, Quanti), Aposta(3, Quanti)})
        Return F
    End Function

    <Fact>
    Public Sub GraficoEQuadrantesComLinhasSelecionadasMostramAAposta()
        Dim F = ComFechamento(15)
        F.MenuP_Combinacoes.Enabled = True
        F.MenuP_Ver_Grafico.PerformClick()
        Dim Lista = TelriLix.My.MyProject.Forms.VerListaApostas
        Try
            ' Selecting index 2 and then clearing index 0 leaves the third bet selected, so the
            ' window is expected to show "Aposta Nº 3".
            Lista.ListBoxApostas.SetSelected(2, True)
            Lista.ListBoxApostas.SetSelected(0, False)
            F.MenuP_Ver_Quadrantes.PerformClick()
            F.MenuP_Ver_Numeros.PerformClick()
            Assert.Equal("Aposta Nº 3", TelriLix.My.MyProject.Forms.VerApostaVolante.Text)
            Assert.Equal(CByte(1), TelriLix.My.MyProject.Forms.VerApostaVolante.QuadNum)
        Finally
            Lista.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResultadoMostraTodosOsNumerosDaAposta()
        Dim F = ComFechamento(18)
        ' A single draw of the numbers 1–15; ResultadoLf is resized to 25 entries (0 to 24) before
        ' checking.
        Sorteios = {New TipoSorteios With {.Numero = 1, .Data = New Date(2020, 1, 1), .Colonna = Aposta(1, 15).Colonna}}
        ReDim RisultatoLF.ResultadoLf(24)
        ' A message box (the fault's) would stop the test: it is closed.
        Dim Guardia As New Timer With {.Interval = 500}
        AddHandler Guardia.Tick, Sub()
                                     For Each M In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                         M.Close()
                                     Next
                                 End Sub
        Guardia.Start()
        Using R As New Resultado
            Try
                R.Show()
                R.ConferirRNuovo()
                ' OnCellClick is protected, so it is invoked by reflection to simulate a click on
                ' column 0, row 0 without a mouse.
                R.DGVresultado.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(R.DGVresultado, {New DataGridViewCellEventArgs(0, 0)})
                Dim Popup As Form = Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = "FormF")
                ' The popup must hold exactly 18 labels, in order, with texts "01" to "18"; the
                ' format "0#" pads to two digits.
                Assert.Equal(Enumerable.Range(1, 18).Select(Function(n) Format(n, "0#")), Popup.Controls.Cast(Of Label)().Select(Function(l) l.Text))
                Assert.Equal(Drawing.Color.Bisque, Popup.Controls("Ln17").BackColor)
                R.Close()
            Finally
                Guardia.Dispose()
                ' Restores 15 numbers per bet on the shared form, because the other tests build
                ' their bets of 15.
                F.ImpostaDezJogo(15)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ConferirFechamentosLeOArquivoSalvo()
        Dim F = ComFechamento(15)
        ' Uses a fixed name in the temp folder, so each run overwrites the previous file.
        Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-conferir.flt")
        Assert.True(F.SalvaFechamento(Arquivo))
        Dim Lidas = Statistiche.LeggiCombinacoesFlt(Arquivo)
        ' Each bet is joined with "-", so both the order of the bets and every number in each must
        ' match.
        Assert.Equal(ListaColonne.Select(Function(c) String.Join("-", c.Colonna)), Lidas.Select(Function(c) String.Join("-", c)))
    End Sub

    <Fact>
    Public Sub ImportarTextoIgnoraOCabecalho()
        Dim F = ComFechamento(15)
        Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-importar.csv")
        ' A header row followed by one data row of 3–17; the expected count of 1 means the header
        ' is not counted as a bet.
        File.WriteAllLines(Arquivo, {"Aposta;" & String.Join(";", Enumerable.Range(1, 15).Select(Function(n) "Bola" & n)),
                                     String.Join(";", Enumerable.Range(3, 15))})
        Assert.Equal(1, F.ImportaFileTxt(Arquivo))
        Assert.Equal(Aposta(3, 15).Colonna, ColonneExcelList.Single().Colonna)
    End Sub

    <Fact>
    Public Sub AbrirArquivoQueNaoEFechamentoMantemOAtual()
        Dim F = ComFechamento(15)
        Dim Arquivo = Path.Combine(Path.GetTempPath(), "telrilix-nao.flt")
        File.WriteAllLines(Arquivo, {"Isto não é", "um fechamento"})
        ' The file holds two plain text lines, so opening it fails and the three bets from
        ' ComFechamento must remain.
        Assert.False(F.ApriFechamento(Arquivo))
        Assert.Equal(3, ListaColonne.Count)
    End Sub

End Class
