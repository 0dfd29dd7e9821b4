' Handles two even-number filters for 15-number draws, plus the panel that shows how often each
' even count came out. The statistics filter splits the fifteen positions into five groups
' (1-6-11, 2-7-12, ... 5-10-15) and writes each draw's even count per group as a pattern such as
' 2-1-0-3-2. CreaFiltroEstPares builds the candidate patterns with their history, and the user
' picks them in the shared dialog. ElaboraFiltroEstatisticasPares then rejects combinations whose
' pattern was left unselected. The simple filter keeps one flag per total even count in
' PariLF.Pari, toggled by clicking the panel labels drawn in DisegnaPari. Each filter has a save
' routine and a load routine, and the load must read lines in the order the save writes them.
Imports System.IO

Module M_Pares
    ''' <summary>
    ''' Shared state of the statistics filter. The dialog works on ListaFiltrosEstGeral, so this
    ''' value is handed over before the dialog opens and taken back afterwards.
    ''' </summary>
    Public FiltroEstPares As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Public Sub ButtonFiltroEstPares_Click_Sub()
        ' The dialog edits ListaFiltrosEstGeral, so the current filter is placed there first.
        ' CreaFiltroEstPares also adds its entries to ListaFiltrosEstGeral.
        ListaFiltrosEstGeral = FiltroEstPares
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Pares"
        ' The filter is accepted only on OK with the name not changed to abort. Any other outcome
        ' falls to the Else branch and wipes the filter.
        If BoxFiltroEstatisticas.ShowDialog() = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstPares = ListaFiltrosEstGeral
            ' An empty list is stored but left inactive, and its checkbox is not touched.
            If FiltroEstPares.ListaFiltro.Count > 0 Then
                FiltroEstPares.Ativa = True
                Lotofacil.CbAtivarFiltroEstPares.Enabled = True
                Lotofacil.CbAtivarFiltroEstPares.Checked = True
            End If
        Else
            FiltroEstPares.Ativa = False
            Lotofacil.CbAtivarFiltroEstPares.Enabled = False
            Lotofacil.CbAtivarFiltroEstPares.Checked = False
            ' -1 in both bounds means no draw range.
            FiltroEstPares.SorteioInicio = -1
            FiltroEstPares.SorteioFim = -1
            FiltroEstPares.ListaFiltro.Clear()
        End If
        BoxFiltroEstatisticas.Dispose()
    End Sub

    'PARES
    Public Sub CreaFiltroEstPares(SorI As Integer, SorF As Integer)
        ' Adds one entry per pattern whose group counts sum to 2 to 12, each holding the numbers
        ' of the draws between indices SorI and SorF that showed that pattern.
        Dim Stringa, Str As String
        Dim P1, C1, T1, Q1, S1 As Integer
        Dim Fil As TipoFiltroEstatisticas
        Dim Tot As Integer = 0

        ' 1024 is 4^5, the number of P-C-T-Q-S tuples enumerated. Only those summing to 2 to 12
        ' are kept, so Tot stays below the maximum.
        BoxFiltroEstatisticas.Barra.Maximum = 1024

        For P As Byte = 0 To 3
            For C As Byte = 0 To 3
                For T As Byte = 0 To 3
                    For Q As Byte = 0 To 3
                        For S As Byte = 0 To 3
                            ' Each group has three positions, so each count is 0 to 3 and the sum
                            ' is the total even count, 0 to 15. Example: 3-3-3-3-0 sums to 12 and
                            ' is kept, while 3-3-3-3-1 sums to 13 and is skipped.
                            Dim Som As Byte = P + C + T + Q + S
                            If Som >= 2 And Som <= 12 Then
                                Str = P & "-" & C & "-" & T & "-" & Q & "-" & S
                                With Fil
                                    .StringaEst = Str
                                    .ListaSorteios = New List(Of Integer)
                                    .Quantidade = 0
                                    .Selecionado = 0
                                    ' Draws are scanned from index SorF down to SorI, so
                                    ' ListaSorteios lists the newest match first.
                                    ' VerificaFiltriFiltroEstPares reads item 0 as the most
                                    ' recent.
                                    For k = SorF To SorI Step -1
                                        P1 = CalcolaPares(1, 6, 11, Sorteios(k).Colonna)
                                        C1 = CalcolaPares(2, 7, 12, Sorteios(k).Colonna)
                                        T1 = CalcolaPares(3, 8, 13, Sorteios(k).Colonna)
                                        Q1 = CalcolaPares(4, 9, 14, Sorteios(k).Colonna)
                                        S1 = CalcolaPares(5, 10, 15, Sorteios(k).Colonna)
                                        ' The draw's pattern is recomputed for every kept
                                        ' candidate, so the whole range is scanned once per
                                        ' pattern.
                                        Stringa = P1 & "-" & C1 & "-" & T1 & "-" & Q1 & "-" & S1
                                        If Str = Stringa Then
                                            .ListaSorteios.Add(Sorteios(k).Numero)
                                            .Quantidade += 1
                                        End If
                                    Next
                                    ' The progress bar moves on every tenth pattern.
                                    If Tot Mod 10 = 0 Then
                                        BoxFiltroEstatisticas.Barra.Value = Tot
                                    End If
                                    Tot = Tot + 1
                                    ListaFiltrosEstGeral.ListaFiltro.Add(Fil)
                                End With
                            End If
                        Next
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Counts how many of three 1-based positions of Col hold an even number, giving 0 to 3.
    ''' Example: positions 1, 6 and 11 holding 2, 9 and 14 give 2. Col must have at least z entries.
    ''' </summary>
    Public Function CalcolaPares(x As Byte, y As Byte, z As Byte, Col() As Byte) As Integer
        Dim Pari As Byte = 0
        If Col(x - 1) Mod 2 = 0 Then Pari += 1
        If Col(y - 1) Mod 2 = 0 Then Pari += 1
        If Col(z - 1) Mod 2 = 0 Then Pari += 1
        Return Pari
    End Function
    ''' <summary>
    ''' Returns False only when the checkbox is checked and the combination's pattern matches an
    ''' entry whose Selecionado is 0. A pattern absent from the list, such as one whose groups sum
    ''' to 1 or 13, lets the combination through.
    ''' </summary>
    Public Function ElaboraFiltroEstatisticasPares(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbAtivarFiltroEstPares.Checked Then
            Dim P, C, T, Q, S As Integer
            P = CalcolaPares(1, 6, 11, Col)
            C = CalcolaPares(2, 7, 12, Col)
            T = CalcolaPares(3, 8, 13, Col)
            Q = CalcolaPares(4, 9, 14, Col)
            S = CalcolaPares(5, 10, 15, Col)
            ' Built exactly like StringaEst in CreaFiltroEstPares, so plain string equality finds
            ' the entry.
            Dim TopF = P & "-" & C & "-" & T & "-" & Q & "-" & S
            For k = 0 To FiltroEstPares.ListaFiltro.Count - 1
                If FiltroEstPares.ListaFiltro(k).StringaEst = TopF Then
                    If FiltroEstPares.ListaFiltro(k).Selecionado = 0 Then
                        ElaboraSistema = False : Exit For
                    End If
                End If
            Next
        End If
        Return ElaboraSistema
    End Function
    Public Function ControllaFiltroEstPares() As Boolean
        Dim Attivo As Boolean = False
        If FiltroEstPares.Ativa = True Then
            Attivo = True
        Else
            Attivo = False
        End If
        Return Attivo
    End Function
    ''' <summary>
    ''' Writes the tag line, the count and, when entries exist, the active flag, the range and one
    ''' line per entry as Quantidade|Selecionado&amp;StringaEst&amp;draw|draw. Example:
    ''' 2|1&amp;2-1-0-3-2&amp;1500|1320. CaricaFiltroEstPares reads the same layout back.
    ''' </summary>
    Public Sub SalvaFiltroEstPares(SW As StreamWriter)
        SW.WriteLine("EstPares")
        SW.WriteLine(FiltroEstPares.ListaFiltro.Count)
        If FiltroEstPares.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstPares.Ativa)
            SW.WriteLine(FiltroEstPares.SorteioInicio)
            SW.WriteLine(FiltroEstPares.SorteioFim)
            For k = 0 To FiltroEstPares.ListaFiltro.Count - 1
                Dim Stringa = ""
                Stringa &= FiltroEstPares.ListaFiltro(k).Quantidade & "|"
                Stringa &= FiltroEstPares.ListaFiltro(k).Selecionado & "&"
                Stringa &= FiltroEstPares.ListaFiltro(k).StringaEst & "&"
                For n = 0 To FiltroEstPares.ListaFiltro(k).ListaSorteios.Count - 1
                    Stringa &= FiltroEstPares.ListaFiltro(k).ListaSorteios(n)
                    ' There is no separator after the last draw, so an entry with no draws ends in
                    ' a bare &.
                    If n < FiltroEstPares.ListaFiltro(k).ListaSorteios.Count - 1 Then Stringa &= "|"
                Next
                SW.WriteLine(Stringa)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Clears the filter first, so an older file version, a zero count or a failed check all leave
    ''' it empty and inactive.
    ''' </summary>
    Public Sub CaricaFiltroEstPares(ByRef SR As StreamReader, VerFile As Integer, ByRef SS1 As String)
        FiltroEstPares.Ativa = False
        Lotofacil.CbAtivarFiltroEstPares.Checked = False
        Lotofacil.CbAtivarFiltroEstPares.Enabled = False
        FiltroEstPares.SorteioInicio = -1
        FiltroEstPares.SorteioFim = -1
        FiltroEstPares.ListaFiltro.Clear()

        ' Below version 59 this section is not read, and the stream is left untouched.
        If VerFile >= 59 Then
            Dim riga As String = SR.ReadLine()
            ' Every line read is also appended to SS1 through AdicionaSS1.
            SS1 &= AdicionaSS1(riga)
            Dim N As Integer = Val(SR.ReadLine())
            SS1 &= AdicionaSS1(Format(N))
            If N > 0 Then
                ' The saved True or False text is converted to Boolean.
                FiltroEstPares.Ativa = SR.ReadLine()
                Lotofacil.CbAtivarFiltroEstPares.Checked = FiltroEstPares.Ativa
                Lotofacil.CbAtivarFiltroEstPares.Enabled = True
                FiltroEstPares.SorteioInicio = Val(SR.ReadLine())
                FiltroEstPares.SorteioFim = Val(SR.ReadLine())
                For k = 0 To N - 1
                    riga = SR.ReadLine()
                    ' Splitting on & gives the counts, the pattern and the draw list. The pattern
                    ' uses -, so it cannot clash with either separator.
                    Dim Parti As String() = riga.Split("&")
                    Dim Part As String() = Parti(0).Split("|")
                    Dim F As TipoFiltroEstatisticas
                    F.Quantidade = Val(Part(0))
                    F.Selecionado = Val(Part(1))
                    F.StringaEst = Parti(1)
                    F.ListaSorteios = New List(Of Integer)
                    ' RemoveEmptyEntries turns the empty tail of a draw-less entry into an empty
                    ' list.
                    Dim PArt2 = Parti(2).Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                    For j = 0 To PArt2.Length - 1
                        F.ListaSorteios.Add(Val(PArt2(j)))
                    Next
                    FiltroEstPares.ListaFiltro.Add(F)
                Next
                ' If ControlarFiltroEst rejects the loaded filter, it is cleared as if nothing had
                ' been loaded.
                If ControlarFiltroEst(FiltroEstPares) = False Then
                    FiltroEstPares.Ativa = False
                    Lotofacil.CbAtivarFiltroEstPares.Checked = False
                    Lotofacil.CbAtivarFiltroEstPares.Enabled = False
                    FiltroEstPares.SorteioInicio = -1
                    FiltroEstPares.SorteioFim = -1
                    FiltroEstPares.ListaFiltro.Clear()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Explains why a drawn combination would fail the statistics filter, or returns an empty
    ''' string. It tests Ativa, not the checkbox that ElaboraFiltroEstatisticasPares reads.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstPares(ConcN As Integer, ColSorteio() As Byte) As String
        Dim Fil As String = ""
        If FiltroEstPares.Ativa = True Then
            ' A contest inside the range the statistics were built from gets only this notice,
            ' with no pattern check.
            If ConcN >= FiltroEstPares.SorteioInicio And ConcN <= FiltroEstPares.SorteioFim Then
                Fil = "Filtro Estatísticas Pares: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
                Return Fil
            End If
            Dim P, C, T, Q, S As Integer
            P = CalcolaPares(1, 6, 11, ColSorteio)
            C = CalcolaPares(2, 7, 12, ColSorteio)
            T = CalcolaPares(3, 8, 13, ColSorteio)
            Q = CalcolaPares(4, 9, 14, ColSorteio)
            S = CalcolaPares(5, 10, 15, ColSorteio)
            Dim TopF = P & "-" & C & "-" & T & "-" & Q & "-" & S
            For k = 0 To FiltroEstPares.ListaFiltro.Count - 1
                If FiltroEstPares.ListaFiltro(k).StringaEst = TopF Then
                    If FiltroEstPares.ListaFiltro(k).Selecionado = 0 Then
                        ' Item 0 is the newest draw with that pattern, because CreaFiltroEstPares
                        ' adds matches from the newest down. An empty history leaves nothing after
                        ' saiu no sorteio.
                        Dim V As String = If(FiltroEstPares.ListaFiltro(k).ListaSorteios.Count > 0, Format(FiltroEstPares.ListaFiltro(k).ListaSorteios(0)), "")
                        Fil = "Filtro Estatísticas Pares: Combinação " & TopF & ", saiu no sorteio " & V & " - Combinação não selecionada." & vbCrLf
                    End If
                End If
            Next
        End If
        Return Fil
    End Function
    Public Sub AssegnaDaDezJogoGbFiltroEstPares()
        ' The group is enabled only for 15-number games, matching the fifteen positions the
        ' pattern reads. Any other size also switches the filter off.
        If DezJogo = 15 Then
            Lotofacil.GbFiltroEstPares.Enabled = True
        Else
            Lotofacil.GbFiltroEstPares.Enabled = False
            Lotofacil.CbAtivarFiltroEstPares.Checked = False
            FiltroEstPares.Ativa = False
        End If
    End Sub
    Public Sub AssegnaDaEstatisticaCarregadaEstPares()
        ' With no entries the checkbox is turned off and disabled, but the button that opens the
        ' dialog is enabled either way.
        If FiltroEstPares.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstPares.Checked = False
            Lotofacil.CbAtivarFiltroEstPares.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstPares.Enabled = True
    End Sub

    Public Sub DisegnaPari()
        ' Rebuilds the panel: a hidden arrow picture, then for each index of PariLF.Pari a header
        ' label showing the index and a clickable counter label named Lpari plus that index. The
        ' counter's AccessibleName carries the index to the handlers. Units are scaled by FW and
        ' FH, and each column advances 35 + 2 = 37 units.
        Dim Xgrid As Integer = 1
        Dim Ygrid As Integer = 35
        Dim DimXLabel As Integer = 35
        Dim DimYLabel = 25

        Dim SpazioTraLabel = 2
        Lotofacil.PanelPares.Controls.Clear()

        Dim V As New PictureBox
        V.Name = "FrecciaPari"
        V.Image = My.Resources.freccia
        V.Size = New Size(DimXLabel * FW, 16 * FH)
        V.SizeMode = PictureBoxSizeMode.CenterImage
        V.BorderStyle = BorderStyle.None
        V.Cursor = Cursors.Hand
        ' The arrow sits below the counter row, 35 + 25 + 3 = 63 units down, and is later moved
        ' sideways to one column.
        V.Location = New Point(Xgrid * FW, (Ygrid + DimYLabel + 3) * FH)
        AddHandler V.Click, AddressOf Lotofacil.BoxEst_Click
        V.Visible = False
        Lotofacil.PanelPares.Controls.Add(V)

        ' Marked as not loaded until AssegnaValoriPares completes.
        PariLF.EstatisticaBaixada = False
        For g As Byte = 0 To PariLF.Pari.Length - 1

            Dim DidasLabel As New Label
            DidasLabel.Text = CStr(g)
            DidasLabel.TextAlign = ContentAlignment.MiddleCenter
            DidasLabel.Location = New Point(Xgrid * FW, 1)
            DidasLabel.Size = New Size(DimXLabel * FW, DimYLabel * FH)
            DidasLabel.Font = New Font("arial", 10 * FW, FontStyle.Bold)
            Lotofacil.PanelPares.Controls.Add(DidasLabel)

            Dim FasciaG As New Label
            FasciaG.AccessibleName = Format(g)
            FasciaG.Name = "Lpari" & Format(g)
            FasciaG.BorderStyle = BorderStyle.FixedSingle
            FasciaG.TextAlign = ContentAlignment.MiddleCenter
            FasciaG.Location = New Point(Xgrid * FW, Ygrid * FH)
            FasciaG.Size = New Size(DimXLabel * FW, DimYLabel * FH)
            AddHandler FasciaG.Click, AddressOf LabPari_Click
            Lotofacil.PanelPares.Controls.Add(FasciaG)

            Xgrid += DimXLabel + SpazioTraLabel
        Next
        ' Colours come from the selections, then counts come from the draws. Both need the labels
        ' just created.
        AssegnaPari()
        AssegnaValoriPares()
    End Sub

    Public Sub AssegnaValoriPares_Jalrania()
        ' Counts the same way as AssegnaValoriPares, but over SorteiosJalrania with no draw
        ' filter. Here the arrow's description becomes the list of the last UltimosConc draws and
        ' their even counts, newest first.
        Dim Pari As Byte

        Try
            If IsNothing(SorteiosJalrania) = False Then

                Dim Titolo = "Pares dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim Elenco As String = ""

                ' Counters are cleared first because each label's Text is itself the running
                ' count. The 0 to 15 loops expect a label for every even count of a 15-number
                ' draw.
                For y As Byte = 0 To 15
                    Dim Lab As New Label
                    ' Labels were named Lpari. The lookup with LPari still finds them because the
                    ' ControlCollection key indexer ignores case.
                    Lab = Lotofacil.PanelPares.Controls("LPari" & Format(y))
                    Lab.Text = ""
                    Lab.ForeColor = Color.Black
                Next

                For k As Integer = 0 To SorteiosJalrania.Length - 1
                    Pari = 0
                    For u As Byte = 0 To SorteiosJalrania(k).Colonna.Length - 1
                        If SorteiosJalrania(k).Colonna(u) Mod 2 = 0 Then Pari += 1
                    Next
                    Dim La As New Label
                    La = Lotofacil.PanelPares.Controls("LPari" & Format(Pari))
                    ' Adds one to the count shown on the label for this draw's even total.
                    La.Text = AssegnaValoreLabel(La.Text)
                    ' True for the last UltimosConc indices. With 100 draws and UltimosConc 10,
                    ' that is k = 90 to 99.
                    If k + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        Elenco = Elenco & Format(SorteiosJalrania(k).Numero).PadLeft(4, " ") & " -   " & Format(Pari).PadLeft(2, " ") & "|"
                    End If
                Next

                Dim separatore() As String = {"|"}
                Dim Element() As String = Elenco.Split(separatore, StringSplitOptions.RemoveEmptyEntries)
                ' Walked backwards so the newest draw comes first in Titolo.
                For k = Element.Length - 1 To 0 Step -1
                    Titolo = Titolo & Element(k) & vbCrLf
                Next

                Dim V As New PictureBox
                V = Lotofacil.PanelPares.Controls("FrecciaPari")
                V.AccessibleDescription = Titolo
                V.Visible = True
                Dim LaxC As New Label
                ' Pari still holds the last draw's count, so that label turns red and the arrow
                ' moves under it.
                LaxC = Lotofacil.PanelPares.Controls("LPari" & Format(Pari))
                LaxC.ForeColor = Color.Red
                V.Location = New Point(LaxC.Location.X, V.Location.Y)

                For k As Byte = 0 To 15
                    Dim La As New Label
                    La = Lotofacil.PanelPares.Controls("LPari" & Format(k))
                    La.AccessibleDescription = ScriveToolTipTextPari(k)
                    ' Removing before adding keeps one subscription per handler, however many
                    ' times this runs.
                    RemoveHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    RemoveHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                    AddHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Sub AssegnaValoriPares()
        ' Fills the counters from Sorteios, counting only draws accepted by
        ' AssegnaNumeroSorteioWelsavio. It then highlights the column of the last accepted draw
        ' and sets EstatisticaBaixada when it completes.
        Dim Pari As Byte

        Try

            If IsNothing(Sorteios) = False Then

                Dim Titolo = "Pares dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim Elenco As String = ""

                For y As Byte = 0 To 15
                    Dim Lab As New Label
                    Lab = Lotofacil.PanelPares.Controls("LPari" & Format(y))
                    Lab.Text = ""
                    Lab.ForeColor = Color.Black
                Next

                For k As Integer = 0 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioWelsavio(Sorteios(k).Numero) Then
                        Pari = 0
                        For u As Byte = 0 To Sorteios(k).Colonna.Length - 1
                            If Sorteios(k).Colonna(u) Mod 2 = 0 Then Pari += 1
                        Next
                        Dim La As New Label
                        La = Lotofacil.PanelPares.Controls("LPari" & Format(Pari))
                        La.Text = AssegnaValoreLabel(La.Text)
                        ' The index test counts from the end of Sorteios, including draws skipped
                        ' above, so fewer than UltimosConc draws can be listed.
                        If k + Lotofacil.UltimosConc >= Sorteios.Length Then
                            Elenco = Elenco & Format(Sorteios(k).Numero).PadLeft(4, " ") & " -   " & Format(Pari).PadLeft(2, " ") & "|"
                        End If
                    End If
                Next

                Dim separatore() As String = {"|"}
                Dim Element() As String = Elenco.Split(separatore, StringSplitOptions.RemoveEmptyEntries)
                For k = Element.Length - 1 To 0 Step -1
                    Titolo = Titolo & Element(k) & vbCrLf
                Next

                Dim V As New PictureBox
                V = Lotofacil.PanelPares.Controls("FrecciaPari")
                V.AccessibleDescription = "Dezenas pares"
                V.Visible = True
                Dim LaxC As New Label
                ' Pari here comes from the last draw accepted by AssegnaNumeroSorteioWelsavio. If
                ' none was accepted, it stays 0.
                LaxC = Lotofacil.PanelPares.Controls("LPari" & Format(Pari))
                LaxC.ForeColor = Color.Red
                V.Location = New Point(LaxC.Location.X, V.Location.Y)

                For k As Byte = 0 To 15
                    Dim La As New Label
                    La = Lotofacil.PanelPares.Controls("LPari" & Format(k))
                    La.AccessibleDescription = ScriveToolTipTextPari(k)
                    RemoveHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    RemoveHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                    AddHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next

                ' Reached only when nothing threw, so EstatisticaBaixada stays False after an
                ' error.
                PariLF.EstatisticaBaixada = True

            End If
        Catch ex As Exception
            ' Errors go to InviaEmailErrori instead of leaving the method.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Function CreaBoxEstatisticaPares() As String
        ' Returns Dezenas pares@ followed by Numero*evens| for each draw in array order, for
        ' example Dezenas pares@1*7|2*8|. Draws come from SorteiosJalrania when
        ' EstatisticaJalraniaAttiva is set, and from Sorteios otherwise.
        Dim Stringa As String = "Dezenas pares"
        Dim Elenco As String = ""
        Dim Sor As TipoSorteios()

        If EstatisticaJalraniaAttiva Then
            Sor = SorteiosJalrania
        Else
            Sor = Sorteios
        End If

        For k As Integer = 0 To Sor.Length - 1
            Dim Pari As Byte = 0
            For u As Byte = 0 To Sor(k).Colonna.Length - 1
                If Sor(k).Colonna(u) Mod 2 = 0 Then Pari += 1
            Next
            Elenco = Elenco & Format(Sor(k).Numero) & "*" & Format(Pari) & "|"
        Next
        Return Stringa & "@" & Elenco
    End Function

    Public Sub AssegnaValoriParesSoltaza()
        ' Counts evens over Lotofacil.SorteiosN into the labels, without the colour reset,
        ' highlight, arrow or draw list of the other fill methods.
        Try
            If IsNothing(Lotofacil.SorteiosN) = False Then

                For y As Byte = 0 To 15
                    Dim Lab As New Label
                    Lab = Lotofacil.PanelPares.Controls("LPari" & Format(y))
                    Lab.Text = ""
                Next

                For k As Integer = 0 To Lotofacil.SorteiosN.Length - 1
                    Dim Pari As Byte = 0
                    For u As Byte = 0 To Lotofacil.SorteiosN(k).Colonna.Length - 1
                        If Lotofacil.SorteiosN(k).Colonna(u) Mod 2 = 0 Then Pari += 1
                    Next
                    Dim La As New Label
                    La = Lotofacil.PanelPares.Controls("LPari" & Format(Pari))
                    La.Text = AssegnaValoreLabel(La.Text)
                Next

                For k As Byte = 0 To 15
                    Dim La As New Label
                    La = Lotofacil.PanelPares.Controls("LPari" & Format(k))
                    La.AccessibleDescription = ScriveToolTipTextPari(k)
                    RemoveHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    RemoveHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                    AddHandler La.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next

            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Sub MouseEsceDaLabelPari_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePares.Text = ""
    End Sub

    Public Sub MouseSopraLabelPari_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' The sender is a counter label whose AccessibleName is its index, set in DisegnaPari.
            Dim nn As Byte = Val(sender.AccessibleName)
            Dim La As New Label
            La = Lotofacil.PanelPares.Controls("LPari" & Format(nn))
            ' The description is shown only when the label holds a count.
            If Trim(La.Text) <> "" Then
                Lotofacil.LabelDescrizionePares.Text = La.AccessibleDescription
            Else
                Lotofacil.LabelDescrizionePares.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Function ScriveToolTipTextPari(x As Byte) As String
        ' Builds the Portuguese description for the label of x evens, from the count shown on it
        ' and 15 - x odds, using singular words when a number is 1. Example: label text 4 with x =
        ' 7 gives Em 4 concursos teve 7 números pares e 8 números ímpares.
        Dim n As New Label
        n = Lotofacil.PanelPares.Controls("LPari" & Format(x))
        Dim N1 As Integer = 0
        If Trim(n.Text) <> "" Then
            N1 = Val(n.Text)
        Else
            ' An empty counter is set to 0 here. After this runs for every label, each one shows a
            ' count and passes the check in MouseSopraLabelPari_MouseEnter.
            n.Text = 0
        End If

        Dim Conc As String
        If N1 = 1 Then Conc = "concurso" Else Conc = "concursos"
        Dim Numero, Numero_Numeri As String
        If x = 1 Then Numero_Numeri = " número" : Numero = " par" Else Numero_Numeri = " números" : Numero = " pares"

        Dim Stringa = "   Em " & N1 & " " & Conc & " teve " & x & Numero_Numeri & Numero & " e " & 15 - x
        If 15 - x = 1 Then
            Stringa = Stringa & " número" & " ímpar"
        Else
            Stringa = Stringa & " números" & " ímpares"
        End If
        Return Stringa
    End Function
    Public Function AssegnaValoreLabel(S As String) As String
        ' Adds one to a count kept as label text: blank becomes 1, and 4 becomes 5.
        Dim Stringa As String
        S = Trim(S)
        If S = "" Then
            Stringa = "1"
        Else
            Stringa = Format(Val(S) + 1)
        End If
        Return Stringa
    End Function
    Public Sub AssegnaPari()
        ' Tomato marks an even count selected in PariLF.Pari, and Bisque one that is not.
        For k As Byte = 0 To PariLF.Pari.Length - 1
            Dim La As New Label
            La = Lotofacil.PanelPares.Controls("Lpari" & Format(k))
            If PariLF.Pari(k) > 0 Then
                La.BackColor = Color.Tomato
            Else
                La.BackColor = Color.Bisque
            End If
            La.Cursor = Cursors.Hand
        Next
    End Sub
    Public Sub LabPari_Click(sender As Object, e As EventArgs)

        ' The index comes from the label's AccessibleName. While BoxEstatisticas exists, a click
        ' lists the draws whose statistic equals that index instead of changing the selection.
        Dim N As Byte = sender.AccessibleName
        If BoxEstatisticas.Created = True Then
            Dim stringa As String = Format(N)
            Dim elenco As String = ""
            For k As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(k).Estatistica = stringa Then
                    elenco = elenco & BoxEstatisticas.Lista(k).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = elenco
            BoxEstatisticasSorteios.Show()
        Else

            ' Otherwise the click toggles the entry between 0 and 1, recolours the label and marks
            ' the system as changed.
            If PariLF.Pari(N) > 0 Then
                PariLF.Pari(N) = 0
                sender.BackColor = Color.Bisque
            Else
                PariLF.Pari(N) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        ' Runs after either branch.
        M_ControllaPari()
    End Sub

    Public Function ControllaPari() As Boolean
        ' Sets PariLF.Attivo, and returns the same value, true when at least one even count is
        ' selected.
        Dim Attivo As Boolean = False
        PariLF.Attivo = False
        For k As Byte = 0 To PariLF.Pari.Length - 1
            If PariLF.Pari(k) > 0 Then
                PariLF.Attivo = True : Attivo = True
            End If
        Next
        Return Attivo
    End Function
    Public Function ElaboraPares(Col() As Byte) As [Boolean]
        ' Rejects a combination only when the filter is active and its total even count is not
        ' selected. Example: 7 evens with PariLF.Pari(7) = 0 returns False. The count is used as
        ' an index, so PariLF.Pari must cover 0 to Col.Length.
        Dim ElaboraSistema As Boolean = True
        ' The whole check is skipped while CbSoltaza is checked.
        If Lotofacil.CbSoltaza.Checked = False Then
            If PariLF.Attivo = True Then
                Dim Pari As Byte = 0
                For j As Byte = 0 To Col.Length - 1
                    If Col(j) Mod 2 = 0 Then Pari += 1
                Next
                If PariLF.Pari(Pari) = 0 Then ElaboraSistema = False
            End If
        End If
        Return ElaboraSistema
    End Function
    Public Sub SalvaPares(SW As StreamWriter)
        ' Writes the tag, then one digit per entry. Example: 0000001110000000 when 6 to 8 evens
        ' are selected. LabPari_Click only stores 0 or 1, so each value is one character.
        SW.WriteLine("pares")
        Dim Stringa As String = ""
        For g As Byte = 0 To PariLF.Pari.Length - 1
            Stringa = Stringa & Format(PariLF.Pari(g))
        Next
        SW.WriteLine(Stringa)
    End Sub
    Public Sub CaricaPares(ByRef SR As StreamReader, NumFile As Integer, ByRef SS1 As String)
        ' The first line read is the pares tag and the second holds the digits; both are added to
        ' SS1. Each character sets one entry in order, so a short line leaves the later entries
        ' unchanged.
        Dim riga As String = SR.ReadLine()
        SS1 &= AdicionaSS1(riga)
        riga = SR.ReadLine()
        SS1 &= AdicionaSS1(riga)

        For g As Byte = 0 To riga.Length - 1
            PariLF.Pari(g) = Val(riga.Chars(g))
        Next
    End Sub
    Public Function VerificaFiltriParesImpares(ColSorteio() As Byte) As String
        ' Reports why a drawn combination fails the simple filter: the value
        ' QuantidadeFiltrosDaZero returns for PariLF.Pari, then the even count that came out. The
        ' result is empty when the filter is inactive or the count is selected.
        Dim Fil As String = ""
        If PariLF.Attivo = True Then
            Dim Pari As Byte = 0
            For k As Byte = 0 To ColSorteio.Length - 1
                If ColSorteio(k) Mod 2 = 0 Then Pari += 1
            Next
            If PariLF.Pari(Pari) = 0 Then
                Fil &= "Pares: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(PariLF.Pari) & " - No Sorteio saiu " & Format(Pari) & vbCrLf
            End If
        End If
        Return Fil
    End Function

End Module
