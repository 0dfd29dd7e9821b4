''' <summary>
''' Filters candidate columns by splitting a reference draw into three five-number groups of drawn
''' numbers and two five-number groups of absent numbers. A column passes only if the count of its
''' numbers in each group is one the user selected. RitornaColGB and RitornaColNonGB build the
''' groups, which ElaboraRepeticoesGruposB and VerificaFiltriRepeticoesGruposB apply either strictly
''' or by counting failing parts against the Excecoes selection. The Assegna routines tally the same
''' counts over consecutive historic draws into grid cells that DisegnaRepeticoesGruposB must create
''' first, since later code finds them by name. ControllaRepeticoesGruposB derives the Attivo, Ativo
''' and AtivoExcecoes flags, and a second statistic filter keyed by the five counts as text lives in
''' FiltroEstRepeticoesGruposB.
''' </summary>
Module M_Repeticoes_Grupos_B
    ''' <summary>
    ''' Statistic filter state for this module: ListaFiltro holds one entry per five-count key with
    ''' its selection flag and draw numbers, while SorteioInicio and SorteioFim give a draw range;
    ''' every reset routine here sets both to -1 and empties the list.
    ''' </summary>
    Public FiltroEstRepeticoesGruposB As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Public Sub Sub_PbSetaRepeticoesB_Click(sender As PictureBox, e As System.EventArgs)
        ' Forwards the click on PbSetaRepeticoesB to the shared Pb_Click handler; that box carries
        ' in AccessibleDescription the per-draw breakdown built by AssegnaValoriRepeticoesGB.
        Lotofacil.Pb_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Decides whether candidate column Col passes the group repetition filter by comparing it with
    ''' the groups of the draw at index NUDsorteioDeReferenciaGB.Value − 1 of Sorteios; True keeps
    ''' the column, False drops it.
    ''' </summary>
    Public Function ElaboraRepeticoesGruposB(Col() As Byte) As Boolean

        ' With no draws loaded or the filter switched off, every column passes and control falls
        ' through to Return True.
        If IsNothing(Sorteios) = False And RepeticoesGruposB.Ativo = True Then

            ' Strict mode: any active part whose count is unselected rejects the column at once.
            ' The Else branch is exceptions mode, which instead counts failing parts and looks
            ' that number up in Excecoes.
            If RepeticoesGruposB.AtivoExcecoes = False Then

                '   Quante dezene ripetute ci sono nel 1° e nel 2° gruppo rispetto al sorteio precedente
                '   Si prende il sorteio precedente al concorso preso come referenza
                Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                '   Filtro repetidos
                '   Primo gruppo
                If RepeticoesGruposB.Repetidos(0).Attivo = True Then
                    ' QSR counts how many of the reference draw's first five positions appear in
                    ' Col, so it ranges 0 to 5 and Grupo needs at least six slots. Example: G1 =
                    ' 2,5,7,9,11 and Col holding 5, 9 and 11 gives QSR = 3.
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G1.Length - 1
                        ' K is Byte like the elements of Col, so Array.IndexOf compares values of
                        ' the same type.
                        If Array.IndexOf(Col, Rip.G1(K)) <> -1 Then QSR += 1
                    Next
                    ' Grupo(QSR) = 0 means this count was not selected, so the column is dropped
                    ' without checking the remaining parts.
                    If RepeticoesGruposB.Repetidos(0).Grupo(QSR) = 0 Then Return False
                End If

                ' Same test for positions 5 to 9 of the reference draw.
                If RepeticoesGruposB.Repetidos(1).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(Col, Rip.G2(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(1).Grupo(QSR) = 0 Then Return False
                End If

                ' Same test for positions 10 to 14 of the reference draw.
                If RepeticoesGruposB.Repetidos(2).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(Col, Rip.G3(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(2).Grupo(QSR) = 0 Then Return False
                End If

                '   Filtro non repetidos
                Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                '   Primo gruppo
                If RepeticoesGruposB.NonRepetidos(0).Attivo = True Then
                    ' NonRip.G1 holds the first five numbers from 1 to 25 absent from the
                    ' reference draw, so QSR here counts how many previously absent numbers the
                    ' column brings in.
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(Col, NonRip.G1(K)) <> -1 Then QSR += 1
                    Next
                    ' An unselected count of absent numbers rejects the column exactly as the
                    ' drawn groups do.
                    If RepeticoesGruposB.NonRepetidos(0).Grupo(QSR) = 0 Then Return False
                End If

                ' Same test for the next five absent numbers.
                If RepeticoesGruposB.NonRepetidos(1).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(Col, NonRip.G2(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(1).Grupo(QSR) = 0 Then Return False
                End If

            Else

                '   Solo exceptions
                Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                ' Counts the active parts whose count is unselected, from 0 to 5; whatever its
                ' name, it holds failures. Example: two active parts, one passing and one failing,
                ' leave it at 1.
                Dim NumFiltriAttivi As Byte = 0

                '   Filtro repetidos
                '   Primo gruppo
                If RepeticoesGruposB.Repetidos(0).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G1.Length - 1
                        If Array.IndexOf(Col, Rip.G1(K)) <> -1 Then QSR += 1
                    Next
                    ' A failing part no longer rejects the column here; it only adds one to the
                    ' failure count.
                    If RepeticoesGruposB.Repetidos(0).Grupo(QSR) = 0 Then NumFiltriAttivi += 1
                End If

                If RepeticoesGruposB.Repetidos(1).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(Col, Rip.G2(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(1).Grupo(QSR) = 0 Then NumFiltriAttivi += 1
                End If

                If RepeticoesGruposB.Repetidos(2).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(Col, Rip.G3(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(2).Grupo(QSR) = 0 Then NumFiltriAttivi += 1
                End If

                '   Filtro non repetidos
                Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                '   Primo gruppo
                If RepeticoesGruposB.NonRepetidos(0).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(Col, NonRip.G1(K)) <> -1 Then QSR += 1
                    Next
                    ' Failures on absent-number groups count the same as those on drawn-number
                    ' groups toward the Excecoes index.
                    If RepeticoesGruposB.NonRepetidos(0).Grupo(QSR) = 0 Then NumFiltriAttivi += 1
                End If

                If RepeticoesGruposB.NonRepetidos(1).Attivo = True Then
                    Dim QSR As Byte = 0
                    For K As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(Col, NonRip.G2(K)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(1).Grupo(QSR) = 0 Then NumFiltriAttivi += 1
                End If

                ' Excecoes is indexed by failure count, so the column passes only when that exact
                ' number of failures was selected. Example: Excecoes(0) = 0 and Excecoes(1) = 1
                ' accept columns failing exactly one part and reject those failing none.
                If RepeticoesGruposB.Excecoes(NumFiltriAttivi) = 0 Then Return False

            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the activity flags from the current selections and returns whether any drawn or
    ''' absent group has a selected count.
    ''' </summary>
    Public Function ControllaRepeticoesGruposB() As Boolean
        ' Valori turns True when any Repetidos or NonRepetidos slot is nonzero; the Excecoes
        ' selections do not affect it.
        Dim Valori As Boolean = False

        ' All flags are cleared first and rebuilt, so a part whose slots were all deselected
        ' becomes inactive again.
        RepeticoesGruposB.Ativo = False

        For x As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1

            ' A part is active when at least one of its slots is nonzero; an inactive part is
            ' skipped by the filters instead of rejecting every column.
            RepeticoesGruposB.Repetidos(x).Attivo = False
            For y As Byte = 0 To RepeticoesGruposB.Repetidos(x).Grupo.Length - 1
                If RepeticoesGruposB.Repetidos(x).Grupo(y) <> 0 Then
                    RepeticoesGruposB.Repetidos(x).Attivo = True
                    Valori = True
                    RepeticoesGruposB.Ativo = True
                End If
            Next
        Next

        For x As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
            RepeticoesGruposB.NonRepetidos(x).Attivo = False
            For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(x).Grupo.Length - 1
                If RepeticoesGruposB.NonRepetidos(x).Grupo(y) <> 0 Then
                    RepeticoesGruposB.NonRepetidos(x).Attivo = True
                    Valori = True
                    RepeticoesGruposB.Ativo = True
                End If
            Next
        Next

        ' AtivoExcecoes puts ElaboraRepeticoesGruposB and VerificaFiltriRepeticoesGruposB into
        ' exceptions mode when any Excecoes slot equals 1. It is refreshed only here, so changes
        ' made by LexB_Click reach the filter once this routine runs again.
        RepeticoesGruposB.AtivoExcecoes = False
        For x As Byte = 0 To RepeticoesGruposB.Excecoes.Length - 1
            If RepeticoesGruposB.Excecoes(x) = 1 Then
                RepeticoesGruposB.AtivoExcecoes = True
            End If
        Next


        Return Valori

    End Function

    ''' <summary>
    ''' Sets up the reference-draw control from the loaded draws and the remembered reference, then
    ''' enables its panel.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaGruposB()
        ' Without loaded draws the control and its panel are left untouched.
        If IsNothing(Sorteios) = False Then

            ' The allowed range runs from 1 to the number of the latest draw.
            Lotofacil.NUDsorteioDeReferenciaGB.Minimum = 1
            Lotofacil.NUDsorteioDeReferenciaGB.Maximum = Sorteios(Sorteios.Length - 1).Numero
            ' Zero means no reference has been chosen yet, so the latest draw's number becomes the
            ' default and is remembered. Otherwise the remembered value is restored and must lie
            ' inside the range just set, because a NumericUpDown rejects a Value outside Minimum
            ' and Maximum.
            If SorteioDeReferenciaRepGB = 0 Then
                Lotofacil.NUDsorteioDeReferenciaGB.Value = Sorteios(Sorteios.Length - 1).Numero
                SorteioDeReferenciaRepGB = Sorteios(Sorteios.Length - 1).Numero
            Else
                Lotofacil.NUDsorteioDeReferenciaGB.Value = SorteioDeReferenciaRepGB
            End If

            Lotofacil.PanelNumSorteioRepeticoesGB.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Title for row x of the drawn-number grid.
    ''' </summary>
    Public Function TitoloRepetidosB(x As Byte) As String
        ' Only 0 and 1 are tested; any larger x gives the third-group text.
        If x = 0 Then
            Return "Primeiro grupo de 5 dezenas sorteadas"
        ElseIf x = 1 Then
            Return "Segundo grupo de 5 dezenas sorteadas"
        Else
            Return "Terceiro grupo de 5 dezenas sorteadas"
        End If
    End Function

    ''' <summary>
    ''' Title for row x of the absent-number grid.
    ''' </summary>
    Public Function TitoloNonRepetidosB(x As Byte) As String
        ' Any x other than 0 gives the second-group text.
        If x = 0 Then
            Return "Primeiro grupo de 5 dezenas não sorteadas"
        Else

            Return "Segundo grupo de 5 dezenas não sorteadas"
        End If
    End Function

    ''' <summary>
    ''' Creates both clickable grids and their row titles, places the grid panel beside the title
    ''' panel, and then colours the cells and builds the exception row.
    ''' </summary>
    Public Sub DisegnaRepeticoesGruposB()
        ' Each row has one header per count W above a bordered clickable cell. Cells are 37 units
        ' apart horizontally (width 35 plus gap 2), rows are 50 apart vertically, and Y starts at
        ' 0.
        Dim X As Integer = 1
        Dim Y As Integer
        Dim LarDez As Integer = 35
        Dim AltDez As Integer = 25
        Dim DistanzaV As Integer = 2
        Dim Ct As Integer

        ' The new cells hold no tallies yet, so the statistics are marked as not loaded.
        RepeticoesGruposB.EstatisticaBaixada = False

        For K As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
            For W As Byte = 0 To RepeticoesGruposB.Repetidos(K).Grupo.Length - 1
                ' The header shows the count W that the cell below stands for.
                Dim Lab As New Label With {
                    .Text = W,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .Size = New Size(LarDez * FW, AltDez * FH),
                    .Location = New Point(X * FW, Y * FH)
                }

                Lotofacil.PanelRepeticoesGruposB.Controls.Add(Lab)

                ' Cell names are LRGR2 plus the row digit plus the count digit: row 1, count 2 is
                ' LRGR212 at X = 1 + 2 × 37 = 75 and Y + 25 = 75. Every lookup rebuilds this name,
                ' and AccessibleName carries the same two digits for the click handler.
                Dim Lbl As New Label With {
                    .AccessibleName = Format(K, "") & Format(W, ""),
                    .Name = "LRGR2" & Format(K, "") & Format(W, ""),
                    .ImageAlign = ContentAlignment.MiddleCenter,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .BorderStyle = BorderStyle.FixedSingle,
                    .Location = New Point(X * FW, (Y + 25) * FH),
                    .Size = New Size(LarDez * FW, AltDez * FH)
                }
                ' Clicking a cell toggles the selection of that count for that row.
                AddHandler Lbl.Click, AddressOf LabRepetGruposRepetidosB_Click
                Lotofacil.PanelRepeticoesGruposB.Controls.Add(Lbl)

                X += (LarDez + DistanzaV)

            Next
            ' X returns to the left edge for the next row, and the row title goes into the side
            ' panel at this row's height.
            X = 1
            Dim LabTitAmbitos As New Label With {
                .Text = TitoloRepetidosB(K),
                .TextAlign = ContentAlignment.MiddleCenter,
                .AutoSize = True,
                .Location = New Point(X * FW, (Y + 30) * FH)
            }

            Lotofacil.PanelRepeticoesGruposBSx.Controls.Add(LabTitAmbitos)

            Y += 50
        Next

        ' An extra gap of 10 separates the drawn-number rows from the absent-number rows.
        Y += 10

        For K As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
            For W As Byte = 0 To RepeticoesGruposB.NonRepetidos(K).Grupo.Length - 1
                Dim Lab As New Label With {
                    .Text = W,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .Size = New Size(LarDez * FW, AltDez * FH),
                    .Location = New Point(X * FW, Y * FH)
                }

                Lotofacil.PanelRepeticoesGruposB.Controls.Add(Lab)

                ' Absent-number cells use the LRGnR2 prefix so their names never clash with the
                ' LRGR2 cells in the same panel.
                Dim Lbl As New Label With {
                    .AccessibleName = Format(K, "") & Format(W, ""),
                    .Name = "LRGnR2" & Format(K, "") & Format(W, ""),
                    .ImageAlign = ContentAlignment.MiddleCenter,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .BorderStyle = BorderStyle.FixedSingle,
                    .Location = New Point(X * FW, (Y + 25) * FH),
                    .Size = New Size(LarDez * FW, AltDez * FH)
                }
                AddHandler Lbl.Click, AddressOf LabRepetGruposNonRepetidosB_Click
                Lotofacil.PanelRepeticoesGruposB.Controls.Add(Lbl)

                X += (LarDez + DistanzaV)
            Next

            X = 1
            Dim LabTitAmbitos As New Label With {
                .Text = TitoloNonRepetidosB(K),
                .TextAlign = ContentAlignment.MiddleCenter,
                .AutoSize = True,
                .Location = New Point(X * FW, (Y + 30) * FH)
            }

            Lotofacil.PanelRepeticoesGruposBSx.Controls.Add(LabTitAmbitos)

            Y += 50
        Next

        ' The grid panel is moved to start 10 units right of the title panel, with its current
        ' vertical position as the base.
        Ct = Lotofacil.PanelRepeticoesGruposBSx.Location.X + Lotofacil.PanelRepeticoesGruposBSx.Size.Width + 10
        Dim Ctv As Integer = Lotofacil.PanelRepeticoesGruposB.Location.Y
        Lotofacil.PanelRepeticoesGruposB.Location = New Point(Ct * FW, Ctv * FH)

        ' These look up the cells created above by name, so they must follow the layout.
        AssegnaRepeticoesGruposRepetidosB()
        AssegnaRepeticoesGruposNonRepetidosB()
        DisegnaExcecoesRepeticoesGruposB()

    End Sub

    ''' <summary>
    ''' Brings the colours of the drawn-number cells in line with Repetidos.
    ''' </summary>
    Public Sub AssegnaRepeticoesGruposRepetidosB()

        ' Selected slots are Tomato and unselected ones Bisque, so the grid also reflects state
        ' loaded from file. The New Label is replaced at once by the lookup, which gives Nothing
        ' if the cell does not exist.
        For x As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
            For y As Byte = 0 To RepeticoesGruposB.Repetidos(x).Grupo.Length - 1
                Dim LabGruppoRip As New Label
                LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR2" & Format(x, "") & Format(y, "")), Label)
                If RepeticoesGruposB.Repetidos(x).Grupo(y) > 0 Then
                    LabGruppoRip.BackColor = Color.Tomato
                Else
                    LabGruppoRip.BackColor = Color.Bisque
                End If
                LabGruppoRip.Cursor = Cursors.Hand
            Next
        Next

    End Sub

    ''' <summary>
    ''' Brings the colours of the absent-number cells in line with NonRepetidos.
    ''' </summary>
    Public Sub AssegnaRepeticoesGruposNonRepetidosB()
        ' Same colouring rule as for the drawn-number cells.
        For x As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
            For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(x).Grupo.Length - 1
                Dim LabGruppoRip As New Label
                LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR2" & Format(x, "") & Format(y, "")), Label)
                If RepeticoesGruposB.NonRepetidos(x).Grupo(y) > 0 Then
                    LabGruppoRip.BackColor = Color.Tomato
                Else
                    LabGruppoRip.BackColor = Color.Bisque
                End If
                LabGruppoRip.Cursor = Cursors.Hand
            Next
        Next

    End Sub

    ''' <summary>
    ''' Click handler for the drawn-number cells, attached in DisegnaRepeticoesGruposB.
    ''' </summary>
    Public Sub LabRepetGruposRepetidosB_Click(sender As Object, e As System.EventArgs)

        ' AccessibleName holds the row then the count as two characters, so "12" gives PosX 1 and
        ' PosY 2. The sender is late-bound, so these members are resolved at run time.
        Dim PosX As Byte = Val(sender.AccessibleName(0))
        Dim PosY As Byte = Val(sender.AccessibleName(1))
        ' The slot toggles between 0 and 1, and the cell colour follows.
        If RepeticoesGruposB.Repetidos(PosX).Grupo(PosY) > 0 Then
            RepeticoesGruposB.Repetidos(PosX).Grupo(PosY) = 0
            sender.BackColor = Color.Bisque
        Else
            RepeticoesGruposB.Repetidos(PosX).Grupo(PosY) = 1
            sender.BackColor = Color.Tomato
        End If

        ' Recomputing the exception statistics also runs ControllaRepeticoesGruposB, so the Attivo
        ' flags already include this click when M_ControllaRepeticoesGruposB is called.
        AssegnaValoriExcecoesRepeticoesGruposB()
        SistemaModificatoLF = True
        M_ControllaRepeticoesGruposB()

    End Sub

    Public Sub LabRepetGruposNonRepetidosB_Click(sender As Object, e As System.EventArgs)

        ' Same toggle for the absent-number cells, reading the same two-character AccessibleName.
        Dim PosX As Byte = Val(sender.AccessibleName(0))
        Dim PosY As Byte = Val(sender.AccessibleName(1))
        If RepeticoesGruposB.NonRepetidos(PosX).Grupo(PosY) > 0 Then
            RepeticoesGruposB.NonRepetidos(PosX).Grupo(PosY) = 0
            sender.BackColor = Color.Bisque
        Else
            RepeticoesGruposB.NonRepetidos(PosX).Grupo(PosY) = 1
            sender.BackColor = Color.Tomato
        End If

        AssegnaValoriExcecoesRepeticoesGruposB()
        SistemaModificatoLF = True
        M_ControllaRepeticoesGruposB()

    End Sub

    ''' <summary>
    ''' Does the same tally as AssegnaValoriRepeticoesGB, but over SorteiosJalrania and without the
    ''' waiting form, the per-draw text, the loaded flag or the exception refresh.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesGB_Jalrania()

        ' Nothing happens when SorteiosJalrania is Nothing.
        If IsNothing(SorteiosJalrania) = False Then

            Try

                ' Every cell's text is emptied and its colour reset, because the tally below adds
                ' to whatever text is already there.
                For i As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.Repetidos(i).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR2" & Format(i, "") & Format(y, "")), Label)
                        LabGruppoRip.Text = ""
                        LabGruppoRip.ForeColor = Color.Black
                    Next
                Next
                For i As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(i).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR2" & Format(i, "") & Format(y, "")), Label)
                        LabGruppoRip.Text = ""
                        LabGruppoRip.ForeColor = Color.Black
                    Next
                Next

            Catch ex As Exception
                ' A failure while clearing is reported, and the tally still runs.
                InviaEmailErrori(ex, "try=1", True)

            End Try

            Try
                '   Ricerca numero di ripetizioni e assegna valore all'immagine
                Dim IndexDezRip0 As Byte
                ' These keep the counts of the latest pair so its cells can be marked red; with
                ' fewer than two draws the loop does not run and they stay 0.
                Dim IndexDezRip1 As Byte
                Dim IndexDezRip2 As Byte
                Dim IndexDezNonRip0 As Byte
                Dim IndexDezNonRip1 As Byte
                Dim QDezRip As Byte
                ' Each b compares draw b with draw b + 1, counting how many numbers of each of b's
                ' groups reappear in the next draw, and adds one to the matching cell. Example: if
                ' 3 of b's first five numbers reappear, LRGR203 goes from "7" to "8".
                For b As Integer = 0 To SorteiosJalrania.Length - 2

                    Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(SorteiosJalrania(b).Colonna)

                    '           gruppo1
                    QDezRip = 0
                    For x As Byte = 0 To Rip.G1.Length - 1
                        If Array.IndexOf(SorteiosJalrania(b + 1).Colonna, Rip.G1(x)) <> -1 Then QDezRip += 1
                    Next
                    ' The last pair is reached at b = Length − 2.
                    If b = SorteiosJalrania.Length - 2 Then
                        IndexDezRip0 = QDezRip
                    End If

                    Dim LabGruppoRip As New Label
                    ' The row digit is fixed in the name and the count digit is appended, so the
                    ' name always exists for counts 0 to 5.
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR20" & Format(QDezRip, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo2
                    QDezRip = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(SorteiosJalrania(b + 1).Colonna, Rip.G2(x)) <> -1 Then QDezRip += 1
                    Next
                    If b = SorteiosJalrania.Length - 2 Then
                        IndexDezRip1 = QDezRip
                    End If

                    LabGruppoRip = New Label
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR21" & Format(QDezRip, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo3
                    QDezRip = 0
                    For x As Byte = 0 To Rip.G3.Length - 1
                        If Array.IndexOf(SorteiosJalrania(b + 1).Colonna, Rip.G3(x)) <> -1 Then QDezRip += 1
                    Next
                    If b = SorteiosJalrania.Length - 2 Then
                        IndexDezRip2 = QDezRip
                    End If

                    LabGruppoRip = New Label
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR22" & Format(QDezRip, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo1
                    Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(SorteiosJalrania(b).Colonna)
                    ' The numbers absent from draw b are counted in draw b + 1, tallying how many
                    ' missing numbers arrive in the following draw.
                    QDezRip = 0
                    For x As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(SorteiosJalrania(b + 1).Colonna, NonRip.G1(x)) <> -1 Then QDezRip += 1
                    Next
                    If b = SorteiosJalrania.Length - 2 Then
                        IndexDezNonRip0 = QDezRip
                    End If

                    Dim LabGruppoNonRip As New Label
                    LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR20" & Format(QDezRip, "")), Label)
                    LabGruppoNonRip.Text = AumentaValoreTestoLabelGB(LabGruppoNonRip)

                    '               gruppo2
                    QDezRip = 0
                    For x As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(SorteiosJalrania(b + 1).Colonna, NonRip.G2(x)) <> -1 Then QDezRip += 1
                    Next
                    If b = SorteiosJalrania.Length - 2 Then
                        IndexDezNonRip1 = QDezRip
                    End If

                    LabGruppoNonRip = New Label
                    LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR21" & Format(QDezRip, "")), Label)
                    LabGruppoNonRip.Text = AumentaValoreTestoLabelGB(LabGruppoNonRip)


                Next
                ' The cell matching the latest pair's count in each row is coloured red.
                Dim LabRip As New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR20" & Format(IndexDezRip0, "")), Label)
                LabRip.ForeColor = Color.Red
                LabRip = New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR21" & Format(IndexDezRip1, "")), Label)
                LabRip.ForeColor = Color.Red
                LabRip = New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR22" & Format(IndexDezRip2, "")), Label)
                LabRip.ForeColor = Color.Red

                Dim LabNonRip As New Label
                LabNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR20" & Format(IndexDezNonRip0, "")), Label)
                LabNonRip.ForeColor = Color.Red
                LabNonRip = New Label
                LabNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR21" & Format(IndexDezNonRip1, "")), Label)
                LabNonRip.ForeColor = Color.Red

                Lotofacil.LinkLabelExemploRepeticoesGB.Enabled = True

                '   Elabora gli Accessible description per i tooltip
                For a As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.Repetidos(a).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR2" & Format(a, "") & Format(y, "")), Label)
                        LabGruppoRip.AccessibleDescription = ScriveToolTipTextRepeticoesGB(a, y, CambiaV(LabGruppoRip.Text))
                        ' Removing the handlers before adding them keeps one subscription per cell
                        ' when this routine runs again, since RemoveHandler on a handler that is
                        ' not attached does nothing.
                        RemoveHandler LabGruppoRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        RemoveHandler LabGruppoRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                        AddHandler LabGruppoRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        AddHandler LabGruppoRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    Next
                Next

                For a As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(a).Grupo.Length - 1
                        Dim LabGruppoNonRip As New Label
                        LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR2" & Format(a, "") & Format(y, "")), Label)
                        LabGruppoNonRip.AccessibleDescription = ScriveToolTipTextRepeticoesNonGB(a, y, CambiaV(LabGruppoNonRip.Text))
                        RemoveHandler LabGruppoNonRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        RemoveHandler LabGruppoNonRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                        AddHandler LabGruppoNonRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        AddHandler LabGruppoNonRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    Next
                Next

                Lotofacil.LLexemploRepLC.Enabled = True

            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", True)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Tallies, over every consecutive pair of Sorteios, how many numbers of each group of the
    ''' earlier draw appear in the later one. It writes the tallies into the cells, marks the latest
    ''' pair, builds hover texts and the per-draw breakdown, then refreshes the exception row.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesGB()

        If IsNothing(Sorteios) = False Then

            ' DoEvents lets the waiting form paint before the long loop holds the UI thread; the
            ' form is disposed after the tally.
            FormAguardar.Show()
            Application.DoEvents()

            Try
                ' Same clearing as in AssegnaValoriRepeticoesGB_Jalrania, needed because the tally
                ' adds to the existing text.
                For i As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.Repetidos(i).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR2" & Format(i, "") & Format(y, "")), Label)
                        LabGruppoRip.Text = ""
                        LabGruppoRip.ForeColor = Color.Black
                    Next
                Next
                For i As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(i).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR2" & Format(i, "") & Format(y, "")), Label)
                        LabGruppoRip.Text = ""
                        LabGruppoRip.ForeColor = Color.Black
                    Next
                Next

            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", True)
            End Try

            ' Header of the per-draw breakdown stored on PbSetaRepeticoesB; the lines are appended
            ' after the loop.
            Dim Stat As String = "Repetições em grupos de 5 dezenas dos ultimos " & Lotofacil.UltimosConc & " concursos, ordenados de 0 a 5." & vbCrLf & vbCrLf
            Dim StatNum As String = ""

            Try

                '   Ricerca numero di ripetizioni e assegna valore all'immagine
                Dim IndexDezRip0 As Byte
                Dim IndexDezRip1 As Byte
                Dim IndexDezRip2 As Byte
                Dim IndexDezNonRip0 As Byte
                Dim IndexDezNonRip1 As Byte
                Dim QDezRip1 As Byte
                Dim QDezRip2 As Byte
                Dim QDezRip3 As Byte
                Dim QDezNonRip1 As Byte
                Dim QDezNonRip2 As Byte
                ' Same tally as in the Jalrania routine, but each of the five counts has its own
                ' variable so it can also be written into the breakdown.
                For b As Integer = 0 To Sorteios.Length - 2

                    Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(b).Colonna)

                    '           gruppo1
                    QDezRip1 = 0
                    For x As Byte = 0 To Rip.G1.Length - 1
                        If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G1(x)) <> -1 Then QDezRip1 += 1
                    Next
                    If b = Sorteios.Length - 2 Then
                        IndexDezRip0 = QDezRip1
                    End If

                    Dim LabGruppoRip As New Label
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR20" & Format(QDezRip1, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo2
                    QDezRip2 = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G2(x)) <> -1 Then QDezRip2 += 1
                    Next
                    If b = Sorteios.Length - 2 Then
                        IndexDezRip1 = QDezRip2
                    End If

                    LabGruppoRip = New Label
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR21" & Format(QDezRip2, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo3
                    QDezRip3 = 0
                    For x As Byte = 0 To Rip.G3.Length - 1
                        If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G3(x)) <> -1 Then QDezRip3 += 1
                    Next
                    If b = Sorteios.Length - 2 Then
                        IndexDezRip2 = QDezRip3
                    End If

                    LabGruppoRip = New Label
                    LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR22" & Format(QDezRip3, "")), Label)
                    LabGruppoRip.Text = AumentaValoreTestoLabelGB(LabGruppoRip)

                    '           gruppo1
                    Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(b).Colonna)
                    QDezNonRip1 = 0
                    For x As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(Sorteios(b + 1).Colonna, NonRip.G1(x)) <> -1 Then QDezNonRip1 += 1
                    Next
                    If b = Sorteios.Length - 2 Then
                        IndexDezNonRip0 = QDezNonRip1
                    End If

                    Dim LabGruppoNonRip As New Label
                    LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR20" & Format(QDezNonRip1, "")), Label)
                    LabGruppoNonRip.Text = AumentaValoreTestoLabelGB(LabGruppoNonRip)

                    '               gruppo2
                    QDezNonRip2 = 0
                    For x As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(Sorteios(b + 1).Colonna, NonRip.G2(x)) <> -1 Then QDezNonRip2 += 1
                    Next
                    If b = Sorteios.Length - 2 Then
                        IndexDezNonRip1 = QDezNonRip2
                    End If

                    LabGruppoNonRip = New Label
                    LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR21" & Format(QDezNonRip2, "")), Label)
                    LabGruppoNonRip.Text = AumentaValoreTestoLabelGB(LabGruppoNonRip)

                    ' Only the last UltimosConc pairs are written: with 100 draws and UltimosConc
                    ' 10, b runs from 90 to 98, giving nine lines. Numero + 1 is added before &
                    ' concatenates, so each line starts with the number after the earlier draw,
                    ' followed by counts such as 3-2-4-1-0.
                    If b + Lotofacil.UltimosConc >= Sorteios.Length Then
                        StatNum &= Sorteios(b).Numero + 1 & " -    "
                        StatNum &= QDezRip1 & "-" & QDezRip2 & "-" & QDezRip3 & "-" & QDezNonRip1 & "-" & QDezNonRip2
                        StatNum &= "|"
                    End If

                Next
                ' Entries were collected oldest first, so walking the split array backwards puts
                ' the newest pair on top.
                Dim Separatore As String() = {"|"}
                Dim ValoreOrdinato As String() = StatNum.Split(Separatore, StringSplitOptions.RemoveEmptyEntries)
                For xx As Integer = ValoreOrdinato.Length - 1 To 0 Step -1
                    Stat &= ValoreOrdinato(xx) & vbCrLf
                Next
                Lotofacil.PbSetaRepeticoesB.AccessibleDescription = Stat
                Lotofacil.PbSetaRepeticoesB.Visible = True

                ' The latest pair's counts are marked red, as in the Jalrania routine.
                Dim LabRip As New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR20" & Format(IndexDezRip0, "")), Label)
                LabRip.ForeColor = Color.Red
                LabRip = New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR21" & Format(IndexDezRip1, "")), Label)
                LabRip.ForeColor = Color.Red
                LabRip = New Label
                LabRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR22" & Format(IndexDezRip2, "")), Label)
                LabRip.ForeColor = Color.Red

                Dim LabNonRip As New Label
                LabNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR20" & Format(IndexDezNonRip0, "")), Label)
                LabNonRip.ForeColor = Color.Red
                LabNonRip = New Label
                LabNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR21" & Format(IndexDezNonRip1, "")), Label)
                LabNonRip.ForeColor = Color.Red

                Lotofacil.LinkLabelExemploRepeticoesGB.Enabled = True

                '   Elabora gli Accessible description per i tooltip
                For a As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.Repetidos(a).Grupo.Length - 1
                        Dim LabGruppoRip As New Label
                        LabGruppoRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGR2" & Format(a, "") & Format(y, "")), Label)
                        LabGruppoRip.AccessibleDescription = ScriveToolTipTextRepeticoesGB(a, y, CambiaV(LabGruppoRip.Text))
                        RemoveHandler LabGruppoRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        RemoveHandler LabGruppoRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                        AddHandler LabGruppoRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        AddHandler LabGruppoRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    Next
                Next

                For a As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                    For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(a).Grupo.Length - 1
                        Dim LabGruppoNonRip As New Label
                        LabGruppoNonRip = CType(Lotofacil.PanelRepeticoesGruposB.Controls("LRGnR2" & Format(a, "") & Format(y, "")), Label)
                        LabGruppoNonRip.AccessibleDescription = ScriveToolTipTextRepeticoesNonGB(a, y, CambiaV(LabGruppoNonRip.Text))
                        RemoveHandler LabGruppoNonRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        RemoveHandler LabGruppoNonRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                        AddHandler LabGruppoNonRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        AddHandler LabGruppoNonRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    Next
                Next

                Lotofacil.LLexemploRepLC.Enabled = True

            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", True)
            End Try

            ' The flag is set after the Catch, so it is set even when the tally raised an error.
            RepeticoesGruposB.EstatisticaBaixada = True

            FormAguardar.Dispose()

            ' The exception row is refreshed last; it also rebuilds the Attivo flags through
            ' ControllaRepeticoesGruposB.
            AssegnaValoriExcecoesRepeticoesGruposB()

        End If

    End Sub

    ''' <summary>
    ''' Hover text for absent-number cell (L, C) whose tally is V.
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesNonGB(L As Byte, C As Byte, V As Integer) As String

        ' Concurso is singular only when V = 1, and dezena only when C = 1. Example: L 1, C 2, V 3
        ' gives "Em 3 concursos teve 2 dezenas sorteadas no segundo grupo de 5 dezenas".
        Dim S1 As String = ""
        Dim Testo As String
        If V = 1 Then
            Testo = "concurso"
        Else
            Testo = "concursos"
        End If

        Dim Testod As String
        If C = 1 Then
            Testod = " dezena sorteada"
        Else
            Testod = " dezenas sorteadas"
        End If

        ' A tally of zero switches to the "Em nenhum concurso" wording instead of printing 0.
        If V > 0 Then
            S1 = "   Em " & V & " " & Testo & " teve " & C & Testod & " no " & TestogruppoB(L) & " grupo de 5 dezenas"
        Else
            S1 = "   Em nenhum concurso teve " & C & Testod & " no " & TestogruppoB(L) & " grupo de 5 dezenas"
        End If


        Return S1

    End Function

    ''' <summary>
    ''' Hover text for drawn-number cell (L, C) whose tally is V.
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesGB(L As Byte, C As Byte, V As Integer) As String

        ' Only concurso changes with V; the phrase after C stays plural. Example: L 0, C 4, V 0
        ' gives "Em nenhum concurso teve 4 dezenas repetidas no primeiro grupo de 5 dezenas".
        Dim S1 As String = ""
        Dim Testo As String
        If V = 1 Then
            Testo = "concurso"
        Else
            Testo = "concursos"
        End If

        If V > 0 Then
            S1 = "   Em " & V & " " & Testo & " teve " & C & " dezenas repetidas no " & TestogruppoB(L) & " grupo de 5 dezenas"
        Else
            S1 = "   Em nenhum concurso teve " & C & " dezenas repetidas no " & TestogruppoB(L) & " grupo de 5 dezenas"
        End If

        Return S1

    End Function

    Public Function TestogruppoB(C As Byte) As String
        ' Ordinal word for group index C: 0 and 1 are explicit, and every other value falls to
        ' terceiro.
        Select Case C
            Case 0
                Return "primeiro"
            Case 1
                Return "segundo"
            Case Else
                Return "terceiro"
        End Select

    End Function

    Public Sub MouseEsceDaLabelRepeticoesGB_MouseLeave(sender As Object, e As System.EventArgs)
        ' Clears the shared description label when the pointer leaves any cell of either grid or
        ' of the exception row.
        Lotofacil.LabelDescrizioneRepeticoesGruposB.Text = ""
    End Sub

    Public Sub MouseSopraLabelRepeticoesGB_MouseEnter(sender As Object, e As System.EventArgs)
        ' Shows the AccessibleDescription prepared for the hovered cell; sender is late-bound.
        Lotofacil.LabelDescrizioneRepeticoesGruposB.Text = sender.AccessibleDescription
    End Sub

    ''' <summary>
    ''' Tallies are kept as label text, and this returns the next value.
    ''' </summary>
    Public Function AumentaValoreTestoLabelGB(Lab As Label) As String
        ' Empty text means no occurrence yet, so the first increment returns 1, converted to "1".
        ' Later calls parse the text and add one, so "7" becomes "8".
        If Lab.Text = "" Then
            Return 1
        Else
            Return Format(Val(Lab.Text) + 1, "")
        End If

    End Function

    ''' <summary>
    ''' Returns the numbers from 1 to 25 that Col lacks, split into two groups of five.
    ''' </summary>
    Public Function RitornaColNonGB(Col() As Byte) As Lotofacil.TipoNonRepetidosG

        ' X and Y are the next free slots of G1 and G2. Scanning 1 to 25 in order, the first five
        ' absent numbers fill G1 and the following ones fill G2. Example: Col holding 1 to 15
        ' gives G1 = 16..20 and G2 = 21..25.
        Dim X As Byte = 0
        Dim Y As Byte = 0
        Dim TNonRip As Lotofacil.TipoNonRepetidosG

        ReDim TNonRip.G1(0 To 4)
        ReDim TNonRip.G2(0 To 4)
        For K As Byte = 1 To 25
            ' The layout expects exactly ten absent numbers, as from a Col of fifteen distinct
            ' values in 1 to 25. Fewer leave the trailing G2 slots at 0, and more would push Y
            ' past 4.
            If X <= 4 Then
                If Array.IndexOf(Col, K) = -1 Then
                    TNonRip.G1(X) = K
                    X += 1
                End If
            Else
                If Array.IndexOf(Col, K) = -1 Then
                    TNonRip.G2(Y) = K
                    Y += 1
                End If
            End If
        Next
        Return TNonRip
    End Function

    ''' <summary>
    ''' Returns Col's first fifteen entries as three groups of five, by position.
    ''' </summary>
    Public Function RitornaColGB(Col() As Byte) As Lotofacil.TipoRepeticoesG
        ' Entries 0–4 form G1, 5–9 form G2 and 10–14 form G3, so Col needs at least fifteen
        ' entries and anything after them is ignored. The groups follow the stored order of Col,
        ' not ranges of values.
        Dim TRip As Lotofacil.TipoRepeticoesG
        ReDim TRip.G1(0 To 4)
        For x As Byte = 0 To 4
            TRip.G1(x) = Col(x)
        Next
        ReDim TRip.G2(0 To 4)
        For x As Byte = 0 To 4
            TRip.G2(x) = Col(x + 5)
        Next

        ReDim TRip.G3(0 To 4)
        For x As Byte = 0 To 4
            TRip.G3(x) = Col(x + 10)
        Next

        Return TRip
    End Function

    ''' <summary>
    ''' Writes the reference number and the slot selections to the settings stream.
    ''' </summary>
    Public Sub SalvaRepeticoesGruposB(SW As IO.StreamWriter)

        ' CaricaRepeticoesGruposB reads this layout back in the same order: header, reference
        ' number, one line per drawn group, then one line per absent group.
        SW.WriteLine("repeticoes em grupos B")

        SW.WriteLine(SorteioDeReferenciaRepGB)
        Dim Stringa As String
        For k As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
            Stringa = ""
            ' Each slot becomes one character, so slots 0,0,1,1,0,0 give 001100. The loader reads
            ' one character per slot, so every slot must be a single digit.
            For y As Byte = 0 To RepeticoesGruposB.Repetidos(k).Grupo.Length - 1
                Stringa &= Format(RepeticoesGruposB.Repetidos(k).Grupo(y), "")
            Next
            SW.WriteLine(Stringa)
        Next

        For k As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
            Stringa = ""
            For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(k).Grupo.Length - 1
                Stringa &= Format(RepeticoesGruposB.NonRepetidos(k).Grupo(y), "")
            Next
            SW.WriteLine(Stringa)
        Next

    End Sub

    ''' <summary>
    ''' Reads back the block written by SalvaRepeticoesGruposB and records in SS1, through
    ''' AdicionaSS1, what it reads.
    ''' </summary>
    Public Sub CaricaRepeticoesGruposB(SR As IO.StreamReader, VerFile As Integer, ByRef SS1 As String, ByRef Er As String)

        ' Files with VerFile below 12 have no such block and leave the current selections
        ' unchanged.
        If VerFile >= 12 Then

            ' Er is set before each step so that, if a read fails, it names the step that was
            ' running.
            Er = "16B"
            ' The header line is only recorded in SS1.
            Dim Linea As String = SR.ReadLine
            SS1 &= AdicionaSS1(Linea)
            ' The reference number is restored here, but the NUD control takes it only when
            ' AssegnaNUDsorteioDeReferenciaGruposB runs.
            SorteioDeReferenciaRepGB = Val(SR.ReadLine)
            SS1 &= AdicionaSS1(SorteioDeReferenciaRepGB)
            For K As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                Er = "17B." & Format(K, "")
                Linea = SR.ReadLine
                SS1 &= AdicionaSS1(Linea)
                For y As Byte = 0 To RepeticoesGruposB.Repetidos(K).Grupo.Length - 1
                    Er = "18B." & Format(K, "") & "." & Format(y, "")
                    ' Linea(y) is the y-th character, which Val turns into its digit; a line
                    ' shorter than the number of slots raises an index error.
                    RepeticoesGruposB.Repetidos(K).Grupo(y) = Val(Linea(y))
                Next
            Next

            For K As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                Er = "19B." & Format(K, "")
                Linea = SR.ReadLine
                SS1 &= AdicionaSS1(Linea)
                For y As Byte = 0 To RepeticoesGruposB.NonRepetidos(K).Grupo.Length - 1
                    Er = "20B." & Format(K, "") & "." & Format(y, "")
                    RepeticoesGruposB.NonRepetidos(K).Grupo(y) = Val(Linea(y))
                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Explains which parts of this filter would have rejected a past draw ConcN whose numbers are
    ''' ColSorteio; an empty result means none would, or the filter is off.
    ''' </summary>
    Public Function VerificaFiltriRepeticoesGruposB(ConcN As Integer, ColSorteio() As Byte) As String

        Dim S As String = ""

        ' Only an active filter produces text.
        If RepeticoesGruposB.Ativo = True Then

            ' Draws whose number equals or precedes the reference value are not checked, only
            ' reported.
            If ConcN = Lotofacil.NUDsorteioDeReferenciaGB.Value Then
                S &= "Repetiçoes grupos B: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
                Return S
            ElseIf ConcN < Lotofacil.NUDsorteioDeReferenciaGB.Value Then
                S &= "Repetiçoes grupos B: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
                Return S
            End If

            ' Strict mode reports every failing part, numbering the drawn groups 1 to 3 and the
            ' absent groups 4 and 5. Each line pairs what QuantidadeFiltrosDaZero returns for the
            ' slot array with the count QSR the draw produced.
            If RepeticoesGruposB.AtivoExcecoes = False Then

                ' The reference groups are built once from the draw at index NUD value − 1 and
                ' reused by each part below.
                Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                Dim QSR As Byte

                '   Filtro repetidos
                '   Primo gruppo
                If RepeticoesGruposB.Repetidos(0).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G1.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G1(x)) <> -1 Then QSR += 1
                    Next

                    If RepeticoesGruposB.Repetidos(0).Grupo(QSR) = 0 Then
                        S &= "Repetiçoes grupos B: Grupo 1 - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.Repetidos(0).Grupo) & " - No Sorteio saiu " & Format(QSR, "") & vbCrLf
                    End If
                End If

                If RepeticoesGruposB.Repetidos(1).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G2(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(1).Grupo(QSR) = 0 Then
                        S &= "Repetiçoes grupos B: Grupo 2 - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.Repetidos(1).Grupo) & " - No Sorteio saiu " & Format(QSR, "") & vbCrLf
                    End If
                End If

                If RepeticoesGruposB.Repetidos(2).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G3(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(2).Grupo(QSR) = 0 Then
                        S &= "Repetiçoes grupos B: Grupo 3 - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.Repetidos(2).Grupo) & " - No Sorteio saiu " & Format(QSR, "") & vbCrLf
                    End If
                End If

                '           filtro non repetitos
                Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                If RepeticoesGruposB.NonRepetidos(0).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(ColSorteio, NonRip.G1(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(0).Grupo(QSR) = 0 Then
                        S &= "Repetiçoes grupos B: Grupo 4 - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.NonRepetidos(0).Grupo) & " - No Sorteio saiu " & Format(QSR, "") & vbCrLf
                    End If
                End If

                If RepeticoesGruposB.NonRepetidos(1).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, NonRip.G2(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(1).Grupo(QSR) = 0 Then
                        S &= "Repetiçoes grupos B: Grupo 5 - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.NonRepetidos(1).Grupo) & " - No Sorteio saiu " & Format(QSR, "") & vbCrLf
                    End If
                End If

            Else

                ' Exceptions mode reuses the same reference groups.
                Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                Dim QSR As Byte
                ' CtFiltriMissin counts the failing parts, and a single line is reported only when
                ' that count is not selected in Excecoes.
                Dim CtFiltriMissin As Byte = 0

                '   Filtro repetidos
                '   Primo gruppo
                If RepeticoesGruposB.Repetidos(0).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G1.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G1(x)) <> -1 Then QSR += 1
                    Next

                    If RepeticoesGruposB.Repetidos(0).Grupo(QSR) = 0 Then CtFiltriMissin += 1
                End If

                If RepeticoesGruposB.Repetidos(1).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G2(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(1).Grupo(QSR) = 0 Then CtFiltriMissin += 1
                End If

                If RepeticoesGruposB.Repetidos(2).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To Rip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, Rip.G3(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.Repetidos(2).Grupo(QSR) = 0 Then CtFiltriMissin += 1
                End If

                '           filtro non repetitos
                Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                If RepeticoesGruposB.NonRepetidos(0).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To NonRip.G1.Length - 1
                        If Array.IndexOf(ColSorteio, NonRip.G1(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(0).Grupo(QSR) = 0 Then CtFiltriMissin += 1
                End If

                If RepeticoesGruposB.NonRepetidos(1).Attivo = True Then
                    QSR = 0
                    For x As Byte = 0 To NonRip.G2.Length - 1
                        If Array.IndexOf(ColSorteio, NonRip.G2(x)) <> -1 Then QSR += 1
                    Next
                    If RepeticoesGruposB.NonRepetidos(1).Grupo(QSR) = 0 Then CtFiltriMissin += 1
                End If

                ' Example: two failing parts with only Excecoes(1) selected produce a line saying
                ' the draw gave 2.
                If RepeticoesGruposB.Excecoes(CtFiltriMissin) = 0 Then
                    S &= "Exceções Repetiçoes grupos B: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesGruposB.Excecoes) & " - No Sorteio saiu " & Format(CtFiltriMissin, "") & vbCrLf
                End If

            End If


        End If

        Return S

    End Function

    Public Sub Sub_PbSetaExcecoesRepeticoesB_Click(sender As PictureBox, e As EventArgs)
        ' Forwards to Pb_Click; this box holds the per-draw exception text built by
        ' AssegnaValoriExcecoesRepeticoesGruposB.
        Lotofacil.Pb_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Creates the exception row, one column per Excecoes slot, for failure counts 0 upward.
    ''' </summary>
    Public Sub DisegnaExcecoesRepeticoesGruposB()
        ' Each column is a header showing K above a clickable cell named LexB followed by K, with
        ' columns 45 units apart (width 40 plus gap 5).
        Dim X As Integer = 1
        Dim Y As Integer = 1
        Dim Wid As Integer = 40
        Dim Hei As Integer = 20
        Dim Hei2 As Integer = 25
        Dim DisV As Integer = 5

        For K As Byte = 0 To RepeticoesGruposB.Excecoes.Length - 1
            Dim Lab As New Label With {
                .Text = K,
                .AutoSize = False,
                .Size = New Size(Wid, Hei),
                .Location = New Point(X, Y),
                .TextAlign = ContentAlignment.MiddleCenter
            }
            Lotofacil.PanelExcecoesRepeticoesGruposB.Controls.Add(Lab)
            ' Cells start LightGray until AssegnaValoriExcecoesRepeticoesGruposB colours the
            ' usable ones; AccessibleName holds K for LexB_Click.
            Dim Lbl As New Label With {
                    .Name = "LexB" & K,
                    .AccessibleName = K,
                    .AutoSize = False,
                    .Size = New Size(Wid, Hei2),
                    .Location = New Point(X, Y + Hei),
                    .BorderStyle = BorderStyle.FixedSingle,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .BackColor = Color.LightGray
                }
            AddHandler Lbl.Click, AddressOf LexB_Click
            Lotofacil.PanelExcecoesRepeticoesGruposB.Controls.Add(Lbl)

            X = X + (Wid + DisV)
        Next
    End Sub

    ''' <summary>
    ''' Recolours the exception cells from the selection only.
    ''' </summary>
    Public Sub AssegnaExcecoesRepeticoesGruposB()

        ' Slots at 0 become Bisque and any other value Tomato; counts, cursors and the grey state
        ' are not touched.
        For x As Byte = 0 To RepeticoesGruposB.Excecoes.Length - 1
            Dim LabSetRip As New Label
            LabSetRip = CType(Lotofacil.PanelExcecoesRepeticoesGruposB.Controls("LexB" & x), Label)
            If RepeticoesGruposB.Excecoes(x) = 0 Then
                LabSetRip.BackColor = Color.Bisque
            Else
                LabSetRip.BackColor = Color.Tomato
            End If
        Next

    End Sub

    ''' <summary>
    ''' Tallies, over every consecutive pair of Sorteios, how many active parts each later draw
    ''' would have failed. It shows these tallies in the exception cells and decides which cells can
    ''' be chosen.
    ''' </summary>
    Public Sub AssegnaValoriExcecoesRepeticoesGruposB()

        ' Nothing is done without loaded draws.
        If IsNothing(Sorteios) = False Then

            '           Calcolo il numero totale dei filtri ancora attivi (diversi da 0)
            ControllaRepeticoesGruposB()

            ' Number of active parts, 0 to 5; no draw's failure count can exceed it.
            Dim QuanFiltriAttivi As Byte = 0

            If RepeticoesGruposB.Repetidos(0).Attivo Then QuanFiltriAttivi += 1
            If RepeticoesGruposB.Repetidos(1).Attivo Then QuanFiltriAttivi += 1
            If RepeticoesGruposB.Repetidos(2).Attivo Then QuanFiltriAttivi += 1
            If RepeticoesGruposB.NonRepetidos(0).Attivo Then QuanFiltriAttivi += 1
            If RepeticoesGruposB.NonRepetidos(1).Attivo Then QuanFiltriAttivi += 1

            If QuanFiltriAttivi > 0 Then

                ' Esce(n) will hold how many pairs had exactly n failing parts.
                Dim Esce(RepeticoesGruposB.Excecoes.Length - 1) As Integer

                Dim NumFiltriAtt As Byte = 0
                Dim UltimoNumFiltriAtt As Byte
                Lotofacil.PbSetaExcecoesRepeticoesB.Visible = True

                Dim Stat As String = "Quantidade de Exceções do filtro Repetições em grupos B, dos últimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf
                Stat &= "A estatística é criada a partir das opções do filtro selecionadas!" & vbCrLf & vbCrLf
                Dim StatNum As String = ""

                Dim QSR As Byte

                '   Parte dall'ultimo al primo
                For b As Integer = Sorteios.Length - 2 To 0 Step -1
                    ' Draw b plays the reference and draw b + 1 the column, as in
                    ' ElaboraRepeticoesGruposB. The loop runs newest to oldest, so the first pass
                    ' is the latest pair and the breakdown comes out newest first.
                    NumFiltriAtt = 0
                    Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(b).Colonna)
                    If RepeticoesGruposB.Repetidos(0).Attivo = True Then
                        QSR = 0
                        For x As Byte = 0 To Rip.G1.Length - 1
                            If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G1(x)) <> -1 Then QSR += 1
                        Next
                        If RepeticoesGruposB.Repetidos(0).Grupo(QSR) = 0 Then NumFiltriAtt += 1
                    End If

                    If RepeticoesGruposB.Repetidos(1).Attivo = True Then
                        QSR = 0
                        For x As Byte = 0 To Rip.G2.Length - 1
                            If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G2(x)) <> -1 Then QSR += 1
                        Next
                        If RepeticoesGruposB.Repetidos(1).Grupo(QSR) = 0 Then NumFiltriAtt += 1
                    End If

                    If RepeticoesGruposB.Repetidos(2).Attivo = True Then
                        QSR = 0
                        For x As Byte = 0 To Rip.G3.Length - 1
                            If Array.IndexOf(Sorteios(b + 1).Colonna, Rip.G3(x)) <> -1 Then QSR += 1
                        Next
                        If RepeticoesGruposB.Repetidos(2).Grupo(QSR) = 0 Then NumFiltriAtt += 1
                    End If

                    Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(b).Colonna)

                    If RepeticoesGruposB.NonRepetidos(0).Attivo = True Then
                        QSR = 0
                        For x As Byte = 0 To NonRip.G1.Length - 1
                            If Array.IndexOf(Sorteios(b + 1).Colonna, NonRip.G1(x)) <> -1 Then QSR += 1
                        Next
                        If RepeticoesGruposB.NonRepetidos(0).Grupo(QSR) = 0 Then NumFiltriAtt += 1
                    End If

                    If RepeticoesGruposB.NonRepetidos(1).Attivo = True Then
                        QSR = 0
                        For x As Byte = 0 To NonRip.G2.Length - 1
                            If Array.IndexOf(Sorteios(b + 1).Colonna, NonRip.G2(x)) <> -1 Then QSR += 1
                        Next
                        If RepeticoesGruposB.NonRepetidos(1).Grupo(QSR) = 0 Then NumFiltriAtt += 1
                    End If

                    ' Example: with parts 0 and 3 active, a pair failing only part 3 adds one to
                    ' Esce(1).
                    Esce(NumFiltriAtt) += 1


                    '           memorizza NumFiltriAtt dell'ultimo sorteio
                    If b = Sorteios.Length - 2 Then
                        UltimoNumFiltriAtt = NumFiltriAtt
                    End If
                    ' Same UltimosConc window as in AssegnaValoriRepeticoesGB, each line giving
                    ' the later draw's number and its failure count; no reversal is needed here.
                    If b + Lotofacil.UltimosConc >= Sorteios.Length Then
                        StatNum &= Sorteios(b).Numero + 1 & " -    " & NumFiltriAtt
                        StatNum &= "|"
                    End If

                Next
                Dim Separatore As String() = {"|"}
                Dim ValoreOrdinato As String() = StatNum.Split(Separatore, StringSplitOptions.RemoveEmptyEntries)
                For xx As Integer = 0 To ValoreOrdinato.Length - 1
                    Stat &= ValoreOrdinato(xx) & vbCrLf
                Next
                Lotofacil.PbSetaExcecoesRepeticoesB.AccessibleDescription = Stat
                Lotofacil.PbSetaExcecoesRepeticoesB.Visible = True

                For K As Byte = 0 To RepeticoesGruposB.Excecoes.Length - 1
                    Dim LabSetRip As New Label
                    LabSetRip = CType(Lotofacil.PanelExcecoesRepeticoesGruposB.Controls("LexB" & K), Label)
                    ' Hover handlers are removed first and added back only to usable cells, so
                    ' disabled cells show no text.
                    RemoveHandler LabSetRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                    RemoveHandler LabSetRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    LabSetRip.Text = Esce(K)
                    ' The cell for the latest pair's failure count is red, and every other cell is
                    ' black.
                    If K = UltimoNumFiltriAtt Then
                        LabSetRip.ForeColor = Color.Red
                    Else
                        LabSetRip.ForeColor = Color.Black
                    End If
                    '               Cuando le eccezioni sono disattivate (= 0), allora colore lightgray, diverso da 0 colore tumatorosso
                    '               cliccando ci si posiziona e torna al colore tomatoorosso
                    '               cliccando ci si posiziona e passa al colore bisque
                    If K > QuanFiltriAttivi Then
                        ' A failure count above the number of active parts cannot occur, so its
                        ' cell is greyed and its selection cleared; with three active parts, slots
                        ' from 4 up are disabled.
                        LabSetRip.BackColor = Color.LightGray
                        RepeticoesGruposB.Excecoes(K) = 0
                        LabSetRip.Cursor = Cursors.Default
                    Else
                        If RepeticoesGruposB.Excecoes(K) = 1 Then
                            LabSetRip.BackColor = Color.Tomato
                        Else
                            LabSetRip.BackColor = Color.Bisque
                        End If
                        LabSetRip.Cursor = Cursors.Hand
                        ' The hover text uses the tally just written into the cell's text.
                        LabSetRip.AccessibleDescription = ScriveToolTipTextRepeticoesExcecoesGB(K, Val(LabSetRip.Text))

                        AddHandler LabSetRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                        AddHandler LabSetRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                    End If
                Next

            Else
                ' With no active part every exception slot is cleared and every cell emptied,
                ' greyed and stripped of its hover text.
                Lotofacil.PbSetaExcecoesRepeticoesB.Visible = False
                For K As Byte = 0 To RepeticoesGruposB.Excecoes.Length - 1
                    RepeticoesGruposB.Excecoes(K) = 0
                    Dim LabSetRip As New Label
                    LabSetRip = CType(Lotofacil.PanelExcecoesRepeticoesGruposB.Controls("LexB" & K), Label)
                    LabSetRip.BackColor = Color.LightGray
                    LabSetRip.ForeColor = Color.Black
                    LabSetRip.Text = ""
                    RemoveHandler LabSetRip.MouseEnter, AddressOf MouseSopraLabelRepeticoesGB_MouseEnter
                    RemoveHandler LabSetRip.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesGB_MouseLeave
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Hover text for exception cell x whose tally is text.
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesExcecoesGB(x As Byte, text As Integer) As String

        ' Example: x 2 and text 5 give "Em 5 concursos teve 2 exceções"; a tally of zero uses the
        ' "Em nenhum concurso" wording.
        Dim S1 As String = ""
        Dim Testo As String
        If text = 1 Then
            Testo = "concurso"
        Else
            Testo = "concursos"
        End If
        If text > 0 Then
            S1 = "   Em " & text & " " & Testo & " teve " & x & " exceções"
        Else
            S1 = "   Em nenhum concurso teve " & x & " exceções"
        End If

        Return S1

    End Function

    ''' <summary>
    ''' Click handler for the exception cells, attached in DisegnaExcecoesRepeticoesGruposB.
    ''' </summary>
    Public Sub LexB_Click(sender As Object, e As EventArgs)
        ' Toggles the slot named by AccessibleName. AtivoExcecoes is not refreshed here, so
        ' filtering sees the change once ControllaRepeticoesGruposB runs again.
        Dim Pos As Byte = Val(sender.AccessibleName)
        If RepeticoesGruposB.Excecoes(Pos) = 0 Then
            RepeticoesGruposB.Excecoes(Pos) = 1
            sender.BackColor = Color.Tomato
        Else
            RepeticoesGruposB.Excecoes(Pos) = 0
            sender.BackColor = Color.Bisque
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Writes the exception selections to the settings stream.
    ''' </summary>
    Public Sub SalvaExcecoesRepeticoesGruposB(SW As IO.StreamWriter)
        ' Header, then every slot on one line with no separator, read back character by character
        ' by CaricaExcecoesRepeticoesGruposB.
        SW.WriteLine("Exceções repeticoes grupos B")
        SW.WriteLine(String.Join("", RepeticoesGruposB.Excecoes))
    End Sub

    ''' <summary>
    ''' Reads back the block written by SalvaExcecoesRepeticoesGruposB.
    ''' </summary>
    Public Sub CaricaExcecoesRepeticoesGruposB(SR As IO.StreamReader, VerFile As Integer, ByRef SS1 As String)

        ' Only files with VerFile 72 or above carry this block.
        If VerFile >= 72 Then
            Dim Linea As String = SR.ReadLine
            ' Both lines are appended to SS1 directly rather than through AdicionaSS1.
            SS1 &= Linea
            Linea = SR.ReadLine
            SS1 &= Linea
            ' One slot per character: the line must not be longer than Excecoes, and a shorter
            ' line leaves the remaining slots unchanged.
            For x As Byte = 0 To Linea.Length - 1
                RepeticoesGruposB.Excecoes(x) = Val(Linea(x))
            Next
        End If

    End Sub

    '   ********************************************************************************************************************
    '   ********************************************************************************************************************
    '           Inizio Filtro Statistiche
    '   ********************************************************************************************************************
    '   ********************************************************************************************************************


    Public Sub ButtonFiltroEstRepGB_Click_Sub()

        ' The dialog works on the shared ListaFiltrosEstGeral, so this filter is handed over
        ' first. It is taken back only when the dialog ends with OK and its name property was not
        ' set to abort.
        ListaFiltrosEstGeral = FiltroEstRepeticoesGruposB
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Repetições Grupos B"
        If BoxFiltroEstatisticas.ShowDialog() = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstRepeticoesGruposB = ListaFiltrosEstGeral
            ' An accepted but empty list leaves Ativa and the checkbox as they were.
            If FiltroEstRepeticoesGruposB.ListaFiltro.Count > 0 Then
                FiltroEstRepeticoesGruposB.Ativa = True
                Lotofacil.CbAtivarFiltroEstRepGB.Enabled = True
                Lotofacil.CbAtivarFiltroEstRepGB.Checked = True

            End If
        Else
            ' Cancel or abort discards the statistic: it is inactive, the checkbox is off and
            ' disabled, the range is -1 and the list is empty.
            FiltroEstRepeticoesGruposB.Ativa = False
            Lotofacil.CbAtivarFiltroEstRepGB.Enabled = False
            Lotofacil.CbAtivarFiltroEstRepGB.Checked = False
            FiltroEstRepeticoesGruposB.SorteioInicio = -1
            FiltroEstRepeticoesGruposB.SorteioFim = -1
            FiltroEstRepeticoesGruposB.ListaFiltro.Clear()
        End If

        BoxFiltroEstatisticas.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the statistic for the dialog from the pairs of draws between SorI and SorF, read from
    ''' SorteiosJalrania or Sorteios depending on EstatisticaJalraniaAttiva.
    ''' </summary>
    Public Sub CreaFiltroEstRepeticoesGruposB(SorI As Integer, SorF As Integer)
        '   Crea la lista di filtri della statistica.
        '   I valori estratti della statistica possono essere compresi tra un'estremo minimo di 0 e un estremo massimo di tutte le dezene presenti nel singolo gruppo di 5
        Dim TipoSorteioDef As TipoSorteios()

        '   PArte dalla definizione del tipo di sorteios, se reale o Jalrania
        If EstatisticaJalraniaAttiva = True Then
            TipoSorteioDef = SorteiosJalrania
        Else
            TipoSorteioDef = Sorteios
        End If

        Dim StrCreaFiltro As String
        Dim Cont As Integer = 0

        '   Partendo dall'ultimo sorteio, fino all'ultimo sorteio interrogato
        For w As Integer = SorF - 1 To SorI Step -1

            ' Cont counts processed pairs and drives the dialog's progress bar, which is updated
            ' only when w is a multiple of 10.
            If w Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = Cont
            End If
            Cont += 1

            StrCreaFiltro = ""

            ' For each pair, newest first, the key is the count of each group of draw w found in
            ' draw w + 1. Since draw SorF is read, SorF must be a valid index of the chosen array.
            Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(TipoSorteioDef(w).Colonna)

            Dim CtGrupo1 As Byte = 0
            For x As Byte = 0 To Rip.G1.Length - 1
                If Array.IndexOf(TipoSorteioDef(w + 1).Colonna, Rip.G1(x)) <> -1 Then CtGrupo1 += 1
            Next
            Dim CtGrupo2 As Byte = 0
            For x As Byte = 0 To Rip.G2.Length - 1
                If Array.IndexOf(TipoSorteioDef(w + 1).Colonna, Rip.G2(x)) <> -1 Then CtGrupo2 += 1
            Next

            Dim CtGrupo3 As Byte = 0
            For x As Byte = 0 To Rip.G3.Length - 1
                If Array.IndexOf(TipoSorteioDef(w + 1).Colonna, Rip.G3(x)) <> -1 Then CtGrupo3 += 1
            Next

            ' The absent groups for this key come from RitornaColNonGA in M_Repeticoes_Grupos_A.
            Dim NonRip As Lotofacil.TipoNonRepetidosG = M_Repeticoes_Grupos_A.RitornaColNonGA(TipoSorteioDef(w).Colonna)
            Dim CtGrupoNonRip1 As Byte = 0
            For x As Byte = 0 To NonRip.G1.Length - 1
                If Array.IndexOf(TipoSorteioDef(w + 1).Colonna, NonRip.G1(x)) <> -1 Then CtGrupoNonRip1 += 1
            Next
            Dim CtGrupoNonRip2 As Byte = 0
            For x As Byte = 0 To NonRip.G2.Length - 1
                If Array.IndexOf(TipoSorteioDef(w + 1).Colonna, NonRip.G2(x)) <> -1 Then CtGrupoNonRip2 += 1
            Next

            ' The key has the form r1-r2-r3-n1-n2, such as "3-2-4-1-0", the same format matched
            ' against StringaEst when filtering and verifying.
            StrCreaFiltro = CtGrupo1 & "-" & CtGrupo2 & "-" & CtGrupo3 & "-" & CtGrupoNonRip1 & "-" & CtGrupoNonRip2

            BoxFiltroEstatisticas.VerificaFiltroEstGeral(StrCreaFiltro, TipoSorteioDef(w).Numero)
        Next

    End Sub

    ''' <summary>
    ''' Applies the statistic filter to candidate column Col.
    ''' </summary>
    Public Function ElaboraFiltroEstatisticasRepeticoesGruposB(Col() As Byte) As Boolean

        ' The default result is True: the column passes unless the checkbox is on and its key is
        ' listed as unselected.
        ElaboraFiltroEstatisticasRepeticoesGruposB = True

        If Lotofacil.CbAtivarFiltroEstRepGB.Checked Then

            Dim StrCreaFiltro As String
            '   La riga seguente crea la stringa che rappresenta il sorteio precedente del concorso di referenza del filtro in esame
            Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

            ' The candidate's key is built against the reference draw in the same format used when
            ' the statistic was made.
            Dim CtGrupo1 As Byte = 0
            For x As Byte = 0 To Rip.G1.Length - 1
                If Array.IndexOf(Col, Rip.G1(x)) <> -1 Then CtGrupo1 += 1
            Next
            Dim CtGrupo2 As Byte = 0
            For x As Byte = 0 To Rip.G2.Length - 1
                If Array.IndexOf(Col, Rip.G2(x)) <> -1 Then CtGrupo2 += 1
            Next

            Dim CtGrupo3 As Byte = 0
            For x As Byte = 0 To Rip.G2.Length - 1
                If Array.IndexOf(Col, Rip.G3(x)) <> -1 Then CtGrupo3 += 1
            Next

            Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)
            Dim CtGrupoNonRip1 As Byte = 0
            For x As Byte = 0 To NonRip.G1.Length - 1
                If Array.IndexOf(Col, NonRip.G1(x)) <> -1 Then CtGrupoNonRip1 += 1
            Next
            Dim CtGrupoNonRip2 As Byte = 0
            For x As Byte = 0 To NonRip.G2.Length - 1
                If Array.IndexOf(Col, NonRip.G2(x)) <> -1 Then CtGrupoNonRip2 += 1
            Next

            StrCreaFiltro = CtGrupo1 & "-" & CtGrupo2 & "-" & CtGrupo3 & "-" & CtGrupoNonRip1 & "-" & CtGrupoNonRip2

            ' A key absent from the list passes; only a listed key with Selecionado 0 rejects.
            ' Example: 3-2-4-1-0 listed with Selecionado 0 drops the column.
            For x As Integer = 0 To FiltroEstRepeticoesGruposB.ListaFiltro.Count - 1

                If FiltroEstRepeticoesGruposB.ListaFiltro(x).StringaEst = StrCreaFiltro Then
                    If FiltroEstRepeticoesGruposB.ListaFiltro(x).Selecionado = 0 Then
                        Return False
                    End If
                End If

            Next

        End If

    End Function

    ''' <summary>
    ''' Tells whether the statistic filter is switched on.
    ''' </summary>
    Public Function ControllaFiltroEstRepeticoesGruposB() As Boolean

        ' Only Ativa is consulted; ElaboraFiltroEstatisticasRepeticoesGruposB checks the checkbox
        ' instead.
        If FiltroEstRepeticoesGruposB.Ativa = True Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub SalvaFiltroEstRepeticoesGruposB(SW As IO.StreamWriter)

        ' CaricaFiltroEstRepeticoesGruposB reads this layout back: header and entry count, then,
        ' when there are entries, Ativa, SorteioInicio, SorteioFim and one line per entry.
        SW.WriteLine("EstRepeticoesGruposB")
        SW.WriteLine(FiltroEstRepeticoesGruposB.ListaFiltro.Count)
        If FiltroEstRepeticoesGruposB.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstRepeticoesGruposB.Ativa)
            SW.WriteLine(FiltroEstRepeticoesGruposB.SorteioInicio)
            SW.WriteLine(FiltroEstRepeticoesGruposB.SorteioFim)

            Dim Stringa As String
            For b As Integer = 0 To FiltroEstRepeticoesGruposB.ListaFiltro.Count - 1
                Stringa = ""
                ' An entry line reads Quantidade|Selecionado&StringaEst&draw|draw|..., for example
                ' 4|1&3-2-4-1-0&120|98|75|40. The key holds only digits and dashes, so splitting
                ' on & and then | recovers every field.
                Stringa &= FiltroEstRepeticoesGruposB.ListaFiltro(b).Quantidade & "|"
                Stringa &= FiltroEstRepeticoesGruposB.ListaFiltro(b).Selecionado & "&"
                Stringa &= FiltroEstRepeticoesGruposB.ListaFiltro(b).StringaEst & "&"
                For Z As Integer = 0 To FiltroEstRepeticoesGruposB.ListaFiltro(b).ListaSorteios.Count - 1
                    Stringa &= FiltroEstRepeticoesGruposB.ListaFiltro(b).ListaSorteios(Z)
                    If Z < FiltroEstRepeticoesGruposB.ListaFiltro(b).ListaSorteios.Count - 1 Then Stringa &= "|"
                Next
                SW.WriteLine(Stringa)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Reads back the block written by SalvaFiltroEstRepeticoesGruposB.
    ''' </summary>
    Public Sub CaricaFiltroEstRepeticoesGruposB(ByRef SR As IO.StreamReader, VerFile As Integer, ByRef SS1 As String)

        ' Everything starts cleared and inactive, so an older file or a zero count leaves the
        ' statistic off.
        FiltroEstRepeticoesGruposB.Ativa = False
        Lotofacil.CbAtivarFiltroEstRepGB.Checked = False
        Lotofacil.CbAtivarFiltroEstRepGB.Enabled = False
        FiltroEstRepeticoesGruposB.SorteioInicio = -1
        FiltroEstRepeticoesGruposB.SorteioFim = -1
        FiltroEstRepeticoesGruposB.ListaFiltro.Clear()
        If VerFile >= 72 Then
            Dim Linea As String = SR.ReadLine
            SS1 &= AdicionaSS1(Linea)
            Dim CtFiltro As Integer = Val(SR.ReadLine)
            SS1 &= AdicionaSS1(Format(CtFiltro, ""))
            Dim Filtro As TipoFiltroEstatisticas

            If CtFiltro > 0 Then
                ' The Boolean was written as True or False text and is converted back on
                ' assignment.
                FiltroEstRepeticoesGruposB.Ativa = SR.ReadLine
                Lotofacil.CbAtivarFiltroEstRepGB.Checked = FiltroEstRepeticoesGruposB.Ativa
                Lotofacil.CbAtivarFiltroEstRepGB.Enabled = True
                FiltroEstRepeticoesGruposB.SorteioInicio = Val(SR.ReadLine)
                FiltroEstRepeticoesGruposB.SorteioFim = Val(SR.ReadLine)


                For Z As Integer = 0 To CtFiltro - 1

                    Linea = SR.ReadLine
                    ' Splitting on & gives the counts, the key and the draw list; the first part
                    ' is split again on | into Quantidade and Selecionado.
                    Dim Linea1 As String() = Linea.Split("&"c)
                    Dim Linea2 As String() = Linea1(0).Split("|"c)
                    Filtro.Quantidade = Val(Linea2(0))
                    Filtro.Selecionado = Val(Linea2(1))
                    Filtro.StringaEst = Linea1(1)

                    ' A new list is created for every entry before its draw numbers are added.
                    Filtro.ListaSorteios = New List(Of Integer)
                    Dim Lin2 As String() = Linea1(2).Split("|"c)
                    For x As Integer = 0 To Lin2.Length - 1
                        Filtro.ListaSorteios.Add(Val(Lin2(x)))
                    Next
                    FiltroEstRepeticoesGruposB.ListaFiltro.Add(Filtro)

                Next

                ' When ControlarFiltroEst returns False, the loaded statistic is dropped with the
                ' same reset as at the start.
                If ControlarFiltroEst(FiltroEstRepeticoesGruposB) = False Then
                    '   Non c'erano filtri attivi per cui inizializza tutto
                    FiltroEstRepeticoesGruposB.Ativa = False
                    Lotofacil.CbAtivarFiltroEstRepGB.Checked = False
                    Lotofacil.CbAtivarFiltroEstRepGB.Enabled = False
                    FiltroEstRepeticoesGruposB.SorteioInicio = -1
                    FiltroEstRepeticoesGruposB.SorteioFim = -1
                    FiltroEstRepeticoesGruposB.ListaFiltro.Clear()
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Explains whether the statistic filter would have rejected draw ConcN with numbers
    ''' ColSorteio; the result is empty when it would not or when the filter is off.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstRepeticoesGruposB(ConcN As Integer, ColSorteio() As Byte) As String

        VerificaFiltriFiltroEstRepeticoesGruposB = ""

        If FiltroEstRepeticoesGruposB.Ativa Then

            ' Draws between SorteioInicio and SorteioFim inclusive are reported as inside the
            ' range and are not checked against the key.
            If ConcN >= FiltroEstRepeticoesGruposB.SorteioInicio And ConcN <= FiltroEstRepeticoesGruposB.SorteioFim Then
                VerificaFiltriFiltroEstRepeticoesGruposB = "Filtro Estatísticas Repetições Grupos B: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
            Else

                ' The key is built against the reference draw exactly as in
                ' ElaboraFiltroEstatisticasRepeticoesGruposB.
                Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)

                Dim CtGrupo1 As Byte = 0
                For x As Byte = 0 To Rip.G1.Length - 1
                    If Array.IndexOf(ColSorteio, Rip.G1(x)) <> -1 Then CtGrupo1 += 1
                Next
                Dim CtGrupo2 As Byte = 0
                For x As Byte = 0 To Rip.G2.Length - 1
                    If Array.IndexOf(ColSorteio, Rip.G2(x)) <> -1 Then CtGrupo2 += 1
                Next

                Dim CtGrupo3 As Byte = 0
                For x As Byte = 0 To Rip.G2.Length - 1
                    If Array.IndexOf(ColSorteio, Rip.G3(x)) <> -1 Then CtGrupo3 += 1
                Next

                Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(Lotofacil.NUDsorteioDeReferenciaGB.Value - 1).Colonna)
                Dim CtGrupoNonRip1 As Byte = 0
                For x As Byte = 0 To NonRip.G1.Length - 1
                    If Array.IndexOf(ColSorteio, NonRip.G1(x)) <> -1 Then CtGrupoNonRip1 += 1
                Next
                Dim CtGrupoNonRip2 As Byte = 0
                For x As Byte = 0 To NonRip.G2.Length - 1
                    If Array.IndexOf(ColSorteio, NonRip.G2(x)) <> -1 Then CtGrupoNonRip2 += 1
                Next

                Dim StrControllaFiltro As String = CtGrupo1 & "-" & CtGrupo2 & "-" & CtGrupo3 & "-" & CtGrupoNonRip1 & "-" & CtGrupoNonRip2

                ' Each unselected match overwrites the result, which names the first draw stored
                ' for that key in ListaSorteios.
                For x As Integer = 0 To FiltroEstRepeticoesGruposB.ListaFiltro.Count - 1

                    If FiltroEstRepeticoesGruposB.ListaFiltro(x).StringaEst = StrControllaFiltro Then
                        If FiltroEstRepeticoesGruposB.ListaFiltro(x).Selecionado = 0 Then
                            Dim SorteioEsclusoUsc As String = Format(FiltroEstRepeticoesGruposB.ListaFiltro(x).ListaSorteios(0), "")
                            VerificaFiltriFiltroEstRepeticoesGruposB = "Filtro Estatísticas Repetições Grupos B" & ": Combinação " & StrControllaFiltro & ", saiu no sorteio " & SorteioEsclusoUsc & " - Combinação não selecionada." & vbCrLf
                        End If
                    End If

                Next
            End If

        End If

    End Function

    ''' <summary>
    ''' Enables the statistic filter box only for one value of DezJogo.
    ''' </summary>
    Public Sub AssegnaDaDezJogoGbFiltroEstRepeticoesGruposB()

        ' The box is usable only when DezJogo is 15; any other value disables it and switches the
        ' filter off.
        If DezJogo = 15 Then
            Lotofacil.GbFiltroEstRepGB.Enabled = True
        Else
            Lotofacil.GbFiltroEstRepGB.Enabled = False
            Lotofacil.CbAtivarFiltroEstRepGB.Checked = False
            FiltroEstRepeticoesGruposB.Ativa = False
        End If

    End Sub

    ''' <summary>
    ''' Updates the statistic controls after statistics have been loaded.
    ''' </summary>
    Public Sub AssegnaDaEstatisticaCarregadaEstRepeticoesGruposB()
        ' An empty list leaves nothing to apply, so the checkbox is turned off and disabled; the
        ' button that opens the dialog is enabled in every case.
        If FiltroEstRepeticoesGruposB.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstRepGB.Checked = False
            Lotofacil.CbAtivarFiltroEstRepGB.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstRepGB.Enabled = True
    End Sub

End Module
