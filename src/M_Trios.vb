Module M_Trios

    ' Trios: the 15 ordered positions of a game are read in 13 windows of three consecutive
    ' positions (1-2-3, 2-3-4, ... 13-14-15), as the RegraTrios form does, and each window counts
    ' its even dezenas, from 0 to 3.
    '   Trios       row K = window K, column q = q even dezenas in that window.
    '   TriosTotais row q = q even dezenas, column n = n windows with q even dezenas (0 to 13).
    '   TriosSoma   one row, column n = n windows with 1 or 2 even dezenas (0 to 13).
    ' A selected cell holds 1 (tomato), an unselected one 0 (bisque).

    Public Structure TipoTriosTrio
        Dim Ativo As Boolean
        Dim Quantidade() As Byte
    End Structure

    Public Structure TipoTrios
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean
        Dim Trios() As TipoTriosTrio
    End Structure

    ''' <summary>
    ''' Number of trio windows; also the upper bound of the exception counts in RegraTrios.
    ''' </summary>
    Public Const RegraTriosLength As Integer = 13

    Public Trios As TipoTrios = NuovoTipoTrios(RegraTriosLength, 4)
    Public TriosTotais As TipoTrios = NuovoTipoTrios(4, RegraTriosLength + 1)
    Public TriosSoma As TipoTrios = NuovoTipoTrios(1, RegraTriosLength + 1)
    ''' <summary>
    ''' Exceptions to the rule: Quantita(n) = 1 accepts games where n active trios fail.
    ''' </summary>
    Public RegraTriosAr As TipoRegra = New TipoRegra With {.Quantita = New Byte(RegraTriosLength) {}}

    Public FiltroEstTrios As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Public FiltroEstTriosGeral As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Private Function NuovoTipoTrios(Righe As Integer, Colonne As Integer) As TipoTrios
        Dim T As TipoTrios
        ReDim T.Trios(Righe - 1)
        For k As Integer = 0 To Righe - 1
            ReDim T.Trios(k).Quantidade(Colonne - 1)
        Next
        Return T
    End Function

