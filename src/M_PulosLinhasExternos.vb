''' <summary>
''' Filter "Pulos externos por Linhas": on the 5×5 grid each linha holds five numbers (row n holds
''' 5n-4 to 5n, left to right).
''' The external pulos of a linha are its empty cells before the first and after the last drawn
''' number: 0,1,0,1,0 gives 2 and an empty linha gives 5. The form ExemploPulosExternosLinhas shows
''' the count for one draw.
''' PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q linhas with P pulos; a group
''' with
''' no selection places no limit. PulosExternosLinhas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' linhas.
''' </summary>
Module M_PulosLinhasExternos

    Private ReadOnly Misura As New MisuraPulosLC With {
        .Linhas = True, .Interno = False, .NomeCella = "LpulosE", .NomeTotale = "LpulosET",
        .Pannello = Function() Lotofacil.PanelPulosLinhasExterno,
        .PannelloTotais = Function() Lotofacil.PanelPulosLinhasExternoTotais,
        .Descrizione = Function() Lotofacil.LabelDescrizionePulosLinhasExterno,
        .ClickGrupo = AddressOf LabPulosExternosLinhas_Click,
        .ClickTotale = AddressOf LabPulosExternosLinhasTotais_Click,
        .MouseSopra = AddressOf MouseSopraLabelPulosExternosLinhas_MouseEnter,
        .MouseEsce = AddressOf MouseEsceDaLabelPulosExternosLinhas_MouseLeave}

    Public Function CalcolaPulosExternosLinhas(Col() As Byte) As Byte()
        Return Misura.Calcola(Col)
    End Function

    Public Function ControllaPulosExternosLinhas() As Boolean
        Return Misura.Controlla(PulosExternosLinhas)
    End Function

    Public Function ControllaPulosExternosLinhasTotais() As Boolean
        Return Misura.ControllaTotais(PulosExternosLinhas)
    End Function

    Public Function ElaboraPulosExternosLinhas(ByVal Col() As Byte) As Boolean
        Return Misura.Elabora(PulosExternosLinhas, Col)
    End Function

    Public Function ElaboraPulosExternosLinhasTotais(ByVal Col() As Byte) As Boolean
        Return Misura.ElaboraTotais(PulosExternosLinhas, Col)
    End Function

    Public Sub LabPulosExternosLinhas_Click(sender As Object, e As EventArgs)
        Misura.Click(PulosExternosLinhas, sender)
        M_ControllaPulosExternosLinhas()
    End Sub

    Public Sub LabPulosExternosLinhasTotais_Click(sender As Object, e As EventArgs)
        Misura.ClickTotais(PulosExternosLinhas, sender)
        M_ControllaPulosExternosLinhas()
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhas()
        If Misura.AssegnaValoriDa(PulosExternosLinhas, Sorteios, True) Then PulosExternosLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosLinhasExterno.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhas_Jalrania()
        Misura.AssegnaValoriDa(PulosExternosLinhas, SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhasTotais()
        Misura.AssegnaValoriTotaisDa(PulosExternosLinhas, Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhasTotais_Jalrania()
        Misura.AssegnaValoriTotaisDa(PulosExternosLinhas, SorteiosJalrania, False)
    End Sub

    Public Sub MouseEsceDaLabelPulosExternosLinhas_MouseLeave(sender As Object, e As EventArgs)
        Misura.Esce()
    End Sub

    Public Sub MouseSopraLabelPulosExternosLinhas_MouseEnter(sender As Object, e As EventArgs)
        Misura.Sopra(sender)
    End Sub

End Module
