''' <summary>
''' Filter "Dezenas por Linhas": the 5×5 grid has five rows (1-5, 6-10, … 21-25). For a game, Q(G)
''' is how many rows hold exactly G of its numbers, G from 0 to 5, as shown by the form
''' ExemploDezenasXLinhas. DezenasXLinhas.Grupos(G).Quantidade(Q) = 1 allows Q rows with G numbers;
''' a group with no selection places no limit.
''' </summary>
Module M_DezenasXLinhas

    ''' <summary>
    ''' Statistics filter built by BoxFiltroEstatisticas: one entry per key "Q0-Q1-Q2-Q3-Q4-Q5" seen
    ''' in the chosen draws.
    ''' </summary>
    Public FiltroEstDezenasXLinhas As TipoFiltroEstGeral

    Private ReadOnly Misura As New MisuraDezenasLC With {
        .Linhas = True, .NomeCella = "DezenasXLinhas",
        .Inizializza = AddressOf InizializzaDezenasXLinhas,
        .Pannello = Function() Lotofacil.PanelDezenasXLinhas,
        .Descrizione = Function() Lotofacil.LabelDescrizioneDezenasXLinhas,
        .ClickCella = AddressOf LabDezenasXLinhas_Click,
        .MouseSopra = AddressOf MouseSopraLabelDezenasXLinhas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelDezenasXLinhas_MouseLeave}

    Private ReadOnly FiltroEst As New FiltroEstChiave With {
        .Nome = "Dezenas por Linhas",
        .Chiave = AddressOf Misura.Chiave,
        .Inizializza = AddressOf InizializzaDezenasXLinhas,
        .Attiva = Function() Lotofacil.CbAtivarFiltroEstDezenasXLinhas,
        .Bottone = Function() Lotofacil.ButtonFiltroEstDezenasXLinhas}

    ''' <summary>
    ''' The arrays are made on first use, so every routine below can run before any settings are
    ''' loaded.
    ''' </summary>
    Private Sub InizializzaDezenasXLinhas()
        MisuraDezenasLC.InizializzaGrupos(DezenasXLinhas)
        FiltroEstChiave.InizializzaEst(FiltroEstDezenasXLinhas)
    End Sub

    Public Function CalcolaDezenasXLinhas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Sub ButtonFiltroEstDezenasXLinhas_Click_Sub()
        FiltroEst.Bottone_Click(FiltroEstDezenasXLinhas)
    End Sub

    Public Sub CreaFiltroEstDezenasXLinhas(SorI As Integer, SorF As Integer)
        FiltroEst.Crea(SorI, SorF)
    End Sub

    Public Function ElaboraFiltroEstatisticasDezenasXLinhas(ByVal Col() As Byte) As [Boolean]
        Return FiltroEst.Elabora(FiltroEstDezenasXLinhas, Col)
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstDezenasXLinhas()
        FiltroEst.AssegnaDaEstatisticaCarregada(FiltroEstDezenasXLinhas)
    End Sub

    Public Function ControllaDezenasXLinhas() As Boolean
        Return Misura.Controlla(DezenasXLinhas)
    End Function

    Public Function ElaboraDezenasXLinhas(ByVal Col() As Byte) As [Boolean]
        Return Misura.Elabora(DezenasXLinhas, Col)
    End Function

    Public Sub LabDezenasXLinhas_Click(sender As Object, e As EventArgs)
        Misura.Click(DezenasXLinhas, sender)
        M_ControllaDezenasXLinhas()
    End Sub

    Public Sub AssegnaValoriDezenasXLinhas()
        If Misura.AssegnaValoriDa(DezenasXLinhas, Sorteios, True) Then DezenasXLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploDezenasXLinhas.Enabled = True
    End Sub

    Public Sub AssegnaValoriDezenasXLinhas_Jalrania()
        Misura.AssegnaValoriDa(DezenasXLinhas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelDezenasXLinhas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelDezenasXLinhas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