#Region "Griglie condivise (Trios, Duques, Espelho, Grupos10, Pontuação nova)"

    ''' <summary>
    ''' Counts the even dezenas of each window of W consecutive positions of Col, over the first 15
    ''' positions: 13 windows for W = 3, 14 for W = 2.
    ''' </summary>
    Friend Function PariFinestre(Col() As Byte, W As Integer) As Byte()
        Dim N As Integer = Math.Min(Col.Length, 15) - W
        Dim Ar(N) As Byte
        For K As Integer = 0 To N
            For J As Integer = K To K + W - 1
                If Col(J) Mod 2 = 0 Then Ar(K) += 1
            Next
        Next
        Return Ar
    End Function

    ''' <summary>
    ''' From the even counts of the windows, how many windows have q even dezenas, q = 0 to W.
    ''' </summary>
    Friend Function TotaliFinestre(Pari() As Byte, W As Integer) As Byte()
        Dim Ar(W) As Byte
        For K As Integer = 0 To Pari.Length - 1
            Ar(Pari(K)) += 1
        Next
        Return Ar
    End Function

    ''' <summary>
    ''' Joins the values with "-", e.g. {1, 2, 0} gives "1-2-0". This is the key of the statistics
    ''' filters.
    ''' </summary>
    Friend Function UnisciValori(Ar() As Byte) As String
        Dim S As String = ""
        For x As Integer = 0 To Ar.Length - 1
            If x > 0 Then S &= "-"
            S &= Format(Ar(x), "")
        Next
        Return S
    End Function

    ''' <summary>
    ''' Draws, once, a grid of Righe rows and Colonne columns in P: a header with the column values
    ''' on top, the row titles on the left, and one clickable cell per row and column named
    ''' Prefisso &amp; row &amp; "_" &amp; column; AccessibleName holds row &amp; "_" &amp; column.
    ''' </summary>
    Friend Sub DisegnaGriglia(P As Panel, Prefisso As String, TitoliRighe() As String, TitoliColonne() As String,
                              Click As EventHandler, Sopra As EventHandler, Esce As EventHandler)
        If Not IsNothing(P.Controls(Prefisso & "0_0")) Then Exit Sub
        Dim LarTit As Integer = 110
        Dim LarDez As Integer = 35
        Dim AltDez As Integer = 22
        Dim Dist As Integer = 2
        Dim X As Integer = LarTit + Dist
        For C As Integer = 0 To TitoliColonne.Length - 1
            Dim Lt As New Label With {
                .Text = TitoliColonne(C),
                .TextAlign = ContentAlignment.MiddleCenter,
                .Size = New Size(LarDez * FW, AltDez * FH),
                .Location = New Point(X * FW, 1 * FH)
            }
            P.Controls.Add(Lt)
            X += LarDez + Dist
        Next
        Dim Y As Integer = 1 + AltDez + Dist
        For R As Integer = 0 To TitoliRighe.Length - 1
            Dim Lr As New Label With {
                .Text = TitoliRighe(R),
                .TextAlign = ContentAlignment.MiddleLeft,
                .Size = New Size(LarTit * FW, AltDez * FH),
                .Location = New Point(1 * FW, Y * FH)
            }
            P.Controls.Add(Lr)
            X = LarTit + Dist
            For C As Integer = 0 To TitoliColonne.Length - 1
                Dim L As New Label With {
                    .Name = Prefisso & R & "_" & C,
                    .AccessibleName = R & "_" & C,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .BorderStyle = BorderStyle.FixedSingle,
                    .BackColor = Color.Bisque,
                    .Size = New Size(LarDez * FW, AltDez * FH),
                    .Location = New Point(X * FW, Y * FH)
                }
                If Not IsNothing(Click) Then
                    L.Cursor = Cursors.Hand
                    AddHandler L.Click, Click
                End If
                If Not IsNothing(Sopra) Then AddHandler L.MouseEnter, Sopra
                If Not IsNothing(Esce) Then AddHandler L.MouseLeave, Esce
                P.Controls.Add(L)
                X += LarDez + Dist
            Next
            Y += AltDez + Dist
        Next
    End Sub

    Friend Function CellaGriglia(P As Panel, Prefisso As String, R As Integer, C As Integer) As Label
        Return CType(P.Controls(Prefisso & R & "_" & C), Label)
    End Function

    ''' <summary>
    ''' Row and column of a grid cell, read back from its AccessibleName.
    ''' </summary>
    Friend Function RigaColonna(sender As Object) As Integer()
        Dim S() As String = CStr(sender.AccessibleName).Split("_"c)
        Return New Integer() {CInt(Val(S(0))), CInt(Val(S(1)))}
    End Function

    ''' <summary>
    ''' Colours the grid cells from the selections: tomato for 1, bisque for 0.
    ''' </summary>
    Friend Sub ColoraGriglia(P As Panel, Prefisso As String, Righe() As TipoTriosTrio)
        For R As Integer = 0 To Righe.Length - 1
            For C As Integer = 0 To Righe(R).Quantidade.Length - 1
                Dim L As Label = CellaGriglia(P, Prefisso, R, C)
                If Not IsNothing(L) Then
                    If Righe(R).Quantidade(C) > 0 Then L.BackColor = Color.Tomato Else L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes the counts Conta(row, column) into the cells, marks in red the cells of the latest
    ''' draw (Ultimo(row) = its column, -1 for none) and gives each cell its description.
    ''' </summary>
    Friend Sub ScriveGriglia(P As Panel, Prefisso As String, Conta(,) As Integer, Ultimo() As Integer, Descrizione As Func(Of Integer, Integer, Integer, String))
        For R As Integer = 0 To Conta.GetLength(0) - 1
            For C As Integer = 0 To Conta.GetLength(1) - 1
                Dim L As Label = CellaGriglia(P, Prefisso, R, C)
                If IsNothing(L) Then Continue For
                L.Text = Format(Conta(R, C), "")
                If Not IsNothing(Ultimo) AndAlso Ultimo(R) = C Then L.ForeColor = Color.Red Else L.ForeColor = Color.Black
                L.AccessibleDescription = Descrizione(R, C, Conta(R, C))
            Next
        Next
    End Sub

    Friend Function Concursos(V As Integer) As String
        If V = 1 Then Return "1 concurso"
        If V = 0 Then Return "nenhum concurso"
        Return V & " concursos"
    End Function

    ''' <summary>
    ''' True when some selected cell of the rows exists; each row's Ativo is set to whether it has
    ''' a selected cell.
    ''' </summary>
    Friend Function ControllaRighe(Righe() As TipoTriosTrio) As Boolean
        Dim Attivo As Boolean = False
        For R As Integer = 0 To Righe.Length - 1
            Righe(R).Ativo = False
            For C As Integer = 0 To Righe(R).Quantidade.Length - 1
                If Righe(R).Quantidade(C) > 0 Then
                    Righe(R).Ativo = True
                    Attivo = True
                End If
            Next
        Next
        Return Attivo
    End Function

    Friend Sub PulisceRighe(Righe() As TipoTriosTrio)
        For R As Integer = 0 To Righe.Length - 1
            Righe(R).Ativo = False
            For C As Integer = 0 To Righe(R).Quantidade.Length - 1
                Righe(R).Quantidade(C) = 0
            Next
        Next
    End Sub

    ''' <summary>
    ''' Toggles the selection of the clicked cell between 0 (bisque) and 1 (tomato).
    ''' </summary>
    Friend Sub CambiaCella(sender As Object, Righe() As TipoTriosTrio)
        Dim RC() As Integer = RigaColonna(sender)
        If Righe(RC(0)).Quantidade(RC(1)) > 0 Then
            Righe(RC(0)).Quantidade(RC(1)) = 0
            sender.BackColor = Color.Bisque
        Else
            Righe(RC(0)).Quantidade(RC(1)) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' True when the key of the game is in the statistics list with Selecionado = 0.
    ''' </summary>
    Friend Function ChiaveScartata(Filtro As TipoFiltroEstGeral, Chiave As String) As Boolean
        If IsNothing(Filtro.ListaFiltro) Then Return False
        For k As Integer = 0 To Filtro.ListaFiltro.Count - 1
            If Filtro.ListaFiltro(k).StringaEst = Chiave AndAlso Filtro.ListaFiltro(k).Selecionado = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Opens BoxFiltroEstatisticas on Filtro under the name Nome. On OK with a list the filter is
    ''' switched on; any other close clears it. Returns the filter to keep.
    ''' </summary>
    Friend Function ApreBoxFiltroEst(Filtro As TipoFiltroEstGeral, Nome As String, Cb As CheckBox) As TipoFiltroEstGeral
        If IsNothing(Filtro.ListaFiltro) Then Filtro = NuovoFiltroEstGeral()
        ListaFiltrosEstGeral = Filtro
        BoxFiltroEstatisticas.PropertyNomeFiltro = Nome
        If BoxFiltroEstatisticas.ShowDialog() = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            Filtro = ListaFiltrosEstGeral
            If Filtro.ListaFiltro.Count > 0 Then
                Filtro.Ativa = True
                Cb.Enabled = True
                Cb.Checked = True
            End If
        Else
            Filtro.Ativa = False
            Cb.Enabled = False
            Cb.Checked = False
            Filtro.SorteioInicio = -1
            Filtro.SorteioFim = -1
            Filtro.ListaFiltro.Clear()
        End If
        BoxFiltroEstatisticas.Dispose()
        Return Filtro
    End Function

    Friend Sub AggiornaBarra(Cont As Integer)
        If Cont Mod 10 = 0 Then
            BoxFiltroEstatisticas.Barra.Value = Math.Min(Cont, BoxFiltroEstatisticas.Barra.Maximum)
        End If
    End Sub

    Friend Sub AssegnaDaEstatisticaCarregada(Filtro As TipoFiltroEstGeral, Cb As CheckBox, Bt As Button)
        If IsNothing(Filtro.ListaFiltro) OrElse Filtro.ListaFiltro.Count = 0 Then
            Cb.Checked = False
            Cb.Enabled = False
        End If
        Bt.Enabled = True
    End Sub

