' Reduces lottery number columns to a "nove fora" digit by summing numbers, summing the decimal
' digits of that sum and folding with Leva9, and uses that digit in two filters and in on-screen
' statistics. The statistics filter keys each column by a triple "a-b-c", one digit each for
' positions 1-5, 6-10 and 11-15. It is built from a draw range, edited in BoxFiltroEstatisticas
' and kept in FiltroEstNovefora. The simple filter keeps one 0/1 flag per digit in
' NovesFora.NovesF, edited by clicking labels. DisegnaNovesFora must run before the routines that
' fetch the labels "LnoveF"+index and the picture box "FrecciaNoveFora" by name, and each Carica
' routine must read the stream where its Salva counterpart wrote.
Imports System.IO

Module M_NoveFora
    ''' <summary>
    ''' Shared statistics-filter state, read by the Elabora, Verifica and Salva routines below. Each
    ''' reset sets Ativa to False, both draw bounds to -1 and empties ListaFiltro.
    ''' </summary>
    Public FiltroEstNovefora As TipoFiltroEstGeral = NuovoFiltroEstGeral()
#Region "Filtro Est Novefora"
    ''' <summary>
    ''' Opens the statistics dialog for this filter. Confirming with a non-empty list activates it,
    ''' and any other outcome clears it.
    ''' </summary>
    Public Sub ButtonFiltroEstNovefora_Click_Sub()

        ' variabile per ripristinare la lista originale se si preme sul tasto Annulla nella BoxFiltroEstatisticas
        ListaFiltrosEstGeral = FiltroEstNovefora

        BoxFiltroEstatisticas.PropertyNomeFiltro = "Noves fora"
        ' Both conditions are evaluated, and a dialog that sets its name property to "abort"
        ' counts as cancelled even if it returns OK.
        If BoxFiltroEstatisticas.ShowDialog = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then

            FiltroEstNovefora = ListaFiltrosEstGeral

            Rem controlla se ha combinazioni
            If FiltroEstNovefora.ListaFiltro.Count > 0 Then
                ' If the confirmed list is empty, the active flag and checkbox are left as they
                ' were.
                FiltroEstNovefora.Ativa = True
                Lotofacil.CbAtivarFiltroEstNovefora.Enabled = True
                Lotofacil.CbAtivarFiltroEstNovefora.Checked = True
            End If
        Else
            ' Cancel resets the filter fully, including the draw range, so
            ' ElaboraFiltroEstatisticasNovefora and the save routine see an empty filter.
            FiltroEstNovefora.Ativa = False
            Lotofacil.CbAtivarFiltroEstNovefora.Enabled = False
            Lotofacil.CbAtivarFiltroEstNovefora.Checked = False
            FiltroEstNovefora.SorteioInicio = -1
            FiltroEstNovefora.SorteioFim = -1
            FiltroEstNovefora.ListaFiltro.Clear()

        End If

        ' The dialog is disposed after every use, whatever the result.
        BoxFiltroEstatisticas.Dispose()
    End Sub
    ''' <summary>
    ''' Appends one entry per triple to ListaFiltrosEstGeral, 9 x 9 x 9 = 729 in all, in order
    ''' 0-0-0, 0-0-1 ... 8-8-8. For each triple it scans draws SorF down to SorI and records the
    ''' Numero of every draw whose triple matches. The existing list is not cleared first.
    ''' </summary>
    Public Sub CreaFiltroEstNovefora(ByVal SorI As Integer, ByVal SorF As Integer)

        Dim Novefora1 As Integer
        Dim Novefora2 As Integer
        Dim Novefora3 As Integer
        Dim NF1 As Byte
        Dim NF2 As Byte
        Dim AsTraza As String

        Dim W As Integer = 0

        ' 729 matches the number of triples generated by the three nested 0..8 loops.
        BoxFiltroEstatisticas.Barra.Maximum = 729

        ' Each draw's triple is recomputed once per generated triple, so every draw in the range
        ' is processed 729 times.
        For NF1 = 0 To 8
            For NF2 = 0 To 8
                For NF3 As Byte = 0 To 8

                    AsTraza = NF1 & "-" & NF2 & "-" & NF3

                    Dim TempN As New TipoFiltroEstatisticas
                    TempN.StringaEst = AsTraza
                    TempN.ListaSorteios = New List(Of Integer)
                    TempN.Quantidade = 0
                    TempN.Selecionado = 0

                    Rem controlla
                    For x1 As Integer = SorF To SorI Step -1

                        Rem crea nove fora 1
                        Novefora1 = CalcolaNovefora(1, 5, Sorteios(x1).Colonna)
                        Rem crea nove fora 2
                        Novefora2 = CalcolaNovefora(6, 10, Sorteios(x1).Colonna)
                        Rem crea nove fora 3
                        Novefora3 = CalcolaNovefora(11, 15, Sorteios(x1).Colonna)
                        Rem crea stringa controllo con i tre nove fora
                        Dim NF As String = Novefora1 & "-" & Novefora2 & "-" & Novefora3
                        ' Triples are compared as strings, so "1-2-3" must be built with the same
                        ' "-" separator as the draw triple.
                        If AsTraza = NF Then
                            TempN.ListaSorteios.Add(Sorteios(x1).Numero)
                            TempN.Quantidade += 1
                        End If

                    Next
                    ' The progress bar advances only on every tenth entry, to W = 0, 10, ... 720.
                    If W Mod 10 = 0 Then BoxFiltroEstatisticas.Barra.Value = W
                    W += 1
                    ' Entries with no matching draw are still added, with Quantidade 0 and an
                    ' empty ListaSorteios.
                    ListaFiltrosEstGeral.ListaFiltro.Add(TempN)
                Next

            Next
        Next
    End Sub
    ''' <summary>
    ''' Single-pass variant: it computes each draw's triple once and passes it with the draw number
    ''' to the dialog's VerificaFiltroEstGeral. This avoids the 729 rescans of
    ''' CreaFiltroEstNovefora.
    ''' </summary>
    Public Sub CreaFiltroEstNovefora2(ByVal SorI As Integer, ByVal SorF As Integer)

        Dim Novefora1 As Integer
        Dim Novefora2 As Integer
        Dim Novefora3 As Integer

        Dim NovoS() As TipoSorteios
        ' The draw source follows EstatisticaJalraniaAttiva, the same switch used by
        ' CreaBoxEstatisticaNoveForas.
        If EstatisticaJalraniaAttiva = True Then
            NovoS = SorteiosJalrania
        Else
            NovoS = Sorteios
        End If
        Dim NF As String

        Dim W As Integer = 0

        ' Draws are visited from the highest index SorF down to SorI.
        For x1 As Integer = SorF To SorI Step -1

            ' The test uses the draw index x1 while the bar is set to the counter W. For example,
            ' with SorF = 25 the updates happen at x1 = 20 (W = 5) and x1 = 10 (W = 15).
            If x1 Mod 10 = 0 Then BoxFiltroEstatisticas.Barra.Value = W
            W += 1
            Rem crea nove fora 1
            Novefora1 = CalcolaNovefora(1, 5, NovoS(x1).Colonna)
            Rem crea nove fora 2
            Novefora2 = CalcolaNovefora(6, 10, NovoS(x1).Colonna)
            Rem crea nove fora 3
            Novefora3 = CalcolaNovefora(11, 15, NovoS(x1).Colonna)
            Rem crea stringa controllo con i tre nove fora
            NF = Novefora1 & "-" & Novefora2 & "-" & Novefora3
            ' What is recorded per triple is decided by the dialog, and this loop supplies only
            ' the triple string and the draw number.
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(NF, NovoS(x1).Numero)
        Next
    End Sub
    ''' <summary>
    ''' Positions x and y are 1-based and inclusive. For example, x = 1 and y = 5 sums Col(0) to
    ''' Col(4), so Col must hold at least y entries.
    ''' </summary>
    Public Function CalcolaNovefora(ByVal x As Byte, ByVal y As Byte, ByVal Col() As Byte) As Integer

        Dim SommaTotale As Integer
        ' Sum of 10, 11, 12, 13, 14 = 60, whose digits give 6. Sum of 3, 7, 9, 12, 14 = 45, whose
        ' digits give 9, and Leva9 turns that into 0.
        For x1 As Byte = x - 1 To y - 1
            SommaTotale += Col(x1)
        Next
        ' The sum is turned into its decimal text so that each digit can be read and added by Val.
        Dim StringaSomma As String = Format(SommaTotale, "")
        Dim NF1 As Integer = 0
        For x1 As Byte = 0 To StringaSomma.Length - 1
            NF1 += Val(StringaSomma(x1))
        Next
        ' Values below 9 are already final, so only 9 and above are folded.
        If NF1 >= 9 Then
            NF1 = Leva9(NF1)
        End If

        Return NF1
    End Function
    ''' <summary>
    ''' Returns False only when the checkbox is on and the column's triple matches an entry with
    ''' Selecionado = 0. A triple missing from the list, or an empty list, lets the column pass.
    ''' </summary>
    Public Function ElaboraFiltroEstatisticasNovefora(ByVal Col() As Byte) As Boolean

        Dim CheckNF As Boolean = True

        ' The gate is the checkbox state, not FiltroEstNovefora.Ativa.
        If Lotofacil.CbAtivarFiltroEstNovefora.Checked = True Then

            Rem crea nove fora 1
            Dim Novefora1 As Integer = CalcolaNovefora(1, 5, Col)
            Rem crea nove fora 2
            Dim Novefora2 As Integer = CalcolaNovefora(6, 10, Col)
            Rem crea nove fora 3
            Dim Novefora3 As Integer = CalcolaNovefora(11, 15, Col)
            Rem crea stringa controllo con i tre nove fora
            Dim NF As String = Novefora1 & "-" & Novefora2 & "-" & Novefora3

            Rem controlla
            For x1 As Integer = 0 To FiltroEstNovefora.ListaFiltro.Count - 1
                ' The first matching unselected entry decides, and the loop exits there.
                If FiltroEstNovefora.ListaFiltro(x1).StringaEst = NF Then
                    If FiltroEstNovefora.ListaFiltro(x1).Selecionado = 0 Then
                        CheckNF = False
                        Exit For
                    End If
                End If
            Next
        End If

        Return CheckNF
    End Function
    ''' <summary>
    ''' Reports the Ativa flag as is.
    ''' </summary>
    Public Function ControllaFiltroEstNovefora() As Boolean
        If FiltroEstNovefora.Ativa = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes the "EstNovefora" header and the entry count. A non-zero count is followed by Ativa,
    ''' the two bounds and one line per entry, e.g. "3|1&amp;4-0-7&amp;2510|2488|2301" for
    ''' Quantidade 3, Selecionado 1, triple 4-0-7 and its draws.
    ''' </summary>
    Public Sub SalvaFiltroEstNovefora(ByVal SW As StreamWriter) ' Saves Nove fora filter status

        SW.WriteLine("EstNovefora")
        ' The count is always written, even when zero, because CaricaFiltroEstNovefora reads it to
        ' decide how many more lines follow.
        SW.WriteLine(FiltroEstNovefora.ListaFiltro.Count)

        If FiltroEstNovefora.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstNovefora.Ativa) ' Filtro Attivato si/no
            SW.WriteLine(FiltroEstNovefora.SorteioInicio) ' Numero sorteio inizio
            SW.WriteLine(FiltroEstNovefora.SorteioFim) ' Numero sorteio fine

            For x2 As Integer = 0 To FiltroEstNovefora.ListaFiltro.Count - 1

                Dim str As String = ""
                ' "|" separates Quantidade from Selecionado inside the first "&" field. The triple
                ' uses "-", so it never clashes with either separator.
                str = str & FiltroEstNovefora.ListaFiltro(x2).Quantidade & "|" 'Quantità
                str = str & FiltroEstNovefora.ListaFiltro(x2).Selecionado & "&" ' stato di selezione
                str = str & FiltroEstNovefora.ListaFiltro(x2).StringaEst & "&" ' stringa filtro
                ' Draw numbers are joined by "|" without a trailing one. An entry without draws
                ' therefore ends with "&".
                For x3 As Integer = 0 To FiltroEstNovefora.ListaFiltro(x2).ListaSorteios.Count - 1 ' lista numeri dei sorteios
                    str = str & FiltroEstNovefora.ListaFiltro(x2).ListaSorteios(x3)
                    If x3 < FiltroEstNovefora.ListaFiltro(x2).ListaSorteios.Count - 1 Then
                        str = str & "|"
                    End If
                Next
                SW.WriteLine(str)

            Next
        End If

    End Sub
    ''' <summary>
    ''' Counterpart of SalvaFiltroEstNovefora. It always resets the filter first, so a file below
    ''' format 59, or one that fails ControlarFiltroEst, leaves it empty and inactive.
    ''' </summary>
    Public Sub CaricaFiltroEstNovefora(ByRef SR As StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)

        FiltroEstNovefora.Ativa = False
        Lotofacil.CbAtivarFiltroEstNovefora.Checked = False
        Lotofacil.CbAtivarFiltroEstNovefora.Enabled = False
        FiltroEstNovefora.SorteioInicio = -1
        FiltroEstNovefora.SorteioFim = -1
        FiltroEstNovefora.ListaFiltro.Clear()

        ' For VerFile below 59 nothing is read, and the stream stays where the caller left it.
        If VerFile >= 59 Then

            Dim Str As String = SR.ReadLine()
            SS1 &= AdicionaSS1(Str)
            ' Both the header and the count are appended to SS1 through AdicionaSS1, in the order
            ' they were read.
            Dim QNF As Integer = Val(SR.ReadLine())
            SS1 &= AdicionaSS1(Format(QNF, ""))

            If QNF > 0 Then

                ' The line holds the Boolean text written by Salva ("True" or "False") and is
                ' converted implicitly on assignment.
                FiltroEstNovefora.Ativa = SR.ReadLine() ' Filtro Attivato si/no
                Lotofacil.CbAtivarFiltroEstNovefora.Checked = FiltroEstNovefora.Ativa
                Lotofacil.CbAtivarFiltroEstNovefora.Enabled = True

                FiltroEstNovefora.SorteioInicio = Val(SR.ReadLine()) ' Numero sorteio inizio
                FiltroEstNovefora.SorteioFim = Val(SR.ReadLine()) ' Numero sorteio fine

                For x2 As Integer = 0 To QNF - 1
                    Dim Str2 As String = SR.ReadLine()
                    ' Splitting on "&" gives three parts: "Quantidade|Selecionado", the triple,
                    ' and the "|"-joined draw list.
                    Dim Str3() = Str2.Split("&")
                    Dim Str4 = Str3(0).Split("|")

                    Dim TempN As New TipoFiltroEstatisticas
                    TempN.Quantidade = Val(Str4(0))
                    TempN.Selecionado = Val(Str4(1))
                    TempN.StringaEst = Str3(1)
                    TempN.ListaSorteios = New List(Of Integer)
                    ' RemoveEmptyEntries turns the empty third part of a draw-less entry into zero
                    ' draws instead of one Val("") entry.
                    Dim Str5() = Str3(2).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
                    For x3 As Integer = 0 To Str5.Length - 1
                        TempN.ListaSorteios.Add(Val(Str5(x3)))
                    Next
                    FiltroEstNovefora.ListaFiltro.Add(TempN)
                Next

                ' If ControlarFiltroEst rejects the loaded filter, the same full reset as at the
                ' start is applied.
                If ControlarFiltroEst(FiltroEstNovefora) = False Then
                    FiltroEstNovefora.Ativa = False
                    Lotofacil.CbAtivarFiltroEstNovefora.Checked = False
                    Lotofacil.CbAtivarFiltroEstNovefora.Enabled = False
                    FiltroEstNovefora.SorteioInicio = -1
                    FiltroEstNovefora.SorteioFim = -1
                    FiltroEstNovefora.ListaFiltro.Clear()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns an explanation when the filter would reject the given draw, and an empty string
    ''' otherwise or when Ativa is False.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstNovefora(ByVal ConcN As Integer, ByVal ColSorteio() As Byte) As String
        Dim Str As String = ""
        Dim NF As String
        If FiltroEstNovefora.Ativa = True Then
            Rem controla concurso inizio fim
            If ConcN >= FiltroEstNovefora.SorteioInicio And ConcN <= FiltroEstNovefora.SorteioFim Then
                ' A contest inside SorteioInicio..SorteioFim returns this notice at once, and the
                ' triple is not checked.
                Str = "Filtro Estatísticas Nove fora: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbNewLine
                Return Str
            End If
            Rem crea nove fora 1
            Dim Novefora1 As Integer = CalcolaNovefora(1, 5, ColSorteio)
            Rem crea nove fora 2
            Dim Novefora2 As Integer = CalcolaNovefora(6, 10, ColSorteio)
            Rem crea nove fora 3
            Dim Novefora3 As Integer = CalcolaNovefora(11, 15, ColSorteio)
            Rem crea stringa controllo con i tre nove fora
            NF = Novefora1 & "-" & Novefora2 & "-" & Novefora3
            Rem Controlla
            For x As Integer = 0 To FiltroEstNovefora.ListaFiltro.Count - 1
                ' The loop does not exit, so if several entries share the triple, the last
                ' unselected one writes the message.
                If FiltroEstNovefora.ListaFiltro(x).StringaEst = NF Then
                    If FiltroEstNovefora.ListaFiltro(x).Selecionado = 0 Then ' 0 non selezionata / non uscita / 1 selezionato
                        ' The first stored draw number is quoted, or nothing if the entry has
                        ' none.
                        Dim Sorteio As String = If(FiltroEstNovefora.ListaFiltro(x).ListaSorteios.Count > 0, Format(FiltroEstNovefora.ListaFiltro(x).ListaSorteios(0), ""), "")
                        Str = "Filtro Estatísticas Nove fora: Combinação " & NF & ", saiu no sorteio " & Sorteio & " - Combinação não selecionada." & vbNewLine
                    End If
                End If
            Next

        End If
        Return Str
    End Function
#End Region
#Region "Filtro NoveFora"
    ''' <summary>
    ''' The triple reads positions 1 to 15, so the group is enabled only for DezJogo = 15. Otherwise
    ''' it is disabled and deactivated, but its list is kept.
    ''' </summary>
    Public Sub AssegnaDaDezJogoGbFiltroEstNovefora() ' Al cambiar della scelta dez jogo
        If DezJogo = 15 Then
            Lotofacil.GbFiltroEstNovefora.Enabled = True
            Exit Sub
        End If
        Lotofacil.GbFiltroEstNovefora.Enabled = False
        Lotofacil.CbAtivarFiltroEstNovefora.Checked = False
        FiltroEstNovefora.Ativa = False
    End Sub
    ''' <summary>
    ''' After a statistic loads, the edit button is always enabled, and the checkbox is switched off
    ''' only when there are no entries to apply.
    ''' </summary>
    Public Sub AssegnaDaEstatisticaCarregadaEstNovefora()
        If FiltroEstNovefora.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstNovefora.Checked = False
            Lotofacil.CbAtivarFiltroEstNovefora.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstNovefora.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds two label rows, one column per NovesF element, plus a hidden arrow below them. The
    ''' lower labels, named "LnoveF"+index with the index in AccessibleName, are the ones every
    ''' later routine fetches and clicks.
    ''' </summary>
    Public Sub DisegnaNovesFora()

        Dim A As Integer = 45
        Dim H1 As Integer = 30
        Dim H As Integer = 2
        Dim S As Integer = 1
        Dim Y As Integer = 1

        Dim Freccia As New PictureBox
        Freccia.Name = "FrecciaNoveFora"
        Freccia.Image = My.Resources.freccia
        Freccia.Size = New Size(A * FW, 16 * FH)
        Freccia.SizeMode = PictureBoxSizeMode.CenterImage
        Freccia.BorderStyle = Windows.Forms.BorderStyle.None
        Freccia.Cursor = Cursors.Hand
        ' Vertical offset Y + H1 + H1 + 3 = 64 places the arrow just under both 30-high label
        ' rows.
        Freccia.Location = New Point(S * FW, (Y + H1 + H1 + 3) * FH)

        AddHandler Freccia.Click, AddressOf Lotofacil.BoxEst_Click

        ' The arrow stays hidden until AssegnaValoriNovesFora or its Jalrania variant moves it
        ' under the latest digit.
        Freccia.Visible = False
        Lotofacil.PanelNovesFora.Controls.Add(Freccia)

        ' The left offset S starts at 1 and grows by A + H = 47 per column, so columns start at 1,
        ' 48, 95 and so on.
        For x As Byte = 0 To NovesFora.NovesF.Length - 1

            Dim LabNovesF As New Label
            LabNovesF.Text = x
            LabNovesF.AutoSize = False
            LabNovesF.TextAlign = ContentAlignment.MiddleCenter
            LabNovesF.Size = New Size(A * FW, H1 * FH)
            LabNovesF.Location = New Point(S * FW, Y * FH)
            LabNovesF.BorderStyle = BorderStyle.None
            Lotofacil.PanelNovesFora.Controls.Add(LabNovesF)

            Dim LabNovesF2 As New Label
            ' The click and mouse-enter handlers read the index back from AccessibleName, and
            ' other routines look the label up by this Name.
            LabNovesF2.Name = "LnoveF" & x
            LabNovesF2.AccessibleName = x
            LabNovesF2.AutoSize = False
            LabNovesF2.TextAlign = ContentAlignment.MiddleCenter
            LabNovesF2.Size = New Size(A * FW, H1 * FH)
            LabNovesF2.Location = New Point(S * FW, (Y + H1) * FH)
            LabNovesF2.BorderStyle = BorderStyle.FixedSingle
            LabNovesF2.Cursor = Cursors.Hand
            Rem aggiunge eventi
            AddHandler LabNovesF2.Click, AddressOf LabNovesFora_Click
            Lotofacil.PanelNovesFora.Controls.Add(LabNovesF2)

            S += A + H
        Next

    End Sub
    ''' <summary>
    ''' Repaints the lower labels from NovesF, using the same two colours LabNovesFora_Click
    ''' toggles.
    ''' </summary>
    Public Sub AssegnaNovesFora()
        For x As Byte = 0 To NovesFora.NovesF.Length - 1

            Dim LabNovesF2 As New Label
            LabNovesF2 = Lotofacil.PanelNovesFora.Controls("LnoveF" & x)

            ' Any non-zero value is shown as selected.
            If NovesFora.NovesF(x) = 0 Then
                LabNovesF2.BackColor = Color.Bisque
            Else
                LabNovesF2.BackColor = Color.Tomato
            End If

        Next
    End Sub
    ''' <summary>
    ''' Uses the whole column, not a five-position slice. For example, a column summing to 195 gives
    ''' 1+9+5 = 15, Leva9 gives 6, and the column passes only if NovesF(6) = 1. With Attivo False
    ''' every column passes.
    ''' </summary>
    Public Function ElaboraNovesFora(ByVal Col() As Byte) As Boolean
        If NovesFora.Attivo = True Then

            Rem somma tutti i numeri della colonna
            Dim Som As Integer = 0
            ' Same digit-sum and fold steps as CalcolaNovefora, applied from position 0 to the end
            ' of Col.
            For x As Byte = 0 To Col.Length - 1
                Som += Col(x)
            Next
            Rem trasforma la somma in una stringa (solo dopo possiamo manipolare tutti i numeri delle migliaia)
            Dim StringaSomma As String = Format(Som, "")
            Dim NF1 As Integer = 0
            Rem sommiamo tutti i numeri della stringa trans. in una colonna
            For x As Byte = 0 To StringaSomma.Length - 1
                NF1 += Val(StringaSomma(x))
            Next
            Rem se la somma del nove fora è maggiore o uguale 9, togliamo 9
            If NF1 >= 9 Then
                NF1 = Leva9(NF1)
            End If

            ' The reduced digit is used directly as the NovesF index.
            If NovesFora.NovesF(NF1) = 1 Then
                Return True
            Else
                Return False
            End If

        End If
        Return True
    End Function
    ''' <summary>
    ''' Sets Attivo to whether any NovesF element equals 1 and returns the same value. In this
    ''' module Attivo is recomputed only here, so ElaboraNovesFora and VerificaFiltriNoveFora rely
    ''' on this call after the flags change.
    ''' </summary>
    Public Function ControllaNovesFora() As Boolean
        Dim Ris As Boolean = False
        NovesFora.Attivo = False
        For x As Byte = 0 To NovesFora.NovesF.Length - 1
            If NovesFora.NovesF(x) = 1 Then
                NovesFora.Attivo = True
                Ris = True
                Exit For
            End If
        Next
        Return Ris
    End Function
    ''' <summary>
    ''' With BoxEstatisticas open, a click lists the draws whose Estatistica text equals the clicked
    ''' digit. Otherwise it toggles that digit's flag.
    ''' </summary>
    Public Sub LabNovesFora_Click(sender As Object, e As EventArgs)
        ' The clicked label's AccessibleName, set in DisegnaNovesFora, gives the digit.
        Dim X As Byte = sender.AccessibleName
        ' Created decides the mode, so the same label acts as a report link while the statistics
        ' box exists.
        If BoxEstatisticas.Created Then
            Dim A1 As String = Format(X, "")
            Dim A2 As String = ""
            For x1 As Integer = 0 To [BoxEstatisticas].Lista.Count - 1
                If BoxEstatisticas.Lista(x1).Estatistica = A1 Then
                    A2 &= BoxEstatisticas.Lista(x1).Sorteio & vbNewLine
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = A2
            BoxEstatisticasSorteios.Show()
        Else
            ' Values 1 and above become 0 and 0 becomes 1, with the colour kept in step with
            ' AssegnaNovesFora.
            If NovesFora.NovesF(X) > 0 Then
                NovesFora.NovesF(X) = 0
                sender.BackColor = Color.Bisque
            Else
                NovesFora.NovesF(X) = 1
                sender.BackColor = Color.Tomato
            End If
            ' Marks the system as modified only when flags actually change, not when a draw list
            ' is shown.
            SistemaModificatoLF = True
        End If
        M_VerificaAsteriscoAbaNoveFora()
    End Sub
    ''' <summary>
    ''' Same steps as AssegnaValoriNovesFora, but over SorteiosJalrania.
    ''' </summary>
    Public Sub AssegnaValoriNovesFora_Jalrania()
        ' Estatistica noves fora nei ultimi concorsi - RONALDO
        If IsNothing(SorteiosJalrania) Then Exit Sub
        Dim NumeroMag As Integer

        ' Clears the counts and any red highlight left by an earlier call before recounting.
        For X As Byte = 0 To NovesFora.NovesF.Length - 1
            Dim Label As New Label
            Label = Lotofacil.PanelNovesFora.Controls("LnoveF" & X)
            Label.Text = ""
            Label.ForeColor = Color.Black
        Next

        ' Report header for the arrow. The per-draw lines are appended below it, newest first.
        Dim StringaGrafico As String = "Noves fora dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbNewLine & vbNewLine & "        Soma - Nove fora" & vbNewLine
        Dim StringaPicture As String = ""
        Dim NovFora(0 To 8) As Integer
        ' Every draw is counted in the histogram, and only the last UltimosConc draws go into the
        ' report.
        For X1 As Integer = 0 To ModuleGlobale.SorteiosJalrania.Length - 1
            Dim Som As Integer = 0
            For x2 As Byte = 0 To ModuleGlobale.SorteiosJalrania(X1).Colonna.Length - 1
                Som += ModuleGlobale.SorteiosJalrania(X1).Colonna(x2)
            Next
            Dim StringaSomma As String = Format(Som, "")
            NumeroMag = 0
            For x2 As Byte = 0 To StringaSomma.Length - 1
                NumeroMag += Val(StringaSomma(x2))
            Next
            If NumeroMag >= 9 Then
                NumeroMag = Leva9(NumeroMag)
            End If
            ' NovFora(d) ends up as the number of draws whose reduced digit is d.
            NovFora(NumeroMag) += 1
            ' True for the last UltimosConc indices: with Length 100 and UltimosConc 10, X1 = 90
            ' to 99 qualify.
            If X1 + Lotofacil.UltimosConc >= ModuleGlobale.SorteiosJalrania.Length Then
                StringaPicture &= Format(ModuleGlobale.SorteiosJalrania(X1).Numero, "").PadLeft(4, " ") & " -   " & StringaSomma & " - " & NumeroMag & "|"
            End If
        Next
        Dim Divisori() As String = New String() {"|"}
        ' Lines are first joined with "|" and then split, so the trailing "|" gives no empty line.
        Dim LinesGrafico() As String = StringaPicture.Split(Divisori, StringSplitOptions.RemoveEmptyEntries)
        ' Reverse order puts the highest-index draw at the top of the report.
        For x1 As Integer = LinesGrafico.Length - 1 To 0 Step -1
            StringaGrafico &= LinesGrafico(x1) & vbNewLine
        Next

        Dim Freccia As New PictureBox
        Freccia = Lotofacil.PanelNovesFora.Controls("FrecciaNoveFora")
        ' The report is kept on the arrow for display elsewhere.
        Freccia.AccessibleDescription = StringaGrafico
        Freccia.Visible = True
        Dim Label2 As New Label
        ' NumeroMag still holds the digit of the last draw processed, and that label is marked
        ' red. With no draws it is 0.
        Label2 = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(NumeroMag, ""))
        Label2.ForeColor = Color.Red
        ' Only X changes, so the arrow keeps the height set in DisegnaNovesFora.
        Freccia.Location = New Point(Label2.Location.X, Freccia.Location.Y)

        For x As Byte = 0 To NovFora.Length - 1
            Dim LabelX As New Label
            LabelX = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(x, ""))
            If NovFora(x) = 0 Then
                LabelX.Text = ""
            Else
                LabelX.Text = NovFora(x)
            End If
            ' The tooltip text is built after the label text is set, because
            ' ScriveToolTipTextNovesFora reads the count from Label.Text.
            LabelX.AccessibleDescription = M_NoveFora.ScriveToolTipTextNovesFora(x)
            ' Removing before adding keeps repeated calls from attaching the same handler twice.
            ' Removing a handler that is not attached does nothing.
            RemoveHandler LabelX.MouseEnter, AddressOf M_NoveFora.MouseSopraLabelNovesFora_MouseEnter
            RemoveHandler LabelX.MouseLeave, AddressOf M_NoveFora.MouseEsceDaLabelNovesFora_MouseLeave
            AddHandler LabelX.MouseEnter, AddressOf M_NoveFora.MouseSopraLabelNovesFora_MouseEnter
            AddHandler LabelX.MouseLeave, AddressOf M_NoveFora.MouseEsceDaLabelNovesFora_MouseLeave
        Next
    End Sub
    ''' <summary>
    ''' Same counting, report and highlighting steps as the Jalrania variant, applied to Sorteios.
    ''' </summary>
    Public Sub AssegnaValoriNovesFora()
        ' Estatistica noves fora nei ultimi concorsi
        If IsNothing(Sorteios) Then Exit Sub
        Dim NumeroMag As Integer

        ' Resets text and colour of every lower label before the recount.
        For X As Byte = 0 To NovesFora.NovesF.Length - 1
            Dim Label As New Label
            Label = Lotofacil.PanelNovesFora.Controls("LnoveF" & X)
            Label.Text = ""
            Label.ForeColor = Color.Black
        Next

        Dim StringaGrafico As String = "Noves fora dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbNewLine & vbNewLine & "        Soma - Nove fora" & vbNewLine
        Dim StringaPicture As String = ""
        Dim NovFora(0 To 8) As Integer
        ' Each draw's whole column is summed, its digits added and folded into 0..8 as in
        ' ElaboraNovesFora.
        For X1 As Integer = 0 To ModuleGlobale.Sorteios.Length - 1
            Dim Som As Integer = 0
            For x2 As Byte = 0 To ModuleGlobale.Sorteios(X1).Colonna.Length - 1
                Som += ModuleGlobale.Sorteios(X1).Colonna(x2)
            Next
            Dim StringaSomma As String = Format(Som, "")
            NumeroMag = 0
            For x2 As Byte = 0 To StringaSomma.Length - 1
                NumeroMag += Val(StringaSomma(x2))
            Next
            If NumeroMag >= 9 Then
                NumeroMag = Leva9(NumeroMag)
            End If
            NovFora(NumeroMag) += 1
            ' Keeps only the last UltimosConc draws for the report. Lotofacil.UltimosConc larger
            ' than the array includes every draw.
            If X1 + Lotofacil.UltimosConc >= ModuleGlobale.Sorteios.Length Then
                StringaPicture &= Format(ModuleGlobale.Sorteios(X1).Numero, "").PadLeft(4, " ") & " -   " & StringaSomma & " - " & NumeroMag & "|"
            End If
        Next
        Dim Divisori() As String = New String() {"|"}
        Dim LinesGrafico() As String = StringaPicture.Split(Divisori, StringSplitOptions.RemoveEmptyEntries)
        ' Lines are appended in descending index order.
        For x1 As Integer = LinesGrafico.Length - 1 To 0 Step -1
            StringaGrafico &= LinesGrafico(x1) & vbNewLine
        Next

        Dim Freccia As New PictureBox
        Freccia = Lotofacil.PanelNovesFora.Controls("FrecciaNoveFora")
        Freccia.AccessibleDescription = StringaGrafico
        Freccia.AccessibleDescription = "Nove fora"
        Freccia.Visible = True
        Dim Label2 As New Label
        ' The last draw's digit is highlighted in red and the arrow is aligned to its label.
        Label2 = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(NumeroMag, ""))
        Label2.ForeColor = Color.Red
        Freccia.Location = New Point(Label2.Location.X, Freccia.Location.Y)

        ' A count of zero shows a blank label, which ScriveToolTipTextNovesFora reads back as 0.
        For x As Byte = 0 To NovFora.Length - 1
            Dim LabelX As New Label
            LabelX = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(x, ""))
            If NovFora(x) = 0 Then
                LabelX.Text = ""
            Else
                LabelX.Text = NovFora(x)
            End If
            ' Must follow the Text assignment above for the same reason as in the Jalrania
            ' variant.
            LabelX.AccessibleDescription = M_NoveFora.ScriveToolTipTextNovesFora(x)
            ' Handlers are removed first so repeated refreshes attach each handler once.
            RemoveHandler LabelX.MouseEnter, AddressOf M_NoveFora.MouseSopraLabelNovesFora_MouseEnter
            RemoveHandler LabelX.MouseLeave, AddressOf M_NoveFora.MouseEsceDaLabelNovesFora_MouseLeave
            AddHandler LabelX.MouseEnter, AddressOf M_NoveFora.MouseSopraLabelNovesFora_MouseEnter
            AddHandler LabelX.MouseLeave, AddressOf M_NoveFora.MouseEsceDaLabelNovesFora_MouseLeave
        Next
    End Sub
    ''' <summary>
    ''' Returns "Nove foras@" followed by "number*digit|" for every draw, e.g. "Nove
    ''' foras@2500*7|2501*0|", with a trailing "|".
    ''' </summary>
    Public Function CreaBoxEstatisticaNoveForas() As String
        Dim NumeroMag As Integer
        Dim Str As String = "Nove foras"

        Dim StringaPicture As String = ""
        Dim NovS As TipoSorteios()
        ' The source switch matches CreaFiltroEstNovefora2.
        If EstatisticaJalraniaAttiva = True Then
            NovS = SorteiosJalrania
        Else
            NovS = Sorteios
        End If
        For X1 As Integer = 0 To NovS.Length - 1
            Dim Som As Integer = 0
            For x2 As Byte = 0 To NovS(X1).Colonna.Length - 1
                Som += NovS(X1).Colonna(x2)
            Next
            Dim StringaSomma As String = Format(Som, "")
            NumeroMag = 0
            For x2 As Byte = 0 To StringaSomma.Length - 1
                NumeroMag += Val(StringaSomma(x2))
            Next
            If NumeroMag >= 9 Then
                NumeroMag = Leva9(NumeroMag)
            End If
            ' Entries are in array order, and "*" separates a draw number from its reduced digit.
            StringaPicture &= Format(NovS(X1).Numero, "") & "*" & NumeroMag & "|"
        Next
        Return Str & "@" & StringaPicture
    End Function
    ''' <summary>
    ''' Clears the description when the pointer leaves a digit label.
    ''' </summary>
    Public Sub MouseEsceDaLabelNovesFora_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Lotofacil.LabelDescrizioneNovesFora.Text = ""
    End Sub
    ''' <summary>
    ''' Shows the hovered label's stored description, built by ScriveToolTipTextNovesFora.
    ''' </summary>
    Public Sub MouseSopraLabelNovesFora_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The index is read back from AccessibleName, so it works for any label created by
            ' DisegnaNovesFora.
            Dim C As Byte = Val(sender.AccessibleName)
            Dim Label As New Label
            Label = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(C, ""))
            Lotofacil.LabelDescrizioneNovesFora.Text = Label.AccessibleDescription
        Catch ex As Exception
            ' Any failure is passed to InviaEmailErrori and not rethrown to the event caller.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the hover text from the count shown on label C. A blank label counts as 0, so "1"
    ''' gives "Em 1 concurso..." and "12" gives "Em 12 concursos...".
    ''' </summary>
    Public Function ScriveToolTipTextNovesFora(ByVal C As Byte) As String
        Dim Stringa As String = ""
        Dim Label As New Label
        Dim NF As Integer = 0
        Label = Lotofacil.PanelNovesFora.Controls("LnoveF" & Format(C, ""))
        ' Trim treats a whitespace-only label like an empty one.
        If Trim(Label.Text) <> "" Then
            NF = Val(Label.Text)
        End If
        Dim Testo As String
        ' Singular only for exactly one contest, and the zero case uses its own wording below.
        If NF = 1 Then
            Testo = "concurso"
        Else
            Testo = "concursos"
        End If
        If NF = 0 Then
            Stringa = "   Em nenhum concurso o nove fora foi de valor " & C
        Else
            Stringa = "   Em " & NF & " " & Testo & " o nove fora foi de valor " & C
        End If
        Return Stringa
    End Function
    ''' <summary>
    ''' Subtracts 9 once or twice. Callers pass only values of 9 or more, so 9 to 17 lose 9 (9
    ''' becomes 0) and 18 to 26 lose 18 (23 goes to 14 and then 5).
    ''' </summary>
    Public Function Leva9(ByVal Vs As Integer) As Integer
        Rem converte numero diverso di 9 togliendo 9, percio 10>1, 13>4 ecc
        Vs -= 9
        ' The second subtraction handles digit sums of 18 and above.
        If Vs >= 9 Then Vs -= 9
        Return Vs
    End Function
    ''' <summary>
    ''' Writes the "NovesFora" header, then all flags as one line of single characters, e.g.
    ''' "010010000", so each flag must be a single digit.
    ''' </summary>
    Public Sub SalvaNovefora(ByVal SW As StreamWriter) ' Saves NoveFora
        SW.WriteLine("NovesFora")
        Dim St As String = ""
        For x As Byte = 0 To NovesFora.NovesF.Length - 1
            ' No separator is used, because CaricaNoveFora reads one character per element.
            St &= Format(NovesFora.NovesF(x), "")
        Next
        SW.WriteLine(St)
    End Sub
    ''' <summary>
    ''' Counterpart of SalvaNovefora: it skips the header line and fills NovesF from the characters
    ''' of the next line. Attivo is not recomputed here.
    ''' </summary>
    Public Sub CaricaNoveFora(ByRef SR As StreamReader, ByVal NumFile As Integer, ByRef SS1 As String) ' Loads NoveFora
        ' Files below format 26 read nothing, and NovesF keeps its current values.
        If NumFile >= 26 Then
            Dim St As String = SR.ReadLine()
            SS1 &= AdicionaSS1(St)
            St = SR.ReadLine()
            SS1 &= AdicionaSS1(St)
            ' Character x sets element x, so "010010000" selects digits 1 and 4.
            For x As Byte = 0 To St.Length - 1
                NovesFora.NovesF(x) = Val(St(x))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns a message when an active filter would reject the draw, and an empty string
    ''' otherwise.
    ''' </summary>
    Public Function VerificaFiltriNoveFora(ByVal ColSorteio() As Byte) As String
        Dim Str As String = ""
        If NovesFora.Attivo = True Then

            Rem somma tutti i numeri della colonna
            Dim Som As Integer = 0
            For x As Byte = 0 To ColSorteio.Length - 1
                Som += ColSorteio(x)
            Next
            Dim StringaSomma As String = Format(Som, "")
            Dim NF1 As Integer = 0
            For x As Byte = 0 To StringaSomma.Length - 1
                NF1 += Val(StringaSomma(x))
            Next
            If NF1 >= 9 Then
                NF1 = Leva9(NF1)
            End If

            ' A draw fails when its digit is not flagged. For example, with digits 2 and 5 flagged
            ' and a draw summing 201, the digits give 3 and the message reads "Selecionados 2, 5 -
            ' No sorteio saiu 3".
            If NovesFora.NovesF(NF1) = 0 Then
                Dim Selezionati As String = ""
                ' Lists every flagged digit in ascending order, comma-separated.
                For x As Byte = 0 To NovesFora.NovesF.Length - 1
                    If NovesFora.NovesF(x) = 1 Then
                        If Selezionati <> "" Then
                            Selezionati &= ", "
                        End If
                        Selezionati &= Format(x, "")
                    End If
                Next
                ' "Selecionados" can be empty only if Attivo is on while no flag equals 1, which
                ' ControllaNovesFora does not allow.
                Str &= "Noves fora: Selecionados " & Selezionati & " - No sorteio saiu " & NF1 & vbNewLine
            End If

        End If
        Return Str
    End Function
#End Region
End Module
