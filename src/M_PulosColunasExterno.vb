''' <summary>
''' Filter "Pulos externos por Colunas": on the 5×5 grid each coluna holds five numbers (column n
''' holds n, n+5, n+10, n+15 and n+20, top to bottom).
''' The external pulos of a coluna are its empty cells before the first and after the last drawn
''' number: 0,1,0,1,0 gives 2 and an empty coluna gives 5. The form ExemploPulosExternosColunas
''' shows the count for one draw.
''' PulosExternosColunas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q colunas with P pulos; a group
''' with
''' no selection places no limit. PulosExternosColunas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' colunas.
''' </summary>
Module M_PulosColunasExterno

    Private ReadOnly Misura As New MisuraPulosLC With {
        .Linhas = False, .Interno = False, .NomeCella = "LpulosE", .NomeTotale = "LpulosET",
        .Pannello = Function() Lotofacil.PanelPulosColunasExterno,
        .PannelloTotais = Function() Lotofacil.PanelPulosColunasExternoTotais,
        .Descrizione = Function() Lotofacil.LabelDescrizionePulosColunasExterno,
        .ClickGrupo = AddressOf LabPulosExternosColunas_Click,
        .ClickTotale = AddressOf LabPulosExternosColunasTotais_Click,
        .MouseSopra = AddressOf MouseSopraLabelPulosExternosColunas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelPulosExternosColunas_MouseLeave}

    Public Function CalcolaPulosExternosColunas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Function ControllaPulosExternosColunas() As Boolean
        Return Misura.Controlla(PulosExternosColunas)
    End Function

    Public Function ControllaPulosExternosColunasTotais() As Boolean
        Return Misura.ControllaTotais(PulosExternosColunas)
    End Function

    Public Function ElaboraPulosExternosColunas(ByVal Col() As Byte) As Boolean
        Return Misura.Elabora(PulosExternosColunas, Col)
    End Function

    Public Function ElaboraPulosExternosColunasTotais(ByVal Col() As Byte) As Boolean
        Return Misura.ElaboraTotais(PulosExternosColunas, Col)
    End Function

    Public Sub LabPulosExternosColunas_Click(sender As Object, e As EventArgs)
        Misura.Click(PulosExternosColunas, sender)
        M_ControllaPulosExternosColunas()
    End Sub

    Public Sub LabPulosExternosColunasTotais_Click(sender As Object, e As EventArgs)
        Misura.ClickTotais(PulosExternosColunas, sender)
        M_ControllaPulosExternosColunas()
    End Sub

    Public Sub AssegnaValoriPulosExternosColunas()
        If Misura.AssegnaValoriDa(PulosExternosColunas, Sorteios, True) Then PulosExternosColunas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosColunasExterno.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosExternosColunas_Jalrania()
        Misura.AssegnaValoriDa(PulosExternosColunas, SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosExternosColunasTotais()
        Misura.AssegnaValoriTotaisDa(PulosExternosColunas, Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosExternosColunasTotais_Jalrania()
        Misura.AssegnaValoriTotaisDa(PulosExternosColunas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelPulosExternosColunas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelPulosExternosColunas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
