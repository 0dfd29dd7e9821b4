''' <summary>
''' Filter "Pulos internos por Colunas": on the 5×5 grid each coluna holds five numbers (column n
''' holds n, n+5, n+10, n+15 and n+20, top to bottom).
''' The inner pulos of a coluna are its empty cells between the first and the last drawn number:
''' 0,1,0,0,1 gives 2 and 1,0,1,0,0 gives 1. The form ExemploPulosInternosColunas shows the count
''' for one draw.
''' PulosInternosColunas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q colunas with P pulos; a group
''' with
''' no selection places no limit. PulosInternosColunas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' colunas.
''' </summary>
Module M_PulosColunasInterno

    Private ReadOnly Misura As New MisuraPulosLC With {
        .Linhas = False, .Interno = True, .NomeCella = "LpulosI", .NomeTotale = "LPulosIT",
        .Pannello = Function() Lotofacil.PanelPulosColunasInternos,
        .PannelloTotais = Function() Lotofacil.PanelPulosColunasInternosTotais,
        .Descrizione = Function() Lotofacil.LabelDescrizionePulosColunasInternos,
        .ClickGrupo = AddressOf LabPulosInternosColunas_Click,
        .ClickTotale = AddressOf LabPulosInternosColunasTotais_Click,
        .MouseSopra = AddressOf MouseSopraLabelPulosInternosColunas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelPulosInternosColunas_MouseLeave}

    Public Function CalcolaPulosInternosColunas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Function ControllaPulosInternosColunas() As Boolean
        Return Misura.Controlla(PulosInternosColunas)
    End Function

    Public Function ControllaPulosInternosColunasTotais() As Boolean
        Return Misura.ControllaTotais(PulosInternosColunas)
    End Function

    Public Function ElaboraPulosInternosColunas(ByVal Col() As Byte) As Boolean
        Return Misura.Elabora(PulosInternosColunas, Col)
    End Function

    Public Function ElaboraPulosInternosColunasTotais(ByVal Col() As Byte) As Boolean
        Return Misura.ElaboraTotais(PulosInternosColunas, Col)
    End Function

    Public Sub LabPulosInternosColunas_Click(sender As Object, e As EventArgs)
        Misura.Click(PulosInternosColunas, sender)
        M_ControllaPulosInternosColunas()
    End Sub

    Public Sub LabPulosInternosColunasTotais_Click(sender As Object, e As EventArgs)
        Misura.ClickTotais(PulosInternosColunas, sender)
        M_ControllaPulosInternosColunas()
    End Sub

    Public Sub AssegnaValoriPulosInternosColunas()
        If Misura.AssegnaValoriDa(PulosInternosColunas, Sorteios, True) Then PulosInternosColunas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosColunasInternos.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosInternosColunas_Jalrania()
        Misura.AssegnaValoriDa(PulosInternosColunas, SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosInternosColunasTotais()
        Misura.AssegnaValoriTotaisDa(PulosInternosColunas, Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosInternosColunasTotais_Jalrania()
        Misura.AssegnaValoriTotaisDa(PulosInternosColunas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelPulosInternosColunas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelPulosInternosColunas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
