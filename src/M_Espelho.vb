Module M_Espelho

    ' Espelho: in an ordered game of 15 dezenas, position c (0 to 14) can only hold the numbers
    ' c + 1 to c + 11. The mirror grid has 11 lines: line l holds, in column c, the number
    ' c + 1 + l, so line 0 is 1..15 and line 10 is 11..25 (the grid that ExemploEspelho draws).
    ' Each dezena of a draw falls on exactly one line of its column, and the filter reads how many
    ' dezenas (0 to 15) fall on each line.
    '   Espelho.Filtro(l).UnoOuZero(q) = 1 selects q dezenas on line l.

    Public Structure TipoEspelhoMatrizH
        Dim MatrizH() As Byte
    End Structure

    Public Structure TipoEspelhoFiltro
        Dim Ativa As Boolean
        Dim UnoOuZero() As Byte
    End Structure

    Public Structure TipoEspelho
        Dim Ativa As Boolean
        Dim EstatisticaBaixada As Boolean
        Dim MatrizV() As TipoEspelhoMatrizH
        Dim Filtro() As TipoEspelhoFiltro
    End Structure

    Private Const LinhasEspelho As Integer = 11
    Private Const ColunasEspelho As Integer = 15

    Public Espelho As TipoEspelho = NuovoEspelho()
    ''' <summary>
    ''' Exceptions to the rule: Quantita(n) = 1 accepts games where n active lines fail (0 to 11).
    ''' </summary>
    Public RegraEspelhoAr As TipoRegra = New TipoRegra With {.Quantita = New Byte(LinhasEspelho) {}}
    Public FiltroEstEspelho As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Private Function NuovoEspelho() As TipoEspelho
        Dim E As TipoEspelho
        ReDim E.MatrizV(LinhasEspelho - 1)
        ReDim E.Filtro(LinhasEspelho - 1)
        For l As Integer = 0 To LinhasEspelho - 1
            ReDim E.MatrizV(l).MatrizH(ColunasEspelho - 1)
            For c As Integer = 0 To ColunasEspelho - 1
                E.MatrizV(l).MatrizH(c) = CByte(c + 1 + l)
            Next
            ReDim E.Filtro(l).UnoOuZero(ColunasEspelho)
        Next
        Return E
    End Function

    ''' <summary>
    ''' How many dezenas of Col fall on each line of the mirror grid; each dezena counts once, for
    ''' the first line of its column that holds it.
    ''' </summary>
    Private Function QuantitaEspelho(Col() As Byte) As Byte()
        Dim Ar(LinhasEspelho - 1) As Byte
        For F As Integer = 0 To Math.Min(Col.Length, ColunasEspelho) - 1
            For L As Integer = 0 To LinhasEspelho - 1
                If Col(F) = Espelho.MatrizV(L).MatrizH(F) Then
                    Ar(L) += 1
                    Exit For
                End If
            Next
        Next
        Return Ar
    End Function

    Private Function FiltroComeRighe() As TipoTriosTrio()
        Dim R(Espelho.Filtro.Length - 1) As TipoTriosTrio
        For l As Integer = 0 To Espelho.Filtro.Length - 1
            R(l).Ativo = Espelho.Filtro(l).Ativa
            R(l).Quantidade = Espelho.Filtro(l).UnoOuZero
        Next
        Return R
    End Function

    Private Sub DisegnaEspelho()
        Dim Titoli(LinhasEspelho - 1) As String
        For l As Integer = 0 To LinhasEspelho - 1
            Titoli(l) = "Linha " & (l + 1)
        Next
        DisegnaGriglia(Lotofacil.PanelEspelho, "LEsp", Titoli, TitoliNumeri(0, ColunasEspelho), AddressOf LabEspelho_Click, AddressOf MouseSopraLabelEspelho_MouseEnter, AddressOf MouseEsceDaLabelEspelho_MouseLeave)
    End Sub

    ''' <summary>
    ''' Draws the grid if needed and colours it from the selections and the exception rule.
    ''' </summary>
    Public Sub AssegnaEspelho()
        DisegnaEspelho()
        ColoraGriglia(Lotofacil.PanelEspelho, "LEsp", FiltroComeRighe())
        Lotofacil.LabelRegraEspelho.Text = ""
        For K As Integer = 0 To RegraEspelhoAr.Quantita.Length - 1
            If RegraEspelhoAr.Quantita(K) = 1 Then Lotofacil.LabelRegraEspelho.Text &= K & ","
        Next
        If Lotofacil.LabelRegraEspelho.Text <> "" Then
            Lotofacil.LabelRegraEspelho.Text = Mid(Lotofacil.LabelRegraEspelho.Text, 1, Lotofacil.LabelRegraEspelho.Text.Length - 1)
        End If
    End Sub

    ''' <summary>
    ''' For every draw, adds one to the cell (line, dezenas on that line). The latest draw's cells
    ''' are shown in red.
    ''' </summary>
    Public Sub AssegnaValoriEspelho()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaEspelho()
            Dim Conta(LinhasEspelho - 1, ColunasEspelho) As Integer
            Dim Ultimo(LinhasEspelho - 1) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim Q() As Byte = QuantitaEspelho(Sorteios(K).Colonna)
                    For L As Integer = 0 To LinhasEspelho - 1
                        Conta(L, Q(L)) += 1
                        Ultimo(L) = Q(L)
                    Next
                End If
            Next
            ScriveGriglia(Lotofacil.PanelEspelho, "LEsp", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " a linha " & (R + 1) & " teve " & C & If(C = 1, " dezena", " dezenas"))
            Espelho.EstatisticaBaixada = True
            Lotofacil.LinkLabelExemploEspelho.Enabled = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the Espelho statistics once draws are loaded and frees the example and the
    ''' statistics-filter button.
    ''' </summary>
    Public Sub AtivarEspelhoDaSorteiosCarregados()
        If IsNothing(Sorteios) Then Exit Sub
        AssegnaEspelho()
        AssegnaValoriEspelho()
        Lotofacil.ButtonFiltroEstEspelho.Enabled = True
    End Sub

    Private Sub MouseEsceDaLabelEspelho_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneEspelho.Text = ""
    End Sub

    Private Sub MouseSopraLabelEspelho_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneEspelho.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneEspelho.Text = ""
        End If
    End Sub

    Private Sub LabEspelho_Click(sender As Object, e As EventArgs)
        Dim RC() As Integer = RigaColonna(sender)
        If Espelho.Filtro(RC(0)).UnoOuZero(RC(1)) > 0 Then
            Espelho.Filtro(RC(0)).UnoOuZero(RC(1)) = 0
            sender.BackColor = Color.Bisque
        Else
            Espelho.Filtro(RC(0)).UnoOuZero(RC(1)) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaEspelho()
    End Sub

    Public Sub Sub_LinkLabelLimparEspelho_LinkClicked()
        For l As Integer = 0 To Espelho.Filtro.Length - 1
            Espelho.Filtro(l).Ativa = False
            For q As Integer = 0 To Espelho.Filtro(l).UnoOuZero.Length - 1
                Espelho.Filtro(l).UnoOuZero(q) = 0
            Next
        Next
        For K As Integer = 0 To RegraEspelhoAr.Quantita.Length - 1
            RegraEspelhoAr.Quantita(K) = 0
        Next
        AssegnaEspelho()
        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegraEspelho, "")
        SistemaModificatoLF = True
        M_ControllaEspelho()
    End Sub

    ''' <summary>
    ''' True when some line has a selected quantity; each line's Ativa follows its selections.
    ''' </summary>
    Public Function ControllaEspelho() As Boolean
        Espelho.Ativa = False
        For l As Integer = 0 To Espelho.Filtro.Length - 1
            Espelho.Filtro(l).Ativa = Array.IndexOf(Espelho.Filtro(l).UnoOuZero, CByte(1)) <> -1
            If Espelho.Filtro(l).Ativa Then Espelho.Ativa = True
        Next
        Return Espelho.Ativa
    End Function

    ''' <summary>
    ''' Each active line must hold a selected number of dezenas. With exceptions chosen in
    ''' RegraEspelho, the game passes when the number of failing active lines is a selected count
    ''' instead (RegraEspelho counts its statistics the same way).
    ''' </summary>
    Public Function ElaboraEspelho(Col2() As Byte) As Boolean
        If Espelho.Ativa Then
            Dim Q() As Byte = QuantitaEspelho(Col2)
            Dim PC As Byte = 0
            For Y As Integer = 0 To Espelho.Filtro.Length - 1
                If Espelho.Filtro(Y).Ativa AndAlso Espelho.Filtro(Y).UnoOuZero(Q(Y)) = 0 Then PC += 1
            Next
            If Array.IndexOf(RegraEspelhoAr.Quantita, CByte(1)) <> -1 Then
                If RegraEspelhoAr.Quantita(PC) = 0 Then Return False
            ElseIf PC > 0 Then
                Return False
            End If
        End If
        Return True
    End Function

#Region "Filtro Estatísticas Espelho"

    Public Sub ButtonFiltroEstEspelho_Click_Sub()
        FiltroEstEspelho = ApreBoxFiltroEst(FiltroEstEspelho, "Espelho", Lotofacil.CbAtivarFiltroestEspelho)
    End Sub

    ''' <summary>
    ''' Key: the dezenas on each of the 11 lines, e.g. "2-3-4-2-1-1-1-1-0-0-0".
    ''' </summary>
    Public Sub CreaFiltroEstEspelho(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(QuantitaEspelho(Sorteios(k).Colonna)), Sorteios(k).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasEspelho(Col2() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroestEspelho.Checked Then
            If ChiaveScartata(FiltroEstEspelho, UnisciValori(QuantitaEspelho(Col2))) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstEspelho()
        AssegnaDaEstatisticaCarregada(FiltroEstEspelho, Lotofacil.CbAtivarFiltroestEspelho, Lotofacil.ButtonFiltroEstEspelho)
    End Sub

#End Region

End Module
