Module M_Pontuacao50

    ' Pontuação nova: the points (dezenas in common) that a game makes against each draw of an
    ' interval of NudP50Intervalo draws (50 to start with) ending at the reference draw NudP50Fim.
    '   Pontuacao50       row p = 11 to 15 points (the prize points), column n = in n draws of the
    '                     interval the game made p points (the last column is 10 or more).
    '   Pontuacao50Totais one row, the sum of the five rows: in how many draws of the interval the
    '                     game made 11 points or more (the last column is 20 or more).
    ' The statistics read every draw against the interval of draws just before it.

    Public Structure TipoPontuacao50
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean
        Dim Pontuacao() As TipoTriosTrio
    End Structure

    Private Const PontoMinimo As Integer = 11
    Private Const MaxColuna As Integer = 10
    Private Const MaxColunaSoma As Integer = 20
    Private Const IntervaloIniziale As Integer = 50

    Public Pontuacao50 As TipoPontuacao50 = NuovoTipoPontuacao50(15 - PontoMinimo + 1, MaxColuna + 1)
    Public Pontuacao50Totais As TipoPontuacao50 = NuovoTipoPontuacao50(1, MaxColunaSoma + 1)
    Public FiltroEstPontuacao50 As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Private Function NuovoTipoPontuacao50(Righe As Integer, Colonne As Integer) As TipoPontuacao50
        Dim T As TipoPontuacao50
        ReDim T.Pontuacao(Righe - 1)
        For k As Integer = 0 To Righe - 1
            ReDim T.Pontuacao(k).Quantidade(Colonne - 1)
        Next
        Return T
    End Function

    ''' <summary>
    ''' For each of 11 to 15 points, in how many draws of Sor between indexes Da and A the column
    ''' Col made that many points.
    ''' </summary>
    Private Function ContaPunti(Col() As Byte, Sor() As TipoSorteios, Da As Integer, A As Integer) As Integer()
        Dim Ar(15 - PontoMinimo) As Integer
        For k As Integer = Math.Max(Da, 0) To A
            Dim Num As Integer = 0
            For X As Integer = 0 To Sor(k).Colonna.Length - 1
                If Array.IndexOf(Col, Sor(k).Colonna(X)) <> -1 Then Num += 1
            Next
            If Num >= PontoMinimo Then Ar(Math.Min(Num, 15) - PontoMinimo) += 1
        Next
        Return Ar
    End Function

    Private Function Colonne(Punti() As Integer) As Byte()
        Dim Ar(Punti.Length - 1) As Byte
        For p As Integer = 0 To Punti.Length - 1
            Ar(p) = CByte(Math.Min(Punti(p), MaxColuna))
        Next
        Return Ar
    End Function

    Private Function Soma(Punti() As Integer) As Integer
        Dim S As Integer = 0
        For p As Integer = 0 To Punti.Length - 1
            S += Punti(p)
        Next
        Return Math.Min(S, MaxColunaSoma)
    End Function

    Private Function Intervalo() As Integer
        Return CInt(Lotofacil.NudP50Intervalo.Value)
    End Function

    ''' <summary>
    ''' Index in Sorteios of the reference draw, from the 1-based NudP50Fim.
    ''' </summary>
    Private Function Riferimento() As Integer
        Return CInt(Lotofacil.NudP50Fim.Value) - 1
    End Function

    Private Function TitoliColonne(Ultima As Integer) As String()
        Dim T() As String = TitoliNumeri(0, Ultima)
        T(Ultima) &= "+"
        Return T
    End Function

    Private Sub DisegnaPontuacao50()
        Dim Titoli(15 - PontoMinimo) As String
        For p As Integer = 0 To Titoli.Length - 1
            Titoli(p) = (p + PontoMinimo) & " pontos"
        Next
        DisegnaGriglia(Lotofacil.PanelPontuacaoNova, "LP50", Titoli, TitoliColonne(MaxColuna), AddressOf LabPontuacao50_Click, AddressOf MouseSopraLabelPontuacao50_MouseEnter, AddressOf MouseEsceDaLabelPontuacao50_MouseLeave)
        DisegnaGriglia(Lotofacil.PanelPontuacaoNovaSoma, "LP50S", New String() {"11 a 15 pontos"}, TitoliColonne(MaxColunaSoma), AddressOf LabPontuacao50Soma_Click, AddressOf MouseSopraLabelPontuacao50Soma_MouseEnter, AddressOf MouseEsceDaLabelPontuacao50Soma_MouseLeave)
        ColoraGriglia(Lotofacil.PanelPontuacaoNova, "LP50", Pontuacao50.Pontuacao)
        ColoraGriglia(Lotofacil.PanelPontuacaoNovaSoma, "LP50S", Pontuacao50Totais.Pontuacao)
    End Sub

    ''' <summary>
    ''' Sets the ranges of the interval and of the reference draw to the loaded draws. Values not
    ''' yet chosen start at an interval of 50 (or all earlier draws, if fewer) and the latest draw.
    ''' </summary>
    Public Sub AssegnaNudPontuacao50()
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        Dim VI As Decimal = Lotofacil.NudP50Intervalo.Value
        Dim VF As Decimal = Lotofacil.NudP50Fim.Value
        Lotofacil.NudP50Intervalo.Minimum = 1
        Lotofacil.NudP50Intervalo.Maximum = Sorteios.Length - 1
        Lotofacil.NudP50Fim.Minimum = 2
        Lotofacil.NudP50Fim.Maximum = Sorteios.Length
        If VI < 1 Or VI > Sorteios.Length - 1 Then VI = Math.Min(IntervaloIniziale, Sorteios.Length - 1)
        If VF < 2 Or VF > Sorteios.Length Then VF = Sorteios.Length
        Lotofacil.NudP50Intervalo.Value = VI
        Lotofacil.NudP50Fim.Value = VF
        Lotofacil.PanelNudPontuacao50.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads every draw up to the reference against the interval of draws before it and counts,
    ''' per points value, in how many draws each number of hits came out; the reference draw's
    ''' cells are shown in red.
    ''' </summary>
    Public Sub AssegnaValoriPontuacao50()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaPontuacao50()
            Dim I As Integer = Intervalo()
            Dim R As Integer = Riferimento()
            If I < 1 Or R < I Or R > Sorteios.Length - 1 Then Exit Sub
            Dim Conta(15 - PontoMinimo, MaxColuna) As Integer
            Dim ContaSoma(0, MaxColunaSoma) As Integer
            Dim Ultimo() As Integer = Nothing
            Dim UltimoSoma() As Integer = Nothing
            For k As Integer = I To R
                If AssegnaNumeroSorteioBenete(Sorteios(k).Numero) Then
                    Dim Punti() As Integer = ContaPunti(Sorteios(k).Colonna, Sorteios, k - I, k - 1)
                    Dim C() As Byte = Colonne(Punti)
                    For p As Integer = 0 To C.Length - 1
                        Conta(p, C(p)) += 1
                    Next
                    ContaSoma(0, Soma(Punti)) += 1
                    If k = R Then
                        Ultimo = Array.ConvertAll(C, Function(b) CInt(b))
                        UltimoSoma = New Integer() {Soma(Punti)}
                    End If
                End If
            Next
            ScriveGriglia(Lotofacil.PanelPontuacaoNova, "LP50", Conta, Ultimo,
                          Function(P, Q, V) "   Em " & Concursos(V) & " o concurso fez " & (P + PontoMinimo) & " pontos em " & If(Q = MaxColuna, Q & " ou mais", CStr(Q)) & " dos " & I & " concursos anteriores")
            ScriveGriglia(Lotofacil.PanelPontuacaoNovaSoma, "LP50S", ContaSoma, UltimoSoma,
                          Function(P, Q, V) "   Em " & Concursos(V) & " o concurso fez de 11 a 15 pontos em " & If(Q = MaxColunaSoma, Q & " ou mais", CStr(Q)) & " dos " & I & " concursos anteriores")
            Lotofacil.ButtonFiltroEstPontuacao50.Enabled = True
            Pontuacao50.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub MouseEsceDaLabelPontuacao50_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePontuacao50.Text = ""
    End Sub

    Private Sub MouseSopraLabelPontuacao50_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then Lotofacil.LabelDescrizionePontuacao50.Text = sender.AccessibleDescription
    End Sub

    Private Sub MouseEsceDaLabelPontuacao50Soma_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePontuacao50Soma.Text = ""
    End Sub

    Private Sub MouseSopraLabelPontuacao50Soma_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then Lotofacil.LabelDescrizionePontuacao50Soma.Text = sender.AccessibleDescription
    End Sub

    Private Sub LabPontuacao50_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, Pontuacao50.Pontuacao)
        M_ControllaPontuacaoNova()
    End Sub

    Private Sub LabPontuacao50Soma_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, Pontuacao50Totais.Pontuacao)
        M_ControllaPontuacaoNovaSoma()
    End Sub

    Public Function ControllaPontuacao50() As Boolean
        Pontuacao50.Ativo = ControllaRighe(Pontuacao50.Pontuacao)
        Return Pontuacao50.Ativo
    End Function

    Public Function ControllaPontuacao50Totais() As Boolean
        Pontuacao50Totais.Ativo = ControllaRighe(Pontuacao50Totais.Pontuacao)
        Return Pontuacao50Totais.Ativo
    End Function

    ''' <summary>
    ''' Reads the game against the interval of draws ending at the reference draw. Each active
    ''' points row must hold a selected number of draws, and so must the sum when it is active.
    ''' For example, with the 11-points row limited to 3-6, a game that made 11 points in 8 of the
    ''' 50 draws is rejected.
    ''' </summary>
    Public Function ElaboraPontuacao50(Col2() As Byte) As Boolean
        If (Pontuacao50.Ativo Or Pontuacao50Totais.Ativo) And Not IsNothing(Sorteios) Then
            Dim R As Integer = Riferimento()
            Dim Punti() As Integer = ContaPunti(Col2, Sorteios, R - Intervalo() + 1, R)
            If Pontuacao50.Ativo Then
                Dim C() As Byte = Colonne(Punti)
                For p As Integer = 0 To Pontuacao50.Pontuacao.Length - 1
                    If Pontuacao50.Pontuacao(p).Ativo AndAlso Pontuacao50.Pontuacao(p).Quantidade(C(p)) = 0 Then Return False
                Next
            End If
            If Pontuacao50Totais.Ativo Then
                If Pontuacao50Totais.Pontuacao(0).Quantidade(Soma(Punti)) = 0 Then Return False
            End If
        End If
        Return True
    End Function

