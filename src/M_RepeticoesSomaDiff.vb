''' <summary>
''' Builds and runs a filter panel based on the "sum of differences" between two draws: the absolute
''' differences between the 15 position-wise columns, added together. DisegnaRepeticoesSomaDiff
''' creates one counter label per entry of RepeticoesSomaDiff.Repet, named "LrepetSD" plus the
''' index, and every later routine finds those labels by that name, so it must run first. Clicks
''' turn the flags in Repet on or off, and ControllaRepeticoesSomaDiff derives the Ativo flag from
''' them. ElaboraRepeticoesSomaDiff and VerificaFiltriRepeticoesSomaDiff then test a column set
''' against the reference draw RepeticoesSomaDiff.Sorteio, used as Sorteios(Sorteio - 1). The save
''' and load routines keep Sorteio and Repet as text lines.
''' </summary>
Module M_RepeticoesSomaDiff

    Sub DisegnaRepeticoesSomaDiff()
        ' X and Y are grid coordinates in layout units and are scaled by FW and FH only when a
        ' size or location is assigned; YY is the row of the label being placed.
        Dim X As Integer = 1, Y As Integer = 1 : Dim YY As Integer
        Dim XMargine As Integer = 1, YMargine As Integer = 1
        Dim LarghLabel As Integer = 35, AltezzaLabelNum As Integer = 20, AltezzaLabelName As Integer = 25
        Dim Dist As Integer = 2
        ' Stays False until AssegnaValoriRepeticoesSD has filled the counters, which sets it back
        ' to True.
        RepeticoesSomaDiff.EstatisticaBaixada = False
        ' Each index gets a caption label showing the index and, below it, a bordered counter
        ' label that the other routines look up by name.
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            YY = Y
            Dim NewLab As New Label
            NewLab.Text = N
            NewLab.TextAlign = ContentAlignment.MiddleCenter
            NewLab.Size = New Size(LarghLabel * FW, AltezzaLabelNum * FH)
            NewLab.Location = New Point(X * FW, YY * FH)
            Lotofacil.PanelRepeticoesSomaDiff.Controls.Add(NewLab)
            ' The offset of 20 equals AltezzaLabelNum, so the counter label sits directly under
            ' its caption.
            YY = Y + 20
            Dim NewLab2 As New Label
            ' The index is kept as text in AccessibleName; the click and mouse-enter handlers read
            ' it back with Val.
            NewLab2.AccessibleName = Format(N, "")
            NewLab2.Name = "LrepetSD" & Format(N, "")
            NewLab2.ImageAlign = ContentAlignment.MiddleCenter
            NewLab2.TextAlign = ContentAlignment.MiddleCenter
            NewLab2.BorderStyle = BorderStyle.FixedSingle
            NewLab2.Location = New Point(X * FW, YY * FH)
            NewLab2.Size = New Size(LarghLabel * FW, AltezzaLabelName * FH)
            AddHandler NewLab2.Click, AddressOf LabRepetSD_Click
            Lotofacil.PanelRepeticoesSomaDiff.Controls.Add(NewLab2)
            ' Each column takes 37 units (35 wide plus a gap of 2). When the next label's right
            ' edge would reach the panel width, the layout returns to the margin and moves down 47
            ' units (20 + 25 + 2).
            X = X + (LarghLabel + Dist)
            If X + LarghLabel >= Lotofacil.PanelRepeticoesSomaDiff.Width Then
                X = XMargine
                Y = Y + (AltezzaLabelNum + AltezzaLabelName + Dist)
            End If
        Next
        'aggiungo la freccetta
        Dim NewFrecciaRepetSD As New PictureBox
        ' The arrow stays hidden until AssegnaValoriRepeticoesSD has computed the counts and made
        ' it visible.
        With NewFrecciaRepetSD
            .Name = "FrecciaRepSD"
            .Image = My.Resources.freccia
            .Size = New Size(LarghLabel * FW, 16 * FH)
            .SizeMode = PictureBoxSizeMode.CenterImage
            .BorderStyle = BorderStyle.None
            .Cursor = Cursors.Hand
            .Location = New Point(400 * FW, 68 * FH)
            AddHandler .Click, AddressOf Lotofacil.BoxEst_Click
            .Visible = False
        End With
        Lotofacil.PanelRepeticoesSomaDiffGeral.Controls.Add(NewFrecciaRepetSD)
        ' Selection colours are applied before the counts are filled in.
        AssegnaRepeticoesSD()
        AssegnaValoriRepeticoesSD()
    End Sub
    ''' <summary>
    ''' A positive Repet entry paints its label Tomato (selected) and any other value paints it
    ''' Bisque; the selection helpers below use the same two colours.
    ''' </summary>
    Sub AssegnaRepeticoesSD()
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            Dim NewLab As New Label
            NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
            If RepeticoesSomaDiff.Repet(N) > 0 Then
                NewLab.BackColor = Color.Tomato
            Else
                NewLab.BackColor = Color.Bisque
            End If
            NewLab.Cursor = Cursors.Hand
        Next

    End Sub
    ''' <summary>
    ''' Does nothing until Sorteios is loaded. It counts, for each sum value, how many consecutive
    ''' pairs of accepted draws produced it, and writes each count on the matching label.
    ''' </summary>
    Sub AssegnaValoriRepeticoesSD()
        If Not IsNothing(Sorteios) Then
            ' DoEvents lets the wait form paint before the long loops; the form is disposed at the
            ' end.
            FormAguardar.Show() : Application.DoEvents()
            Dim ToolTipText As String = "Repetições dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim AppS As String = ""
            ' 151 counters, indexed directly by sum value, from 0 to 150.
            Dim SdArray(150) As Integer
            Try
                ' Each Try block reports any exception through InviaEmailErrori with its own tag
                ' and then lets processing continue.
                For N As Byte = 0 To SdArray.Length - 1
                    Dim NewLab3 As New Label
                    NewLab3 = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
                    NewLab3.Text = ""
                    NewLab3.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            ' Col2 holds the columns of the previous accepted draw and is seeded from the first
            ' draw, so the comparisons start at index 1.
            Dim Col2(14) As Byte
            Dim n2 As Byte
            Try
                For N As Byte = 0 To Col2.Length - 1
                    Col2(N) = Sorteios(0).Colonna(N)
                Next
                For NC As Integer = 1 To Sorteios.Length - 1
                    ' A draw rejected by AssegnaNumeroSorteioBenete is skipped entirely and Col2
                    ' keeps its old value, so the next accepted draw is compared with the last
                    ' accepted one.
                    If AssegnaNumeroSorteioBenete(Sorteios(NC).Numero) Then

                        n2 = 0
                        ' Example: previous columns 3 and 7 against new columns 5 and 4 add |3−5|
                        ' + |7−4| = 5 to the sum. The If/Else avoids a negative intermediate value
                        ' in Byte arithmetic.
                        For N As Byte = 0 To Col2.Length - 1
                            If Col2(N) > Sorteios(NC).Colonna(N) Then
                                n2 += Col2(N) - Sorteios(NC).Colonna(N)
                            Else
                                n2 += Sorteios(NC).Colonna(N) - Col2(N)
                            End If
                        Next
                        For N As Byte = 0 To Col2.Length - 1
                            Col2(N) = Sorteios(NC).Colonna(N)
                        Next
                        SdArray(n2) += 1
                        ' Only the last UltimosConc draws go into the text buffer. With 100 draws
                        ' and UltimosConc = 10, that is NC from 90 to 99. Each entry is the draw
                        ' number padded to 4, then the sum padded to 2, ending with "|".
                        If NC + Lotofacil.UltimosConc >= Sorteios.Length Then
                            AppS = AppS & Format(Sorteios(NC).Numero, "").PadLeft(4, " ") & " -   " & Format(n2, "").PadLeft(2, " ") & "|"
                        End If

                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try
            Dim AppppLab As New Label
            ' After the loop, n2 still holds the sum of the last accepted draw, so that value's
            ' label is the one highlighted.
            AppppLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & n2)
            AppppLab.ForeColor = Color.Red  'COLORO DI ROSSO LA SOMMA DELLE differenze dell'ultimo sorteio


            ' The entries are walked backwards, so the newest draw comes first in the text.
            Dim app() As String = AppS.Split({"|"}, StringSplitOptions.RemoveEmptyEntries)
            For NC As Integer = app.Length - 1 To 0 Step -1
                ToolTipText = ToolTipText & app(NC) & vbCrLf
            Next

            Dim AppP2 As New PictureBox
            AppP2 = Lotofacil.PanelRepeticoesSomaDiffGeral.Controls("FrecciaRepSD")
            ' Tags the shared arrow with this statistic's name and shows it now that the counts
            ' exist.
            AppP2.AccessibleDescription = "RepetiçõesSD"
            AppP2.Visible = True
            Try
                For N As Byte = 0 To SdArray.Length - 1
                    Dim NewLab As New Label
                    NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
                    ' A zero count leaves the label blank; the mouse-enter handler then shows no
                    ' description for it.
                    If SdArray(N) = 0 Then
                        NewLab.Text = ""
                    Else
                        NewLab.Text = SdArray(N)
                    End If
                    ' This must come after the Text assignment, because
                    ' ScriveToolTipTextRepeticoesSD reads the count back from the label's Text.
                    NewLab.AccessibleDescription = ScriveToolTipTextRepeticoesSD(N)
                    ' The handlers are removed before being added so that a recalculation does not
                    ' attach them twice; RemoveHandler on a handler that is not attached has no
                    ' effect.
                    RemoveHandler NewLab.MouseEnter, AddressOf MouseSopraLabelRepeticoesSD_MouseEnter
                    RemoveHandler NewLab.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesSD_MouseLeave
                    AddHandler NewLab.MouseEnter, AddressOf MouseSopraLabelRepeticoesSD_MouseEnter
                    AddHandler NewLab.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesSD_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
            Lotofacil.LLexemploRepeticoesSomaDiff.Enabled = True
            RepeticoesSomaDiff.EstatisticaBaixada = True
            FormAguardar.Dispose()
        End If
    End Sub
    Sub MouseEsceDaLabelRepeticoesSD_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneRepeticoesSomaDiff.Text = ""
    End Sub
    Sub MouseSopraLabelRepeticoesSD_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' sender is late-bound; the label index comes from the AccessibleName set when the
            ' label was created.
            Dim N As Byte = Val(sender.AccessibleName)
            Dim NewLab As New Label
            NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
            If Not Trim(NewLab.Text) = "" Then
                Lotofacil.LabelDescrizioneRepeticoesSomaDiff.Text = NewLab.AccessibleDescription
            Else
                Lotofacil.LabelDescrizioneRepeticoesSomaDiff.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the description from the count shown on the label. A label showing "1" gives "Em 1
    ''' concurso a soma das diferenças foi 7" for x = 7, and a blank label counts as 0 with the
    ''' plural "concursos".
    ''' </summary>
    Function ScriveToolTipTextRepeticoesSD(x As Byte) As String
        Dim NewLab As New Label
        NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(x, ""))
        Dim i As Integer = 0
        If Not Trim(NewLab.Text) = "" Then
            i = Val(NewLab.Text)
        End If
        Dim S2 As String
        If i = 1 Then
            S2 = "concurso"
        Else
            S2 = "concursos"
        End If
        Return "   Em " & i & " " & S2 & " a soma das diferenças foi " & x
    End Function
    ''' <summary>
    ''' Limits the reference selector to the range from 1 to the number of the latest draw. A
    ''' Sorteio of 0 means no reference has been chosen yet, so it defaults to the latest draw.
    ''' </summary>
    Sub AssegnaNUDsorteioDeReferenciaSD()
        If Not IsNothing(Sorteios) Then
            Lotofacil.NUDsorteioDeReferenciaSomaDiff.Minimum = 1
            Lotofacil.NUDsorteioDeReferenciaSomaDiff.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If RepeticoesSomaDiff.Sorteio = 0 Then
                Lotofacil.NUDsorteioDeReferenciaSomaDiff.Value = Sorteios(Sorteios.Length - 1).Numero
                RepeticoesSomaDiff.Sorteio = Sorteios(Sorteios.Length - 1).Numero
                Lotofacil.NUDsorteioDeReferenciaSomaDiff.Value = RepeticoesSomaDiff.Sorteio
            Else
                Lotofacil.NUDsorteioDeReferenciaSomaDiff.Value = RepeticoesSomaDiff.Sorteio
            End If
            Lotofacil.PanelNumSorteioRepeticoesSomaDiff.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' The result is "title@number*total|..." over every draw, with no acceptance check. The
    ''' alternate draw list is used when EstatisticaJalraniaAttiva is set.
    ''' </summary>
    Function CreaBoxEstatisticaRepeticoesSD() As String
        Dim Titolo As String = ("repetições soma diferenças")
        Dim Estatistica As String = ""

        Dim Sorteio() As TipoSorteios
        If EstatisticaJalraniaAttiva Then
            Sorteio = SorteiosJalrania
        Else
            Sorteio = Sorteios
        End If

        Dim Col2(14) As Byte
        Dim n2 As Byte
        For N As Byte = 0 To Col2.Length - 1
            Col2(N) = Sorteio(0).Colonna(N)
        Next
        ' Computes the same sums as AssegnaValoriRepeticoesSD, but over the chosen list. For
        ' example, a draw numbered 42 with a sum of 18 is added as "42*18|".
        For NC As Integer = 1 To Sorteio.Length - 1
            n2 = 0
            For N As Byte = 0 To Col2.Length - 1
                If Col2(N) > Sorteio(NC).Colonna(N) Then
                    n2 += Col2(N) - Sorteio(NC).Colonna(N)
                Else
                    n2 += Sorteio(NC).Colonna(N) - Col2(N)
                End If
            Next
            For N As Byte = 0 To Col2.Length - 1
                Col2(N) = Sorteio(NC).Colonna(N)
            Next
            Estatistica = Estatistica & Format(Sorteio(NC).Numero, "") & "*" & Format(n2, "") & "|"
        Next
        Return (Titolo & "@" & Estatistica)
    End Function

    Sub LabRepetSD_Click(sender As Object, e As EventArgs)

        Dim Appp As Byte = Val(sender.AccessibleName)

        ' While a statistics box is open, a click does not edit the filter. Instead it lists every
        ' draw in BoxEstatisticas.Lista whose statistic equals the clicked index, one per line.
        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            Dim NumSel As String = Format(Appp, "")
            Dim S2 As String = ""
            For N As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(N).Estatistica = NumSel Then
                    S2 = S2 & BoxEstatisticas.Lista(N).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = S2
            BoxEstatisticasSorteios.Show()

        Else
            ' Otherwise the click edits the selection: a plain click selects one label, Shift
            ' selects a range, and Ctrl toggles one label. With both Shift and Ctrl held, no
            ' branch matches and the selection stays as it is.
            Dim Shift As Boolean = My.Computer.Keyboard.ShiftKeyDown
            Dim Ctrl As Boolean = My.Computer.Keyboard.CtrlKeyDown
            Dim AppNumLabSel As Byte = QuantitaLabelSelezionateSomaDiff()
            If Not Shift And Not Ctrl Then 'in questo caso verifico se allo stesso filtro è già attivo solo quel filtro e in tal caso lo disattivo
                ' With exactly one label selected, clicking an unselected label moves the
                ' selection to it, and clicking the selected label clears it.
                If AppNumLabSel = 1 And RepeticoesSomaDiff.Repet(Appp) = 0 Then
                    DeselezionaTutteLabelSomaDiff()
                    SelezionaUnaLabelSomaDiff(Appp)
                ElseIf AppNumLabSel = 1 And RepeticoesSomaDiff.Repet(Appp) = 1 Then
                    DeselezionaTutteLabelSomaDiff()
                ElseIf AppNumLabSel = 0 Then
                    SelezionaUnaLabelSomaDiff(Appp)
                Else 'QUESTO CASO è SIMILE AL PRECEDENTE
                    DeselezionaTutteLabelSomaDiff()
                    SelezionaUnaLabelSomaDiff(Appp)
                End If
            ElseIf Shift And Not Ctrl Then
                If AppNumLabSel = 0 Then
                    SelezionaUnaLabelSomaDiff(Appp)
                Else
                    ' The range anchor is the lowest selected index. If 5 is selected,
                    ' Shift-clicking 9 selects 5 through 9, and Shift-clicking 2 selects 2 through
                    ' 5.
                    Dim LabMin As Byte = TrovaPosizioneUnaLabelSelezionataSomaDiff()
                    Dim LabMax As Byte = Appp
                    DeselezionaTutteLabelSomaDiff()
                    SelezionaLabelDaMinAMaxSomaDiff(LabMin, LabMax)
                End If
            ElseIf Not Shift And Ctrl Then
                If RepeticoesSomaDiff.Repet(Appp) = 0 Then
                    SelezionaUnaLabelSomaDiff(Appp)
                Else
                    DeselezionaUnaLabelSomaDiff(Appp)
                End If
            End If
            ' Marks the current setup as modified.
            SistemaModificatoLF = True
        End If
        M_AsteriscoTabControls.M_ControllaRepeticoesSomaDiff()
    End Sub
    ''' <summary>
    ''' Counts only entries equal to 1, the only non-zero value the selection helpers write.
    ''' </summary>
    Function QuantitaLabelSelezionateSomaDiff() As Byte
        Dim K As Byte = 0
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            If RepeticoesSomaDiff.Repet(N) = 1 Then K = K + 1
        Next

        Return K
    End Function
    Sub DeselezionaTutteLabelSomaDiff()
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            Dim NewLab As New Label
            NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
            NewLab.BackColor = Color.Bisque
            RepeticoesSomaDiff.Repet(N) = 0
        Next
        ' Refreshes the tab marker after clearing, so callers that clear and then select trigger
        ' it again at the end of the click.
        M_AsteriscoTabControls.M_ControllaRepeticoesSomaDiff()
    End Sub
    Sub SelezionaUnaLabelSomaDiff(C As Byte)
        Dim NewLab As New Label
        NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(C, ""))
        RepeticoesSomaDiff.Repet(C) = 1
        NewLab.BackColor = Color.Tomato
    End Sub
    ''' <summary>
    ''' Returns the first selected index, or 0 when nothing is selected, since that is the Byte
    ''' default.
    ''' </summary>
    Function TrovaPosizioneUnaLabelSelezionataSomaDiff() As Byte
        Dim trov As Byte
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            If RepeticoesSomaDiff.Repet(N) = 1 Then
                trov = N
                Exit For
            End If
        Next
        TrovaPosizioneUnaLabelSelezionataSomaDiff = trov
    End Function
    ''' <summary>
    ''' The bounds can come in either order; both endpoints are included.
    ''' </summary>
    Sub SelezionaLabelDaMinAMaxSomaDiff(Min As Byte, Max As Byte)
        Dim x1 As Byte = Math.Min(Min, Max)
        Dim x2 As Byte = Math.Max(Min, Max)
        For N As Byte = x1 To x2
            Dim NewLab As New Label
            NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(N, ""))
            NewLab.BackColor = Color.Tomato
            RepeticoesSomaDiff.Repet(N) = 1
        Next
    End Sub
    Sub DeselezionaUnaLabelSomaDiff(C As Byte)
        Dim NewLab As New Label
        NewLab = Lotofacil.PanelRepeticoesSomaDiff.Controls("LrepetSD" & Format(C, ""))
        RepeticoesSomaDiff.Repet(C) = 0
        NewLab.BackColor = Color.Bisque
    End Sub

    ''' <summary>
    ''' Returns True when the filter is off or no draws are loaded. Otherwise it sums the
    ''' differences between the reference draw's columns and Col2, and returns False when that sum's
    ''' flag is not selected. For example, a sum of 12 with Repet(12) = 0 rejects the set.
    ''' </summary>
    Function ElaboraRepeticoesSomaDiff(Col2() As Byte) As Boolean
        Dim Result As Boolean = True
        If RepeticoesSomaDiff.Ativo And Not IsNothing(Sorteios) Then
            Dim col1() As Byte = Sorteios(RepeticoesSomaDiff.Sorteio - 1).Colonna
            Dim Diff As Byte
            Dim n2 As Integer = 0
            For N As Byte = 0 To col1.Length - 1
                If col1(N) > Col2(N) Then
                    Diff = col1(N) - Col2(N)
                    n2 = n2 + Diff
                Else
                    Diff = Col2(N) - col1(N)
                    n2 = n2 + Diff
                End If
            Next
            If RepeticoesSomaDiff.Repet(n2) = 0 Then
                Result = False
            End If
        End If
        ElaboraRepeticoesSomaDiff = Result
    End Function

    ''' <summary>
    ''' Recomputes Ativo from the flags, so it must run after any selection change or load for the
    ''' checks above to see the change.
    ''' </summary>
    Function ControllaRepeticoesSomaDiff() As Boolean
        Dim Result As Boolean = False
        RepeticoesSomaDiff.Ativo = False
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            If RepeticoesSomaDiff.Repet(N) > 0 Then
                RepeticoesSomaDiff.Ativo = True
                Result = True
            End If
        Next
        ControllaRepeticoesSomaDiff = Result
    End Function
    ''' <summary>
    ''' An empty result means the draw ConcN passes. The checked draw must come after the reference
    ''' draw, otherwise a message explains why it cannot be compared.
    ''' </summary>
    Function VerificaFiltriRepeticoesSomaDiff(ConcN As Integer, ColSorteio() As Byte) As String
        Dim Risultato As String = ""
        If RepeticoesSomaDiff.Ativo And Not IsNothing(Sorteios) Then
            If ConcN = RepeticoesSomaDiff.Sorteio Then
                Risultato = Risultato & "Repetiçoes Soma das diferenças: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
            ElseIf ConcN < RepeticoesSomaDiff.Sorteio Then
                Risultato = Risultato & "Repetiçoes soma das diferenças: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
            Else
                Dim ColSor() As Byte = Sorteios(RepeticoesSomaDiff.Sorteio - 1).Colonna
                Dim x As Byte
                Dim x2 As Integer = 0
                For N As Byte = 0 To ColSor.Length - 1
                    If ColSor(N) > ColSorteio(N) Then
                        x = ColSor(N) - ColSorteio(N)
                        x2 = x2 + x
                    Else
                        x = ColSorteio(N) - ColSor(N)
                        x2 = x2 + x
                    End If
                Next
                If RepeticoesSomaDiff.Repet(x2) = 0 Then
                    ' The message gives how many values are selected, as reported by
                    ' VerificaFiltri.QuantidadeFiltrosDaZero, and the sum the draw actually
                    ' produced.
                    Risultato = Risultato & "Repetiçoes soma das diferenças: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepeticoesSomaDiff.Repet) & " - No Sorteio saiu " & Format(x2, "") & vbCrLf
                End If
            End If
        End If
        VerificaFiltriRepeticoesSomaDiff = Risultato
    End Function

    ''' <summary>
    ''' Writes three lines: the tag "repetiçoesSD", the reference draw number, and one digit per
    ''' Repet entry, for example "0010…" when only index 2 is selected.
    ''' </summary>
    Sub SalvaRepeticoesSomaDiff(ByVal SW As System.IO.StreamWriter)
        SW.WriteLine("repetiçoesSD")
        SW.WriteLine(RepeticoesSomaDiff.Sorteio)
        Dim App As String = ""
        For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            App = App & Format(RepeticoesSomaDiff.Repet(N), "")
        Next
        SW.WriteLine(App)
    End Sub

    ''' <summary>
    ''' File versions 61 and later read the three lines in the order they were written, and each
    ''' line is also appended to SS1 through AdicionaSS1. Older files reset the reference and clear
    ''' every flag.
    ''' </summary>
    Sub CaricaRepeticoesSomaDiff(ByRef SR As System.IO.StreamReader, verFile As Integer, ByRef SS1 As String)

        If verFile >= 61 Then
            Dim AppS As String = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(AppS)
            RepeticoesSomaDiff.Sorteio = Val(SR.ReadLine)
            SS1 = SS1 & AdicionaSS1(RepeticoesSomaDiff.Sorteio)
            AppS = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(AppS)
            ' The length of the stored digit string sets how many flags are loaded, and each
            ' character is parsed with Val.
            For N As Byte = 0 To AppS.Length - 1
                RepeticoesSomaDiff.Repet(N) = Val(AppS(N))
            Next
        Else
            RepeticoesSomaDiff.Sorteio = 0
            For N As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
                RepeticoesSomaDiff.Repet(N) = 0
            Next
        End If
    End Sub

End Module
