' Checks candidate 15-number games against filters built on the gap between adjacent drawn
' numbers, where a gap is next minus current minus one. There are three filters: a statistics
' filter that matches the whole gap pattern, per-position gap rules with an allowed-exceptions
' count, and a filter on the sum of all gaps. Their shared state lives in form fields
' (FiltroEstPuloPosicao, RegrasPulo, Pulo), and the Carica and Salva routines read and write that
' state from configuration streams. Each Verifica function returns Portuguese messages, or an
' empty string when the draw passes. DisegnaPuloPosTotais must run before any routine that looks
' up the "LPuloPosT" labels or the arrow by name.
Imports System.IO

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form


#Region "Estatistica Filtro Pulo Posizioni"


    ''' <summary>
    ''' Resets the filter to inactive and empty first, so an old file or a failed check never leaves
    ''' stale rows behind. Only files of version 55 or later hold this section.
    ''' </summary>
    Public Sub CaricaFiltroEstPuloPosicao(ByRef SR As StreamReader, VerFile As Integer, ByRef SS1 As String)
        'Carica Estatistica Filtro Pulo Posizione
        FiltroEstPuloPosicao.Ativa = False
        CbAtivarFiltroEstPuloPosicao.Checked = False
        CbAtivarFiltroEstPuloPosicao.Enabled = False
        FiltroEstPuloPosicao.SorteioInicio = -1 : FiltroEstPuloPosicao.SorteioFim = -1
        FiltroEstPuloPosicao.ListaFiltro.Clear()
        'Leggi Estatistica Filtro Pulo Posizione
        If VerFile >= 55 Then
            'Leggi Ativa filtro
            Dim S As String = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(S)
            ' The first two lines read, a header and the row count, are passed through AdicionaSS1
            ' and appended to SS1.
            Dim QuantitaEstatistiche As Integer = Val(SR.ReadLine)
            SS1 = SS1 & AdicionaSS1(Format(QuantitaEstatistiche, ""))

            If QuantitaEstatistiche > 0 Then
                ' The line is converted implicitly to Boolean, as from "True" or "False". The
                ' checkbox is enabled only when the file actually holds rows.
                FiltroEstPuloPosicao.Ativa = SR.ReadLine
                CbAtivarFiltroEstPuloPosicao.Checked = FiltroEstPuloPosicao.Ativa
                CbAtivarFiltroEstPuloPosicao.Enabled = True
                FiltroEstPuloPosicao.SorteioInicio = Val(SR.ReadLine)
                FiltroEstPuloPosicao.SorteioFim = Val(SR.ReadLine)

                ' Each row has the form "Quantidade|Selecionado&StringaEst&draw|draw|...", so SF1
                ' must have three parts and its first part two fields, or the indexing throws.
                For Kkk As Integer = 0 To QuantitaEstatistiche - 1
                    S = SR.ReadLine
                    Dim SF1 As String() = S.Split("&")
                    Dim Sf2 As String() = SF1(0).Split("|")
                    Dim Riga As TipoFiltroEstatisticas
                    Riga.Quantidade = Val(Sf2(0))
                    Riga.Selecionado = Val(Sf2(1))
                    Riga.StringaEst = SF1(1)
                    Riga.ListaSorteios = New List(Of Integer)
                    Dim SF3 As String() = SF1(2).Split("|")
                    For kk As Integer = 0 To SF3.Length - 1
                        Riga.ListaSorteios.Add(Val(SF3(kk)))
                    Next
                    FiltroEstPuloPosicao.ListaFiltro.Add(Riga)
                Next

                ' If ControlarFiltroEst rejects the loaded data, the same reset as at the top is
                ' repeated, leaving the filter off and empty.
                If ControlarFiltroEst(FiltroEstPuloPosicao) = False Then
                    FiltroEstPuloPosicao.Ativa = False
                    CbAtivarFiltroEstPuloPosicao.Checked = False
                    CbAtivarFiltroEstPuloPosicao.Enabled = False
                    FiltroEstPuloPosicao.SorteioInicio = -1 : FiltroEstPuloPosicao.SorteioFim = -1
                    FiltroEstPuloPosicao.ListaFiltro.Clear()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a message when contest ConcN lies inside the statistics range, or when its gap
    ''' pattern matches a row that was not selected. It returns an empty string when the filter is
    ''' off or the draw passes.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstPuloPosicao(ConcN As Integer, ColSorteio() As Byte) As String
        Dim M As String = ""

        If FiltroEstPuloPosicao.Ativa Then

            'Verifica Filtro Estatistiche Pulo Posizione
            If ConcN >= FiltroEstPuloPosicao.SorteioInicio And ConcN <= FiltroEstPuloPosicao.SorteioFim Then
                ' A contest inside SorteioInicio..SorteioFim is reported at once, without
                ' comparing patterns.
                M = "Filtro Estatísticas Pulo Posição: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
                Return M
            End If

            Dim StringaAttuale As String = ""
            'Acclora Sistema da Verificare 

            For N As Byte = 0 To ColSorteio.Length - 2
                ' The pattern joins the gaps with "-". For example, draw 1,2,4,7 gives gaps 0,1,2
                ' and the pattern "0-1-2". The columns are assumed ascending so the Byte
                ' subtraction stays non-negative.
                Dim Pulo As Byte = ColSorteio(N + 1) - 1 - ColSorteio(N)
                StringaAttuale = StringaAttuale & Format(Pulo, "")
                If N < ColSorteio.Length - 2 Then StringaAttuale = StringaAttuale & "-"
            Next

            ' Every row is scanned and M is overwritten, not appended, so only the last matching
            ' unselected row is reported. The message names the first draw stored in that row's
            ' ListaSorteios.
            For Kkk As Integer = 0 To FiltroEstPuloPosicao.ListaFiltro.Count - 1
                If FiltroEstPuloPosicao.ListaFiltro(Kkk).StringaEst = StringaAttuale Then
                    If FiltroEstPuloPosicao.ListaFiltro(Kkk).Selecionado = 0 Then
                        Dim SN As String = Format(FiltroEstPuloPosicao.ListaFiltro(Kkk).ListaSorteios(0), "")
                        M = "Filtro Estatísticas Pulo Posição: Combinação " & StringaAttuale & ", saiu no sorteio " & SN & " - Combinação não selecionada." & vbCrLf
                    End If
                End If
            Next
        End If

        Return M
    End Function

    Public Sub AssegnaDaDezJogoGbFiltroEstPuloPosicao()
        ' The panel is usable only for 15-number games. Any other size also switches the filter
        ' off, so Verifica returns nothing.
        If DezJogo = 15 Then
            GbFiltroEstPuloPosicao.Enabled = True
        Else
            GbFiltroEstPuloPosicao.Enabled = False
            CbAtivarFiltroEstPuloPosicao.Checked = False
            FiltroEstPuloPosicao.Ativa = False
        End If
    End Sub

    Public Sub AssegnaDaEstatisticaCarregadaEstPuloPosicao()
        ' With no loaded statistics the checkbox cannot be turned on, but the button stays enabled
        ' so the statistics can still be opened.
        If FiltroEstPuloPosicao.ListaFiltro.Count = 0 Then
            CbAtivarFiltroEstPuloPosicao.Checked = False
            CbAtivarFiltroEstPuloPosicao.Enabled = False
        End If
        ButtonFiltroEstPuloPosicao.Enabled = True
    End Sub

