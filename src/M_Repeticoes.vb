' Computes and filters Lotofácil-style draws by how many numbers each draw repeats from an earlier
' one, and draws the panel that shows those counts. The statistics filter splits positions 1 to 15
' of a column into five groups (1-6-11 up to 5-10-15). It turns each group's overlap with the
' previous draw into a pattern such as "2-1-0-3-1" and builds all 1024 patterns together with the
' draws that produced them, so the user can select which patterns pass. The simple filter counts
' the total overlap with the draw at SorteioDeReferenciaRep and accepts it only if the Repet slot
' for that count is non-zero. DisegnaRepeticoes must run before the other panel routines, because
' they find their controls by the names "Lrepet" plus a number and "FrecciaRep"; each filter is
' saved and loaded by a Salva/Carica pair that must read lines in the order they were written.
Imports System.IO

Module M_Repeticoes
    ''' <summary>
    ''' Shared state of the statistics filter: Ativa switches it on, SorteioInicio and SorteioFim
    ''' give the draw range used to build it (-1 once cleared), and ListaFiltro holds one entry per
    ''' pattern.
    ''' </summary>
    Public FiltroEstRepeticoes As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    '****sub*************M_Repeticoes.ButtonFiltroEstRepeticoes_Click_Sub********************************
    Sub ButtonFiltroEstRepeticoes_Click_Sub()

        'Lista di appoggio per gestire il sorteio di inizio e fine 
        ListaFiltrosEstGeral = FiltroEstRepeticoes

        ' The dialog uses this property both as the title it shows and as the return channel: it
        ' comes back as "abort" when the user leaves through the exit button, even if ShowDialog
        ' reports OK.
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Repetições"
        ' VB's And evaluates both sides, so PropertyNomeFiltro is read even when the dialog did
        ' not return OK.
        If BoxFiltroEstatisticas.ShowDialog = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then ' caso di uscita dalla form col bottone Uscita
            ' The dialog edited the shared ListaFiltrosEstGeral; only an accepted dialog copies it
            ' back, so a cancelled edit never reaches FiltroEstRepeticoes.
            FiltroEstRepeticoes = ListaFiltrosEstGeral
            ' An accepted dialog with an empty list leaves Ativa and the checkbox as they were.
            If FiltroEstRepeticoes.ListaFiltro.Count > 0 Then
                FiltroEstRepeticoes.Ativa = True
                Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = True
                Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = True
            End If
        Else
            ' Any cancel or abort wipes the filter entirely, including a list that was built
            ' before, and disables its checkbox so it can't be switched on without entries.
            FiltroEstRepeticoes.Ativa = False
            Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = False
            Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = False
            FiltroEstRepeticoes.SorteioInicio = -1
            FiltroEstRepeticoes.SorteioFim = -1
            FiltroEstRepeticoes.ListaFiltro.Clear()
        End If

        ' The form is disposed after each use, so it is created again the next time it is
        ' referenced.
        BoxFiltroEstatisticas.Dispose()
    End Sub

    '****sub*************M_Repeticoes.CreaFiltroEstRepeticoes********************************
    Sub CreaFiltroEstRepeticoes(SorI As Integer, SorF As Integer)

        Dim I, N1, N2, N3, N4, N5 As Integer
        Dim ContApp As Integer = 0
        Dim TipoFiltroApp As TipoFiltroEstatisticas
        Dim EstApp As String
        Dim EstApp2 As String


        ' 4 possible values per group across 5 groups gives 4^5 = 1024 patterns, one progress step
        ' each.
        BoxFiltroEstatisticas.Barra.Maximum = 1024

        ' Each digit is the overlap of one three-position group with the previous draw, so 0 to 3
        ' covers every possible value.
        For D1 As Byte = 0 To 3
            For D2 As Byte = 0 To 3
                For D3 As Byte = 0 To 3
                    For D4 As Byte = 0 To 3
                        For D5 As Byte = 0 To 3
                            Dim Somma As Byte = D1 + D2 + D3 + D4 + D5
                            ' The pattern text uses the same "N1-N2-N3-N4-N5" layout that
                            ' ElaboraFiltroEstatisticasRepeticoes and
                            ' VerificaFiltriFiltroEstRepeticoes build, because matching is done by
                            ' plain string equality.
                            EstApp = CStr(D1) & "-" & CStr(D2) & "-" & CStr(D3) & "-" & CStr(D4) & "-" & CStr(D5)
                            With TipoFiltroApp
                                .StringaEst = EstApp
                                ' A fresh list is created for each pattern so that the entries
                                ' added to ListaFiltro do not share one draw list.
                                .ListaSorteios = New List(Of Integer)
                                .Quantidade = 0
                                .Selecionado = 0
                                ' Walks the range from SorF down, comparing element i with i - 1.
                                ' SorI itself is only used as the "previous" draw, and
                                ' ListaSorteios ends up newest first, so its item 0 is the
                                ' matching draw with the highest index.
                                For i = SorF To SorI + 1 Step -1
                                    ' caso calci delle estatistiche Repetizioni
                                    N1 = CalcolaRepeticoes(1, 6, 11, Sorteios(i).Colonna, Sorteios(i - 1).Colonna)
                                    N2 = CalcolaRepeticoes(2, 7, 12, Sorteios(i).Colonna, Sorteios(i - 1).Colonna)
                                    N3 = CalcolaRepeticoes(3, 8, 13, Sorteios(i).Colonna, Sorteios(i - 1).Colonna)
                                    N4 = CalcolaRepeticoes(4, 9, 14, Sorteios(i).Colonna, Sorteios(i - 1).Colonna)
                                    N5 = CalcolaRepeticoes(5, 10, 15, Sorteios(i).Colonna, Sorteios(i - 1).Colonna)

                                    ' The group order N1..N5 must match the digit order D1..D5 of
                                    ' EstApp, or no pattern would ever match.
                                    EstApp2 = CStr(N1) & "-" & CStr(N2) & "-" & CStr(N3) & "-" & CStr(N4) & "-" & CStr(N5)
                                    If EstApp = EstApp2 Then
                                        ' Stores the draw's Numero, not its array index.
                                        .ListaSorteios.Add(Sorteios(i).Numero)
                                        .Quantidade += 1
                                    End If
                                Next
                            End With
                            ' The bar is updated every tenth pattern; ContApp ends at 1023, so the
                            ' value stays within the 1024 maximum.
                            If ContApp Mod 10 = 0 Then
                                BoxFiltroEstatisticas.Barra.Value = ContApp
                            End If
                            ContApp += 1
                            ' Entries are appended without clearing, so the caller must hand over
                            ' an empty ListaFiltrosEstGeral.ListaFiltro to get exactly 1024
                            ' entries.
                            ListaFiltrosEstGeral.ListaFiltro.Add(TipoFiltroApp)
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Counts how many of the three values at 1-based positions x, y and z of Col1 also occur at
    ''' the same three positions of Col2. For example, with x=1, y=6, z=11 it reads indexes 0, 5 and
    ''' 10; if Col1 holds 3, 12, 20 there and Col2 holds 12, 20, 24, the result is 2.
    ''' </summary>
    Function CalcolaRepeticoes(x As Byte, y As Byte, z As Byte, Col1 As Byte(), Col2 As Byte()) As Integer

        Dim NumC0 As Byte = 0
        ' Positions are 1-based, hence the -1 on each index.
        Dim Col As Byte() = {Col1(x - 1), Col1(y - 1), Col1(z - 1)}
        Dim Col0 As Byte() = {Col2(x - 1), Col2(y - 1), Col2(z - 1)}

        ' Ciclo per calcolo delle ripetizzioni
        For Each n In Col
            ' Membership test only: a value counts if it occurs anywhere among the three, not
            ' necessarily at the same position.
            If Array.IndexOf(Col0, n) <> -1 Then
                NumC0 += 1
            End If
        Next
        Return NumC0
    End Function

    '****sub*************M_Repeticoes.ElaboraFiltroEstatisticasRepeticoes********************************
    Function ElaboraFiltroEstatisticasRepeticoes(Col As Byte()) As Boolean

        ' Returns True (accept) unless the filter is checked and the column's pattern belongs to
        ' an unselected entry; a pattern missing from the list also passes.
        ElaboraFiltroEstatisticasRepeticoes = True

        ' Gated by the checkbox rather than by Ativa. Each group is compared with the element at
        ' index SorteioDeReferenciaRep - 1, so the candidate column stands in for the draw that
        ' follows the reference draw.
        If Lotofacil.CbAtivarFiltroEstRepeticoes.Checked Then
            ' caso calci delle estatistiche Repetizioni
            Dim N1 As Integer = CalcolaRepeticoes(1, 6, 11, Col, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
            Dim N2 As Integer = CalcolaRepeticoes(2, 7, 12, Col, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
            Dim N3 As Integer = CalcolaRepeticoes(3, 8, 13, Col, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
            Dim N4 As Integer = CalcolaRepeticoes(4, 9, 14, Col, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
            Dim N5 As Integer = CalcolaRepeticoes(5, 10, 15, Col, Sorteios(SorteioDeReferenciaRep - 1).Colonna)

            ' Creo la stringa per il controllo del filtro delle estatistiche
            Dim StringaApp As String = CStr(N1) & "-" & CStr(N2) & "-" & CStr(N3) & "-" & CStr(N4) & "-" & CStr(N5)
            ' Each pattern occurs once in a list built by CreaFiltroEstRepeticoes, so the first
            ' match decides the result.
            For J As Integer = 0 To FiltroEstRepeticoes.ListaFiltro.Count - 1
                If FiltroEstRepeticoes.ListaFiltro(J).StringaEst = StringaApp Then
                    ' Selecionado = 0 means the user did not select this pattern, so columns that
                    ' produce it are rejected.
                    If FiltroEstRepeticoes.ListaFiltro(J).Selecionado = 0 Then
                        ElaboraFiltroEstatisticasRepeticoes = False
                        Exit For
                    End If
                End If
            Next
        End If

    End Function

    Function ControllaFiltroEstRepeticoes() As Boolean
        ' Returns Ativa unchanged; the checkbox state is not consulted here.
        If FiltroEstRepeticoes.Ativa = True Then
            ControllaFiltroEstRepeticoes = True
        Else
            ControllaFiltroEstRepeticoes = False
        End If
    End Function

    '****sub*************M_Repeticoes.SalvaFiltroEstRepeticoes********************************
    Sub SalvaFiltroEstRepeticoes(SW As StreamWriter)
        Dim StringaApp As String

        ' The header line is read back and skipped by CaricaFiltroEstRepeticoes; it has to stay a
        ' single line.
        SW.WriteLine("EstRepetições")
        ' The count is always written; the following lines exist only when it is above zero, and
        ' the loader relies on the same condition.
        SW.WriteLine(FiltroEstRepeticoes.ListaFiltro.Count)
        If FiltroEstRepeticoes.ListaFiltro.Count > 0 Then
            ' Writes the Boolean as text, which the loader turns back into a Boolean by implicit
            ' conversion.
            SW.WriteLine(FiltroEstRepeticoes.Ativa)
            SW.WriteLine(FiltroEstRepeticoes.SorteioInicio)
            SW.WriteLine(FiltroEstRepeticoes.SorteioFim)

            ' One line per entry in the form "Quantidade|Selecionado&pattern&draw|draw|…". For
            ' example, "2|1&0-1-2-3-0&40|12" means 2 occurrences, selected, pattern 0-1-2-3-0,
            ' seen in draws 40 and 12.
            For i = 0 To FiltroEstRepeticoes.ListaFiltro.Count - 1
                StringaApp = ""
                StringaApp += CStr(FiltroEstRepeticoes.ListaFiltro(i).Quantidade) & "|"
                ' "&" separates the three fields and "|" separates the items inside them; the
                ' pattern itself only uses "-", so the split on load is unambiguous.
                StringaApp += CStr(FiltroEstRepeticoes.ListaFiltro(i).Selecionado) & "&"
                StringaApp += FiltroEstRepeticoes.ListaFiltro(i).StringaEst & "&"
                For ll = 0 To FiltroEstRepeticoes.ListaFiltro(i).ListaSorteios.Count - 1
                    StringaApp += CStr(FiltroEstRepeticoes.ListaFiltro(i).ListaSorteios(ll))
                    If ll < FiltroEstRepeticoes.ListaFiltro(i).ListaSorteios.Count - 1 Then
                        StringaApp += "|"
                    End If
                Next
                SW.WriteLine(StringaApp)
            Next
        End If
    End Sub

    '****sub*************M_Repeticoes.CaricaFiltroEstRepeticoes********************************
    Sub CaricaFiltroEstRepeticoes(ByRef SR As StreamReader, VerFile As Integer, ByRef SS1 As String)
        Dim StringaApp As String

        ' Starts from a cleared, inactive filter, so an older file or an empty section leaves
        ' nothing from the previous session.
        FiltroEstRepeticoes.Ativa = False
        Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = False
        Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = False
        FiltroEstRepeticoes.SorteioInicio = -1
        FiltroEstRepeticoes.SorteioFim = -1
        FiltroEstRepeticoes.ListaFiltro.Clear()

        ' Files below version 59 have no section for this filter, so no lines are consumed and the
        ' filter stays cleared.
        If VerFile >= 59 Then
            StringaApp = SR.ReadLine()
            SS1 += AdicionaSS1(StringaApp)
            ' Every line read is also passed through AdicionaSS1 into SS1, in reading order.
            Dim LL As Integer = Val(SR.ReadLine())
            SS1 += AdicionaSS1(Format(LL))

            If LL > 0 Then
                ' The text written by SalvaFiltroEstRepeticoes is converted back to a Boolean
                ' implicitly, and the checkbox mirrors the stored state.
                FiltroEstRepeticoes.Ativa = SR.ReadLine()
                Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = FiltroEstRepeticoes.Ativa
                Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = True
                FiltroEstRepeticoes.SorteioInicio = Val(SR.ReadLine)
                FiltroEstRepeticoes.SorteioFim = Val(SR.ReadLine)
                For i = 0 To LL - 1
                    StringaApp = SR.ReadLine
                    ' TStr(0) holds "Quantidade|Selecionado", TStr(1) the pattern and TStr(2) the
                    ' draw numbers.
                    Dim TStr As String() = StringaApp.Split("&"c)
                    Dim TStr2 As String() = TStr(0).Split("|"c)
                    Dim LFTipo As TipoFiltroEstatisticas
                    LFTipo.Quantidade = Val(TStr2(0))
                    LFTipo.Selecionado = Val(TStr2(1))
                    LFTipo.StringaEst = TStr(1)
                    LFTipo.ListaSorteios = New List(Of Integer)
                    ' RemoveEmptyEntries turns an entry saved with no draws (empty third field)
                    ' into an empty list instead of a single 0.
                    Dim TstrApp As String() = TStr(2).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
                    For Ls = 0 To TstrApp.Length - 1
                        LFTipo.ListaSorteios.Add(Val(TstrApp(Ls)))
                    Next
                    FiltroEstRepeticoes.ListaFiltro.Add(LFTipo)
                Next
                ' If ControlarFiltroEst rejects the loaded filter, everything read is discarded
                ' and the filter is reset, exactly as at the start of this method.
                If Not ControlarFiltroEst(FiltroEstRepeticoes) Then
                    FiltroEstRepeticoes.Ativa = False
                    Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = False
                    Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = False
                    FiltroEstRepeticoes.SorteioInicio = -1
                    FiltroEstRepeticoes.SorteioFim = -1
                    FiltroEstRepeticoes.ListaFiltro.Clear()
                End If
            End If
        End If
    End Sub

    '****sub*************M_Repeticoes.VerificaFiltriFiltroEstRepeticoes********************************
    Function VerificaFiltriFiltroEstRepeticoes(ConcN As Integer, ColSorteio As Byte()) As String
        Dim StringaApp As String = ""

        ' Returns an empty string when the filter is inactive or the column passes; otherwise it
        ' returns one explanatory line.
        If FiltroEstRepeticoes.Ativa = True Then
            ' A contest inside the range used to build the statistics is reported instead of being
            ' checked against the patterns.
            If ConcN >= FiltroEstRepeticoes.SorteioInicio And ConcN <= FiltroEstRepeticoes.SorteioFim Then
                StringaApp = "Filtro Estatísticas Repetições: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
            Else
                ' caso calci delle estatistiche Repetizioni
                Dim N1 As Integer = CalcolaRepeticoes(1, 6, 11, ColSorteio, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
                ' Same five groups, same reference element (SorteioDeReferenciaRep - 1) and same
                ' pattern layout as ElaboraFiltroEstatisticasRepeticoes, so both give the same
                ' verdict.
                Dim N2 As Integer = CalcolaRepeticoes(2, 7, 12, ColSorteio, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
                Dim N3 As Integer = CalcolaRepeticoes(3, 8, 13, ColSorteio, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
                Dim N4 As Integer = CalcolaRepeticoes(4, 9, 14, ColSorteio, Sorteios(SorteioDeReferenciaRep - 1).Colonna)
                Dim N5 As Integer = CalcolaRepeticoes(5, 10, 15, ColSorteio, Sorteios(SorteioDeReferenciaRep - 1).Colonna)

                ' Creo la stringa per il controllo del filtro delle estatistiche
                Dim StringaApp2 As String = CStr(N1) & "-" & CStr(N2) & "-" & CStr(N3) & "-" & CStr(N4) & "-" & CStr(N5)
                For J As Integer = 0 To FiltroEstRepeticoes.ListaFiltro.Count - 1
                    If FiltroEstRepeticoes.ListaFiltro(J).StringaEst = StringaApp2 Then
                        If FiltroEstRepeticoes.ListaFiltro(J).Selecionado = 0 Then
                            ' ListaSorteios(0) is the newest draw that showed this pattern; if the
                            ' pattern never occurred, the draw part of the message is left empty.
                            Dim ErasedApp As String = If(FiltroEstRepeticoes.ListaFiltro(J).ListaSorteios.Count > 0, Format(FiltroEstRepeticoes.ListaFiltro(J).ListaSorteios(0)), "")
                            StringaApp = "Filtro Estatísticas Repetições: Combinação " & StringaApp2 & ", saiu no sorteio " & ErasedApp & " - Combinação não selecionada." & vbCrLf
                        End If
                    End If
                Next
            End If
        End If

        VerificaFiltriFiltroEstRepeticoes = StringaApp

    End Function

    '****sub*************M_Repeticoes.AssegnaDaDezJogoGbFiltroEstRepeticoes********************************
    Sub AssegnaDaDezJogoGbFiltroEstRepeticoes()
        ' The repeat filter group is usable only for 15-number games; for any other size it is
        ' disabled and its checkbox and Ativa are cleared so it can't reject columns.
        If DezJogo = 15 Then
            Lotofacil.GbFiltroEstRepeticoes.Enabled = True
        Else
            Lotofacil.GbFiltroEstRepeticoes.Enabled = False
            Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = False
            FiltroEstRepeticoes.Ativa = False
        End If
    End Sub

    '****sub*************M_Repeticoes.AssegnaDaEstatisticaCarregadaEstrepeticoes********************************
    Sub AssegnaDaEstatisticaCarregadaEstrepeticoes()
        If FiltroEstRepeticoes.ListaFiltro.Count = 0 Then 'oppure Repeticoes. solo se è zero, vuole dire che ho caricato un file 09 o precedente
            Lotofacil.CbAtivarFiltroEstRepeticoes.Checked = False
            Lotofacil.CbAtivarFiltroEstRepeticoes.Enabled = False
        End If
        ' The button that opens the filter dialog is enabled whether or not a list was loaded.
        Lotofacil.ButtonFiltroEstRepeticoes.Enabled = True
    End Sub

    '****sub*************M_Repeticoes.AssegnaNUDsorteioDeReferencia********************************
    Sub AssegnaNUDsorteioDeReferencia()

        ' Nothing is set until draws are loaded, since the range comes from the last draw.
        If IsNothing(Sorteios) Then Exit Sub

        ' prima di assegnare devo verificare che i sorteio siano caricati.
        Lotofacil.NUDsorteioDeReferencia.Minimum = 1
        ' Maximum is set before Value because a NumericUpDown throws when Value falls outside its
        ' range.
        Lotofacil.NUDsorteioDeReferencia.Maximum = Sorteios(Sorteios.Length - 1).Numero
        ' Zero means no reference was chosen or loaded, so the last draw's Numero becomes both the
        ' control value and the stored reference.
        If SorteioDeReferenciaRep = 0 Then
            Lotofacil.NUDsorteioDeReferencia.Value = Sorteios(Sorteios.Length - 1).Numero
            SorteioDeReferenciaRep = Sorteios(Sorteios.Length - 1).Numero
        Else
            Lotofacil.NUDsorteioDeReferencia.Value = SorteioDeReferenciaRep
        End If
        ' The panel is enabled only after a valid range and value have been set.
        Lotofacil.PanelNumSorteioRepeticoes.Enabled = True

    End Sub

    '****sub*************M_Repeticoes.DisegnaRepeticoes********************************
    Sub DisegnaRepeticoes()

        Dim Xi As Integer = 1
        Dim Yi As Integer = 1
        Dim YApp As Integer
        Dim dX As Integer = 35
        Dim dY As Integer = 20
        Dim dYF As Integer = 25  'per altezza label numeri

        Dim Sfrido As Integer = 2

        Repeticoes.EstatisticaBaixadaR = False

        ' For each Repet slot i, one header label and one clickable label are built side by side;
        ' the count they stand for is i + 5.
        For i As Byte = 0 To Repeticoes.Repet.Length - 1
            YApp = Yi
            Dim L As New Label()
            'Assegno le label delle ripetizioni 
            L.Text = Format(i + 5)
            L.TextAlign = ContentAlignment.MiddleCenter
            ' Sizes and positions are in design units multiplied by the FW/FH scale factors.
            L.Size = New Size(dX * FW, dY * FH)
            L.Location = New Point(Xi * FW, YApp * FH)
            Lotofacil.PanelRepeticoes.Controls.Add(L)

            'assegno le label per la scelta sizze e posizione
            YApp = Yi + 20
            ' AccessibleName carries the repeat count as text; the click and mouse-enter handlers
            ' read it back with Val to find the slot.
            Dim Lb As New Label
            Lb.AccessibleName = Format(i + 5)
            ' Other routines find this label by name ("Lrepet" plus the count), so the name has to
            ' stay in this form.
            Lb.Name = "Lrepet" & Format(i + 5)
            Lb.ImageAlign = ContentAlignment.MiddleCenter
            Lb.TextAlign = ContentAlignment.MiddleCenter
            Lb.BorderStyle = BorderStyle.FixedSingle
            Lb.Location = New Point(Xi * FW, YApp * FH)
            Lb.Size = New Size(dX * FW, dYF * FH)
            ' Click toggles the slot or lists draws; see LabRepet_Click.
            AddHandler Lb.Click, AddressOf LabRepet_Click
            Lotofacil.PanelRepeticoes.Controls.Add(Lb)

            ' Columns advance by dX + Sfrido = 37 units: the first label is at x = 1, the second
            ' at x = 38, and so on.
            Xi = Xi + (dX + Sfrido)

        Next

        'Assegno la freccia
        Dim Pb As New PictureBox
        Pb.Name = "FrecciaRep"
        Pb.Image = My.Resources.freccia
        Pb.Size = New Size(dX * FW, 16 * FH)
        Pb.SizeMode = PictureBoxSizeMode.CenterImage
        Pb.BorderStyle = BorderStyle.None
        Pb.Cursor = Cursors.Hand
        ' The arrow starts to the right of the last label, YApp + dYF + 3 = 21 + 25 + 3 = 49 units
        ' down, just below the clickable row; AssegnaValoriRepeticoes later moves it under one
        ' label.
        Pb.Location = New Point(Xi * FW, (YApp + dYF + 3) * FH)

        AddHandler Pb.Click, AddressOf Lotofacil.BoxEst_Click

        ' It stays hidden until AssegnaValoriRepeticoes fills in its description and position.
        Pb.Visible = False
        Lotofacil.PanelRepeticoes.Controls.Add(Pb)

        ' Both calls look up the controls just added by name, so they must come after them.
        AssegnaRepeticoes() 'assegna colore a label

        AssegnaValoriRepeticoes() ' assegna tooTips e colori a freccia

    End Sub

    ''' <summary>
    ''' Same computation as AssegnaValoriRepeticoes, but over SorteiosJalrania. It shows no wait
    ''' form, leaves EstatisticaBaixadaR unchanged, and puts the full per-draw text on the arrow.
    ''' </summary>
    Sub AssegnaValoriRepeticoes_Jalrania()
        'Assegna valori in freccia e label
        Dim A As String
        Dim SApp As String
        Dim ContSorF(0 To 10) As Integer
        Dim Col(0 To 14) As Byte
        Dim Cont As Byte
        Dim Cont0 As Byte
        Dim NumC As Byte

        ' With no Jalrania draws loaded the panel is left unchanged.
        If IsNothing(SorteiosJalrania) Then Exit Sub

        A = "Repetições dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        SApp = ""

        ' lab.text= " " cancella testo su label 
        Try
            For i As Byte = 0 To ContSorF.Length - 1
                Dim Lb0 As New Label
                Lb0 = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(i + 5))
                Lb0.Text = ""
                Lb0.ForeColor = Color.Black
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=0", False)
        End Try

        'test di repeticoes
        Try
            For i As Byte = 0 To Col.Length - 1
                Col(i) = SorteiosJalrania(0).Colonna(i)
            Next
            For j As Integer = 1 To SorteiosJalrania.Length - 1
                ' Follows the same counting rule as AssegnaValoriRepeticoes, including moving Col
                ' only past draws that pass AssegnaNumeroSorteioWelsavio.
                If AssegnaNumeroSorteioWelsavio(SorteiosJalrania(j).Numero) Then
                    NumC = 0
                    For Cont = 0 To Col.Length - 1
                        For Cont0 = 0 To SorteiosJalrania(j).Colonna.Length - 1
                            If Col(Cont) = SorteiosJalrania(j).Colonna(Cont0) Then
                                NumC += 1
                            End If
                        Next
                    Next
                    For i As Byte = 0 To Col.Length - 1
                        Col(i) = SorteiosJalrania(j).Colonna(i)
                    Next
                    ' The slot is NumC - 5, so 5 repeats go to slot 0 and 15 repeats to slot 10 of
                    ' ContSorF.
                    ContSorF(NumC - 5) += 1
                    If j + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        SApp += Format(SorteiosJalrania(j).Numero).PadLeft(4, " ") & " -   " & Format(NumC).PadLeft(2, " ") & "|"
                    End If
                End If
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=1", False)
        End Try


        Dim Stemp = New String() {"|"}
        Dim St = SApp.Split(Stemp, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = St.Length - 1 To 0 Step -1
            A += St(i) & vbCrLf
        Next

        ' assegno freccia e descrizione totale
        Dim Pb As New PictureBox
        Pb = Lotofacil.PanelRepeticoes.Controls.Item("FrecciaRep")
        Pb.AccessibleDescription = A
        Pb.Visible = True

        ' assegno il colore rosso al numero di repetzioni verificatesi maggiormente
        Dim Lb As New Label
        ' NumC here holds the count of the last draw handled by the loop, and that count's label
        ' is turned red.
        Lb = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(NumC))
        Lb.ForeColor = Color.Red
        Pb.Location = New Point(Lb.Location.X, Pb.Location.Y)

        ' ricopio le frequenze del'estrazioni selezionate nelle labelnumeri, non devono essere cliccabili anche
        ' perchè questa procedura è chiamata solo quando aviene modifica del sorteioDiReferenza
        Try
            For i As Byte = 0 To ContSorF.Length - 1
                Dim Lb1 As New Label
                Lb1 = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(i + 5))
                Lb1.Text = ContSorF(i)
                Lb1.AccessibleDescription = ScriveToolTipTextRepeticoes(i)
                RemoveHandler Lb1.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                RemoveHandler Lb1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
                AddHandler Lb1.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                AddHandler Lb1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
        End Try
    End Sub

    '****sub*************M_Repeticoes.AssegnaValoriRepeticoes********************************
    Sub AssegnaValoriRepeticoes()
        'Assegna valori in freccia e label
        Dim A As String
        Dim SApp As String
        Dim ContSorF(0 To 10) As Integer
        Dim Col(0 To 14) As Byte
        Dim Cont As Byte
        Dim Cont0 As Byte
        Dim NumC As Byte

        ' No draws loaded means there is nothing to count, and the wait form is not shown.
        If IsNothing(Sorteios) Then Exit Sub

        ' DoEvents lets the wait form paint before the long loop below blocks the UI thread.
        FormAguardar.Show()
        Application.DoEvents()

        A = "Repetições dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        SApp = ""

        ' lab.text= " " cancella testo su label 
        Try
            ' Clears the text and colour of every count label first, so a slot that gets no draws
            ' doesn't keep an old value; each failure is only reported, and the method carries on.
            For i As Byte = 0 To ContSorF.Length - 1
                Dim Lb0 As New Label
                Lb0 = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(i + 5))
                Lb0.Text = ""
                Lb0.ForeColor = Color.Black
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=0", False)
        End Try

        'test di repeticoes
        Try
            ' Col starts as the first draw; the loop then compares each later draw with the one
            ' kept in Col.
            For i As Byte = 0 To Col.Length - 1
                Col(i) = Sorteios(0).Colonna(i)
            Next
            For j As Integer = 1 To Sorteios.Length - 1
                ' Draws that fail AssegnaNumeroSorteioWelsavio are left out of the histogram and
                ' the recent-draws text.
                If AssegnaNumeroSorteioWelsavio(Sorteios(j).Numero) Then
                    NumC = 0
                    For Cont = 0 To Col.Length - 1
                        For Cont0 = 0 To Sorteios(j).Colonna.Length - 1
                            ' Counts every pairing of equal values, so with 15 distinct numbers
                            ' per draw NumC is simply the number shared by the two draws.
                            If Col(Cont) = Sorteios(j).Colonna(Cont0) Then
                                NumC += 1
                            End If
                        Next
                    Next
                    ' Col becomes the previous draw only for draws that passed
                    ' AssegnaNumeroSorteioWelsavio. A skipped draw is neither counted nor used for
                    ' the next comparison.
                    For i As Byte = 0 To Col.Length - 1
                        Col(i) = Sorteios(j).Colonna(i)
                    Next
                    ' Histogram slot NumC - 5: a draw sharing 9 numbers with the previous one
                    ' increments ContSorF(4).
                    ContSorF(NumC - 5) += 1
                    ' Only the last UltimosConc draws go into the text: with 100 draws and
                    ' UltimosConc = 10, j runs from 90 to 99.
                    If j + Lotofacil.UltimosConc >= Sorteios.Length Then
                        SApp += Format(Sorteios(j).Numero).PadLeft(4, " ") & " -   " & Format(NumC).PadLeft(2, " ") & "|"
                    End If
                End If
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=1", False)
        End Try


        Dim Stemp = New String() {"|"}
        ' The entries were appended oldest first; reading them backwards lists the newest draw
        ' first in A.
        Dim St = SApp.Split(Stemp, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = St.Length - 1 To 0 Step -1
            A += St(i) & vbCrLf
        Next

        ' assegno freccia e descrizione totale
        Dim Pb As New PictureBox
        Pb = Lotofacil.PanelRepeticoes.Controls.Item("FrecciaRep")
        ' This version puts a fixed title on the arrow instead of the text built in A.
        Pb.AccessibleDescription = "Repetições"

        Pb.Visible = True

        ' assegno il colore rosso al numero di repetzioni verificatesi maggiormente
        Dim Lb As New Label
        ' NumC still holds the count of the last draw that passed the check, so the red label and
        ' the arrow mark that draw's repeat count.
        Lb = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(NumC))
        Lb.ForeColor = Color.Red
        Pb.Location = New Point(Lb.Location.X, Pb.Location.Y)

        ' ricopio le frequenze del'estrazioni selezionate nelle labelnumeri
        Try
            ' Text must be assigned before ScriveToolTipTextRepeticoes is called, because it reads
            ' the count back from the same label.
            For i As Byte = 0 To ContSorF.Length - 1
                Dim Lb1 As New Label
                Lb1 = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(i + 5))
                Lb1.Text = ContSorF(i)
                Lb1.AccessibleDescription = ScriveToolTipTextRepeticoes(i)
                ' Removing before adding keeps exactly one handler per event when this routine
                ' runs again for a new reference draw.
                RemoveHandler Lb1.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                RemoveHandler Lb1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
                AddHandler Lb1.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                AddHandler Lb1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
        End Try

        ' Marks the statistics as loaded; DisegnaRepeticoes resets this flag to False before
        ' redrawing.
        Repeticoes.EstatisticaBaixadaR = True
        FormAguardar.Dispose()

    End Sub

    Function CreaBoxEstatisticaRepeticoes() As String
        Dim StringaTitolo As String = "repetições"
        Dim StringaEstat As String = ""
        Dim Col(0 To 14) As Byte
        Dim ArrTSorteios() As TipoSorteios
        Dim NumC As Byte

        ' The Jalrania draw set replaces the main one only when EstatisticaJalraniaAttiva is set.
        If EstatisticaJalraniaAttiva = True Then
            ArrTSorteios = SorteiosJalrania
        Else
            ArrTSorteios = Sorteios
        End If

        'test di repeticoes
        For i As Byte = 0 To Col.Length - 1
            ' As in AssegnaValoriRepeticoes, each draw is compared with the one before it,
            ' starting from element 0.
            Col(i) = ArrTSorteios(0).Colonna(i)
        Next
        For j As Integer = 1 To ArrTSorteios.Length - 1
            NumC = 0
            For Cont = 0 To Col.Length - 1
                For Cont0 = 0 To ArrTSorteios(j).Colonna.Length - 1
                    If Col(Cont) = ArrTSorteios(j).Colonna(Cont0) Then
                        NumC += 1
                    End If
                Next
            Next
            For i As Byte = 0 To Col.Length - 1
                Col(i) = ArrTSorteios(j).Colonna(i)
            Next
            ' The returned text is "repetições@number*count|number*count|". For example:
            ' "repetições@2*9|3*8|". Unlike AssegnaValoriRepeticoes, every consecutive pair is
            ' counted, with no AssegnaNumeroSorteioWelsavio check.
            StringaEstat += Format(ArrTSorteios(j).Numero) & "*" & Format(NumC) & "|"
        Next

        'Restituisco la stringa per il creaBoxesstatistiche
        Return StringaTitolo & "@" & StringaEstat

    End Function

    ''' <summary>
    ''' Clears the description whenever the pointer leaves a count label.
    ''' </summary>
    Sub MouseEsceDaLabelRepeticoes_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneRepeticoes.Text = ""
    End Sub

    Sub MouseSopraLabelRepeticoes_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim I As Byte = Val(sender.AccessibleName)
            Dim Lb As New Label
            Lb = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(I))
            ' Labels whose text is blank show no description, so nothing is shown while the counts
            ' are empty.
            If Trim(Lb.Text) <> "" Then
                Lotofacil.LabelDescrizioneRepeticoes.Text = Lb.AccessibleDescription
            Else
                Lotofacil.LabelDescrizioneRepeticoes.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the description for slot x from the count shown on label "Lrepet" &amp; (x + 5). For
    ''' example, text "12" and x = 3 give "   Em 12 concursos teve 8 números repetidos".
    ''' </summary>
    Function ScriveToolTipTextRepeticoes(x As Byte) As String
        Dim Lb As New Label
        Lb = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(x + 5))
        Dim NumC As Integer = 0
        Dim NVolta As String
        Dim NNumero As String
        Dim NRepet As String
        If Trim(Lb.Text) <> "" Then
            NumC = Val(Lb.Text)
        Else
            ' A blank label is set to show 0, and the description then reports 0 contests.
            Lb.Text = 0
        End If
        ' Singular only for exactly one contest.
        If NumC = 1 Then
            NVolta = "concurso"
        Else
            NVolta = "concursos"
        End If
        If x + 5 = 1 Then
            NNumero = " número"
            NRepet = " repetido"
        Else
            NNumero = " números"
            NRepet = " repetidos"
        End If
        Return "   Em " & NumC & " " & NVolta & " teve " & x + 5 & NNumero & NRepet
    End Function

    ''' <summary>
    ''' Colours each count label by its Repet slot: Tomato when selected (non-zero), Bisque when
    ''' not.
    ''' </summary>
    Sub AssegnaRepeticoes()
        For i As Byte = 0 To Repeticoes.Repet.Length - 1
            Dim Lb As New Label
            Lb = Lotofacil.PanelRepeticoes.Controls.Item("Lrepet" & Format(i + 5))
            If Repeticoes.Repet(i) > 0 Then
                Lb.BackColor = Color.Tomato
            Else
                Lb.BackColor = Color.Bisque
            End If
            Lb.Cursor = Cursors.Hand
        Next
    End Sub

    ''' <summary>
    ''' Two roles: while BoxEstatisticas exists, the click lists the draws that had this repeat
    ''' count; otherwise it toggles whether that count is accepted by the simple filter.
    ''' </summary>
    Sub LabRepet_Click(sender As Object, e As EventArgs)

        ' AccessibleName is the count as text; assigning it to a Byte converts it implicitly
        ' through late binding.
        Dim I As Byte = sender.AccessibleName

        If BoxEstatisticas.Created Then
            Dim Stemp As String = Format(I)
            Dim SApp As String = ""
            ' Matches entries whose Estatistica text equals the clicked count and lists their draw
            ' numbers one per line.
            For p As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(p).Estatistica = Stemp Then
                    SApp += CStr(BoxEstatisticas.Lista(p).Sorteio) & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = SApp
            BoxEstatisticasSorteios.Show()
        Else
            ' Slot I - 5 toggles between 0 and 1, and the colour follows the same rule as
            ' AssegnaRepeticoes.
            If Repeticoes.Repet(I - 5) > 0 Then
                Repeticoes.Repet(I - 5) = 0
                sender.BackColor = Color.Bisque
            Else
                Repeticoes.Repet(I - 5) = 1
                sender.BackColor = Color.Tomato
            End If
            ' Flags the system as changed so the unsaved marker appears.
            SistemaModificatoLF = True ' attavazione asterosco in tabcontrols
        End If

        ' Runs in both branches, after any change to Repet.
        M_ControllaRepeticoes()

    End Sub

    ''' <summary>
    ''' Returns True unless the simple filter is active and the column's total overlap with the draw
    ''' at index SorteioDeReferenciaRep - 1 falls in an unselected slot.
    ''' </summary>
    Function ElaboraRepeticoes(Col2 As Byte()) As Boolean
        ElaboraRepeticoes = True
        'qui elaboro repeticoes
        If Repeticoes.Attivo = True And Not IsNothing(Sorteios) Then
            Dim NumC As Byte = 0
            For Cont = 0 To Col2.Length - 1
                ' Counts all equal pairs between the candidate and the reference draw; for
                ' example, 9 shared numbers check Repet(4).
                For Cont0 = 0 To Sorteios(SorteioDeReferenciaRep - 1).Colonna.Length - 1
                    If Col2(Cont) = Sorteios(SorteioDeReferenciaRep - 1).Colonna(Cont0) Then
                        NumC += 1
                    End If
                Next
            Next
            ' A zero slot means that repeat count was not selected, so the column is rejected.
            If Repeticoes.Repet(NumC - 5) = 0 Then Return False
        End If
    End Function

    '****sub*************M_Repeticoes.SalvaRepeticoes********************************
    Sub SalvaRepeticoes(SW As StreamWriter)
        Dim SApp As String

        ' The section consists of exactly three lines: header, reference draw, and one digit per
        ' slot.
        SW.WriteLine("repetiçoes")
        SW.WriteLine(SorteioDeReferenciaRep)
        SApp = ""
        ' Slots are written back to back with no separator, so CaricaRepeticoes reads them as one
        ' character each; values of 0 and 1 as set by LabRepet_Click each take one character.
        For i As Byte = 0 To Repeticoes.Repet.Length - 1
            SApp += Format(Repeticoes.Repet(i))
        Next
        SW.WriteLine(SApp)
    End Sub

    '****sub*************M_Repeticoes.CaricaRepeticoes********************************
    Sub CaricaRepeticoes(ByRef SR As StreamReader, verFile As Integer, ByRef SS1 As String)
        Dim SApp As String

        ' The header line is consumed but only added to SS1.
        SApp = SR.ReadLine()
        SS1 += AdicionaSS1(SApp)
        ' Only files from version 10 onward store the reference draw; for older ones
        ' SorteioDeReferenciaRep keeps its current value.
        If verFile >= 10 Then
            SorteioDeReferenciaRep = Val(SR.ReadLine())
            SS1 += AdicionaSS1(SorteioDeReferenciaRep)
        End If
        SApp = SR.ReadLine() ' il terminatore dei numeri N, n
        SS1 += AdicionaSS1(SApp)
        ' Each character fills one slot in order, so the line must have no more characters than
        ' Repet has slots.
        For i As Byte = 0 To SApp.Length - 1
            Repeticoes.Repet(i) = Val(SApp(i))
        Next

    End Sub

    '****function*************M_Repeticoes.ControllaRepeticoes********************************
    Function ControllaRepeticoes() As Boolean
        ' Attivo is recomputed from scratch: the filter is active exactly when at least one slot
        ' is non-zero.
        ControllaRepeticoes = False
        Repeticoes.Attivo = False
        For i As Integer = 0 To Repeticoes.Repet.Length - 1
            If Repeticoes.Repet(i) > 0 Then
                Repeticoes.Attivo = True
                ControllaRepeticoes = True
            End If
        Next
    End Function


    '****function*************M_Repeticoes.VerificaFiltriRepeticoes********************************
    Function VerificaFiltriRepeticoes(ConcN As Integer, ColSorteio As Byte()) As String
        Dim SApp As String = ""

        ' Returns an empty string when the filter is off or the column passes, otherwise a single
        ' explanatory line.
        If Repeticoes.Attivo = True And Not IsNothing(Sorteios) Then
            'qui verifico repeticoes
            If ConcN = SorteioDeReferenciaRep Then
                SApp += "Repetiçoes: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
            ElseIf ConcN < SorteioDeReferenciaRep Then
                SApp += "Repetiçoes: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
            Else
                ' Contests after the reference are checked with the same total-overlap count as
                ' ElaboraRepeticoes.
                Dim NumC As Byte = 0
                For Cont = 0 To ColSorteio.Length - 1
                    For Cont0 = 0 To Sorteios(SorteioDeReferenciaRep - 1).Colonna.Length - 1
                        If ColSorteio(Cont) = Sorteios(SorteioDeReferenciaRep - 1).Colonna(Cont0) Then
                            NumC += 1
                        End If
                    Next
                Next
                ' Reports the selected counts, via VerificaFiltri.QuantidadeRepeticoes, together
                ' with the count this draw actually had.
                If Repeticoes.Repet(NumC - 5) = 0 Then
                    SApp += "Repetiçoes: " &
                        "Selecionados " & VerificaFiltri.QuantidadeRepeticoes(Repeticoes.Repet) &
                        " - " & "No Sorteio saiu" & " " & Format(NumC) & vbCrLf
                End If
            End If

        End If
        'Restituisco la stringa per il verifica filtro
        Return SApp
    End Function

End Module
