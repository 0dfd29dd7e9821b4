''' <summary>
''' Maintains the "Limitador" filter grid on the main form. Each draw gets up to seven counts, one
''' per ticked checkbox: even numbers, a reduced digit sum, full quadrants, repeats against a
''' reference draw, consecutive pairs and consecutive runs. The total of these counts is used as an
''' index into Limitador.ArLimitador. DisegnaLimitador builds one clickable label per bucket, and
''' clicking a label toggles that bucket's ZeroUm. AssegnaValoriLimitador computes the same total
''' for every past draw to fill in the Estatistica counts and the tooltip text. ElaboraLimitador and
''' VerificaFiltriLimitador apply the total to a candidate column, and they only do so when
''' ControllaLimitador has first set Limitador.Ativo. SalvaLimitador and CaricaLimitador write and
''' read the checkbox states and the bucket arrays in a fixed line order.
''' </summary>
Module M_limitador
    ''' <summary>
    ''' Limits the reference-draw selector to the range 1 through the number of the latest draw.
    ''' When SorteioDeReferenciaLimitador is still 0, both the control and the variable default to
    ''' the latest draw; otherwise the stored value is shown. Nothing happens, and the panel stays
    ''' as it was, when Sorteios is Nothing.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaLimitador()
        If IsNothing(Sorteios) = False Then
            Lotofacil.NUDsorteioDeReferenciaLimitador.Minimum = 1
            Lotofacil.NUDsorteioDeReferenciaLimitador.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If SorteioDeReferenciaLimitador = 0 Then
                Lotofacil.NUDsorteioDeReferenciaLimitador.Value = Sorteios(Sorteios.Length - 1).Numero
                SorteioDeReferenciaLimitador = Sorteios(Sorteios.Length - 1).Numero
            Else
                Lotofacil.NUDsorteioDeReferenciaLimitador.Value = SorteioDeReferenciaLimitador
            End If
            Lotofacil.PanelSorteioDereferenciaLimitador.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the tab page by its name "TabPageLimitador" in TabControl1 and removes it only when
    ''' it exists, so a second call does nothing.
    ''' </summary>
    Public Sub CancellaTableLimitador()
        Dim TabP As New TabPage
        TabP = Lotofacil.TabControl1.Controls("TabPageLimitador")
        If IsNothing(TabP) = False Then
            Lotofacil.TabControl1.Controls.Remove(TabP)
        End If
    End Sub

    'crea i controlli per la tabella limitatore
    Public Sub DisegnaLimitador()
        ' All positions and sizes below are in grid units and are multiplied by FW and FH when
        ' they are applied. Each bucket is a column made of a caption label with height Hetichetta
        ' and a clickable label with height H below it.
        Dim X = 20
        Dim XMem = X
        Dim Y = 5
        Dim W = 40
        Dim H = 20
        Dim Hetichetta = 20
        Dim XTra = 3
        Dim YTra = 7
        Dim X0 = 1
        Dim L = 16

        ' A single hidden arrow image is placed at the left edge. AssegnaValoriLimitador later
        ' makes it visible and stores the per-draw breakdown text in its AccessibleDescription.
        Dim PB As New PictureBox
        PB.Name = "FrecciaLim"
        PB.Image = My.Resources.freccia
        PB.Size = New Size(L * FW, H * FH)
        PB.SizeMode = PictureBoxSizeMode.CenterImage
        PB.BorderStyle = BorderStyle.None
        PB.Cursor = Cursors.Hand
        PB.Location = New Point(X0 * FW, Y * FH)
        AddHandler PB.Click, AddressOf Lotofacil.Pb_Click
        PB.Visible = False
        Call Lotofacil.PanelLimitador.Controls.Add(PB)

        ' Creates two labels per bucket. The caption "LimLt" & C shows the bucket's Soma, and
        ' "Lim" & C is the clickable cell that other methods find again by name. The Byte counter
        ' allows at most 256 buckets.
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            Dim LT As New Label
            LT.Name = "LimLt" & C
            LT.Text = Limitador.ArLimitador(C).Soma
            LT.AutoSize = False
            LT.Size = New Size(W * FW, Hetichetta * FH)
            LT.Location = New Point(X * FW, Y * FH)
            LT.TextAlign = ContentAlignment.MiddleCenter
            Call Lotofacil.PanelLimitador.Controls.Add(LT)

            Dim LB As New Label
            LB.Name = "Lim" & C
            ' The index is kept in AccessibleName so that the shared click and mouse-enter
            ' handlers can recover which bucket they were called for.
            LB.AccessibleName = C
            LB.AutoSize = False
            LB.Size = New Size(W * FW, H * FH)
            LB.Location = New Point(X * FW, (Y + Hetichetta) * FH)
            LB.BorderStyle = BorderStyle.FixedSingle
            AddHandler LB.Click, AddressOf Limitador_Click
            LB.TextAlign = ContentAlignment.MiddleCenter
            LB.Cursor = Cursors.Hand

            Call Lotofacil.PanelLimitador.Controls.Add(LB)
            ' Steps right by 43 units (width 40 plus spacing 3) after each cell. After every 13th
            ' cell (C = 12, 25, …) X returns to 20 and Y moves down 47 units (20 + 20 + 7), which
            ' starts a new row.
            X = X + (W + XTra)
            If (C + 1) Mod 13 = 0 Then
                X = XMem
                Y = Y + (H + Hetichetta + YTra)
            End If
        Next
        ' Colours the new cells from the ZeroUm values already in memory, for example values that
        ' were loaded from a file.
        AssegnaLimitador()
    End Sub

    'funzione per togliere o mettere il filtraggio su ogni posibilità di somma
    Public Sub Limitador_Click(sender As Object, e As EventArgs)
        ' Toggles the bucket between 0 (Bisque, not allowed) and 1 (Tomato, allowed).
        ' ElaboraLimitador only accepts columns whose total falls in a bucket with ZeroUm = 1.
        Dim C As Byte = Val(sender.AccessibleName)
        If Limitador.ArLimitador(C).ZeroUm = 0 Then
            Limitador.ArLimitador(C).ZeroUm = 1
            sender.BackColor = Color.Tomato
        Else
            Limitador.ArLimitador(C).ZeroUm = 0
            sender.BackColor = Color.Bisque
        End If
        ' Marks the system as modified and refreshes the tab's asterisk so that the change is seen
        ' as unsaved.
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaLimitadorDeFiltros()
    End Sub

    ''' <summary>
    ''' Repaints every "Lim" cell from ZeroUm: Tomato when the value is 1, Bisque for any other
    ''' value. The cells must already exist, which means DisegnaLimitador has to run first.
    ''' </summary>
    Public Sub AssegnaLimitador()
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            Dim LB As New Label
            LB = Lotofacil.PanelLimitador.Controls("Lim" & C)
            If Limitador.ArLimitador(C).ZeroUm = 1 Then
                LB.BackColor = Color.Tomato
            Else
                LB.BackColor = Color.Bisque
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recomputes the per-bucket statistics over every draw in Sorteios. Only the metrics whose
    ''' checkbox is ticked are added up, so the result changes with the checkbox choices. The wait
    ''' form is shown only the first time (while EstatisticaBaixada is False). DoEvents lets it
    ''' paint before the long loop starts.
    ''' </summary>
    Public Sub AssegnaValoriLimitador()
        If IsNothing(Sorteios) = False Then

            If Limitador.EstatisticaBaixada = False Then
                FormAguardar.Show()
            End If
            Application.DoEvents()

            ' Clears the text, the colour and the Estatistica count of every bucket, so the counts
            ' below start from zero.
            For C As Byte = 0 To Limitador.ArLimitador.Length - 1
                Dim LB As New Label
                LB = Lotofacil.PanelLimitador.Controls("Lim" & C)
                LB.Text = ""
                LB.ForeColor = Color.Black
                Limitador.ArLimitador(C).Estatistica = 0
            Next

            Dim TT = "Somas dos filtros selecionados dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim Tt0 = ""
            Dim SommaP As Integer
            ' For each draw, SommaP is the sum of the ticked metrics. It is used directly as an
            ' array index, so it has to stay below ArLimitador.Length.
            For SorN = 0 To Sorteios.Length - 1
                SommaP = 0
                Dim NP = 0
                If Lotofacil.CbLimitadorPares.Checked = True Then
                    For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 1
                        If Sorteios(SorN).Colonna(C) Mod 2 = 0 Then
                            NP += 1
                        End If
                    Next
                    SommaP += NP
                End If

                ' Reduced digit sum: the draw's numbers are added, then the decimal digits of that
                ' total are added. For example, a total of 201 gives 2+0+1 = 3 and is kept as it
                ' is. A total of 195 gives 1+9+5 = 15, and because 15 ≥ 9 it is passed on to
                ' Leva9.
                Dim Somma9 As Byte = 0
                If Lotofacil.CbLimitadorNoveFora.Checked = True Then
                    Dim SoB As Integer = 0
                    For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 1
                        SoB += Sorteios(SorN).Colonna(C)
                    Next
                    Dim S = Format(SoB, "")
                    Somma9 = 0
                    For C As Byte = 0 To S.Length - 1
                        Somma9 += Val(S.Chars(C))
                    Next
                    If Somma9 >= 9 Then
                        Somma9 = Leva9(Somma9)
                    End If
                    SommaP += Somma9
                End If

                ' A quadrant counts only when exactly four of its numbers appear in the draw. Q is
                ' the number of quadrants that meet this.
                Dim Q As Byte = 0
                If Lotofacil.CbLimitadorQuadrantes.Checked = True Then
                    For C As Byte = 0 To Quadrantes.Numeros.Count - 1
                        Dim Qb = 0
                        For I As Byte = 0 To Quadrantes.Numeros(C).Ar.Length - 1

                            If Array.IndexOf(Sorteios(SorN).Colonna, Quadrantes.Numeros(C).Ar(I)) <> -1 Then
                                Qb += 1
                            End If
                        Next
                        If Qb = 4 Then Q += 1
                    Next
                    SommaP += Q
                End If

                Dim Rip1 As Byte = 0
                Dim Rip2 As Byte = 0

                ' Both repeat metrics compare with the previous entry in the array, so the first
                ' draw (SorN = 0) always adds 0 for them. Rip1 counts numbers that appear anywhere
                ' in the previous draw. Rip2 counts numbers that sit at the same index as in the
                ' previous draw.
                If SorN > 0 Then
                    Dim CN As Byte
                    If Lotofacil.CbLimitadorRep1.Checked = True Then
                        For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 1
                            CN = Sorteios(SorN).Colonna(C)
                            If Array.IndexOf(Sorteios(SorN - 1).Colonna, CN) <> -1 Then Rip1 += 1
                        Next
                        SommaP += Rip1
                    End If

                    If Lotofacil.CbLimitadorRep2.Checked = True Then
                        For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 1
                            If Sorteios(SorN).Colonna(C) = Sorteios(SorN - 1).Colonna(C) Then Rip2 += 1
                        Next
                        SommaP += Rip2
                    End If

                End If

                ' Counts adjacent pairs that differ by exactly 1. For a draw with the sorted
                ' numbers 1,2,3,5,7,8 this gives 3 (1–2, 2–3, 7–8).
                Dim Dup As Byte = 0
                If Lotofacil.CbLimitadorDuplas.Checked = True Then
                    For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 2
                        If Sorteios(SorN).Colonna(C) + 1 = Sorteios(SorN).Colonna(C + 1) Then Dup += 1
                    Next
                    SommaP += Dup
                End If

                ' Counts runs of consecutive numbers rather than pairs. With 1,2,3,5,7,8 the run
                ' 1-2-3 is closed when 5 is reached, and the run 7-8 is closed by the check after
                ' the loop, which gives Sequ = 2.
                Dim Sequ As Byte = 0
                If Lotofacil.CbLimitadorSequencias.Checked = True Then
                    Dim SS As Byte = 0
                    For C As Byte = 0 To Sorteios(SorN).Colonna.Length - 2
                        If Sorteios(SorN).Colonna(C) + 1 = Sorteios(SorN).Colonna(C + 1) Then
                            SS += 1
                        Else
                            If SS > 0 Then
                                Sequ += 1
                                SS = 0
                            End If

                        End If
                    Next
                    If SS > 0 Then
                        Sequ += 1
                    End If

                    SommaP += Sequ
                End If

                ' Builds the breakdown row in a fixed order: evens, digit sum, quadrants, Rip1,
                ' Rip2, pairs, runs. Each value is right-padded to two characters. Metrics that
                ' are not ticked appear as 0.
                Dim Z As String = Format(NP, "").PadLeft(2, " ") &
                        " +" & Format(Somma9, "").PadLeft(2, " ") &
                        " +" & Format(Q, "").PadLeft(2, " ") &
                        " +" & Format(Rip1, "").PadLeft(2, " ") &
                        " +" & Format(Rip2, "").PadLeft(2, " ") &
                        " +" & Format(Dup, "").PadLeft(2, " ") &
                        " +" & Format(Sequ, "").PadLeft(2, " ")
                Limitador.ArLimitador(SommaP).Estatistica += 1
                ' Only the last UltimosConc draws are added to the text. Each row ends with "|" so
                ' that the rows can be split apart below.
                If SorN + Lotofacil.UltimosConc >= Sorteios.Length Then
                    Tt0 &= Format(Sorteios(SorN).Numero, "").PadLeft(4, " ") & " -   " & Z & " = " & SommaP & "|"
                End If
            Next
            Dim Vet As String() = {"|"}
            ' Splits the rows and appends them in reverse, so the tooltip lists the newest draw
            ' first.
            Dim Vet1 As String() = Tt0.Split(Vet, StringSplitOptions.RemoveEmptyEntries)
            For C = Vet1.Length - 1 To 0 Step -1
                TT &= Vet1(C) & vbCrLf
            Next
            Dim Pb As New PictureBox
            Pb = Lotofacil.PanelLimitador.Controls("FrecciaLim")
            Pb.AccessibleDescription = TT
            Pb.Visible = True

            ' After the loop, SommaP still holds the total of the last draw, so the bucket of the
            ' latest draw is drawn in red.
            Dim LB0 As New Label
            LB0 = Lotofacil.PanelLimitador.Controls("Lim" & SommaP)
            LB0.ForeColor = Color.Red


            'label senza testo se estatistica = 0
            For C = 0 To Limitador.ArLimitador.Length - 1
                Dim L As New Label
                L = Lotofacil.PanelLimitador.Controls("Lim" & C)
                If Limitador.ArLimitador(C).Estatistica = 0 Then
                    L.Text = ""
                Else
                    L.Text = Limitador.ArLimitador(C).Estatistica
                End If
                L.AccessibleDescription = ScriveToolTipTextLimitador(C)
                ' The handlers are removed before being added again so that repeated
                ' recalculations do not attach them more than once.
                RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelLimitador_MouseEnter
                RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelLimitador_MouseLeave
                AddHandler L.MouseEnter, AddressOf MouseSopraLabelLimitador_MouseEnter
                AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelLimitador_MouseLeave
            Next
            ' Sets the flag so that later recalculations skip the wait form, then disposes the
            ' wait form.
            Limitador.EstatisticaBaixada = True
            FormAguardar.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same statistics pass as AssegnaValoriLimitador, but over SorteiosJalrania. Here the even,
    ''' digit-sum, quadrant and both repeat metrics are always added, whatever their checkboxes say.
    ''' Only pairs and runs follow their checkboxes. No wait form is shown or disposed.
    ''' </summary>
    Public Sub AssegnaValoriLimitador_Jalrania()
        If IsNothing(SorteiosJalrania) = False Then

            For C As Byte = 0 To Limitador.ArLimitador.Length - 1
                Dim LB As New Label
                LB = Lotofacil.PanelLimitador.Controls("Lim" & C)
                LB.Text = ""
                LB.ForeColor = Color.Black
                Limitador.ArLimitador(C).Estatistica = 0
            Next

            Dim TT = "Somas dos filtros selecionados dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim Tt0 = ""
            Dim SommaP As Integer
            ' Sequ is declared outside the loop and reset only inside the runs branch, so it stays
            ' 0 when that checkbox is off.
            Dim Sequ As Byte = 0
            For SorN = 0 To SorteiosJalrania.Length - 1
                SommaP = 0
                Dim NP = 0
                For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 1
                    If SorteiosJalrania(SorN).Colonna(C) Mod 2 = 0 Then
                        NP += 1
                    End If
                Next
                SommaP += NP

                Dim Somma9 As Byte = 0
                Dim SoB As Integer = 0
                For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 1
                    SoB += SorteiosJalrania(SorN).Colonna(C)
                Next
                Dim S = Format(SoB, "")
                Somma9 = 0
                For C As Byte = 0 To S.Length - 1
                    Somma9 += Val(S.Chars(C))
                Next
                If Somma9 >= 9 Then
                    Somma9 = Leva9(Somma9)
                End If
                SommaP += Somma9

                Dim Q As Byte = 0
                For C As Byte = 0 To Quadrantes.Numeros.Count - 1
                    Dim Qb = 0
                    For I As Byte = 0 To Quadrantes.Numeros(C).Ar.Length - 1

                        If Array.IndexOf(SorteiosJalrania(SorN).Colonna, Quadrantes.Numeros(C).Ar(I)) <> -1 Then
                            Qb += 1
                        End If
                    Next
                    If Qb = 4 Then Q += 1
                Next
                SommaP += Q


                Dim Rip1 As Byte = 0
                Dim Rip2 As Byte = 0

                ' Repeats are compared with the previous array entry, exactly as in the main
                ' routine. The first entry therefore gets 0 for both repeat counts.
                If SorN > 0 Then
                    Dim CN As Byte
                    For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 1
                        CN = SorteiosJalrania(SorN).Colonna(C)
                        If Array.IndexOf(SorteiosJalrania(SorN - 1).Colonna, CN) <> -1 Then Rip1 += 1
                    Next
                    SommaP += Rip1

                    For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 1
                        If SorteiosJalrania(SorN).Colonna(C) = SorteiosJalrania(SorN - 1).Colonna(C) Then Rip2 += 1
                    Next
                    SommaP += Rip2
                End If

                Dim Dup As Byte = 0
                If Lotofacil.CbLimitadorDuplas.Checked = True Then
                    For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 2
                        If SorteiosJalrania(SorN).Colonna(C) + 1 = SorteiosJalrania(SorN).Colonna(C + 1) Then Dup += 1
                    Next
                    SommaP += Dup
                End If

                If Lotofacil.CbLimitadorSequencias.Checked = True Then
                    Dim SS As Byte = 0
                    Sequ = 0
                    For C As Byte = 0 To SorteiosJalrania(SorN).Colonna.Length - 2
                        If SorteiosJalrania(SorN).Colonna(C) + 1 = SorteiosJalrania(SorN).Colonna(C + 1) Then
                            SS += 1
                        Else
                            If SS > 0 Then
                                Sequ += 1
                                SS = 0
                            End If
                        End If
                    Next
                    If SS > 0 Then
                        Sequ += 1
                    End If
                    SommaP += Sequ
                End If

                Dim Z As String = Format(NP, "").PadLeft(2, " ") &
                        " +" & Format(Somma9, "").PadLeft(2, " ") &
                        " +" & Format(Q, "").PadLeft(2, " ") &
                        " +" & Format(Rip1, "").PadLeft(2, " ") &
                        " +" & Format(Rip2, "").PadLeft(2, " ") &
                        " +" & Format(Dup, "").PadLeft(2, " ") &
                        " +" & Format(Sequ, "").PadLeft(2, " ")
                Limitador.ArLimitador(SommaP).Estatistica += 1
                If SorN + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                    ' This row format differs slightly from the main routine: there are extra
                    ' spaces before "=".
                    Tt0 &= Format(SorteiosJalrania(SorN).Numero, "").PadLeft(4, " ") & " -   " & Z & "    = " & SommaP & "|"
                End If
            Next
            Dim Vet As String() = {"|"}
            Dim Vet1 As String() = Tt0.Split(Vet, StringSplitOptions.RemoveEmptyEntries)
            For C = Vet1.Length - 1 To 0 Step -1
                TT &= Vet1(C) & vbCrLf
            Next
            Dim Pb As New PictureBox
            Pb = Lotofacil.PanelLimitador.Controls("FrecciaLim")
            Pb.AccessibleDescription = TT
            Pb.Visible = True

            Dim LB0 As New Label
            LB0 = Lotofacil.PanelLimitador.Controls("Lim" & SommaP)
            LB0.ForeColor = Color.Red


            'label senza testo se estatistica = 0
            For C = 0 To Limitador.ArLimitador.Length - 1
                Dim L As New Label
                L = Lotofacil.PanelLimitador.Controls("Lim" & C)
                If Limitador.ArLimitador(C).Estatistica = 0 Then
                    L.Text = ""
                Else
                    L.Text = Limitador.ArLimitador(C).Estatistica
                End If
                L.AccessibleDescription = ScriveToolTipTextLimitador(C)
                RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelLimitador_MouseEnter
                RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelLimitador_MouseLeave
                AddHandler L.MouseEnter, AddressOf MouseSopraLabelLimitador_MouseEnter
                AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelLimitador_MouseLeave
            Next
            Limitador.EstatisticaBaixada = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the description line when the pointer leaves a bucket cell.
    ''' </summary>
    Public Sub MouseEsceDaLabelLimitador_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneLimitador.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the bucket index from the sender's AccessibleName, finds that cell by name and shows
    ''' its stored AccessibleDescription. Any exception is passed to InviaEmailErrori rather than
    ''' raised.
    ''' </summary>
    Public Sub MouseSopraLabelLimitador_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim C As Byte = Val(sender.AccessibleName)
            Dim LL As New Label
            LL = Lotofacil.PanelLimitador.Controls("Lim" & Format(C, ""))
            Lotofacil.LabelDescrizioneLimitador.Text = LL.AccessibleDescription
        Catch ex As Exception
            Call InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the description for bucket C from the number shown in its cell. A blank cell counts
    ''' as 0. The wording uses the singular "concurso" only for exactly 1 and has a separate
    ''' sentence for 0.
    ''' </summary>
    Public Function ScriveToolTipTextLimitador(C As Byte) As String
        Dim T0 = ""
        Dim Lb As New Label
        Dim Concorsi As Integer = 0
        Lb = Lotofacil.PanelLimitador.Controls("Lim" & Format(C, ""))
        If Trim(Lb.Text) <> "" Then
            Concorsi = Val(Lb.Text)
        End If
        Dim ConcorsoDPluaRi As String
        If Concorsi = 1 Then
            ConcorsoDPluaRi = "concurso"
        Else
            ConcorsoDPluaRi = "concursos"
        End If

        If Concorsi = 0 Then
            T0 = "   Em nenhum concurso a soma dos filtros selecionados foi " & C
        Else
            T0 = "   Em " & Concorsi & " " & ConcorsoDPluaRi & " a soma dos filtros selecionados foi " & C
        End If

        Return T0
    End Function

    ''' <summary>
    ''' Sets Limitador.Ativo and returns True as soon as any bucket has ZeroUm = 1. With no bucket
    ''' selected, both stay False, and ElaboraLimitador and VerificaFiltriLimitador then let every
    ''' column pass. Call this before either of them.
    ''' </summary>
    Public Function ControllaLimitador() As Boolean
        Dim FiltroAttivo As Boolean
        FiltroAttivo = False
        Limitador.Ativo = False
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            If Limitador.ArLimitador(C).ZeroUm = 1 Then
                Limitador.Ativo = True
                FiltroAttivo = True
                Exit For
            End If
        Next
        Return FiltroAttivo
    End Function

    ''' <summary>
    ''' True when either repeat metric is ticked, since only those two need the reference draw.
    ''' </summary>
    Public Function ControllaLimitadorPerElaboracao() As Boolean
        If Lotofacil.CbLimitadorRep1.Checked = True Or Lotofacil.CbLimitadorRep2.Checked = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns False when the ticked metrics of the candidate column add up to a bucket whose
    ''' ZeroUm is 0. Otherwise, or whenever Ativo is False, it returns True. Each metric is in its
    ''' own Try, so one that throws simply keeps the partial count it had reached.
    ''' </summary>
    Public Function ElaboraLimitador(Col As Byte()) As Boolean
        Dim Pass = True

        If Limitador.Ativo = True Then
            Dim NumerosPari As Byte = 0
            Dim Rip1, Rip2 As Byte
            Dim Somma9 As Integer
            Somma9 = 0
            Dim Cont As Byte = 0
            Dim SS As Byte = 0

            Try
                If Lotofacil.CbLimitadorPares.Checked = True Then
                    For C As Byte = 0 To Col.Length - 1
                        If Col(C) Mod 2 = 0 Then NumerosPari += 1
                    Next
                End If
            Catch ex As Exception
            End Try

            Try
                ' Compares with the reference draw at Sorteios(SorteioDeReferenciaLimitador - 1).
                ' This treats draw number n as array index n - 1.
                If Lotofacil.CbLimitadorRep1.Checked = True AndAlso IsNothing(Sorteios) = False Then
                    For C As Byte = 0 To Col.Length - 1
                        ' Nested loops count every column number that matches any number of the
                        ' reference draw.
                        For C1 As Byte = 0 To Sorteios(SorteioDeReferenciaLimitador - 1).Colonna.Length - 1

                            If Col(C) = Sorteios(SorteioDeReferenciaLimitador - 1).Colonna(C1) Then Rip1 += 1
                        Next
                    Next
                End If
            Catch ex As Exception
            End Try

            Try
                If Lotofacil.CbLimitadorRep2.Checked = True AndAlso IsNothing(Sorteios) = False Then
                    For C As Byte = 0 To Col.Length - 1
                        If Col(C) = Sorteios(SorteioDeReferenciaLimitador - 1).Colonna(C) Then Rip2 += 1
                    Next
                End If
            Catch ex As Exception
            End Try

            Try
                If Lotofacil.CbLimitadorNoveFora.Checked = True Then
                    Dim SoB = 0
                    For C As Byte = 0 To Col.Length - 1
                        SoB += Col(C)
                    Next
                    Dim S = Format(SoB, "")
                    For C As Byte = 0 To S.Length - 1
                        Somma9 += Val(S.Chars(C))
                    Next
                    ' Computes the same digit-sum reduction that AssegnaValoriLimitador uses, so a
                    ' candidate lands in the same bucket scale as the statistics.
                    If Somma9 >= 9 Then
                        Somma9 = Leva9(Somma9)
                    End If
                End If
            Catch ex As Exception
            End Try

            Try
                If Lotofacil.CbLimitadorQuadrantes.Checked = True Then

                    For C As Byte = 0 To Quadrantes.Numeros.Count - 1
                        Dim Qb As Byte = 0
                        For I As Byte = 0 To Quadrantes.Numeros(C).Ar.Length - 1

                            If Array.IndexOf(Col, Quadrantes.Numeros(C).Ar(I)) <> -1 Then
                                Qb += 1
                            End If

                        Next
                        ' The quadrant total is kept in Cont, and a quadrant counts only when
                        ' exactly four of its numbers are present.
                        If Qb = 4 Then Cont += 1
                    Next

                End If
            Catch ex As Exception
            End Try

            Try
                If Lotofacil.CbLimitadorDuplas.Checked = True Then
                    ' Here SS holds the count of consecutive pairs. The run count uses a separate
                    ' variable, SSS.
                    For C As Byte = 0 To Col.Length - 2
                        If Col(C) + 1 = Col(C + 1) Then
                            SS += 1
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try

            Dim Sequenze As Byte = 0
            Try
                If Lotofacil.CbLimitadorSequencias.Checked = True Then
                    Dim SSS As Byte = 0
                    Sequenze = 0
                    For C As Byte = 0 To Col.Length - 2

                        If Col(C) + 1 = Col(C + 1) Then
                            SSS += 1
                        Else
                            If SSS > 0 Then
                                Sequenze += 1
                                SSS = 0
                            End If
                        End If
                    Next
                    If SSS > 0 Then Sequenze += 1

                End If
            Catch ex As Exception
            End Try

            ' The seven partial counts are added in the same order as the statistics, and the sum
            ' is used as the bucket index.
            If Limitador.ArLimitador(NumerosPari + Rip1 + Rip2 + Somma9 + Cont + SS + Sequenze).ZeroUm = 0 Then
                Pass = False
            End If
        End If

        Return Pass
    End Function

    ''' <summary>
    ''' Writes the section in this order: the header "Limitador", the reference draw, the seven
    ''' checkbox states, the Estatistica values joined by "-", the Soma values joined by "-", and
    ''' finally the ZeroUm values with no separator. CaricaLimitador reads them back in the same
    ''' order.
    ''' </summary>
    Public Sub SalvaLimitador(SW As IO.StreamWriter)
        SW.WriteLine("Limitador")
        SW.WriteLine(SorteioDeReferenciaLimitador)
        SW.WriteLine(Lotofacil.CbLimitadorPares.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorRep1.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorRep2.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorNoveFora.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorQuadrantes.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorDuplas.Checked)
        SW.WriteLine(Lotofacil.CbLimitadorSequencias.Checked)
        Dim S = ""
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            S &= Format(Limitador.ArLimitador(C).Estatistica, "")
            If C <> Limitador.ArLimitador.Length - 1 Then
                S &= "-"
            End If
        Next
        SW.WriteLine(S)
        S = ""
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            S &= Format(Limitador.ArLimitador(C).Soma, "")
            If C <> Limitador.ArLimitador.Length - 1 Then
                S &= "-"
            End If
        Next
        SW.WriteLine(S)
        S = ""
        ' ZeroUm is written one character per bucket, which relies on every value being a single
        ' digit. The loader reads them back character by character.
        For C As Byte = 0 To Limitador.ArLimitador.Length - 1
            S &= Format(Limitador.ArLimitador(C).ZeroUm, "")
        Next
        SW.WriteLine(S)
    End Sub

    ''' <summary>
    ''' Reads a section written by SalvaLimitador and adds each value read to SS1 through
    ''' AdicionaSS1. The checkbox lines are assigned straight to Checked, which relies on the text
    ''' converting to Boolean. Nothing is read when verFile is below 33.
    ''' </summary>
    Public Sub CaricaLimitador(ByRef SR As IO.StreamReader, verFile As Integer, ByRef SS1 As String)
        ' Version 75 and later store the full layout, including the pairs and runs checkboxes and
        ' the Estatistica and Soma lines.
        If verFile >= 75 Then
            Dim a As String = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            SorteioDeReferenciaLimitador = Val(SR.ReadLine)
            SS1 &= AdicionaSS1(SorteioDeReferenciaLimitador)
            Lotofacil.CbLimitadorPares.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorPares.Checked)
            Lotofacil.CbLimitadorRep1.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorRep1.Checked)
            Lotofacil.CbLimitadorRep2.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorRep2.Checked)
            Lotofacil.CbLimitadorNoveFora.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorNoveFora.Checked)
            Lotofacil.CbLimitadorQuadrantes.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorQuadrantes.Checked)
            Lotofacil.CbLimitadorDuplas.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorDuplas.Checked)
            Lotofacil.CbLimitadorSequencias.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorSequencias.Checked)
            a = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            Dim V = a.Split("-")
            ' The split parts are assigned by position, so the line must have no more parts than
            ' ArLimitador has entries.
            For C As Integer = 0 To V.Length - 1
                Limitador.ArLimitador(C).Estatistica = Val(V(C))
            Next
            a = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            Dim V1 = a.Split("-")
            For C As Integer = 0 To V1.Length - 1
                Limitador.ArLimitador(C).Soma = Val(V1(C))
            Next
            a = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            For C As Integer = 0 To a.Length - 1
                Limitador.ArLimitador(C).ZeroUm = Val(a.Chars(C))
            Next
            Exit Sub
        End If

        ' Versions 33 to 74 hold no Estatistica or Soma lines and no pairs or runs flags, so those
        ' two checkboxes are cleared. Below version 35 the reference draw was not stored: it
        ' becomes the latest draw number, or 0 when there are no draws.
        If verFile >= 33 Then
            Dim a As String = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            If verFile >= 35 Then
                SorteioDeReferenciaLimitador = Val(SR.ReadLine)
                SS1 &= AdicionaSS1(SorteioDeReferenciaLimitador)
            Else
                If IsNothing(Sorteios) = False Then
                    SorteioDeReferenciaLimitador = Sorteios(Sorteios.Length - 1).Numero
                Else
                    SorteioDeReferenciaLimitador = 0
                End If
            End If
            Lotofacil.CbLimitadorPares.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorPares.Checked)
            Lotofacil.CbLimitadorRep1.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorRep1.Checked)
            Lotofacil.CbLimitadorRep2.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorRep2.Checked)
            Lotofacil.CbLimitadorNoveFora.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorNoveFora.Checked)
            Lotofacil.CbLimitadorQuadrantes.Checked = SR.ReadLine
            SS1 &= AdicionaSS1(Lotofacil.CbLimitadorQuadrantes.Checked)
            Lotofacil.CbLimitadorDuplas.Checked = False
            Lotofacil.CbLimitadorSequencias.Checked = False
            a = SR.ReadLine
            SS1 &= AdicionaSS1(a)
            For C As Integer = 0 To a.Length - 1
                Limitador.ArLimitador(C).ZeroUm = Val(a.Chars(C))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks the real draw ColSorteio of contest ConcN against the selected buckets and returns a
    ''' message. An empty string means the draw is accepted or the limiter is inactive.
    ''' </summary>
    Public Function VerificaFiltriLimitador(ConcN As Integer, ColSorteio As Byte()) As String
        Dim Txx = ""
        If Limitador.Ativo = True Then
            Dim NumeriPari As Byte = 0
            Dim Rip1 As Byte = 0
            Dim Rip2 As Byte = 0
            Dim Somma9 As Integer = 0
            Dim Quadrante As Byte = 0
            Dim Dup As Byte = 0
            Dim Sequ As Byte = 0

            If Lotofacil.CbLimitadorPares.Checked = True Then
                For C As Byte = 0 To ColSorteio.Length - 1
                    If ColSorteio(C) Mod 2 = 0 Then NumeriPari += 1
                Next
            End If
            ' A repeat metric only makes sense for a contest after the reference one. When ConcN
            ' is equal to or below SorteioDeReferenciaLimitador, an explanatory message is
            ' returned at once and no bucket check is made.
            If Lotofacil.CbLimitadorRep1.Checked = True Then
                If ConcN = SorteioDeReferenciaLimitador Then
                    Txx &= "Limitador de filtros - Repetiçoes qualquer posição: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
                    Return Txx
                End If
                If ConcN < SorteioDeReferenciaLimitador Then
                    Txx &= "Limitador de filtros - Repetiçoes qualquer posição: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
                    Return Txx
                End If
                If IsNothing(Sorteios) = False Then
                    For C As Byte = 0 To ColSorteio.Length - 1
                        For C1 As Byte = 0 To Sorteios(SorteioDeReferenciaLimitador - 1).Colonna.Length - 1
                            If ColSorteio(C) = Sorteios(SorteioDeReferenciaLimitador - 1).Colonna(C1) Then
                                Rip1 += 1
                            End If
                        Next
                    Next
                End If
            End If
            If Lotofacil.CbLimitadorRep2.Checked = True Then
                If ConcN = SorteioDeReferenciaLimitador Then
                    Txx &= "Limitador de filtros - Repetiçoes mesma posição: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
                    Return Txx
                End If
                If ConcN < SorteioDeReferenciaLimitador Then
                    Txx &= "Limitador de filtros - Repetiçoes mesma posição: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
                    Return Txx
                End If
                If IsNothing(Sorteios) = False Then
                    For C As Byte = 0 To ColSorteio.Length - 1
                        If ColSorteio(C) = Sorteios(SorteioDeReferenciaLimitador - 1).Colonna(C) Then
                            Rip2 += 1
                        End If
                    Next
                End If
            End If
            If Lotofacil.CbLimitadorNoveFora.Checked = True Then
                Dim Sb As Integer = 0
                For C As Byte = 0 To ColSorteio.Length - 1
                    Sb += ColSorteio(C)
                Next
                Dim V = Format(Sb, "")
                For C As Byte = 0 To V.Length - 1
                    ' Indexing the string V(C) gives its character, and Val turns that into the
                    ' digit value, the same as S.Chars(C) in the other routines.
                    Somma9 += Val(V(C))
                Next
                If Somma9 >= 9 Then
                    Somma9 = Leva9(Somma9)
                End If
            End If
            If Lotofacil.CbLimitadorQuadrantes.Checked = True Then
                For C As Byte = 0 To Quadrantes.Numeros.Count - 1
                    Dim Qb As Byte = 0
                    For I As Byte = 0 To Quadrantes.Numeros(C).Ar.Length - 1

                        If Array.IndexOf(ColSorteio, Quadrantes.Numeros(C).Ar(I)) <> -1 Then
                            Qb += 1
                        End If

                    Next
                    If Qb = 4 Then Quadrante += 1
                Next

            End If
            If Lotofacil.CbLimitadorDuplas.Checked = True Then
                For C As Byte = 0 To ColSorteio.Length - 2
                    If ColSorteio(C) + 1 = ColSorteio(C + 1) Then Dup += 1
                Next
            End If
            If Lotofacil.CbLimitadorSequencias.Checked = True Then
                Dim SS As Byte = 0
                Sequ = 0
                For C As Byte = 0 To ColSorteio.Length - 2
                    If ColSorteio(C) + 1 = ColSorteio(C + 1) Then
                        SS += 1
                    Else
                        If SS > 0 Then
                            Sequ += 1
                            SS = 0
                        End If
                    End If
                Next
                If SS > 0 Then Sequ += 1
            End If
            ' The message reports how many buckets are selected, through
            ' VerificaFiltri.QuantidadeFiltroLimitador, and the total this draw produced.
            If Limitador.ArLimitador(NumeriPari + Rip1 + Rip2 + Somma9 + Quadrante + Dup + Sequ).ZeroUm = 0 Then
                Txx += "Limitador de filtros: Selecionados " & VerificaFiltri.QuantidadeFiltroLimitador() & " - No sorteio saiu " & NumeriPari + Rip1 + Rip2 + Somma9 + Quadrante + Dup + Sequ & vbCrLf
            End If
        End If
        Return Txx
    End Function

End Module
