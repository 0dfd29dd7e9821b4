Module M_Repeticoes_Grupos_A

    ' Repetições em grupos A. A draw is cut into three groups of five by position (indexes 0-4, 5-9
    ' and 10-14 of the ordered column) and its ten missing numbers into two groups of five. Unlike
    ' grupos B, which looks for the numbers of a group of the earlier draw anywhere in the later
    ' one, grupos A compares each group with the same group of the later draw (as ExemploRepG
    ' shows): the count is how many numbers of group k of the earlier draw are in group k of the
    ' later one, from 0 to 5.

    ''' <summary>
    ''' Reference draw chosen in NUDsorteioDeReferenciaGA; 0 means none chosen yet.
    ''' </summary>
    Public SorteioDeReferenciaRepGA As Integer
    Public FiltroEstRepeticoesGruposA As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Public Sub Sub_PbSetaRepeticoesA_Click(sender As PictureBox, e As System.EventArgs)
        Lotofacil.Pb_Click(sender, e)
    End Sub

    Public Sub Sub_PbSetaExcecoesRepeticoesA_Click(sender As PictureBox, e As EventArgs)
        Lotofacil.Pb_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Three groups of five repeated, two of five not repeated, six counts (0 to 5) each, and six
    ''' exception values, the first time they are needed.
    ''' </summary>
    Private Sub InizializzaRepeticoesGruposA()
        If IsNothing(RepeticoesGruposA.Repetidos) Then
            ReDim RepeticoesGruposA.Repetidos(2)
            For k As Byte = 0 To 2
                ReDim RepeticoesGruposA.Repetidos(k).Grupo(5)
            Next
        End If
        If IsNothing(RepeticoesGruposA.NonRepetidos) Then
            ReDim RepeticoesGruposA.NonRepetidos(1)
            For k As Byte = 0 To 1
                ReDim RepeticoesGruposA.NonRepetidos(k).Grupo(5)
            Next
        End If
        If IsNothing(RepeticoesGruposA.Excecoes) Then
            ReDim RepeticoesGruposA.Excecoes(5)
        End If
    End Sub

    ''' <summary>
    ''' Cuts a column into three groups of five by position: indexes 0-4, 5-9 and 10-14.
    ''' </summary>
    Private Function RitornaColGA(Col() As Byte) As Lotofacil.TipoRepeticoesG
        Dim TRip As Lotofacil.TipoRepeticoesG
        ReDim TRip.G1(0 To 4)
        ReDim TRip.G2(0 To 4)
        ReDim TRip.G3(0 To 4)
        For x As Byte = 0 To 4
            TRip.G1(x) = Col(x)
            TRip.G2(x) = Col(x + 5)
            TRip.G3(x) = Col(x + 10)
        Next
        Return TRip
    End Function

    ''' <summary>
    ''' Splits the numbers 1 to 25 missing from Col into two groups of five, in ascending order: the
    ''' first five missing go to G1, the next five to G2. Places not filled stay 0.
    ''' </summary>
    Public Function RitornaColNonGA(Col() As Byte) As Lotofacil.TipoNonRepetidosG
        Dim X As Byte = 0
        Dim Y As Byte = 0
        Dim TNonRip As Lotofacil.TipoNonRepetidosG
        ReDim TNonRip.G1(0 To 4)
        ReDim TNonRip.G2(0 To 4)
        For K As Byte = 1 To 25
            If Array.IndexOf(Col, K) = -1 Then
                If X <= 4 Then
                    TNonRip.G1(X) = K
                    X += 1
                ElseIf Y <= 4 Then
                    TNonRip.G2(Y) = K
                    Y += 1
                End If
            End If
        Next
        Return TNonRip
    End Function

    ''' <summary>
    ''' Joins the counts with "-", e.g. {2, 1, 3, 2, 1} gives "2-1-3-2-1".
    ''' </summary>
    Private Function UnisciGA(Q() As Byte) As String
        Dim S As String = ""
        For x As Integer = 0 To Q.Length - 1
            If x > 0 Then S &= "-"
            S &= Format(Q(x), "")
        Next
        Return S
    End Function

    Private Function ContaComuni(A() As Byte, B() As Byte) As Byte
        Dim Q As Byte = 0
        For x As Byte = 0 To A.Length - 1
            If A(x) <> 0 AndAlso Array.IndexOf(B, A(x)) <> -1 Then Q += 1
        Next
        Return Q
    End Function

    ''' <summary>
    ''' The five counts of grupos A between an earlier column Prec and a later column Corr: the
    ''' three repeated groups, then the two groups of missing numbers.
    ''' </summary>
    Private Function CalcolaGruposA(Prec() As Byte, Corr() As Byte) As Byte()
        Dim RP As Lotofacil.TipoRepeticoesG = RitornaColGA(Prec)
        Dim RC As Lotofacil.TipoRepeticoesG = RitornaColGA(Corr)
        Dim NP As Lotofacil.TipoNonRepetidosG = RitornaColNonGA(Prec)
        Dim NC As Lotofacil.TipoNonRepetidosG = RitornaColNonGA(Corr)
        Return New Byte() {ContaComuni(RP.G1, RC.G1), ContaComuni(RP.G2, RC.G2), ContaComuni(RP.G3, RC.G3),
                           ContaComuni(NP.G1, NC.G1), ContaComuni(NP.G2, NC.G2)}
    End Function

    ''' <summary>
    ''' Number of active groups whose count in Q was not selected.
    ''' </summary>
    Private Function ContaFalliGruposA(Q() As Byte) As Byte
        Dim N As Byte = 0
        For k As Byte = 0 To 2
            If RepeticoesGruposA.Repetidos(k).Attivo AndAlso RepeticoesGruposA.Repetidos(k).Grupo(Q(k)) = 0 Then N += 1
        Next
        For k As Byte = 0 To 1
            If RepeticoesGruposA.NonRepetidos(k).Attivo AndAlso RepeticoesGruposA.NonRepetidos(k).Grupo(Q(3 + k)) = 0 Then N += 1
        Next
        Return N
    End Function

    ''' <summary>
    ''' Returns False when the game Col must be discarded. The game is compared, group by group,
    ''' with the reference draw chosen in NUDsorteioDeReferenciaGA. Without exceptions a single
    ''' failing active group rejects it; with exceptions, Excecoes(n) = 1 keeps the games where
    ''' exactly n active groups failed.
    ''' </summary>
    Public Function ElaboraRepeticoesGruposA(Col() As Byte) As Boolean
        If IsNothing(Sorteios) = False And RepeticoesGruposA.Ativo = True Then
            InizializzaRepeticoesGruposA()
            Dim Q() As Byte = CalcolaGruposA(Sorteios(Lotofacil.NUDsorteioDeReferenciaGA.Value - 1).Colonna, Col)
            Dim NumFiltriAttivi As Byte = ContaFalliGruposA(Q)
            If RepeticoesGruposA.AtivoExcecoes = False Then
                If NumFiltriAttivi > 0 Then Return False
            Else
                If RepeticoesGruposA.Excecoes(NumFiltriAttivi) = 0 Then Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Recomputes every Attivo flag from the selected counts and returns True when any count is
    ''' selected.
    ''' </summary>
    Public Function ControllaRepeticoesGruposA() As Boolean
        InizializzaRepeticoesGruposA()
        Dim Valori As Boolean = False
        RepeticoesGruposA.Ativo = False
        For x As Byte = 0 To RepeticoesGruposA.Repetidos.Length - 1
            RepeticoesGruposA.Repetidos(x).Attivo = False
            For y As Byte = 0 To RepeticoesGruposA.Repetidos(x).Grupo.Length - 1
                If RepeticoesGruposA.Repetidos(x).Grupo(y) <> 0 Then
                    RepeticoesGruposA.Repetidos(x).Attivo = True
                    Valori = True
                    RepeticoesGruposA.Ativo = True
                End If
            Next
        Next
        For x As Byte = 0 To RepeticoesGruposA.NonRepetidos.Length - 1
            RepeticoesGruposA.NonRepetidos(x).Attivo = False
            For y As Byte = 0 To RepeticoesGruposA.NonRepetidos(x).Grupo.Length - 1
                If RepeticoesGruposA.NonRepetidos(x).Grupo(y) <> 0 Then
                    RepeticoesGruposA.NonRepetidos(x).Attivo = True
                    Valori = True
                    RepeticoesGruposA.Ativo = True
                End If
            Next
        Next
        RepeticoesGruposA.AtivoExcecoes = False
        For x As Byte = 0 To RepeticoesGruposA.Excecoes.Length - 1
            If RepeticoesGruposA.Excecoes(x) = 1 Then RepeticoesGruposA.AtivoExcecoes = True
        Next
        Return Valori
    End Function

    ''' <summary>
    ''' Aligns the reference-draw control with the loaded draws. A stored reference of 0 means none
    ''' has been chosen yet, and it defaults to the latest draw number.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaGruposA()
        InizializzaRepeticoesGruposA()
        If IsNothing(Sorteios) = False Then
            Lotofacil.NUDsorteioDeReferenciaGA.Minimum = 1
            Lotofacil.NUDsorteioDeReferenciaGA.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If SorteioDeReferenciaRepGA = 0 Or SorteioDeReferenciaRepGA > Sorteios(Sorteios.Length - 1).Numero Then
                SorteioDeReferenciaRepGA = Sorteios(Sorteios.Length - 1).Numero
            End If
            Lotofacil.NUDsorteioDeReferenciaGA.Value = SorteioDeReferenciaRepGA
            Lotofacil.PanelNumSorteioRepeticoesGA.Enabled = True
        End If
    End Sub

    Private Function TitoloGruposA(K As Byte) As String
        Select Case K
            Case 0 : Return "Primeiro grupo de 5 dezenas sorteadas"
            Case 1 : Return "Segundo grupo de 5 dezenas sorteadas"
            Case 2 : Return "Terceiro grupo de 5 dezenas sorteadas"
            Case 3 : Return "Primeiro grupo de 5 dezenas não sorteadas"
            Case Else : Return "Segundo grupo de 5 dezenas não sorteadas"
        End Select
    End Function

    Private Function NomeLabelGA(K As Byte, W As Byte) As String
        ' Groups 0-2 are the drawn ones ("LRGR1"), 3-4 the missing ones ("LRGnR1").
        If K <= 2 Then
            Return "LRGR1" & Format(K, "") & Format(W, "")
        Else
            Return "LRGnR1" & Format(K - 3, "") & Format(W, "")
        End If
    End Function

    Private Function LabelGA(K As Byte, W As Byte) As Label
        Return CType(Lotofacil.PanelRepeticoesGruposA.Controls(NomeLabelGA(K, W)), Label)
    End Function

    ''' <summary>
    ''' Builds, once, the grid of the five groups (count headers and one clickable cell per count)
    ''' and the exception cells, as DisegnaRepeticoesGruposB does for grupos B.
    ''' </summary>
    Private Sub DisegnaRepeticoesGruposA()
        InizializzaRepeticoesGruposA()
        If Not IsNothing(Lotofacil.PanelRepeticoesGruposA.Controls(NomeLabelGA(0, 0))) Then Exit Sub
        Dim X As Integer = 1
        Dim Y As Integer = 0
        Dim LarDez As Integer = 35
        Dim AltDez As Integer = 25
        Dim DistanzaV As Integer = 2

        For K As Byte = 0 To 4
            If K = 3 Then Y += 10
            For W As Byte = 0 To 5
                Dim Lab As New Label With {
                    .Text = W,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .Size = New Size(LarDez * FW, AltDez * FH),
                    .Location = New Point(X * FW, Y * FH)
                }
                Lotofacil.PanelRepeticoesGruposA.Controls.Add(Lab)
                Dim Lbl As New Label With {
                    .AccessibleName = Format(K, "") & Format(W, ""),
                    .Name = NomeLabelGA(K, W),
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .BorderStyle = BorderStyle.FixedSingle,
                    .Cursor = Cursors.Hand,
                    .Location = New Point(X * FW, (Y + 25) * FH),
                    .Size = New Size(LarDez * FW, AltDez * FH)
                }
                AddHandler Lbl.Click, AddressOf LabRepetGruposA_Click
                AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelRepeticoesGA_MouseEnter
                AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGA_MouseLeave
                Lotofacil.PanelRepeticoesGruposA.Controls.Add(Lbl)
                X += (LarDez + DistanzaV)
            Next
            X = 1
            Dim LabTitAmbitos As New Label With {
                .Text = TitoloGruposA(K),
                .TextAlign = ContentAlignment.MiddleCenter,
                .AutoSize = True,
                .Location = New Point(X * FW, (Y + 30) * FH)
            }
            Lotofacil.PanelRepeticoesGruposASx.Controls.Add(LabTitAmbitos)
            Y += 50
        Next

        ' Exception cells "LexA" & n, one per number of failing groups.
        X = 1
        For K As Byte = 0 To RepeticoesGruposA.Excecoes.Length - 1
            Dim Lab As New Label With {
                .Text = K,
                .AutoSize = False,
                .Size = New Size(40, 20),
                .Location = New Point(X, 1),
                .TextAlign = ContentAlignment.MiddleCenter
            }
            Lotofacil.PanelExcecoesRepeticoesGruposA.Controls.Add(Lab)
            Dim Lbl As New Label With {
                .Name = "LexA" & K,
                .AccessibleName = K,
                .AutoSize = False,
                .Size = New Size(40, 25),
                .Location = New Point(X, 21),
                .BorderStyle = BorderStyle.FixedSingle,
                .TextAlign = ContentAlignment.MiddleCenter,
                .BackColor = Color.LightGray
            }
            AddHandler Lbl.Click, AddressOf LexA_Click
            AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelRepeticoesGA_MouseEnter
            AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGA_MouseLeave
            Lotofacil.PanelExcecoesRepeticoesGruposA.Controls.Add(Lbl)
            X += 45
        Next

        AssegnaRepeticoesGruposA()
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: tomato selected, bisque not.
    ''' </summary>
    Private Sub AssegnaRepeticoesGruposA()
        For K As Byte = 0 To 4
            For W As Byte = 0 To 5
                Dim L As Label = LabelGA(K, W)
                If GrupoGA(K)(W) > 0 Then
                    L.BackColor = Color.Tomato
                Else
                    L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub

    Private Function GrupoGA(K As Byte) As Byte()
        If K <= 2 Then
            Return RepeticoesGruposA.Repetidos(K).Grupo
        Else
            Return RepeticoesGruposA.NonRepetidos(K - 3).Grupo
        End If
    End Function

    Private Sub LabRepetGruposA_Click(sender As Object, e As System.EventArgs)
        Dim K As Byte = Val(sender.AccessibleName(0))
        Dim W As Byte = Val(sender.AccessibleName(1))
        Dim G() As Byte = GrupoGA(K)
        If G(W) > 0 Then
            G(W) = 0
            sender.BackColor = Color.Bisque
        Else
            G(W) = 1
            sender.BackColor = Color.Tomato
        End If
        AssegnaValoriExcecoesRepeticoesGruposA()
        SistemaModificatoLF = True
        M_ControllaRepeticoesGruposA()
    End Sub

    Private Sub LexA_Click(sender As Object, e As EventArgs)
        If sender.BackColor = Color.LightGray Then Exit Sub
        Dim Pos As Byte = Val(sender.AccessibleName)
        If RepeticoesGruposA.Excecoes(Pos) = 0 Then
            RepeticoesGruposA.Excecoes(Pos) = 1
            sender.BackColor = Color.Tomato
        Else
            RepeticoesGruposA.Excecoes(Pos) = 0
            sender.BackColor = Color.Bisque
        End If
        SistemaModificatoLF = True
        M_ControllaRepeticoesGruposA()
    End Sub

    Private Sub MouseEsceDaLabelRepeticoesGA_MouseLeave(sender As Object, e As System.EventArgs)
        Lotofacil.LabelDescrizioneRepeticoesGruposA.Text = ""
    End Sub

    Private Sub MouseSopraLabelRepeticoesGA_MouseEnter(sender As Object, e As System.EventArgs)
        Lotofacil.LabelDescrizioneRepeticoesGruposA.Text = sender.AccessibleDescription
    End Sub

    Private Function ScriveToolTipTextRepeticoesGA(K As Byte, C As Byte, V As Integer) As String
        Dim Testo As String = If(V = 1, "concurso", "concursos")
        Dim Dove As String = " dezenas do " & LCase(TitoloGruposA(K)) & " no mesmo grupo do concurso seguinte"
        If V > 0 Then
            Return "   Em " & V & " " & Testo & " teve " & C & Dove
        Else
            Return "   Em nenhum concurso teve " & C & Dove
        End If
    End Function

    ''' <summary>
    ''' For each pair of consecutive draws of Sor, adds one to the cell of each group count; the
    ''' counts of the newest pair are shown in red. Returns the lines of the last UltimosConc pairs,
    ''' newest first.
    ''' </summary>
    Private Function RiempiValoriRepeticoesGA(Sor() As TipoSorteios) As String
        DisegnaRepeticoesGruposA()
        Dim Conta(4, 5) As Integer
        Dim Ultimo() As Byte = Nothing
        Dim StatNum As String = ""
        For b As Integer = 0 To Sor.Length - 2
            Dim Q() As Byte = CalcolaGruposA(Sor(b).Colonna, Sor(b + 1).Colonna)
            For K As Byte = 0 To 4
                Conta(K, Q(K)) += 1
            Next
            If b = Sor.Length - 2 Then Ultimo = Q
            If b + Lotofacil.UltimosConc >= Sor.Length Then
                StatNum = Sor(b + 1).Numero & " -    " & UnisciGA(Q) & vbCrLf & StatNum
            End If
        Next
        For K As Byte = 0 To 4
            For W As Byte = 0 To 5
                Dim L As Label = LabelGA(K, W)
                L.Text = Conta(K, W)
                If Not IsNothing(Ultimo) AndAlso Ultimo(K) = W Then
                    L.ForeColor = Color.Red
                Else
                    L.ForeColor = Color.Black
                End If
                L.AccessibleDescription = ScriveToolTipTextRepeticoesGA(K, W, Conta(K, W))
            Next
        Next
        Lotofacil.LinkLabelExemploRepeticoesGA.Enabled = True
        Return StatNum
    End Function

    Public Sub AssegnaValoriRepeticoesGA()
        If IsNothing(Sorteios) = False Then
            FormAguardar.Show()
            Application.DoEvents()
            Try
                Dim Stat As String = "Repetições em grupos A de 5 dezenas dos ultimos " & Lotofacil.UltimosConc & " concursos, ordenados de 0 a 5." & vbCrLf & vbCrLf
                Stat &= RiempiValoriRepeticoesGA(Sorteios)
                Lotofacil.PbSetaRepeticoesA.AccessibleDescription = Stat
                Lotofacil.PbSetaRepeticoesA.Visible = True
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", True)
            End Try
            RepeticoesGruposA.EstatisticaBaixada = True
            FormAguardar.Dispose()
            AssegnaValoriExcecoesRepeticoesGruposA()
        End If
    End Sub

    ''' <summary>
    ''' The same tally as AssegnaValoriRepeticoesGA, over SorteiosJalrania and without the waiting
    ''' form, the loaded flag or the exception refresh.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesGA_Jalrania()
        If IsNothing(SorteiosJalrania) = False Then
            Try
                RiempiValoriRepeticoesGA(SorteiosJalrania)
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' For every consecutive pair of draws, counts how many active groups failed with the current
    ''' selections and writes these totals into the exception cells. Cells above the number of
    ''' active groups can never be reached: they are greyed and their exception cleared.
    ''' </summary>
    Private Sub AssegnaValoriExcecoesRepeticoesGruposA()
        If IsNothing(Sorteios) Then Exit Sub
        DisegnaRepeticoesGruposA()
        ControllaRepeticoesGruposA()
        Dim QuanFiltriAttivi As Byte = 0
        For K As Byte = 0 To 2
            If RepeticoesGruposA.Repetidos(K).Attivo Then QuanFiltriAttivi += 1
        Next
        For K As Byte = 0 To 1
            If RepeticoesGruposA.NonRepetidos(K).Attivo Then QuanFiltriAttivi += 1
        Next

        Dim Esce(RepeticoesGruposA.Excecoes.Length - 1) As Integer
        Dim Ultimo As Integer = -1
        Dim Stat As String = "Quantidade de Exceções do filtro Repetições em grupos A, dos últimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        If QuanFiltriAttivi > 0 Then
            For b As Integer = Sorteios.Length - 2 To 0 Step -1
                Dim N As Byte = ContaFalliGruposA(CalcolaGruposA(Sorteios(b).Colonna, Sorteios(b + 1).Colonna))
                Esce(N) += 1
                If b = Sorteios.Length - 2 Then Ultimo = N
                If b + Lotofacil.UltimosConc >= Sorteios.Length Then
                    Stat &= Sorteios(b + 1).Numero & " -    " & N & vbCrLf
                End If
            Next
        End If
        Lotofacil.PbSetaExcecoesRepeticoesA.AccessibleDescription = Stat
        Lotofacil.PbSetaExcecoesRepeticoesA.Visible = QuanFiltriAttivi > 0

        For K As Byte = 0 To RepeticoesGruposA.Excecoes.Length - 1
            Dim L As Label = CType(Lotofacil.PanelExcecoesRepeticoesGruposA.Controls("LexA" & K), Label)
            If QuanFiltriAttivi = 0 Or K > QuanFiltriAttivi Then
                RepeticoesGruposA.Excecoes(K) = 0
                L.BackColor = Color.LightGray
                L.Cursor = Cursors.Default
                L.Text = If(QuanFiltriAttivi = 0, "", Format(Esce(K)))
                L.AccessibleDescription = ""
            Else
                L.BackColor = If(RepeticoesGruposA.Excecoes(K) = 1, Color.Tomato, Color.Bisque)
                L.Cursor = Cursors.Hand
                L.Text = Esce(K)
                L.AccessibleDescription = "   Em " & Esce(K) & If(Esce(K) = 1, " concurso", " concursos") & " teve " & K & " exceções"
            End If
            L.ForeColor = If(K = Ultimo, Color.Red, Color.Black)
        Next
    End Sub

    '   ********************************************************************************************
    '           Filtro Estatísticas
    '   ********************************************************************************************

    Public Sub ButtonFiltroEstRepGA_Click_Sub()
        FiltroEstRepeticoesGruposA = M_Trios.ApreBoxFiltroEst(FiltroEstRepeticoesGruposA, "Repetições Grupos A", Lotofacil.CbAtivarFiltroEstRepGA)
    End Sub

    ''' <summary>
    ''' Builds the statistics from the draws at indexes SorF - 1 down to SorI, each compared with
    ''' the next draw. The key is "g1-g2-g3-n1-n2", e.g. "2-1-3-2-1".
    ''' </summary>
    Public Sub CreaFiltroEstRepeticoesGruposA(SorI As Integer, SorF As Integer)
        Dim TipoSorteioDef As TipoSorteios()
        If EstatisticaJalraniaAttiva = True Then
            TipoSorteioDef = SorteiosJalrania
        Else
            TipoSorteioDef = Sorteios
        End If
        Dim Cont As Integer = 0
        For w As Integer = SorF - 1 To SorI Step -1
            If w Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = Math.Min(Cont, BoxFiltroEstatisticas.Barra.Maximum)
            End If
            Cont += 1
            Dim StrCreaFiltro As String = UnisciGA(CalcolaGruposA(TipoSorteioDef(w).Colonna, TipoSorteioDef(w + 1).Colonna))
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(StrCreaFiltro, TipoSorteioDef(w + 1).Numero)
        Next
    End Sub

    ''' <summary>
    ''' A game is dropped only when its key, against the reference draw, is in the list with
    ''' Selecionado = 0; keys not in the list pass.
    ''' </summary>
    Public Function ElaboraFiltroEstatisticasRepeticoesGruposA(Col() As Byte) As Boolean
        If Lotofacil.CbAtivarFiltroEstRepGA.Checked Then
            Dim StrCreaFiltro As String = UnisciGA(CalcolaGruposA(Sorteios(Lotofacil.NUDsorteioDeReferenciaGA.Value - 1).Colonna, Col))
            If M_Trios.ChiaveScartata(FiltroEstRepeticoesGruposA, StrCreaFiltro) Then Return False
        End If
        Return True
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstRepeticoesGruposA()
        M_Trios.AssegnaDaEstatisticaCarregada(FiltroEstRepeticoesGruposA, Lotofacil.CbAtivarFiltroEstRepGA, Lotofacil.ButtonFiltroEstRepGA)
    End Sub

End Module
