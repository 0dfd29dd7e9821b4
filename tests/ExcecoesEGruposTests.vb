Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' The "Exceções às regras" of Posições and Pulos take effect once their dialog's OK
''' is clicked, and the Combinadas "Excluir grupos" button is enabled while groups exist. The
''' buttons are clicked on the main form (its tab shown), the dialogs answered by a timer.
''' </summary>
<Collection("Lotofacil")>
Public Class ExcecoesEGruposTests
    Implements IDisposable

    Private ReadOnly VecchiSorteios() As ModuleGlobale.TipoSorteios = ModuleGlobale.Sorteios

    ''' <summary>The main form shown, a new closing of Escolhidas numbers, bets of 15.</summary>
    Private Shared Function Forma(Escolhidas As IEnumerable(Of Integer)) As Lotofacil
        ModuleGlobale.Sorteios = Nothing
        Dim F As Lotofacil = FormPrincipale()
        If Not F.Visible Then F.Show()
        Application.DoEvents()
        F.NovoFechamentoLF()
        Escolhe(F, Escolhidas)
        F.ImpostaDezJogo(15)
        Return F
    End Function

    ''' <summary>Shows the tab pages that hold C, so that a click on it runs.</summary>
    Private Shared Sub Mostra(C As Control)
        Do While C IsNot Nothing
            If TypeOf C Is TabPage Then CType(C.Parent, TabControl).SelectedTab = C
            C = C.Parent
        Loop
    End Sub

    ''' <summary>
    ''' Clicks B with its tab pages shown; while the click runs, a shown T is handed to Responde
    ''' and a message box is answered OK.
    ''' </summary>
    Private Shared Sub Clica(Of T As Form)(B As Button, Responde As Action(Of T))
        Mostra(B)
        Dim Visto As Boolean = False
        Dim Tm As New Timer With {.Interval = 150}
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    If F.InvokeRequired OrElse Not F.Visible OrElse Not F.Modal Then Continue For
                                    If TypeOf F Is T Then
                                        If Not Visto Then Visto = True : Responde(CType(F, T))
                                    Else
                                        F.DialogResult = DialogResult.OK
                                    End If
                                Next
                            End Sub
        Tm.Start()
        Try
            B.PerformClick()
        Finally
            Tm.Dispose()
        End Try
        Assert.True(Visto, GetType(T).Name & " was not shown")
    End Sub

    <Fact>
    Public Sub ExcecoesDasPosicoesValemNoGerar()
        ' 1, 10 and 25, six numbers of 2-9 and nine of 11-24: 84 bets hold 1, 10 and 25 at
        ' positions 1, 8 and 15, 716 miss one or two of them.
        Dim F = Forma({1, 2, 3, 4, 5, 6, 7, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 25})
        For Each Cella In {"LP00_00", "LP14_24", "LP07_09"}
            M_PosicoesSorteios.LPosizione_Click(F.PanelPosizioniDX.Controls(Cella), EventArgs.Empty)
        Next
        Assert.True(F.Gerar())
        Assert.Equal(84, ModuleGlobale.ListaColonne.Count)

        Clica(Of Regra)(F.ButtonRegras, Sub(R)
                                             R.LPosizione_Click(R.PanelQuantidade.Controls("L1"), EventArgs.Empty)
                                             R.LPosizione_Click(R.PanelQuantidade.Controls("L2"), EventArgs.Empty)
                                             R.ButtonOk.PerformClick()
                                         End Sub)
        Assert.Equal("1,2", F.LabelRegra.Text)
        Assert.True(F.Gerar())
        Assert.Equal(716, ModuleGlobale.ListaColonne.Count)
        ' A saved fechamento brings its exceptions back in force.
        Dim Flt As String = IO.Path.GetTempFileName()
        Assert.True(F.SalvaFechamento(Flt) And F.ApriFechamento(Flt))
        Assert.True(F.Gerar())
        Assert.Equal(716, ModuleGlobale.ListaColonne.Count)

        ' Limpar takes the exceptions away with the positions, so a bet no longer misses.
        M_PosicoesSorteios.Sub_LinkLabelLimparPosizione_LinkClicked()
        Assert.Equal("", F.LabelRegra.Text)
        Assert.True(M_PosicoesSorteios.ElaboraPosizione(Aposta(DeAte(2, 16))))
    End Sub

    <Fact>
    Public Sub ExcecaoDosPulosValeNoGerar()
        ' Of the 816 bets of 1-18, 680 hold 1 and 2 apart by no gap and 136 by a gap.
        Dim F = Forma(Enumerable.Range(1, 18))
        ' As after Baixar: the Pulo grid is drawn with the draws.
        ModuleGlobale.Sorteios = {Sorteio(1, DeAte(1, 15)), Sorteio(2, DeAte(11, 25))}
        F.AssegnaValoriPulo()
        F.LabPulo_Click(F.PanelPulo.Controls("LPulo0_0"), EventArgs.Empty)
        Assert.True(F.Gerar())
        Assert.Equal(680, ModuleGlobale.ListaColonne.Count)

        Clica(Of RegraPulo)(F.ButtonRegraPulo, Sub(R)
                                                   R.LPosizione_Click(R.PanelQuantidade.Controls("L1"), EventArgs.Empty)
                                                   R.ButtonOk.PerformClick()
                                               End Sub)
        Assert.True(F.Gerar())
        Assert.Equal(136, ModuleGlobale.ListaColonne.Count)
    End Sub

    <Fact>
    Public Sub ExcluirGruposDasCombinadas()
        Dim F = Forma(Enumerable.Range(1, 18))
        Mostra(F.ButtonNovoFiltroB)
        F.ButtonNovoFiltroB.PerformClick()
        F.ButtonNovoFiltroB.PerformClick()
        Assert.True(F.ButtonEliminarGruposCombinadas.Enabled)

        Clica(Of EliminarGrupos)(F.ButtonEliminarGruposCombinadas, Sub(E)
                                                                       E.NUDinicio.Value = 2
                                                                       E.NUDfim.Value = 2
                                                                       E.ButtonExcluir.PerformClick()
                                                                   End Sub)
        Assert.Equal(1, ModuleGlobale.GruppoCondB.Length)
        Clica(Of EliminarGrupos)(F.ButtonEliminarGruposCombinadas, Sub(E)
                                                                       E.RbTodos.Checked = True
                                                                       E.ButtonExcluir.PerformClick()
                                                                   End Sub)
        Assert.Null(ModuleGlobale.GruppoCondB)
        Assert.False(F.ButtonEliminarGruposCombinadas.Enabled)
        Assert.True(F.Gerar())
        Assert.Equal(816, ModuleGlobale.ListaColonne.Count)
    End Sub

    ''' <summary>Positions, Pulo and their exceptions back to nothing chosen, a new closing.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dim F As Lotofacil = FormPrincipale()
        M_PosicoesSorteios.Sub_LinkLabelLimparPosizione_LinkClicked()
        Array.Clear(ModuleGlobale.RegraPosizione.Quantita, 0, ModuleGlobale.RegraPosizione.Quantita.Length)
        F.ControllaRegraPosizioni()
        F.AssegnaLabelRegraPosizioni()
        F.ZeraRegraPulo()
        F.ControllaRegraPulo()
        F.NovoFechamentoLF()
        ModuleGlobale.Sorteios = VecchiSorteios
    End Sub

End Class
