Module M_Grupos10

    ' Grupos de 10: the 25 dezenas in groups of ten, 01-10, 11-20 and 21-25, and how many dezenas
    ' of a draw fall in each group. The tab shows, for each group, in how many draws each count
    ' came out, with the draw chosen in NUDgrupos10 marked in red; the statistics filter keys a
    ' game by its three counts, e.g. "6-6-3".

    Public Structure TipoGrupos10
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Grupos10 As TipoGrupos10
    Public FiltroEstGrupos10 As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Private ReadOnly TitoliGrupos10 As String() = {"Dezenas 01 a 10", "Dezenas 11 a 20", "Dezenas 21 a 25"}

    ''' <summary>
    ''' Counts the dezenas of Col in 01-10, 11-20 and 21-25.
    ''' </summary>
    Private Function QuantitaGrupos10(Col() As Byte) As Byte()
        Dim Ar(2) As Byte
        For x As Integer = 0 To Col.Length - 1
            Ar(Math.Min((Col(x) - 1) \ 10, 2)) += 1
        Next
        Return Ar
    End Function

    Private Sub DisegnaGrupos10()
        DisegnaGriglia(Lotofacil.PanelGrupos10, "LGr10", TitoliGrupos10, TitoliNumeri(0, 10), Nothing, AddressOf MouseSopraLabelGrupos10_MouseEnter, AddressOf MouseEsceDaLabelGrupos10_MouseLeave)
    End Sub

    ''' <summary>
    ''' Sets the range of NUDgrupos10 to the loaded draws; a value not yet chosen goes to the
    ''' latest draw.
    ''' </summary>
    Public Sub AssegnaNudGrupos10()
        If IsNothing(Sorteios) Then Exit Sub
        Dim V As Decimal = Lotofacil.NUDgrupos10.Value
        Lotofacil.NUDgrupos10.Minimum = 1
        Lotofacil.NUDgrupos10.Maximum = Sorteios.Length
        If V < 1 Or V > Sorteios.Length Then V = Sorteios.Length
        Lotofacil.NUDgrupos10.Value = V
        Lotofacil.PanelGrupos10Buttons.Enabled = True
    End Sub

    ''' <summary>
    ''' For every draw, adds one to the cell (group, dezenas in the group); the cells of the draw
    ''' chosen in NUDgrupos10 are shown in red.
    ''' </summary>
    Public Sub AssegnaValoriGrupos10()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaGrupos10()
            Dim Conta(2, 10) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim Q() As Byte = QuantitaGrupos10(Sorteios(K).Colonna)
                    For G As Integer = 0 To 2
                        Conta(G, Q(G)) += 1
                    Next
                End If
            Next
            Dim Scelto As Integer = Lotofacil.NUDgrupos10.Value - 1
            If Scelto < 0 Or Scelto > Sorteios.Length - 1 Then Scelto = Sorteios.Length - 1
            Dim Ultimo() As Integer = Array.ConvertAll(QuantitaGrupos10(Sorteios(Scelto).Colonna), Function(b) CInt(b))
            ScriveGriglia(Lotofacil.PanelGrupos10, "LGr10", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " saíram " & C & If(C = 1, " dezena", " dezenas") & " entre as " & LCase(TitoliGrupos10(R)))
            Lotofacil.PanelGrupos10.Enabled = True
            Lotofacil.PanelGrupos10Buttons.Enabled = True
            Lotofacil.ButtonFiltroEstGrupos10.Enabled = True
            Grupos10.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub MouseEsceDaLabelGrupos10_MouseLeave(sender As Object, e As EventArgs)
        Dim L As Label = CType(sender, Label)
        L.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub MouseSopraLabelGrupos10_MouseEnter(sender As Object, e As EventArgs)
        ' The tab has no description label, so the description goes to the cell's tooltip.
        Dim L As Label = CType(sender, Label)
        L.BorderStyle = BorderStyle.Fixed3D
        Lotofacil.ToolTipLabelRegra.SetToolTip(L, L.AccessibleDescription)
    End Sub

#Region "Filtro Estatísticas Grupos de 10"

    Public Sub ButtonFiltroEstGrupos10_Click_Sub()
        FiltroEstGrupos10 = ApreBoxFiltroEst(FiltroEstGrupos10, "Grupos de 10", Lotofacil.CbAtivarFiltroEstGrupos10)
    End Sub

    ''' <summary>
    ''' Key: the dezenas in 01-10, 11-20 and 21-25, e.g. "6-6-3".
    ''' </summary>
    Public Sub CreaFiltroEstGrupos10(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(QuantitaGrupos10(Sorteios(k).Colonna)), Sorteios(k).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasGrupos10(Col2() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstGrupos10.Checked Then
            If ChiaveScartata(FiltroEstGrupos10, UnisciValori(QuantitaGrupos10(Col2))) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstGrupos10()
        AssegnaDaEstatisticaCarregada(FiltroEstGrupos10, Lotofacil.CbAtivarFiltroEstGrupos10, Lotofacil.ButtonFiltroEstGrupos10)
    End Sub

#End Region

End Module