#Region "Filtro Estatísticas Pontuação nova"

    Public Sub ButtonFiltroEstPontuacao50_Click_Sub()
        FiltroEstPontuacao50 = ApreBoxFiltroEst(FiltroEstPontuacao50, "Pontuação nova", Lotofacil.CbAtivarFiltroEstPontuacao50)
    End Sub

    ''' <summary>
    ''' Key: the columns of the five points rows of a draw against the interval before it, e.g.
    ''' "5-1-0-0-0". Draws without a full interval before them are left out.
    ''' </summary>
    Public Sub CreaFiltroEstPontuacao50(SorI As Integer, SorF As Integer)
        Dim I As Integer = Intervalo()
        Dim Cont As Integer = 0
        For k As Integer = SorF To Math.Max(SorI, I) Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(Colonne(ContaPunti(Sorteios(k).Colonna, Sorteios, k - I, k - 1))), Sorteios(k).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasPontuacao50(Col2() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstPontuacao50.Checked And Not IsNothing(Sorteios) Then
            Dim R As Integer = Riferimento()
            If ChiaveScartata(FiltroEstPontuacao50, UnisciValori(Colonne(ContaPunti(Col2, Sorteios, R - Intervalo() + 1, R)))) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstPontuacao50()
        AssegnaDaEstatisticaCarregada(FiltroEstPontuacao50, Lotofacil.CbAtivarFiltroEstPontuacao50, Lotofacil.ButtonFiltroEstPontuacao50)
    End Sub

#End Region

End Module
