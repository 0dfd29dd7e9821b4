''' <summary>
''' Filter "Pulos internos por Linhas": on the 5×5 grid each linha holds five numbers (row n holds
''' 5n-4 to 5n, left to right).
''' The inner pulos of a linha are its empty cells between the first and the last drawn number:
''' 0,1,0,0,1 gives 2 and 1,0,1,0,0 gives 1. The form ExemploPulosInternosLinhas shows the count for
''' one draw.
''' PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q linhas with P pulos; a group
''' with
''' no selection places no limit. PulosInternosLinhas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' linhas.
''' </summary>
Module M_PulosLinhasInterno

    Private ReadOnly Misura As New MisuraPulosLC With {
        .Linhas = True, .Interno = True, .NomeCella = "LpulosI", .NomeTotale = "LPulosIT",
        .Pannello = Function() Lotofacil.PanelPulosLinhasInternos,
        .PannelloTotais = Function() Lotofacil.PanelPulosLinhasInternosTotais,
        .Descrizione = Function() Lotofacil.LabelDescrizionePulosLinhasInternos,
        .ClickGrupo = AddressOf LabPulosInternosLinhas_Click,
        .ClickTotale = AddressOf LabPulosInternosLinhasTotais_Click,
        .MouseSopra = AddressOf MouseSopraLabelPulosInternosLinhas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelPulosInternosLinhas_MouseLeave}

    Public Function CalcolaPulosInternosLinhas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Function ControllaPulosInternosLinhas() As Boolean
        Return Misura.Controlla(PulosInternosLinhas)
    End Function

    Public Function ControllaPulosInternosLinhasTotais() As Boolean
        Return Misura.ControllaTotais(PulosInternosLinhas)
    End Function

    Public Function ElaboraPulosInternosLinhas(ByVal Col() As Byte) As Boolean
        Return Misura.Elabora(PulosInternosLinhas, Col)
    End Function

    Public Function ElaboraPulosInternosLinhasTotais(ByVal Col() As Byte) As Boolean
        Return Misura.ElaboraTotais(PulosInternosLinhas, Col)
    End Function

    Public Sub LabPulosInternosLinhas_Click(sender As Object, e As EventArgs)
        Misura.Click(PulosInternosLinhas, sender)
        M_ControllaPulosInternosLinhas()
    End Sub

    Public Sub LabPulosInternosLinhasTotais_Click(sender As Object, e As EventArgs)
        Misura.ClickTotais(PulosInternosLinhas, sender)
        M_ControllaPulosInternosLinhas()
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhas()
        If Misura.AssegnaValoriDa(PulosInternosLinhas, Sorteios, True) Then PulosInternosLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosLinhasInternos.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhas_Jalrania()
        Misura.AssegnaValoriDa(PulosInternosLinhas, SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhasTotais()
        Misura.AssegnaValoriTotaisDa(PulosInternosLinhas, Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhasTotais_Jalrania()
        Misura.AssegnaValoriTotaisDa(PulosInternosLinhas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelPulosInternosLinhas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelPulosInternosLinhas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