#End Region

#Region "Trios"

    ''' <summary>
    ''' Column titles "Da" to "A", e.g. 0 to 3 gives {"0", "1", "2", "3"}.
    ''' </summary>
    Friend Function TitoliNumeri(Da As Integer, A As Integer) As String()
        Dim T(A - Da) As String
        For k As Integer = Da To A
            T(k - Da) = Format(k, "")
        Next
        Return T
    End Function

    Private Function TitoliTrios() As String()
        Dim T(RegraTriosLength - 1) As String
        For K As Integer = 0 To RegraTriosLength - 1
            T(K) = "Posições " & (K + 1) & "-" & (K + 2) & "-" & (K + 3)
        Next
        Return T
    End Function

    Private Sub DisegnaTrios()
        DisegnaGriglia(Lotofacil.PanelTrios, "LTrios", TitoliTrios(), TitoliNumeri(0, 3), AddressOf LabTrios_Click, AddressOf MouseSopraLabelTrios_MouseEnter, AddressOf MouseEsceDaLabelTrios_MouseLeave)
        DisegnaGriglia(Lotofacil.PanelTriosTotais, "LTriosT", New String() {"0 pares", "1 par", "2 pares", "3 pares"}, TitoliNumeri(0, RegraTriosLength), AddressOf LabTriosTotais_Click, AddressOf MouseSopraLabelTrios_MouseEnter, AddressOf MouseEsceDaLabelTrios_MouseLeave)
        DisegnaGriglia(Lotofacil.PanelTriosSoma, "LTriosS", New String() {"1 par + 2 pares"}, TitoliNumeri(0, RegraTriosLength), AddressOf LabTriosSoma_Click, AddressOf MouseSopraLabelTrios_MouseEnter, AddressOf MouseEsceDaLabelTrios_MouseLeave)
    End Sub

    Private Function SommaTrios(Pari() As Byte) As Byte
        Dim S As Byte = 0
        For K As Integer = 0 To Pari.Length - 1
            If Pari(K) = 1 Or Pari(K) = 2 Then S += 1
        Next
        Return S
    End Function

    Public Sub AssegnaTrios()
        DisegnaTrios()
        ColoraGriglia(Lotofacil.PanelTrios, "LTrios", Trios.Trios)
        Lotofacil.LabelRegraTrios.Text = ""
        For K As Integer = 0 To RegraTriosAr.Quantita.Length - 1
            If RegraTriosAr.Quantita(K) = 1 Then Lotofacil.LabelRegraTrios.Text &= K & ","
        Next
        If Lotofacil.LabelRegraTrios.Text <> "" Then
            Lotofacil.LabelRegraTrios.Text = Mid(Lotofacil.LabelRegraTrios.Text, 1, Lotofacil.LabelRegraTrios.Text.Length - 1)
        End If
    End Sub

    Public Sub AssegnaTriosTotais()
        DisegnaTrios()
        ColoraGriglia(Lotofacil.PanelTriosTotais, "LTriosT", TriosTotais.Trios)
    End Sub

    Public Sub AssegnaTriosSoma()
        DisegnaTrios()
        ColoraGriglia(Lotofacil.PanelTriosSoma, "LTriosS", TriosSoma.Trios)
    End Sub

    ''' <summary>
    ''' For every draw, adds one to the cell (window, even count) of each trio window. The latest
    ''' draw's cells are shown in red.
    ''' </summary>
    Public Sub AssegnaValoriTrios()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaTrios()
            Dim Conta(RegraTriosLength - 1, 3) As Integer
            Dim Ultimo(RegraTriosLength - 1) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim P() As Byte = PariFinestre(Sorteios(K).Colonna, 3)
                    For R As Integer = 0 To RegraTriosLength - 1
                        Conta(R, P(R)) += 1
                        Ultimo(R) = P(R)
                    Next
                End If
            Next
            ScriveGriglia(Lotofacil.PanelTrios, "LTrios", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " o trio das posições " & (R + 1) & "-" & (R + 2) & "-" & (R + 3) & " teve " & C & If(C = 1, " dezena par", " dezenas pares"))
            Trios.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriTriosTotais()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaTrios()
            Dim Conta(3, RegraTriosLength) As Integer
            Dim Ultimo(3) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim T() As Byte = TotaliFinestre(PariFinestre(Sorteios(K).Colonna, 3), 3)
                    For R As Integer = 0 To 3
                        Conta(R, T(R)) += 1
                        Ultimo(R) = T(R)
                    Next
                End If
            Next
            ScriveGriglia(Lotofacil.PanelTriosTotais, "LTriosT", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " teve " & C & If(C = 1, " trio", " trios") & " com " & R & If(R = 1, " dezena par", " dezenas pares"))
            TriosTotais.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriTriosSoma()
        If IsNothing(Sorteios) Then Exit Sub
        Try
            DisegnaTrios()
            Dim Conta(0, RegraTriosLength) As Integer
            Dim Ultimo(0) As Integer
            For K As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                    Dim S As Byte = SommaTrios(PariFinestre(Sorteios(K).Colonna, 3))
                    Conta(0, S) += 1
                    Ultimo(0) = S
                End If
            Next
            ScriveGriglia(Lotofacil.PanelTriosSoma, "LTriosS", Conta, Ultimo,
                          Function(R, C, V) "   Em " & Concursos(V) & " a soma dos trios de 1 par e de 2 pares foi " & C)
            TriosSoma.EstatisticaBaixada = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub MouseEsceDaLabelTrios_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneTrios.Text = ""
    End Sub

    Private Sub MouseSopraLabelTrios_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneTrios.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneTrios.Text = ""
        End If
    End Sub

    Private Sub LabTrios_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, Trios.Trios)
        M_ControllaTrios()
    End Sub

    Private Sub LabTriosTotais_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, TriosTotais.Trios)
        M_ControllaTrios()
    End Sub

    Private Sub LabTriosSoma_Click(sender As Object, e As EventArgs)
        CambiaCella(sender, TriosSoma.Trios)
        M_ControllaTrios()
    End Sub

    Public Sub Sub_LinkLabelLimparTrios_LinkClicked()
        PulisceRighe(Trios.Trios)
        PulisceRighe(TriosTotais.Trios)
        PulisceRighe(TriosSoma.Trios)
        For K As Integer = 0 To RegraTriosAr.Quantita.Length - 1
            RegraTriosAr.Quantita(K) = 0
        Next
        AssegnaTrios()
        AssegnaTriosTotais()
        AssegnaTriosSoma()
        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegraTrios, "")
        SistemaModificatoLF = True
        M_ControllaTrios()
    End Sub

    Public Function ControllaTrios() As Boolean
        Trios.Ativo = ControllaRighe(Trios.Trios)
        Return Trios.Ativo
    End Function

    Public Function ControllaTriosTotais() As Boolean
        TriosTotais.Ativo = ControllaRighe(TriosTotais.Trios)
        Return TriosTotais.Ativo
    End Function

    Public Function ControllaTriosSoma() As Boolean
        TriosSoma.Ativo = ControllaRighe(TriosSoma.Trios)
        Return TriosSoma.Ativo
    End Function

    ''' <summary>
    ''' Each active trio window must have a selected even count. With exceptions chosen in
    ''' RegraTrios, the game passes when the number of failing active windows is a selected
    ''' exception count instead. For example, with windows 1 and 5 active and RegraTriosAr.Quantita
    ''' = {0, 1, 0, ...}, a game passes only when exactly one of the two windows fails.
    ''' </summary>
    Public Function ElaboraTrios(Col() As Byte) As Boolean
        If Trios.Ativo Then
            Dim P() As Byte = PariFinestre(Col, 3)
            Dim Errori As Byte = 0
            For K As Integer = 0 To Trios.Trios.Length - 1
                If Trios.Trios(K).Ativo AndAlso Trios.Trios(K).Quantidade(P(K)) = 0 Then Errori += 1
            Next
            Dim RegraAttiva As Boolean = Array.IndexOf(RegraTriosAr.Quantita, CByte(1)) <> -1
            If RegraAttiva Then
                If RegraTriosAr.Quantita(Errori) = 0 Then Return False
            ElseIf Errori > 0 Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' For each active row q, the number of windows with q even dezenas must be a selected count.
    ''' </summary>
    Public Function ElaboraTriosTotais(Col() As Byte) As Boolean
        If TriosTotais.Ativo Then
            Dim T() As Byte = TotaliFinestre(PariFinestre(Col, 3), 3)
            For R As Integer = 0 To TriosTotais.Trios.Length - 1
                If TriosTotais.Trios(R).Ativo AndAlso TriosTotais.Trios(R).Quantidade(T(R)) = 0 Then Return False
            Next
        End If
        Return True
    End Function

    Public Function ElaboraTriosSoma(Col() As Byte) As Boolean
        If TriosSoma.Ativo Then
            If TriosSoma.Trios(0).Quantidade(SommaTrios(PariFinestre(Col, 3))) = 0 Then Return False
        End If
        Return True
    End Function

