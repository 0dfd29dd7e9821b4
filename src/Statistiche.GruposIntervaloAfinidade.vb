' Part of the Statistiche form, holding three separate analyses over the draw history in Sorteios.
' The first tries every 18- or 19-number subset of 1..25 and keeps the subsets with the most and
' the fewest draws that share exactly 15 numbers with them. The winners are shown by colouring
' labels and setting ArDez. The second keeps a grid of user-defined groups and lists each group's
' concursos in a second grid. The third fills a 25×25 matrix counting how often two numbers were
' drawn together over a chosen range. ColonnaMax/ColonnaMin are written by the searches and read
' by the highlight routines, and NudInizioAf/NudFineAf are saved by AtualizaAfinidade and read
' when restoring the range and when writing hover text.
Imports System.ComponentModel

Partial Public Class Statistiche
    Inherits System.Windows.Forms.Form


#Region "Elabora Minimo N° in quintetti"

    ''' <summary>
    ''' Runs on the UI thread, so the window stays usable only through the periodic DoEvents below,
    ''' and cancellation works the same way. Results go to the shared ColonnaMax/ColonnaMin arrays,
    ''' and the subset that matches is shown at the end.
    ''' </summary>
    Public Sub Elabora18()

        Dim Cc18, A, Z, B, C, D, E, F, G, H, L, M, N, O, P, Q, R, S, T As Byte
        Dim K As Int64
        Cc18 = 18
        ' ColonnaMinMax holds the candidate being scored and is overwritten by each combination;
        ' the shared arrays receive copies of it only when it sets a new record.
        Dim ColonnaMinMax(Cc18 - 1) As Byte
        ' Both shared arrays are sized to match the candidate, so the copy loops line up.
        ' ColMaxMin reads its bound from ColonnaMax but also indexes ColonnaMin, so both must have
        ' the same length.
        ReDim ColonnaMax(Cc18 - 1)
        ReDim ColonnaMin(Cc18 - 1)
        ColMaxMin()

        Dim X As Byte
        Dim ArrY18Max, ArrY18Min As Integer
        ' A candidate replaces a record only by beating it strictly. If no subset matches any
        ' draw, ColonnaMax stays all zeros and nothing is highlighted; the same holds for
        ' ColonnaMin if every subset matches every draw.
        ArrY18Max = 0
        ArrY18Min = Sorteios.Length
        PbProcurar.Minimum = 0
        ' PbProcurar.Value is set to K on every pass, and a ProgressBar rejects a Value above
        ' Maximum. This count must therefore be at least the C(25,18) = 480700 combinations the
        ' loops visit.
        PbProcurar.Maximum = ContaCombinazioniAAA(Cc18)
        PbProcurar.Visible = True

        Try
            K = 0
            ' Each bound leaves room for the numbers still to come. A stops at 8 because 17 larger
            ' numbers must follow it up to 25 (8 + 17 = 25). Each subset is produced once, in
            ' ascending lexicographic order.
            For A = 1 To 8
                For Z = A + 1 To 9
                    For B = Z + 1 To 10
                        For C = B + 1 To 11
                            For D = C + 1 To 12
                                For E = D + 1 To 13
                                    For F = E + 1 To 14
                                        For G = F + 1 To 15
                                            For H = G + 1 To 16
                                                For L = H + 1 To 17
                                                    For M = L + 1 To 18
                                                        For N = M + 1 To 19
                                                            For O = N + 1 To 20
                                                                For P = O + 1 To 21
                                                                    For Q = P + 1 To 22
                                                                        For R = Q + 1 To 23
                                                                            For S = R + 1 To 24
                                                                                For T = S + 1 To 25

                                                                                    ColonnaMinMax(0) = A
                                                                                    ColonnaMinMax(1) = Z
                                                                                    ColonnaMinMax(2) = B
                                                                                    ColonnaMinMax(3) = C
                                                                                    ColonnaMinMax(4) = D
                                                                                    ColonnaMinMax(5) = E
                                                                                    ColonnaMinMax(6) = F
                                                                                    ColonnaMinMax(7) = G
                                                                                    ColonnaMinMax(8) = H
                                                                                    ColonnaMinMax(9) = L
                                                                                    ColonnaMinMax(10) = M
                                                                                    ColonnaMinMax(11) = N
                                                                                    ColonnaMinMax(12) = O
                                                                                    ColonnaMinMax(13) = P
                                                                                    ColonnaMinMax(14) = Q
                                                                                    ColonnaMinMax(15) = R
                                                                                    ColonnaMinMax(16) = S
                                                                                    ColonnaMinMax(17) = T
                                                                                    ' K is the running count of subsets visited. It
                                                                                    ' drives both the progress bar and the every-1000
                                                                                    ' check.
                                                                                    K += 1
                                                                                    PbProcurar.Value = K
                                                                                    ' Messages are pumped only every 1000 subsets, so a
                                                                                    ' click can set Termina. The search notices it
                                                                                    ' within at most 1000 more subsets.
                                                                                    If K Mod 1000 = 0 Then
                                                                                        Application.DoEvents()
                                                                                        If Termina = True Then
                                                                                            ' OK leaves at once, without highlighting;
                                                                                            ' ColonnaMax/ColonnaMin keep the best subsets found
                                                                                            ' so far. Cancel clears Termina and the loops resume
                                                                                            ' exactly where they stopped.
                                                                                            If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                                                                                Exit Sub
                                                                                            Else
                                                                                                Termina = False
                                                                                            End If
                                                                                        End If
                                                                                    End If


                                                                                    ' Cont18 is the number of draws in which exactly 15
                                                                                    ' of the candidate's 18 numbers appear. Each draw
                                                                                    ' costs 18 IndexOf scans of its Colonna.
                                                                                    Dim Cont18 As Int32
                                                                                    Cont18 = 0
                                                                                    For I18 = 0 To Sorteios.Length - 1
                                                                                        X = 0
                                                                                        For J = 0 To ColonnaMinMax.Length - 1
                                                                                            If Array.IndexOf(Sorteios(I18).Colonna, ColonnaMinMax(J)) <> -1 Then
                                                                                                X += 1
                                                                                            End If
                                                                                        Next
                                                                                        ' Only exactly 15 counts. A draw sharing 14 of the
                                                                                        ' numbers adds nothing, and neither does one sharing
                                                                                        ' 16.
                                                                                        If X = 15 Then
                                                                                            Cont18 += 1
                                                                                        End If
                                                                                    Next

                                                                                    ' The test is a strict greater-than, so among
                                                                                    ' subsets with the same count the first one in
                                                                                    ' lexicographic order is kept.
                                                                                    If Cont18 > ArrY18Max Then
                                                                                        ArrY18Max = Cont18
                                                                                        For J = 0 To ColonnaMax.Length - 1
                                                                                            ColonnaMax(J) = ColonnaMinMax(J)
                                                                                        Next
                                                                                    End If

                                                                                    ' Also strict, so a tie for the fewest matches keeps
                                                                                    ' the earliest subset.
                                                                                    If Cont18 < ArrY18Min Then
                                                                                        ArrY18Min = Cont18
                                                                                        For J = 0 To ColonnaMin.Length - 1
                                                                                            ColonnaMin(J) = ColonnaMinMax(J)
                                                                                        Next
                                                                                    End If

                                                                                Next
                                                                            Next
                                                                        Next
                                                                    Next
                                                                Next
                                                            Next
                                                        Next
                                                    Next
                                                Next
                                            Next
                                        Next
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next

            ' Only the selected result is painted; both are kept so the radio handlers can switch
            ' views without running the search again.
            If RbMaisSorteados.Checked = True Then
                EvidenziaColMax()
            Else
                EvidenziaColMin()
            End If

        Catch EA As Exception
            ' Any exception from the search or the highlighting is handed to InviaEmailErrori, and
            ' the method then returns normally.
            InviaEmailErrori(EA, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Same search as Elabora18 with 19-number subsets. A stops at 7 (7 + 18 = 25), there are
    ''' C(25,19) = 177100 candidates, and a draw counts when exactly 15 of the 19 numbers appear in
    ''' it.
    ''' </summary>
    Public Sub Elabora19()

        Dim Cc19, A, Z, B, C, D, E, F, G, H, L, M, N, O, P, Q, R, S, T, U As Byte
        Dim K As Int64
        Cc19 = 19
        Dim ColonnaMinMax(Cc19 - 1) As Byte
        ReDim ColonnaMax(Cc19 - 1)
        ReDim ColonnaMin(Cc19 - 1)
        ColMaxMin()

        Dim Y As Byte
        Dim ArrY19Max, ArrY19Min As Integer
        ArrY19Max = 0
        ' Same record setup as Elabora18: the maximum starts at 0 and the minimum at the number of
        ' draws, so untouched records stay all zeros.
        ArrY19Min = Sorteios.Length
        PbProcurar.Minimum = 0
        PbProcurar.Maximum = ContaCombinazioniAAA(Cc19)
        PbProcurar.Visible = True

        Try
            K = 0
            For A = 1 To 7
                For Z = A + 1 To 8
                    For B = Z + 1 To 9
                        For C = B + 1 To 10
                            For D = C + 1 To 11
                                For E = D + 1 To 12
                                    For F = E + 1 To 13
                                        For G = F + 1 To 14
                                            For H = G + 1 To 15
                                                For L = H + 1 To 16
                                                    For M = L + 1 To 17
                                                        For N = M + 1 To 18
                                                            For O = N + 1 To 19
                                                                For P = O + 1 To 20
                                                                    For Q = P + 1 To 21
                                                                        For R = Q + 1 To 22
                                                                            For S = R + 1 To 23
                                                                                For T = S + 1 To 24
                                                                                    For U = T + 1 To 25

                                                                                        ColonnaMinMax(0) = A
                                                                                        ColonnaMinMax(1) = Z
                                                                                        ColonnaMinMax(2) = B
                                                                                        ColonnaMinMax(3) = C
                                                                                        ColonnaMinMax(4) = D
                                                                                        ColonnaMinMax(5) = E
                                                                                        ColonnaMinMax(6) = F
                                                                                        ColonnaMinMax(7) = G
                                                                                        ColonnaMinMax(8) = H
                                                                                        ColonnaMinMax(9) = L
                                                                                        ColonnaMinMax(10) = M
                                                                                        ColonnaMinMax(11) = N
                                                                                        ColonnaMinMax(12) = O
                                                                                        ColonnaMinMax(13) = P
                                                                                        ColonnaMinMax(14) = Q
                                                                                        ColonnaMinMax(15) = R
                                                                                        ColonnaMinMax(16) = S
                                                                                        ColonnaMinMax(17) = T
                                                                                        ColonnaMinMax(18) = U
                                                                                        K += 1
                                                                                        PbProcurar.Value = K
                                                                                        If K Mod 1000 = 0 Then
                                                                                            Application.DoEvents()
                                                                                            If Termina = True Then
                                                                                                If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                                                                                    Exit Sub
                                                                                                Else
                                                                                                    Termina = False
                                                                                                End If
                                                                                            End If
                                                                                        End If


                                                                                        ' Cont19 counts the draws sharing exactly 15 numbers
                                                                                        ' with this 19-number candidate; each draw is
                                                                                        ' scanned 19 times.
                                                                                        Dim Cont19 As Int32
                                                                                        Cont19 = 0
                                                                                        For I19 = 0 To Sorteios.Length - 1
                                                                                            Y = 0
                                                                                            For J = 0 To ColonnaMinMax.Length - 1
                                                                                                If Array.IndexOf(Sorteios(I19).Colonna, ColonnaMinMax(J)) <> -1 Then
                                                                                                    Y += 1
                                                                                                End If
                                                                                            Next
                                                                                            If Y = 15 Then
                                                                                                Cont19 += 1
                                                                                            End If
                                                                                        Next

                                                                                        ' Ties keep the first subset in lexicographic order,
                                                                                        ' for both the maximum and the minimum.
                                                                                        If Cont19 > ArrY19Max Then
                                                                                            ArrY19Max = Cont19
                                                                                            For J = 0 To ColonnaMax.Length - 1
                                                                                                ColonnaMax(J) = ColonnaMinMax(J)
                                                                                            Next
                                                                                        End If

                                                                                        If Cont19 < ArrY19Min Then
                                                                                            ArrY19Min = Cont19
                                                                                            For J = 0 To ColonnaMin.Length - 1
                                                                                                ColonnaMin(J) = ColonnaMinMax(J)
                                                                                            Next
                                                                                        End If

                                                                                    Next
                                                                                Next
                                                                            Next
                                                                        Next
                                                                    Next
                                                                Next
                                                            Next
                                                        Next
                                                    Next
                                                Next
                                            Next
                                        Next
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next

            If RbMaisSorteados.Checked = True Then
                EvidenziaColMax()
            Else
                EvidenziaColMin()
            End If

        Catch EA As Exception
            InviaEmailErrori(EA, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Zero is not among the numbers 1..25, so a reset array highlights nothing in
    ''' EvidenziaColMax/EvidenziaColMin.
    ''' </summary>
    Public Sub ColMaxMin()
        For I = 0 To ColonnaMax.Length - 1
            ColonnaMax(I) = 0
            ColonnaMin(I) = 0
        Next
    End Sub

    ''' <summary>
    ''' Goes through the numbers 1..25. Each number in ColonnaMax gets Tomato and ArDez = 1, and
    ''' every other number gets Bisque and 0, so ArDez mirrors the highlight by zero-based index.
    ''' The label name is built from the zero-based I, not from x, so number 1 uses index 0. If no
    ''' control has that name, Controls.Item returns Nothing and setting BackColor throws.
    ''' </summary>
    Public Sub EvidenziaColMax()
        Dim nome_gdez As String
        Dim x As Byte
        For I = 0 To 24
            x = I + 1
            Dim lbl As Label = New Label
            nome_gdez = "Gdez" & Format(I, "")
            lbl = CType(PanelGruposDezenas.Controls.Item(nome_gdez), Label)
            If Array.IndexOf(ColonnaMax, x) <> -1 Then
                lbl.BackColor = Color.Tomato
                ArDez(I) = 1
            Else
                lbl.BackColor = Color.Bisque
                ArDez(I) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of EvidenziaColMax for ColonnaMin; both must stay in step on label naming and on
    ''' ArDez.
    ''' </summary>
    Public Sub EvidenziaColMin()
        Dim nome_gdez As String
        Dim x As Byte
        For I = 0 To 24
            x = I + 1
            Dim lbl As Label = New Label
            nome_gdez = "Gdez" & Format(I, "")
            lbl = CType(PanelGruposDezenas.Controls.Item(nome_gdez), Label)
            If Array.IndexOf(ColonnaMin, x) <> -1 Then
                lbl.BackColor = Color.Tomato
                ArDez(I) = 1
            Else
                lbl.BackColor = Color.Bisque
                ArDez(I) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button losing its check, so the Checked test lets only the
    ''' newly selected button repaint. It redraws from the stored arrays without searching again,
    ''' and any exception is swallowed.
    ''' </summary>
    Private Sub RbMaisSorteados_CheckedChanged(sender As Object, e As EventArgs) Handles RbMaisSorteados.CheckedChanged
        Try
            If RbMaisSorteados.Checked = True Then
                EvidenziaColMax()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart for the fewest-draws view: it repaints from ColonnaMin and also swallows any
    ''' exception.
    ''' </summary>
    Private Sub RbMenosSorteados_CheckedChanged(sender As Object, e As EventArgs) Handles RbMenosSorteados.CheckedChanged
        Try
            If RbMenosSorteados.Checked = True Then
                EvidenziaColMin()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Intervalo"

    ''' <summary>
    ''' Clears Dezenas, Inizio and Fine so the dialog opens blank rather than showing the last
    ''' group; Quantidade and Conc are not reset here.
    ''' </summary>
    Private Sub ButtonIntervaloNovo_Click(sender As Object, e As EventArgs) Handles ButtonIntervaloNovo.Click
        NovoIntervalo.Dezenas = ""
        NovoIntervalo.Inizio = 0
        NovoIntervalo.Fine = 0
        If NovoIntervalo.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The row layout that DGVintervalo_CellClick relies on: 0 numbers, 1 quantity, 2
            ' start, 3 end, 4/5/6 icon cells acting as edit, delete and show-concursos buttons, 7
            ' concursos as comma-separated text.
            Dim Row As New DataGridViewRow
            Row.CreateCells(DGVintervalo)
            Row.Cells(0).Value = NovoIntervalo.Dezenas
            Row.Cells(1).Value = NovoIntervalo.Quantidade
            Row.Cells(2).Value = NovoIntervalo.Inizio
            Row.Cells(3).Value = NovoIntervalo.Fine
            Row.Cells(4).Value = My.Resources.Alterar
            Row.Cells(4).ToolTipText = "Alterar grupo"
            Row.Cells(5).Value = My.Resources.CancellaRosso16
            Row.Cells(5).ToolTipText = "Cancelar grupo"
            Row.Cells(6).Value = My.Resources.Tabella
            Row.Cells(6).ToolTipText = "Concursos"
            ' With no Conc list, the cell gets an empty string, which AssegnaTabellaConcursos
            ' treats as no concursos.
            If Not IsNothing(NovoIntervalo.Conc) Then
                Row.Cells(7).Value = String.Join(",", NovoIntervalo.Conc)
            Else
                Row.Cells(7).Value = ""
            End If
            ' The concursos grid is refreshed with the new group's list before the row is added.
            AssegnaTabellaConcursos(Row.Cells(7).Value)
            DGVintervalo.Rows.Add(Row)
        End If
        ' Dispose runs whether or not the dialog returned OK, and only after its values have been
        ' copied into the row.
        NovoIntervalo.Dispose()
    End Sub

    ''' <summary>
    ''' Acts according to the column of the clicked cell. Header clicks (RowIndex −1) are ignored,
    ''' and columns 0–3 and 7 do nothing.
    ''' </summary>
    Private Sub DGVintervalo_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVintervalo.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 4 Then
            ' The dialog is preloaded with the row's current values. On Cancel the row is left
            ' untouched.
            NovoIntervalo.Dezenas = DGVintervalo.Rows(e.RowIndex).Cells(0).Value
            NovoIntervalo.Inizio = DGVintervalo.Rows(e.RowIndex).Cells(2).Value
            NovoIntervalo.Fine = DGVintervalo.Rows(e.RowIndex).Cells(3).Value
            If NovoIntervalo.ShowDialog = Windows.Forms.DialogResult.OK Then
                DGVintervalo.Rows(e.RowIndex).Cells(0).Value = NovoIntervalo.Dezenas
                DGVintervalo.Rows(e.RowIndex).Cells(1).Value = NovoIntervalo.Quantidade
                DGVintervalo.Rows(e.RowIndex).Cells(2).Value = NovoIntervalo.Inizio
                DGVintervalo.Rows(e.RowIndex).Cells(3).Value = NovoIntervalo.Fine
                If IsNothing(NovoIntervalo.Conc) Then
                    DGVintervalo.Rows(e.RowIndex).Cells(7).Value = ""
                Else
                    DGVintervalo.Rows(e.RowIndex).Cells(7).Value = String.Join(",", NovoIntervalo.Conc)
                End If
            End If
            NovoIntervalo.Dispose()
            ' Runs after the dialog closes either way, so the concursos grid shows this row's list
            ' whether it was edited or not.
            AssegnaTabellaConcursos(DGVintervalo.Rows(e.RowIndex).Cells(7).Value)

        ElseIf e.ColumnIndex = 5 Then
            ' Deletes only after confirmation. When rows remain, DGVconcursos keeps whatever list
            ' it last showed.
            If MsgBox("Cancelar o grupo selecionado?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                Dim Row As New DataGridViewRow
                Row.CreateCells(DGVintervalo)
                Row = DGVintervalo.Rows(e.RowIndex)
                DGVintervalo.Rows.Remove(Row)
                If DGVintervalo.Rows.Count = 0 Then
                    DGVconcursos.Rows.Clear()
                End If
            End If
        ElseIf e.ColumnIndex = 6 Then
            ' Shows this group's concursos from the text stored in cell 7.
            AssegnaTabellaConcursos(DGVintervalo.Rows(e.RowIndex).Cells(7).Value)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DGVconcursos from comma-separated text, always clearing it first so no old rows
    ''' stay. Val stores each entry as a number, so "3,10,7" is listed as 10, 7, 3 after the
    ''' descending sort.
    ''' </summary>
    Public Sub AssegnaTabellaConcursos(S As String)
        Dim Row As DataGridViewRow
        DGVconcursos.Rows.Clear()
        If S <> "" Then
            Dim Co As String() = S.Split(New Char() {","c})
            For I = 0 To Co.Length - 1
                Row = New DataGridViewRow
                Row.CreateCells(DGVconcursos)
                Row.Cells(0).Value = Val(Co(I))
                DGVconcursos.Rows.Add(Row)
            Next
            DGVconcursos.Sort(DGVconcursos.Columns(0), ListSortDirection.Descending)
        End If
    End Sub


#End Region

#Region "Afinidade"

    ''' <summary>
    ''' Rows must exist before AtualizaAfinidade writes cells, and the NumericUpDown ranges must be
    ''' set before it reads them.
    ''' </summary>
    Public Sub AssegnaInizioAffinidade()
        If DGVafinidade.Rows.Count = 0 Then CreaRowsAfinidade()
        AssegnaNudAfinidade()
        AtualizaAfinidade()
    End Sub

    ''' <summary>
    ''' Cell (row I, column A+1) ends up holding the number of draws in the range that contain both
    ''' I+1 and A+1. The matrix is therefore symmetric: a draw holding 3 and 7 adds 1 to row
    ''' 3/column 7 and to row 7/column 3. Draws for which AssegnaNumeroSorteioBenete returns False
    ''' are skipped.
    ''' </summary>
    Public Sub AtualizaAfinidade()
        ' Saved for ButtonAtualizarAf_Click to restore an invalid range and for the hover text to
        ' quote the range actually computed.
        NudInizioAf = NUDconcursoInizioAf.Value
        NudFineAf = NUDconcursoFineAf.Value
        For I = 0 To 24
            ' AR25 is recreated for each row, so the counts of one number never carry into the
            ' next. Index n−1 holds number n.
            Dim AR25(24) As Integer
            Dim Valore As Byte = I + 1
            ' The controls hold 1-based concurso numbers and Sorteios is 0-based, with both ends
            ' included; concursos 1..20 are indices 0..19.
            For J = NUDconcursoInizioAf.Value - 1 To NUDconcursoFineAf.Value - 1
                If AssegnaNumeroSorteioBenete(Sorteios(J).Numero) = True Then
                    If Array.IndexOf(Sorteios(J).Colonna, Valore) <> -1 Then
                        ' Every number of a matching draw is counted, Valore included, so the
                        ' diagonal holds the number of draws containing that number. Colonna
                        ' values must lie in 1..25 or the index falls outside AR25.
                        For K = 0 To Sorteios(J).Colonna.Length - 1
                            AR25(Sorteios(J).Colonna(K) - 1) += 1
                        Next
                    End If
                End If
            Next
            ' Offset by one because column 0 holds the row's label.
            For A = 0 To AR25.Length - 1
                DGVafinidade.Rows(I).Cells(A + 1).Value = AR25(A)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each call appends 25 more rows, so AssegnaInizioAffinidade makes them only the first time.
    ''' The diagonal cell is tinted because it counts the number alone rather than a pair.
    ''' </summary>
    Public Sub CreaRowsAfinidade()
        Dim Row As DataGridViewRow
        For I = 0 To DGVafinidade.Columns.Count - 1
            DGVafinidade.Columns(I).Width = 29
        Next
        ' Rows 0..24 stand for the numbers 1..25 and use columns up to 25, so the grid needs at
        ' least 26 columns.
        For I = 0 To 24
            Row = New DataGridViewRow
            Row.CreateCells(DGVafinidade)
            Row.Height = 16
            Row.Cells(0).Value = Format(I + 1, "")
            Row.Cells(0).Style.BackColor = Color.Gainsboro
            Row.Cells(I + 1).Style.BackColor = Color.GhostWhite
            DGVafinidade.Rows.Add(Row)
        Next
    End Sub

    ''' <summary>
    ''' Minimum and Maximum are set before Value so the assignment lands in range. The last-20
    ''' option starts at Length − 19; with 500 draws that gives 481..500, twenty concursos. It
    ''' assumes at least 20 draws, since a Value below Minimum raises ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub AssegnaNudAfinidade()
        NUDconcursoInizioAf.Minimum = 1
        NUDconcursoInizioAf.Maximum = Sorteios.Length
        If Lotofacil.MenuP_Opcoes_Sorteios_20.Checked = True Then
            NUDconcursoInizioAf.Value = Sorteios.Length - 19
        Else
            NUDconcursoInizioAf.Value = 1
        End If
        NUDconcursoFineAf.Minimum = 1
        NUDconcursoFineAf.Maximum = Sorteios.Length
        NUDconcursoFineAf.Value = Sorteios.Length
    End Sub

    ''' <summary>
    ''' An inverted range puts back the last values AtualizaAfinidade accepted, so the controls
    ''' again match the matrix on screen. Equal start and end is accepted and covers a single draw.
    ''' </summary>
    Private Sub ButtonAtualizarAf_Click(sender As Object, e As EventArgs) Handles ButtonAtualizarAf.Click
        If NUDconcursoInizioAf.Value > NUDconcursoFineAf.Value Then
            MsgBox("O concurso início intervalo não pode ser maior do concurso fim intervalo!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            NUDconcursoInizioAf.Value = NudInizioAf
            NUDconcursoFineAf.Value = NudFineAf
        Else
            AtualizaAfinidade()
        End If
    End Sub

    ''' <summary>
    ''' Column 0 (labels) and the header row are skipped, and an empty cell leaves the label
    ''' unchanged. A count of 1 picks the singular wording.
    ''' </summary>
    Private Sub DGVafinidade_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGVafinidade.CellMouseEnter
        If e.ColumnIndex > 0 And e.RowIndex >= 0 Then
            Dim Num As String = DGVafinidade.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If Num <> "" Then
                Dim Valore As Int32 = Val(Num)
                Dim Concorso As String
                If Num = 1 Then
                    Concorso = " concurso no qual "
                Else
                    Concorso = " concursos nos quais "
                End If
                If e.RowIndex + 1 = e.ColumnIndex Then
                    LabelDescrizioneAfinidade.Text = "Entre os concursos " & NudInizioAf & " e " & NudFineAf & " teve " & Num & Concorso & "a dezena " & e.RowIndex + 1 & " foi sorteada"
                Else
                    LabelDescrizioneAfinidade.Text = "Entre os concursos " & NudInizioAf & " e " & NudFineAf & " teve " & Num & Concorso & "as dezenas " & e.RowIndex + 1 & " e " & e.ColumnIndex & " foram sorteadas juntas"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the description so it never outlives the cell it described.
    ''' </summary>
    Private Sub DGVafinidade_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGVafinidade.CellMouseLeave
        LabelDescrizioneAfinidade.Text = ""
    End Sub

#End Region

    ''' <summary>
    ''' Fills L15..L20 with five integer rows each, always added in the order Riga13, Riga12,
    ''' Riga11, Riga10, Riga9. List index 0 therefore holds the Riga13 row and index 4 the Riga9
    ''' row. Nothing clears the lists here, so each call appends another five rows to each.
    ''' </summary>
    Public Sub AssegnaLista()
        Dim Riga13 As Integer() = {0, 0, 0, 0, 1}
        Dim Riga12 As Integer() = {0, 0, 0, 1, 0}
        Dim Riga11 As Integer() = {0, 0, 1, 0, 0}
        Dim Riga10 As Integer() = {0, 1, 0, 0, 0}
        Dim Riga9 As Integer() = {1, 0, 0, 0, 0}
        L15.Add(Riga13)
        L15.Add(Riga12)
        L15.Add(Riga11)
        L15.Add(Riga10)
        L15.Add(Riga9)

        ' L16 follows the same order, from Riga13K at index 0 to Riga9K at index 4, each row
        ' holding five entries like L15.
        Dim Riga13K As Integer() = {0, 0, 0, 0, 5}
        Dim Riga12K As Integer() = {0, 0, 0, 4, 12}
        Dim Riga11K As Integer() = {0, 0, 3, 13, 0}
        Dim Riga10K As Integer() = {0, 2, 14, 0, 0}
        Dim Riga9K As Integer() = {1, 15, 0, 0, 0}
        L16.Add(Riga13K)
        L16.Add(Riga12K)
        L16.Add(Riga11K)
        L16.Add(Riga10K)
        L16.Add(Riga9K)

        Dim Riga13J As Integer() = {0, 0, 0, 0, 15}
        Dim Riga12J As Integer() = {0, 0, 0, 10, 60}
        Dim Riga11J As Integer() = {0, 0, 6, 52, 78}
        Dim Riga10J As Integer() = {0, 3, 42, 91, 0}
        Dim Riga9J As Integer() = {1, 30, 105, 0, 0}
        L17.Add(Riga13J)
        L17.Add(Riga12J)
        L17.Add(Riga11J)
        L17.Add(Riga10J)
        L17.Add(Riga9J)


        ' L18 keeps the same 13-to-9 order of five five-entry rows; code reading it by index
        ' depends on that order, not on the values.
        Dim Riga13I As Integer() = {0, 0, 0, 0, 35}
        Dim Riga12I As Integer() = {0, 0, 0, 20, 180}
        Dim Riga11I As Integer() = {0, 0, 10, 130, 390}
        Dim Riga10I As Integer() = {0, 4, 84, 364, 364}
        Dim Riga9I As Integer() = {1, 45, 315, 455, 0}
        L18.Add(Riga13I)
        L18.Add(Riga12I)
        L18.Add(Riga11I)
        L18.Add(Riga10I)
        L18.Add(Riga9I)

        Dim Riga13H As Integer() = {0, 0, 0, 0, 70}
        Dim Riga12H As Integer() = {0, 0, 0, 35, 420}
        Dim Riga11H As Integer() = {0, 0, 15, 260, 1170}
        Dim Riga10H As Integer() = {0, 5, 140, 910, 1820}
        Dim Riga9H As Integer() = {1, 60, 630, 1820, 1365}
        L19.Add(Riga13H)
        L19.Add(Riga12H)
        L19.Add(Riga11H)
        L19.Add(Riga10H)
        L19.Add(Riga9H)

        ' L20 is filled last, from Riga13G at index 0 to Riga9G at index 4, matching the other
        ' lists.
        Dim Riga13G As Integer() = {0, 0, 0, 0, 126}
        Dim Riga12G As Integer() = {0, 0, 0, 56, 840}
        Dim Riga11G As Integer() = {0, 0, 21, 455, 2730}
        Dim Riga10G As Integer() = {0, 6, 210, 1820, 5460}
        Dim Riga9G As Integer() = {1, 75, 1050, 4550, 6825}
        L20.Add(Riga13G)
        L20.Add(Riga12G)
        L20.Add(Riga11G)
        L20.Add(Riga10G)
        L20.Add(Riga9G)

    End Sub


End Class
