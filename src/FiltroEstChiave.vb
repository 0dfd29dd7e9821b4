''' <summary>
''' The statistics filter by key that M_DezenasXLinhas, M_DezenasXColunas and M_LinhasColunas share:
''' BoxFiltroEstatisticas lists each key (a string made from a game) seen in the chosen draws, and
''' a game whose key has an entry that is not selected is dropped. Each module keeps its members
''' and hands its own global (a TipoFiltroEstGeral) to an instance of this class, which uses the
''' box routines of M_Trios.
''' </summary>
Friend NotInheritable Class FiltroEstChiave

    ''' <summary>The filter's name shown by BoxFiltroEstatisticas.</summary>
    Friend Nome As String
    ''' <summary>The key of a game, e.g. "0-0-2-2-0-1".</summary>
    Friend Chiave As Func(Of Byte(), String)
    ''' <summary>The module's Inizializza* routine, which also makes the list of the filter.</summary>
    Friend Inizializza As Action
    Friend Attiva As Func(Of CheckBox)
    Friend Bottone As Func(Of Button)

    ''' <summary>
    ''' An empty list with no draws chosen, made on first use.
    ''' </summary>
    Friend Shared Sub InizializzaEst(ByRef Est As TipoFiltroEstGeral)
        If IsNothing(Est.ListaFiltro) Then
            Est.ListaFiltro = New List(Of TipoFiltroEstatisticas)
            Est.SorteioInicio = -1
            Est.SorteioFim = -1
        End If
    End Sub

    ''' <summary>
    ''' For the Click handler of the filter's button: BoxFiltroEstatisticas edits the list (see
    ''' M_Trios.ApreBoxFiltroEst).
    ''' </summary>
    Friend Sub Bottone_Click(ByRef Est As TipoFiltroEstGeral)
        Inizializza()
        Est = M_Trios.ApreBoxFiltroEst(Est, Nome, Attiva())
    End Sub

    ''' <summary>
    ''' Draws SorF down to SorI (0-based) go to BoxFiltroEstatisticas one by one, so the list holds
    ''' only the keys that came out, each with its draws, newest first.
    ''' </summary>
    Friend Sub Crea(SorI As Integer, SorF As Integer)
        Dim NovoS() As TipoSorteios
        If EstatisticaJalraniaAttiva = True Then
            NovoS = SorteiosJalrania
        Else
            NovoS = Sorteios
        End If
        Dim W As Integer = 0
        For x1 As Integer = SorF To SorI Step -1
            If W Mod 10 = 0 And W <= BoxFiltroEstatisticas.Barra.Maximum Then BoxFiltroEstatisticas.Barra.Value = W
            W += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(Chiave(NovoS(x1).Colonna), NovoS(x1).Numero)
        Next
    End Sub

    ''' <summary>
    ''' With the filter on, a game whose key has an entry that is not selected is dropped.
    ''' </summary>
    Friend Function Elabora(ByRef Est As TipoFiltroEstGeral, Col() As Byte) As Boolean
        If Attiva().Checked Then
            Inizializza()
            If M_Trios.ChiaveScartata(Est, Chiave(Col)) Then Return False
        End If
        Return True
    End Function

    Friend Sub AssegnaDaEstatisticaCarregada(ByRef Est As TipoFiltroEstGeral)
        Inizializza()
        M_Trios.AssegnaDaEstatisticaCarregada(Est, Attiva(), Bottone())
    End Sub

End Class
