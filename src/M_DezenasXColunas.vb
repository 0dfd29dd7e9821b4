''' <summary>
''' Filter "Dezenas por Colunas": the 5×5 grid has five columns (1-6-11-16-21 … 5-10-15-20-25). For
''' a game, Q(G) is how many columns hold exactly G of its numbers, G from 0 to 5, as shown by the
''' form ExemploDezenasXColunas. DezenasXColunas.Grupos(G).Quantidade(Q) = 1 allows Q columns with G
''' numbers; a group with no selection places no limit.
''' </summary>
Module M_DezenasXColunas

    ''' <summary>
    ''' Statistics filter built by BoxFiltroEstatisticas: one entry per key "Q0-Q1-Q2-Q3-Q4-Q5" seen
    ''' in the chosen draws.
    ''' </summary>
    Public FiltroEstDezenasXColunas As TipoFiltroEstGeral

    Private ReadOnly Misura As New MisuraDezenasLC With {
        .Linhas = False, .NomeCella = "DezenasXColunas",
        .Inizializza = AddressOf InizializzaDezenasXColunas,
        .Pannello = Function() Lotofacil.PanelDezenasXColunas,
        .Descrizione = Function() Lotofacil.LabelDescrizioneDezenasXColunas,
        .ClickCella = AddressOf LabDezenasXColunas_Click,
        .MouseSopra = AddressOf MouseSopraLabelDezenasXColunas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelDezenasXColunas_MouseLeave}

    Private ReadOnly FiltroEst As New FiltroEstChiave With {
        .Nome = "Dezenas por Colunas",
        .Chiave = AddressOf Misura.Chiave,
        .Inizializza = AddressOf InizializzaDezenasXColunas,
        .Attiva = Function() Lotofacil.CbAtivarFiltroEstDezenasXColunas,
        .Bottone = Function() Lotofacil.ButtonFiltroEstDezenasXColunas}

    ''' <summary>
    ''' The arrays are made on first use, so every routine below can run before any settings are
    ''' loaded.
    ''' </summary>
    Private Sub InizializzaDezenasXColunas()
        MisuraDezenasLC.InizializzaGrupos(DezenasXColunas)
        FiltroEstChiave.InizializzaEst(FiltroEstDezenasXColunas)
    End Sub

    Public Function CalcolaDezenasXColunas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Sub ButtonFiltroEstDezenasXColunas_Click_Sub()
        FiltroEst.Bottone_Click(FiltroEstDezenasXColunas)
    End Sub

    Public Sub CreaFiltroEstDezenasXColunas(SorI As Integer, SorF As Integer)
        FiltroEst.Crea(SorI, SorF)
    End Sub

    Public Function ElaboraFiltroEstatisticasDezenasXColunas(ByVal Col() As Byte) As [Boolean]
        Return FiltroEst.Elabora(FiltroEstDezenasXColunas, Col)
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstDezenasXColunas()
        FiltroEst.AssegnaDaEstatisticaCarregada(FiltroEstDezenasXColunas)
    End Sub

    Public Function ControllaDezenasXColunas() As Boolean
        Return Misura.Controlla(DezenasXColunas)
    End Function

    Public Function ElaboraDezenasXColunas(ByVal Col() As Byte) As [Boolean]
        Return Misura.Elabora(DezenasXColunas, Col)
    End Function

    Public Sub LabDezenasXColunas_Click(sender As Object, e As EventArgs)
        Misura.Click(DezenasXColunas, sender)
        M_ControllaDezenasXColunas()
    End Sub

    Public Sub AssegnaValoriDezenasXColunas()
        If Misura.AssegnaValoriDa(DezenasXColunas, Sorteios, True) Then DezenasXColunas.EstatisticaBaixada = True : Lotofacil.LLexemploDezenasXColunas.Enabled = True
    End Sub

    Public Sub AssegnaValoriDezenasXColunas_Jalrania()
        Misura.AssegnaValoriDa(DezenasXColunas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelDezenasXColunas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelDezenasXColunas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