#End Region

#Region "Filtro Estatísticas Trios"

    Public Sub ButtonFiltroEstTrios_Click_Sub()
        FiltroEstTrios = ApreBoxFiltroEst(FiltroEstTrios, "Trios", Lotofacil.CbAtivarFiltroEstTrios)
    End Sub

    Public Sub ButtonFiltroEstTriosGeral_Click_Sub()
        FiltroEstTriosGeral = ApreBoxFiltroEst(FiltroEstTriosGeral, "TriosGeral", Lotofacil.CbAtivarFiltroEstTriosGeral)
    End Sub

    ''' <summary>
    ''' Key: the even counts of the 13 windows, e.g. "1-2-2-1-0-1-2-3-2-1-1-2-1".
    ''' </summary>
    Public Sub CreaFiltroEstTrios(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(PariFinestre(Sorteios(k).Colonna, 3)), Sorteios(k).Numero)
        Next
    End Sub

    ''' <summary>
    ''' Key: how many windows have 0, 1, 2 and 3 even dezenas, e.g. "1-6-5-1".
    ''' </summary>
    Public Sub CreaFiltroEstTriosGeral(SorI As Integer, SorF As Integer)
        Dim Cont As Integer = 0
        For k As Integer = SorF To SorI Step -1
            AggiornaBarra(Cont)
            Cont += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(UnisciValori(TotaliFinestre(PariFinestre(Sorteios(k).Colonna, 3), 3)), Sorteios(k).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasTrios(Col() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstTrios.Checked Then
            If ChiaveScartata(FiltroEstTrios, UnisciValori(PariFinestre(Col, 3))) Then Return False
        End If
        Return True
    End Function

    Public Function ElaboraFiltroEstatisticasTriosGeral(Col() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstTriosGeral.Checked Then
            If ChiaveScartata(FiltroEstTriosGeral, UnisciValori(TotaliFinestre(PariFinestre(Col, 3), 3))) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstTrios()
        AssegnaDaEstatisticaCarregada(FiltroEstTrios, Lotofacil.CbAtivarFiltroEstTrios, Lotofacil.ButtonFiltroEstTrios)
    End Sub

    Public Sub AssegnaDaEstatisticaCarregadaEstTriosGeral()
        AssegnaDaEstatisticaCarregada(FiltroEstTriosGeral, Lotofacil.CbAtivarFiltroEstTriosGeral, Lotofacil.ButtonFiltroEstTriosGeral)
    End Sub

#End Region

End Module