#End Region  'Estatistica Filtro Pulo Posizioni

    'Regras Pulo
#Region "Regra Pulo"


    Public Sub ZeraRegraPulo()
        ' Clears every allowed exception count, then refreshes the label so the display matches.
        For N As Byte = 0 To RegrasPulo.Quantita.Length - 1
            RegrasPulo.Quantita(N) = 0
        Next
        AssegnaLabelRegrasPulo()
    End Sub

    Private Sub ButtonRegraPulo_Click(sender As Object, e As EventArgs) Handles ButtonRegraPulo.Click
        ' The dialog opens only when ControllaPulo returns True. The form is disposed after
        ' ShowDialog so the next click gets a fresh instance.
        Dim OK As Boolean = ControllaPulo()
        If OK = False Then
            MsgBox("Não tem opções ativas para incluir em ""Exceções às Regras"".", MsgBoxStyle.Information)
        Else
            RegraPulo.ShowDialog()
            RegraPulo.Dispose()
        End If
    End Sub

    Public Function ControllaRegraPulo() As Boolean
        Dim OK As Boolean = False
        RegrasPulo.Attivo = False
        ' RegrasPulo.Attivo becomes True as soon as any entry equals 1. The same result is
        ' returned, so callers and the checking code agree.
        For N As Byte = 0 To RegrasPulo.Quantita.Length - 1
            If RegrasPulo.Quantita(N) = 1 Then
                RegrasPulo.Attivo = True
                OK = True
                Exit For
            End If
        Next
        Return OK
    End Function

    Public Sub AssegnaLabelRegrasPulo()
        LabelRegraPulo.Text = ""
        For N As Byte = 0 To RegrasPulo.Quantita.Length - 1
            ' Lists the indices set to 1, joined by commas. For example, Quantita {1,0,1} gives
            ' "0,2" once the trailing comma is cut at the next step.
            If RegrasPulo.Quantita(N) = 1 Then LabelRegraPulo.Text &= N & ","
        Next
        If LabelRegraPulo.Text <> "" Then LabelRegraPulo.Text = Mid(LabelRegraPulo.Text, 1, LabelRegraPulo.Text.Length - 1)
        ToolTipLabelRegra.SetToolTip(LabelRegraPulo, LabelRegraPulo.Text)
    End Sub

    Public Function VerificaFiltriPuloPosicoes(ColSorteio() As Byte) As String
        Dim M As String = ""

        If Pulo.Attivo Then

            If RegrasPulo.Attivo Then
                Dim NumeroPulosAttivi As Byte = 0, ValorePulo As Integer
                ' In rules mode, each active position whose gap is deselected (Matrice(gap) = 0)
                ' counts as one exception. That count then indexes RegrasPulo.Quantita, so the
                ' array needs an entry for every possible count.
                For N As Byte = 0 To ColSorteio.Length - 2
                    If Pulo.Pulo(N).Attivo Then
                        ValorePulo = ColSorteio(N + 1) - 1 - ColSorteio(N)
                        If Pulo.Pulo(N).Matrice(ValorePulo) = 0 Then NumeroPulosAttivi += 1
                    End If
                Next
                ' The draw fails only when its number of exceptions is not one of the allowed
                ' counts. Individual deselected gaps are tolerated.
                If RegrasPulo.Quantita(NumeroPulosAttivi) = 0 Then 'Deve essere uscito almeno un numero deselezionato a quell'avanzamento
                    M &= "Pulo/Posições: Exeções as regras: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RegrasPulo.Quantita) & " - No Sorteio teve " & Format(NumeroPulosAttivi, "") & " exeções" & vbCrLf
                End If
            Else
                Dim ValorePulo As Integer
                ' Without rules, every active position whose gap is deselected adds its own line.
                ' Positions are shown 1-based as N+1 and N+2.
                For N As Byte = 0 To ColSorteio.Length - 2
                    If Pulo.Pulo(N).Attivo Then
                        ValorePulo = ColSorteio(N + 1) - 1 - ColSorteio(N)
                        If Pulo.Pulo(N).Matrice(ValorePulo) = 0 Then
                            M &= "Pulo/Posições: Posições " & N + 1 & " e " & N + 2 & ": Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Pulo.Pulo(N).Matrice) & " - No Sorteio saiu " & Format(ValorePulo, "") & vbCrLf
                        End If
                    End If
                Next
            End If
        End If

        Return M
    End Function

    Public Sub CaricaPuloRegra(ByRef SR As StreamReader, NumFile As String, ByRef SS1 As String)
        'Carica Pulo Regra
        If NumFile >= 27 Then
            ' Files of version 27 or later hold two lines: the "RegrasPulo" header written by
            ' SalvaPuloRegra, then one character per entry. NumFile is a String compared
            ' numerically through implicit conversion.
            Dim Riga As String = SR.ReadLine : SS1 &= AdicionaSS1(Riga)
            Riga = SR.ReadLine : SS1 &= AdicionaSS1(Riga)
            For N1 As Byte = 0 To RegrasPulo.Quantita.Length - 1
                ' A short line makes Chars throw, and the exception is swallowed, so that entry
                ' keeps whatever value it already had.
                Try : RegrasPulo.Quantita(N1) = Val(Riga.Chars(N1)) : Catch ex As Exception : End Try
            Next
        Else
            For N As Byte = 0 To RegrasPulo.Quantita.Length - 1
                RegrasPulo.Quantita(N) = 0
            Next
        End If
        ' Recomputes RegrasPulo.Attivo and the label from the loaded values, whichever branch ran.
        ControllaRegraPulo() : AssegnaLabelRegrasPulo()
    End Sub

    Public Sub SalvaPuloRegra(SW As StreamWriter)
        SW.WriteLine("RegrasPulo")
        Dim Riga As String = ""
        For N As Byte = 0 To RegrasPulo.Quantita.Length - 1
            ' Values are concatenated without separators. The loader reads one character per
            ' index, so only single-digit values round-trip correctly.
            Riga &= Format(RegrasPulo.Quantita(N), "")
        Next
        SW.WriteLine(Riga)
    End Sub

#End Region 'Regra Pulo

#Region "Pulo PosizioneTotali"

    ''' <summary>
    ''' Builds two rows per total: a caption with the number and a bordered, clickable value box
    ''' named "LPuloPosT" plus N. All sizes are scaled by FW and FH.
    ''' </summary>
    Public Sub DisegnaPuloPosTotais()

        Dim LarghezzaLabel As Integer = 45
        Dim AltezzaLabel As Integer = 30
        Dim CentSep As Integer = 2

        Dim Xa As Integer = 1
        Dim Ya As Integer = 25

        'Inserisce il Pb Freccia
        Dim PbFreccia As New PictureBox
        With PbFreccia
            .Name = "FrecciaPuloPosT"
            .Image = My.Resources.freccia
            .Size = New Size(LarghezzaLabel * FW, 16 * FH)
            .SizeMode = PictureBoxSizeMode.CenterImage
            .BorderStyle = BorderStyle.None
            .Cursor = Cursors.Hand
            ' The arrow sits just below both rows and stays hidden until
            ' AssegnaValoriPuloPosTotais gives it a position and tooltip text.
            .Location = New Point(Xa * FW, (Ya + AltezzaLabel + AltezzaLabel + 3) * FH)
            AddHandler PbFreccia.Click, AddressOf Pb_Click
            .Visible = False
        End With

        PanelPuloPosTotais.Controls.Add(PbFreccia)

        For N As Byte = 0 To Pulo.Totais.Length - 1
            Dim LabN As New Label
            With LabN
                .Text = N
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleCenter
                .Size = New Size(LarghezzaLabel * FW, AltezzaLabel * FH)
                .Location = New Point(Xa * FW, Ya * FH)
                .BorderStyle = BorderStyle.None
            End With
            PanelPuloPosTotais.Controls.Add(LabN)

            Dim LabV As New Label
            With LabV
                .Name = "LPuloPosT" & N
                ' AccessibleName carries the index N, which the click and mouse-enter handlers use
                ' to locate the entry.
                .AccessibleName = N
                .AutoSize = False
                .TextAlign = ContentAlignment.MiddleCenter
                .Size = New Size(LarghezzaLabel * FW, AltezzaLabel * FH)
                .Location = New Point(Xa * FW, (Ya + AltezzaLabel) * FH)
                .BorderStyle = BorderStyle.FixedSingle
                .Cursor = Cursors.Hand
                AddHandler LabV.Click, AddressOf LabPuloPosTotais_Click
            End With
            PanelPuloPosTotais.Controls.Add(LabV)
            ' Each box moves 47 units right: a 45-unit width plus a 2-unit gap.
            Xa += LarghezzaLabel + CentSep
        Next
        AssegnaPuloPosTotais()
        ' The panel grows by 40 units to make room for the arrow row.
        PanelPuloPosTotais.Size = New Size(PanelPuloPosTotais.Width, PanelPuloPosTotais.Height + 40)
    End Sub

    Public Sub AssegnaPuloPosTotais()
        For N As Byte = 0 To Pulo.Totais.Length - 1
            Dim Lab As New Label
            ' Labels are found by name, so this must run after DisegnaPuloPosTotais. Bisque marks
            ' a total that is not selected, Tomato one that is.
            Lab = PanelPuloPosTotais.Controls("LPuloPosT" & N)
            If Pulo.Totais(N) = 0 Then
                Lab.BackColor = Color.Bisque
            Else
                Lab.BackColor = Color.Tomato
            End If
        Next
    End Sub

    Public Function ElaboraPuloPosTotais(Col() As Byte) As Boolean
        Dim OK As Boolean = True

        If Pulo.AttivoTotais Then

            Dim Pulos As Integer = 0
            For N As Byte = 0 To Col.Length - 2
                ' With ascending columns the sum telescopes to last minus first minus (count minus
                ' 1). For example, 15 numbers from 1 to 20 give 20-1-14 = 5.
                Pulos += Col(N + 1) - Col(N) - 1
            Next

            ' Returns False only when the filter is active and this total is not selected. An
            ' inactive filter always returns True.
            If Pulo.Totais(Pulos) = 0 Then OK = False
        End If
        Return OK
    End Function

    Public Function ControllaPuloPosTotais() As Boolean
        Dim OK As Boolean = False
        Pulo.AttivoTotais = False
        ' AttivoTotais is set when at least one total is selected, matching the pattern of
        ' ControllaRegraPulo.
        For N As Byte = 0 To Pulo.Totais.Length - 1
            If Pulo.Totais(N) = 1 Then
                Pulo.AttivoTotais = True
                OK = True
                Exit For
            End If
        Next
        Return OK
    End Function

    Public Sub LabPuloPosTotais_Click(sender As Object, e As EventArgs)
        ' Toggles the selection for the index stored in AccessibleName. Any positive value counts
        ' as selected and is cleared to 0.
        Dim NN As Byte = sender.AccessibleName
        If Pulo.Totais(NN) > 0 Then
            Pulo.Totais(NN) = 0
            sender.BackColor = Color.Bisque
        Else
            Pulo.Totais(NN) = 1
            sender.BackColor = Color.Tomato
        End If
        ' Marks the system as modified so the change can be saved, then calls
        ' M_ControllaPulosPosicoes.
        SistemaModificatoLF = True
        M_ControllaPulosPosicoes()
    End Sub

    Public Sub AssegnaValoriPuloPosTotais_Jalrania()
        ' Same steps as AssegnaValoriPuloPosTotais, run over SorteiosJalrania.
        If IsNothing(SorteiosJalrania) = False Then

            'Pulisce le schede
            For N As Byte = 0 To Pulo.Totais.Length - 1
                Dim LabC As New Label
                LabC = PanelPuloPosTotais.Controls("LPuloPosT" & N)
                LabC.Text = ""
                LabC.ForeColor = Color.Black
            Next

            Dim TT As String = "Pulos Totais dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim PuloSorteio As Byte
            Dim Stringa As String = ""

            'Assegna il valore delle caselle
            Dim VetQuantita(10) As Integer
            For N As Integer = 0 To SorteiosJalrania.Length - 1
                PuloSorteio = 0
                For N1 As Byte = 0 To SorteiosJalrania(N).Colonna.Length - 2
                    PuloSorteio += SorteiosJalrania(N).Colonna(N1 + 1) - SorteiosJalrania(N).Colonna(N1) - 1
                Next
                VetQuantita(PuloSorteio) += 1
                ' Only the last UltimosConc entries are listed in the tooltip. Every entry is
                ' counted in VetQuantita.
                If N + UltimosConc >= SorteiosJalrania.Length Then
                    Stringa &= Format(SorteiosJalrania(N).Numero, "").PadLeft(4, " ") & " -   " & PuloSorteio & "|"
                End If
            Next

            'Riordina Testo decrescente per ToolTip
            Dim Stringhe As String() = {"|"}
            Dim Strings As String() = Stringa.Split(Stringhe, StringSplitOptions.RemoveEmptyEntries)
            For N As Integer = Strings.Length - 1 To 0 Step -1
                TT &= Strings(N) & vbCrLf
            Next

            'Posiziona la freccia
            Dim PbFreccia As New PictureBox
            PbFreccia = PanelPuloPosTotais.Controls("FrecciaPuloPosT")
            PbFreccia.AccessibleDescription = TT
            PbFreccia.Visible = True
            Dim Lab As New Label
            Lab = PanelPuloPosTotais.Controls("LPuloPosT" & Format(PuloSorteio, ""))
            Lab.ForeColor = Color.Red
            PbFreccia.Location = New Point(Lab.Location.X, PbFreccia.Location.Y)

            'Assegna le quantita
            For N As Byte = 0 To VetQuantita.Length - 1
                Dim Label As New Label
                Label = PanelPuloPosTotais.Controls("LPuloPosT" & Format(N, ""))
                Label.Text = VetQuantita(N)
                Label.AccessibleDescription = ScriveToolTipTextPuloPosTotais(N)
                RemoveHandler Label.MouseEnter, AddressOf MouseSopraLabelPuloPosTotais_MouseEnter
                RemoveHandler Label.MouseLeave, AddressOf MouseEsceDaLabelPuloPosTotais_MouseLeave
                AddHandler Label.MouseEnter, AddressOf MouseSopraLabelPuloPosTotais_MouseEnter
                AddHandler Label.MouseLeave, AddressOf MouseEsceDaLabelPuloPosTotais_MouseLeave
            Next
        End If


    End Sub

    ''' <summary>
    ''' Clears the boxes, counts how many past draws had each total gap, shows the counts, and
    ''' points the arrow at the total of the last draw in Sorteios.
    ''' </summary>
    Public Sub AssegnaValoriPuloPosTotais()
        If IsNothing(Sorteios) = False Then

            'Pulisce le schede
            For N As Byte = 0 To Pulo.Totais.Length - 1
                Dim LabC As New Label
                LabC = PanelPuloPosTotais.Controls("LPuloPosT" & N)
                LabC.Text = ""
                LabC.ForeColor = Color.Black
            Next

            Dim TT As String = "Pulos Totais dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim PuloSorteio As Byte
            Dim Stringa As String = ""

            'Assegna il valore delle caselle
            Dim VetQuantita(10) As Integer
            For N As Integer = 0 To Sorteios.Length - 1
                PuloSorteio = 0
                For N1 As Byte = 0 To Sorteios(N).Colonna.Length - 2
                    PuloSorteio += Sorteios(N).Colonna(N1 + 1) - Sorteios(N).Colonna(N1) - 1
                Next
                ' VetQuantita has indices 0 to 10, the range a 15-of-25 draw can produce (25-1-14
                ' = 10 at most).
                VetQuantita(PuloSorteio) += 1
                ' The condition keeps N >= Length - UltimosConc. For example, with 100 draws and
                ' UltimosConc 10, draws 90 to 99 are listed.
                If N + UltimosConc >= Sorteios.Length Then
                    Stringa &= Format(Sorteios(N).Numero, "").PadLeft(4, " ") & " -   " & PuloSorteio & "|"
                End If
            Next

            'Riordina Testo decrescente per ToolTip
            Dim Stringhe As String() = {"|"}
            Dim Strings As String() = Stringa.Split(Stringhe, StringSplitOptions.RemoveEmptyEntries)
            ' Pieces were appended oldest first, so walking them backwards puts the newest contest
            ' at the top of the tooltip.
            For N As Integer = Strings.Length - 1 To 0 Step -1
                TT &= Strings(N) & vbCrLf
            Next

            'Posiziona la freccia
            Dim PbFreccia As New PictureBox
            PbFreccia = PanelPuloPosTotais.Controls("FrecciaPuloPosT")
            PbFreccia.AccessibleDescription = TT
            PbFreccia.Visible = True
            Dim Lab As New Label
            ' PuloSorteio still holds the total from the loop's last iteration, so the red text
            ' and the arrow mark the most recent draw.
            Lab = PanelPuloPosTotais.Controls("LPuloPosT" & Format(PuloSorteio, ""))
            Lab.ForeColor = Color.Red
            PbFreccia.Location = New Point(Lab.Location.X, PbFreccia.Location.Y)

            'Assegna le quantita
            For N As Byte = 0 To VetQuantita.Length - 1
                Dim Label As New Label
                Label = PanelPuloPosTotais.Controls("LPuloPosT" & Format(N, ""))
                Label.Text = VetQuantita(N)
                ' ScriveToolTipTextPuloPosTotais reads the label's Text, so it must run after the
                ' count is assigned on the line above.
                Label.AccessibleDescription = ScriveToolTipTextPuloPosTotais(N)
                ' Removing each handler before adding it keeps repeated calls from stacking
                ' duplicate subscriptions.
                RemoveHandler Label.MouseEnter, AddressOf MouseSopraLabelPuloPosTotais_MouseEnter
                RemoveHandler Label.MouseLeave, AddressOf MouseEsceDaLabelPuloPosTotais_MouseLeave
                AddHandler Label.MouseEnter, AddressOf MouseSopraLabelPuloPosTotais_MouseEnter
                AddHandler Label.MouseLeave, AddressOf MouseEsceDaLabelPuloPosTotais_MouseLeave
            Next
        End If


    End Sub

    Public Sub MouseEsceDaLabelPuloPosTotais_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePulo.Text = ""
    End Sub

    Public Sub MouseSopraLabelPuloPosTotais_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' Finds the label through its AccessibleName index and shows the text that
            ' AssegnaValoriPuloPosTotais stored in AccessibleDescription. Any exception is passed
            ' to InviaEmailErrori instead of propagating.
            Dim N As Byte = Val(sender.AccessibleName)
            Dim Label As New Label
            Label = PanelPuloPosTotais.Controls("LPuloPosT" & Format(N, ""))
            LabelDescrizionePulo.Text = Label.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Function ScriveToolTipTextPuloPosTotais(C As Byte) As String
        Dim SS As String = ""
        Dim LabelTesto As New Label
        Dim Quantita As Integer = 0
        LabelTesto = PanelPuloPosTotais.Controls("LPuloPosT" & Format(C, ""))
        ' A blank label counts as zero, so this gives sensible text before any counts are
        ' assigned.
        If Trim(LabelTesto.Text) <> "" Then
            Quantita = Val(LabelTesto.Text)
        End If
        Dim VettTempo As String
        If Quantita = 1 Then
            VettTempo = "concurso"
        Else
            VettTempo = "concursos"
        End If
        Dim VettEspacio As String
        ' Wording is singular or plural for both parts. For example, C=3 with a count of 1 gives "
        ' Em 1 concurso teve 3 espaços totais", and a count of 0 gives "   Em nenhum concurso teve
        ' 3 espaços totais".
        If C = 1 Then VettEspacio = " espaço total" Else VettEspacio = " espaços totais"
        If Quantita = 0 Then
            SS = "   Em nenhum concurso teve " & C & VettEspacio
        Else
            SS = "   Em " & Quantita & " " & VettTempo & " teve " & C & VettEspacio
        End If
        Return SS
    End Function

    Public Function VerificaFiltriPulosPosTotais(ColSorteio() As Byte) As String
        Dim M As String = ""

        If Pulo.AttivoTotais Then

            Dim Pulos As Integer = 0
            ' Computes the same total as ElaboraPuloPosTotais, but returns a message listing the
            ' selected totals instead of a Boolean.
            For N As Byte = 0 To ColSorteio.Length - 2
                Pulos += ColSorteio(N + 1) - ColSorteio(N) - 1
            Next

            If Pulo.Totais(Pulos) = 0 Then
                M &= "Pulos Totais: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Pulo.Totais) & " - No Sorteio saiu " & Format(Pulos, "") & vbCrLf
            End If
        End If

        Return M

    End Function


#End Region 'Pulo Posizione Totali

End Class
