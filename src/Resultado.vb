' Lets the user pick, or load from a past draw, the 15 drawn numbers of a contest on a 5x5 grid of
' clickable labels, kept in RisultatoLF.ResultadoLf, and then checks every column in ListaColonne
' against them. Columns with more than ten matches go into DGVresultado with per-tier counts read
' from tables that AssegnaLista builds, followed by a totals row and a money row. The grid must be
' drawn before images or draws are applied, because AssegnaImageResultado maps array positions to
' panel controls by index. One button both starts and stops the check through the InElaborazione
' and Interrompi flags. Results can be exported as semicolon-separated text or inspected per
' column in a small popup form.
Imports System.IO

Public Class Resultado
    ''' <summary>
    ''' Lookup tables read only through Punti: each list holds five rows, where row index = number
    ''' of matches minus 11, and each row holds five counters that are added into the five Tot
    ''' columns.
    ''' </summary>
    Private L15 As New List(Of Integer())
    Private L16 As New List(Of Integer())
    Private L17 As New List(Of Integer())
    Private L18 As New List(Of Integer())
    Private L19 As New List(Of Integer())
    Private L20 As New List(Of Integer())
    ''' <summary>
    ''' InElaborazione is True while ConferirRNuovo runs; Interrompi is set by a second click on the
    ''' same button and checked inside the loop.
    ''' </summary>
    Private InElaborazione As Boolean = False
    Private Interrompi As Boolean = False
    ''' <summary>
    ''' Popup that shows one column's numbers; Created stays False until DGVresultado_CellClick
    ''' builds and shows it, which is how that handler knows to rebuild it.
    ''' </summary>
    Private FormF As New Form
    Private Sub Resultado_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing the popup here keeps it from staying open, TopMost, after this form closes.
        If FormF.Created Then FormF.Dispose()
    End Sub
    Private Sub Resultado_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "TelriLix - (Conferir resultado: " & NomeSistemaLF & ")"
        ' The two export buttons stay hidden unless this check passes for the current UserName.
        If AtivaGrupoBritetra(UserName) Then
            ButtonExportar.Visible = True
            ButtonExportarTodos.Visible = True
        End If
        ' Order matters: the labels must exist before AssegnaImageResultado indexes
        ' PanelResultado.Controls, and before NUDsorteios_ValueChanged, which is guarded by
        ' HasChildren, may fill the grid.
        DisegnaDezenasResultado()    'Disegna i Numeri che compongono la Grigla LF
        AssegnaImageResultado()    'Assegna l'immagine ai Label che compongono la Griglia LF in base a ResultadoLf
        AssegnaControlliSeColonneIsNothing()    'Aggiorna LabelResSelecionadas e attiva o disattiva ButtonConferirRisultato a seconda dello stato di ResultadoLf
        ' Fills the L15..L20 tables once per load; each call appends five more rows, and Punti
        ' only ever reads rows 0 to 4.
        AssegnaLista()
        If IsNothing(Sorteios) Then
            ' With no draws loaded yet, the timer defers opening AssegnaSorteios until Load has
            ' finished.
            TimerSub4.Start()  'Attiva il Timer che lancia il form AssegnaSorteios
        Else
            AssegnaUltimoSorteio()
            AssegnaSorteio()
        End If
    End Sub
    Public Sub AssegnaControlliSeColonneIsNothing()
        'Conta le dezene di ResultadoLf: se sono 15 e la lista delle colonne non è vuota attiva ButtonConferirRisultato, in caso contrario lo disattiva
        Dim N15 As Byte
        ' A slot counts as selected when it is nonzero; an unselected slot holds 0 and a selected
        ' one holds its own number.
        For i As Byte = 0 To RisultatoLF.ResultadoLf.Length - 1
            If RisultatoLF.ResultadoLf(i) > 0 Then N15 += 1
        Next
        LabelResSelecionadas.Text = N15
        ' Selection is never capped at 15 on the grid; this exact-15 test is the only gate, so 14
        ' or 16 picks both leave the button disabled.
        If N15 = 15 And ListaColonne.Count <> 0 Then
            'da abilitare quando il calcolo delle colonneè presente in memoria
            ButtonConferirRisultato.Enabled = True
        Else
            ButtonConferirRisultato.Enabled = False
        End If
    End Sub
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        If Not IsNothing(Sorteios) And PanelResultado.HasChildren Then
            ' Draws are read by position Value - 1, so draw number N is assumed to sit at index N
            ' - 1 of Sorteios.
            LabelData2.Text = Sorteios(sender.value - 1).Data
            AssegnaSorteio()
        End If
    End Sub
    Public Sub AssegnaSorteio()
        'In caso della Griglia dei risultati del form di conferma del risultato, assegna le dezene appartenenti alla colonna del concorso scelto nel NUDsorteios
        Dim DBase As Byte
        ' Clears every slot first so that numbers from the previously shown draw do not remain
        ' selected.
        For i As Byte = 0 To RisultatoLF.ResultadoLf.Length - 1
            RisultatoLF.ResultadoLf(i) = 0
        Next
        For y As Byte = 0 To 14
            DBase = Sorteios(NUDsorteios.Value - 1).Colonna(y)
            ' Each drawn number n is stored at index n - 1 with value n, e.g. a drawn 7 sets
            ' ResultadoLf(6) = 7, which matches what L_Click writes for label 7.
            RisultatoLF.ResultadoLf(DBase - 1) = DBase
        Next
        ' Recount, button state and images are refreshed in that order so that Attivo,
        ' LabelResSelecionadas and the grid all reflect the new draw.
        ContaNumResultado()
        AssegnaControlliSeColonneIsNothing()
        AssegnaImageResultado()
    End Sub
    Private Sub TimerSub4_Tick(sender As Object, e As EventArgs) Handles TimerSub4.Tick
        ' Stopping first makes the tick fire only once.
        TimerSub4.Stop()
        AssegnaSorteios.FormArrivo = Me.Name
        AssegnaSorteios.Show()
    End Sub
    Public Sub AssegnaUltimoSorteio()
        ' Maximum is raised before Value is set so the new value is never rejected as out of
        ' range; setting Value can raise ValueChanged, which loads that draw once the grid exists.
        NUDsorteios.Maximum = Sorteios(Sorteios.Length - 1).Numero
        NUDsorteios.Value = Sorteios(Sorteios.Length - 1).Numero
        NUDsorteios.Minimum = 1
        PanelSorteios.Enabled = True
    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

#Region "Costruzione della griglia del risultato delle Dezene"
    Public Sub DisegnaDezenasResultado()  'Disegna i Numeri che compongono la Grigla LF
        ' Lays out labels 1 to 25 row by row: a 44-pixel label on a 45-pixel step leaves a 1-pixel
        ' gap, so label 13 (row 3, column 3) lands at X = 90, Y = 90.
        Dim X As Integer = 0, Y As Integer = 0
        Dim DBase As Byte = 1
        For y1 As Byte = 1 To 5
            For x1 As Byte = 1 To 5
                Dim LabelNumero As New Label
                ' The Text holds the plain number, which L_Click parses back with Val to find the
                ' array slot.
                LabelNumero.Name = "LabelRes" & Format(DBase, "")
                LabelNumero.Text = DBase
                LabelNumero.ForeColor = Color.Black
                LabelNumero.Font = New Font(New FontFamily("Arial"), 9, FontStyle.Bold, GraphicsUnit.Point)
                LabelNumero.Cursor = Cursors.Hand
                LabelNumero.TextAlign = ContentAlignment.MiddleCenter
                LabelNumero.ImageAlign = ContentAlignment.MiddleCenter
                LabelNumero.Size = New Size(44, 44)
                LabelNumero.Location = New Point(X, Y)
                ' Every label shares L_Click; the clicked label is identified only by its Text.
                AddHandler LabelNumero.Click, AddressOf L_Click
                PanelResultado.Controls.Add(LabelNumero)
                X += 45
                DBase += 1
            Next
            ' X goes back to the left edge at the end of each row of five, and Y moves down one
            ' step.
            X = 0
            Y += 45
        Next
    End Sub
    Public Sub L_Click(sender As Object, e As EventArgs)     'Inserisce il numero nell'Array ResultadoLf o lo elimina, selezionandolo con il click di Mouse nel rettangolo della Griglia LF: il numero viene recuperato direttamente dall'oggetto Label attivo tramite il suo Text che viene convertito con Val(Text)
        ' Toggles slot Val(Text) - 1, e.g. clicking label "13" flips ResultadoLf(12) between 0 and
        ' 13 and swaps the image to match.
        If RisultatoLF.ResultadoLf(Val(sender.text) - 1) = 0 Then
            sender.Image = My.Resources.AttivoQuadro
            RisultatoLF.ResultadoLf(Val(sender.text) - 1) = Val(sender.text)     'assegna il valore all'array
        Else
            sender.Image = My.Resources.NonAttivoQuadro
            RisultatoLF.ResultadoLf(Val(sender.text) - 1) = 0
        End If
        ContaNumResultado()  'Conta sia il numero di Dezene che il valore di attivo: se dezene=15 allora attivo=True
        AssegnaControlliSeColonneIsNothing()    'Attiva o Disattiva i Controlli a seconda dello stato della lista in memoria

    End Sub
    ''' <summary>
    ''' Attivo is reset to False first, so it ends True only when exactly 15 slots are nonzero.
    ''' </summary>
    Public Sub ContaNumResultado()
        Dim N As Byte = 0
        RisultatoLF.Attivo = False
        For i As Byte = 0 To RisultatoLF.ResultadoLf.Length - 1
            If RisultatoLF.ResultadoLf(i) > 0 Then N += 1
        Next
        If N = 15 Then RisultatoLF.Attivo = True
    End Sub
    Public Sub AssegnaImageResultado()
        'Questa Sub scandisce i 25 Label collocati nel pannello della griglia LF, _
        'e in base al contenuto di ResultadoLf ne aggiorna lo stato(Attivo o Disattivo) cambiandone l'immagine, _
        'quindi È necessario che nessun'altro controllo sia incluso nel contenitore
        For i As Byte = 0 To RisultatoLF.ResultadoLf.Length - 1
            Dim LabelCont As Label = New Label
            ' Relies on the panel holding only the grid labels, in creation order, so control i is
            ' the label for number i + 1; any other control in the panel would break the mapping.
            LabelCont = PanelResultado.Controls(i)
            If RisultatoLF.ResultadoLf(i) > 0 Then
                LabelCont.Image = My.Resources.AttivoQuadro
            Else
                LabelCont.Image = My.Resources.NonAttivoQuadro
            End If
        Next
    End Sub

#End Region

#Region "Conferma fechamento presente in memoria con i risultati estratti"
    Private Sub ButtonConferirRisultato_Click(sender As Object, e As EventArgs) Handles ButtonConferirRisultato.Click
        ' The same button starts the check or, while it runs, only raises Interrompi; the second
        ' click is processed through the DoEvents call inside ConferirRNuovo.
        If Not InElaborazione Then
            Interrompi = False
            InElaborazione = True
            Me.ButtonConferirRisultato.Text = "Encerrar"
            ' Controls that could change the result, the columns or the grid are disabled while
            ' the loop yields to the message queue.
            Me.PanelR.Enabled = False
            Me.ButtonFechar.Enabled = False
            Me.ButtonErros.Enabled = False
            Me.ButtonExportar.Enabled = False
            ConferirRNuovo()   'Confronto tra la lista delle dezene selezionate ResultadoLf con la lista delle colonne ListaColonne
            ' Export becomes available only if the grid got rows; if ConferirRNuovo fails before
            ' adding any, it stays disabled.
            If DGVresultado.Rows.Count > 0 Then ButtonExportar.Enabled = True
            Interrompi = False
            InElaborazione = False
            Me.ButtonConferirRisultato.Text = "Conferir"
            Me.PanelR.Enabled = True
            Me.ButtonFechar.Enabled = True
            Me.ButtonErros.Enabled = True
        Else
            Interrompi = True
        End If
    End Sub
    Public Sub ConferirRNuovo()
        Dim Ncol As Byte
        Dim Npti As Integer
        Try
            DGVresultado.Rows.Clear()
            Dim RigaTotale As DataGridViewRow
            Dim Tot(4) As Integer
            Dim RigaDati As DataGridViewRow
            InElaborazione = True
            ' For each column, counts how many of its numbers appear in ResultadoLf; zero slots
            ' never match a column number greater than zero.
            For j As Integer = 0 To ListaColonne.Count - 1
                Ncol = 0
                For k As Byte = 0 To ListaColonne(j).Colonna.Length - 1
                    If Array.IndexOf(RisultatoLF.ResultadoLf, ListaColonne(j).Colonna(k)) <> -1 Then
                        Ncol += 1
                    End If
                Next
                ' Only columns with 11 or more matches are listed, which keeps Ncol - 11 inside
                ' the five rows that Punti reads.
                If Ncol > 10 Then
                    Npti += 1
                    RigaDati = New DataGridViewRow
                    RigaDati.CreateCells(DGVresultado)  'Dichiara le Celle
                    ' Cell 0 holds the 1-based column number; export and the popup later use it as
                    ' index N - 1 into ListaColonne.
                    RigaDati.Cells(0).Value = j + 1  'Assegna i valori alle celle a partire dalla prima
                    For y As Byte = 0 To 4
                        ' Worked case: DezJogo 16 and Ncol 12 read row L16(1) = {0,0,0,4,12}, so
                        ' cells 1 to 5 show "", "", "", 4, 12, while Tot(3) gains 4 and Tot(4)
                        ' gains 12.
                        RigaDati.Cells(y + 1).Value = AssegnaPunti(Punti(DezJogo, Ncol, y))
                        Tot(y) += Punti(DezJogo, Ncol, y)
                    Next
                    DGVresultado.Rows.Add(RigaDati)
                End If
                ' Every 100 columns, starting at j = 0, the loop pumps UI messages, updates the
                ' progress label and honours a stop request; an interrupted run still gets totals
                ' for the columns already checked.
                If j Mod 100 = 0 Then
                    My.Application.DoEvents()
                    LabelRes.Text = Format(j + 1, "") & " de " & ListaColonne.Count
                    If Me.Interrompi Then Exit For
                End If
            Next
            'Aggiunge la riga dei Totali
            RigaTotale = New DataGridViewRow
            RigaTotale.CreateCells(DGVresultado)
            ' The totals row and the money row are always the last two rows; export and CellClick
            ' skip them by using Rows.Count - 2.
            RigaTotale.DefaultCellStyle.BackColor = Color.PaleGreen
            RigaTotale.Cells(0).Value = "Total"
            For y1 As Byte = 0 To 4
                RigaTotale.Cells(y1 + 1).Value = Tot(y1)
            Next
            DGVresultado.Rows.Add(RigaTotale)
            Dim RigaSoldi As New DataGridViewRow
            RigaSoldi.CreateCells(DGVresultado)
            RigaSoldi.DefaultCellStyle.BackColor = Color.Azure
            ' Cell 0 gets the overall sum, while cells 3, 4 and 5 hold the 13-, 12- and 11-point
            ' amounts, computed as Tot(2), Tot(3) and Tot(4) times their prizes.
            RigaSoldi.Cells(0).Value = ContaTotali(Tot)
            RigaSoldi.Cells(3).Value = "R$ " & Tot(2) * Punti13
            RigaSoldi.Cells(4).Value = "R$ " & Tot(3) * Punti12
            RigaSoldi.Cells(5).Value = "R$ " & Tot(4) * Punti11
            DGVresultado.Rows.Add(RigaSoldi)
            ' Scrolls so that the totals are visible after the run.
            DGVresultado.FirstDisplayedScrollingRowIndex = DGVresultado.RowCount - 1
        Catch ex As Exception
            ' Any failure in the loop or in row building is reported through InviaEmailErrori, and
            ' the flag below is still reset.
            InviaEmailErrori(ex, "", True)
        End Try
        InElaborazione = False
    End Sub
    Public Sub ConferirRoriginale()   'Confronto tra la lista delle dezene selezionate ResultadoLf con la lista delle colonne ListaColonne
        Dim Ncol As Byte
        Dim Npti As Integer
        Try
            DGVresultado.Rows.Clear()
            Dim RigaTotale As DataGridViewRow
            Dim Tot(4) As Integer
            Dim RigaDati As DataGridViewRow
            For j As Integer = 0 To ListaColonne.Count - 1
                Ncol = 0
                ' Counts matches with a nested scan of every column number against every slot of
                ' ResultadoLf, instead of using Array.IndexOf.
                For k As Byte = 0 To ListaColonne(j).Colonna.Length - 1
                    For y As Byte = 0 To RisultatoLF.ResultadoLf.Length - 1
                        If ListaColonne(j).Colonna(k) = RisultatoLF.ResultadoLf(y) Then
                            Ncol += 1
                        End If
                    Next
                Next
                If Ncol > 10 Then
                    Npti += 1
                    RigaDati = New DataGridViewRow
                    RigaDati.CreateCells(DGVresultado)
                    RigaDati.Cells(0).Value = j + 1
                    ' Places a single 1 in the tier cell: Ncol 15 goes to cell 1 and Tot(0), while
                    ' Ncol 11 goes to cell 5 and Tot(4).
                    RigaDati.Cells(16 - Ncol).Value = 1
                    Tot(15 - Ncol) += 1
                    DGVresultado.Rows.Add(RigaDati)
                End If
            Next
            'Aggiunge la riga dei totali
            RigaTotale = New DataGridViewRow
            RigaTotale.CreateCells(DGVresultado)
            RigaTotale.DefaultCellStyle.BackColor = Color.PaleGreen
            RigaTotale.Cells(0).Value = "Total"
            For y As Byte = 0 To 4
                RigaTotale.Cells(y + 1).Value = Tot(y)
            Next
            DGVresultado.Rows.Add(RigaTotale)  'aggiunge la riga Totale per numero di 15 14 13 12 11 pts.

            Dim RigaSoldi As New DataGridViewRow
            RigaSoldi.CreateCells(DGVresultado)
            RigaSoldi.DefaultCellStyle.BackColor = Color.Azure
            RigaSoldi.Cells(0).Value = ContaTotali(Tot)
            RigaSoldi.Cells(3).Value = "R$ " & Tot(2) * Punti13
            RigaSoldi.Cells(4).Value = "R$ " & Tot(3) * Punti12
            RigaSoldi.Cells(5).Value = "R$ " & Tot(4) * Punti11
            DGVresultado.Rows.Add(RigaSoldi)  'aggiunge le entrate in denaro per numero di 13 12 11 pts.

        Catch ex As Exception
            InviaEmailErrori(ex, "", True)
        End Try
    End Sub
    ''' <summary>
    ''' Turns zero counts into blank cells so that only the tiers actually reached show a number.
    ''' </summary>
    Public Function AssegnaPunti(N As Integer) As String
        If N = 0 Then
            Return ""
        Else
            Return N
        End If
    End Function
    ''' <summary>
    ''' Inc is the match count (11 to 15) and x is the tier column (0 to 4); any Dez other than 15
    ''' to 19 reads the L20 table.
    ''' </summary>
    Public Function Punti(Dez As Byte, Inc As Integer, x As Byte) As Integer
        Select Case Dez
            Case 15
                Return L15(Inc - 11)(x)
            Case 16
                Return L16(Inc - 11)(x)
            Case 17
                Return L17(Inc - 11)(x)
            Case 18
                Return L18(Inc - 11)(x)
            Case 19
                Return L19(Inc - 11)(x)
            Case Else
                Return L20(Inc - 11)(x)
        End Select
    End Function
    Public Sub AssegnaLista()
        ' In each table, row Inc - 11 has its entry at index 15 - Inc set to 1 or more, e.g. for
        ' 15 numbers a column with 13 matches yields only Tot(2) += 1.
        Dim L15_11(4) As Integer : L15_11(4) = 1
        Dim L15_12(4) As Integer : L15_12(3) = 1
        Dim L15_13(4) As Integer : L15_13(2) = 1
        Dim L15_14(4) As Integer : L15_14(1) = 1
        Dim L15_15(4) As Integer : L15_15(0) = 1
        L15.Add(L15_11)
        L15.Add(L15_12)
        L15.Add(L15_13)
        L15.Add(L15_14)
        L15.Add(L15_15)
        Dim L16_11(4) As Integer : L16_11(4) = 5
        Dim L16_12(4) As Integer : L16_12(3) = 4 : L16_12(4) = 12
        Dim L16_13(4) As Integer : L16_13(2) = 3 : L16_13(3) = 13
        Dim L16_14(4) As Integer : L16_14(1) = 2 : L16_14(2) = 14 : L16_14(3) = 0
        Dim L16_15(4) As Integer : L16_15(0) = 1 : L16_15(1) = 15
        L16.Add(L16_11)
        L16.Add(L16_12)
        L16.Add(L16_13)
        L16.Add(L16_14)
        L16.Add(L16_15)
        Dim L17_11(4) As Integer : L17_11(4) = 15
        Dim L17_12(4) As Integer : L17_12(3) = 10 : L17_12(4) = 60
        Dim L17_13(4) As Integer : L17_13(2) = 6 : L17_13(3) = 52 : L17_13(4) = 78
        Dim L17_14(4) As Integer : L17_14(1) = 3 : L17_14(2) = 42 : L17_14(3) = 91
        Dim L17_15(4) As Integer : L17_15(0) = 1 : L17_15(1) = 30 : L17_15(2) = 105
        L17.Add(L17_11)
        L17.Add(L17_12)
        L17.Add(L17_13)
        L17.Add(L17_14)
        L17.Add(L17_15)
        Dim L18_11(4) As Integer : L18_11(4) = 35
        Dim L18_12(4) As Integer : L18_12(3) = 20 : L18_12(4) = 180
        Dim L18_13(4) As Integer : L18_13(2) = 10 : L18_13(3) = 130 : L18_13(4) = 390
        Dim L18_14(4) As Integer : L18_14(1) = 4 : L18_14(2) = 84 : L18_14(3) = 364 : L18_14(4) = 364
        Dim L18_15(4) As Integer : L18_15(0) = 1 : L18_15(1) = 45 : L18_15(2) = 315 : L18_15(3) = 455
        L18.Add(L18_11)
        L18.Add(L18_12)
        L18.Add(L18_13)
        L18.Add(L18_14)
        L18.Add(L18_15)
        Dim L19_11(4) As Integer : L19_11(4) = 70
        Dim L19_12(4) As Integer : L19_12(3) = 35 : L19_12(4) = 420
        Dim L19_13(4) As Integer : L19_13(2) = 15 : L19_13(3) = 260 : L19_13(4) = 1170
        Dim L19_14(4) As Integer : L19_14(1) = 5 : L19_14(2) = 140 : L19_14(3) = 910 : L19_14(4) = 1820
        Dim L19_15(4) As Integer : L19_15(0) = 1 : L19_15(1) = 60 : L19_15(2) = 630 : L19_15(3) = 1820 : L19_15(4) = 1365
        L19.Add(L19_11)
        L19.Add(L19_12)
        L19.Add(L19_13)
        L19.Add(L19_14)
        L19.Add(L19_15)
        Dim L20_11(4) As Integer : L20_11(4) = 126
        Dim L20_12(4) As Integer : L20_12(3) = 56 : L20_12(4) = 840
        Dim L20_13(4) As Integer : L20_13(2) = 21 : L20_13(3) = 455 : L20_13(4) = 2730
        Dim L20_14(4) As Integer : L20_14(1) = 6 : L20_14(2) = 210 : L20_14(3) = 1820 : L20_14(4) = 5460
        Dim L20_15(4) As Integer : L20_15(0) = 1 : L20_15(1) = 75 : L20_15(2) = 1050 : L20_15(3) = 4550 : L20_15(4) = 6825
        L20.Add(L20_11)
        L20.Add(L20_12)
        L20.Add(L20_13)
        L20.Add(L20_14)
        L20.Add(L20_15)
    End Sub
    Public Function ContaTotali(Ntot() As Integer) As String
        ' Only tiers 2 to 4 (13, 12 and 11 points) are converted to money; counts for 15 and 14
        ' points do not enter the sum.
        Return "R$ " & Ntot(2) * Punti13 + Ntot(3) * Punti12 + Ntot(4) * Punti11
    End Function

    Private Sub ButtonErros_Click(sender As Object, e As EventArgs) Handles ButtonErros.Click
        ' Passes the current selection and the chosen contest number before opening the filter
        ' check as a modal dialog.
        VerificaFiltri.Col = RisultatoLF.ResultadoLf
        VerificaFiltri.Conc = NUDsorteios.Value
        VerificaFiltri.ShowDialog()
    End Sub

    Private Sub ButtonExportar_Click(sender As Object, e As EventArgs) Handles ButtonExportar.Click
        SaveFileDialogExportar.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If SaveFileDialogExportar.ShowDialog() = DialogResult.OK Then
            Dim myExport As StreamWriter = Nothing
            Try
                myExport = File.CreateText(SaveFileDialogExportar.FileName)
                Dim riga As String = ""
                'Scrive i titoli delle colonne
                For i As Byte = 0 To DGVresultado.Columns.Count - 1
                    riga &= DGVresultado.Columns(i).HeaderText
                    If i < DGVresultado.Columns.Count - 1 Then riga &= ";"
                Next
                myExport.WriteLine(riga)
                'Aggiunge le righe generate dalla DGVresultado
                For i As Integer = 0 To DGVresultado.Rows.Count - 1
                    riga = ""
                    For j As Byte = 0 To DGVresultado.Rows(i).Cells.Count - 1
                        riga &= Format(DGVresultado.Rows(i).Cells(j).Value, "")
                        If j < DGVresultado.Columns.Count - 1 Then riga &= ";"
                    Next
                    'Aggiunge il numero della colonna giocata, la colonna stessa e il numero di 15 14 13 pts ecc.
                    If i < DGVresultado.Rows.Count - 2 Then  'Aggiunge la colonna giocata in cui le dezene presenti nel risultato sono precedute dal simbolo * (*3)
                        riga &= ";"
                        ' The row's cell 0 holds the 1-based column number, so the column is
                        ' looked up at N - 1.
                        Dim N As Integer = DGVresultado.Rows(i).Cells(0).Value
                        For y As Byte = 0 To ListaColonne(N - 1).Colonna.Length - 1
                            Dim D As Byte = ListaColonne(N - 1).Colonna(y)
                            If Array.IndexOf(RisultatoLF.ResultadoLf, D) <> -1 Then
                                riga &= "*" & Format(D, "")
                            Else
                                riga &= Format(D, "")
                            End If
                            If y < ListaColonne(N - 1).Colonna.Length - 1 Then riga &= ":"   'scrive : tra una dezena e la seguente
                        Next
                    End If
                    myExport.WriteLine(riga) 'scrive il rigo
                Next
            Catch Ex As Exception
                MsgBox(Ex.Message)
            Finally
                ' The writer is closed in Finally so that the file handle is released even when
                ' writing fails partway.
                If myExport IsNot Nothing Then myExport.Close()
            End Try
        End If
    End Sub
    Private Sub DGVresultado_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVresultado.CellClick
        ' Only data rows open the popup; the header (-1) and the last two summary rows are
        ' excluded.
        If e.RowIndex >= 0 And e.RowIndex < DGVresultado.Rows.Count - 2 Then
            Try
                Dim N As Integer = DGVresultado.Rows(e.RowIndex).Cells(0).Value
                ' The popup is built once at the mouse position and then reused: later clicks only
                ' refresh label texts and colours while it stays open.
                If Not FormF.Created Then
                    'Dichiarazione del Form e il suo posizionamento
                    FormF = New Form
                    FormF.Name = "FormF"
                    FormF.TopMost = True
                    FormF.Size = New Size(50, 60)
                    FormF.AutoSize = True
                    FormF.ShowInTaskbar = False
                    FormF.StartPosition = FormStartPosition.Manual
                    FormF.WindowState = FormWindowState.Normal
                    FormF.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                    FormF.MaximizeBox = False
                    FormF.MinimizeBox = False
                    FormF.ShowIcon = False
                    FormF.Location = New Point(MousePosition.X, MousePosition.Y)
                    'Definizione dimensioni e posizione dei Labels
                    Dim X1, Y1, DX, DY, MX As Integer
                    X1 = 5
                    Y1 = 5
                    DX = 32
                    DY = 22
                    MX = 2
                    ' One 32x22 label per number of the column, on a 34-pixel horizontal step,
                    ' named "Ln" & index so they can be found again by name below.
                    For Index As Byte = 0 To ListaColonne(N - 1).Colonna.Length - 1
                        Dim Ln As Label = New Label
                        Ln.Name = "Ln" & Index
                        Ln.AccessibleName = "Ln" & Index
                        Ln.AutoSize = False
                        Ln.BorderStyle = BorderStyle.FixedSingle
                        Ln.Location = New Point(X1, Y1)
                        Ln.Size = New Size(DX, DY)
                        Ln.TextAlign = ContentAlignment.MiddleCenter
                        Ln.ForeColor = Color.Black
                        FormF.Controls.Add(Ln)
                        X1 += DX + MX
                    Next
                    FormF.CreateControl()   'Crea i controlli
                    FormF.Show()  'rende visibile il Formf
                    ' Grows the window by 5 pixels after it is shown, so the auto-sized form keeps
                    ' a margin past the last label.
                    FormF.Width += 5
                    FormF.Height += 5
                End If
                For i As Byte = 0 To ListaColonne(N - 1).Colonna.Length - 1
                    Dim LN As Label = FormF.Controls("Ln" & i)
                    Dim Nu As Byte = ListaColonne(N - 1).Colonna(i)
                    ' The "0#" format pads to two digits, e.g. 7 shows as "07"; drawn numbers are
                    ' shown in tomato, the others in bisque.
                    LN.Text = Format(Nu, "0#")
                    If Array.IndexOf(RisultatoLF.ResultadoLf, Nu) <> -1 Then
                        LN.BackColor = Color.Tomato
                    Else
                        LN.BackColor = Color.Bisque
                    End If
                Next
            Catch Ex As Exception
                MsgBox(Ex.Message)
            End Try
        End If
    End Sub

    Private Sub ButtonExportarTodos_Click(sender As Object, e As EventArgs) Handles ButtonExportarTodos.Click
        SaveFileDialogExportar.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If SaveFileDialogExportar.ShowDialog() = DialogResult.OK Then
            Dim myExport As StreamWriter = Nothing
            Try
                myExport = File.CreateText(SaveFileDialogExportar.FileName)
                'Scrive lo sorteio base
                myExport.WriteLine("Sorteio base")
                ' The first line holds the selected draw as number;date;numbers joined by ":".
                myExport.WriteLine(Sorteios(NUDsorteios.Value - 1).Numero & ";" & Sorteios(NUDsorteios.Value - 1).Data & ";" & CreaStringaColonna(Sorteios(NUDsorteios.Value - 1).Colonna))
                myExport.WriteLine("Sorteios")
                'Scrive gli altri sorteios
                For i As Integer = Sorteios.Length - 1 To 0 Step -1
                    If Sorteios(NUDsorteios.Value - 1).Numero <> Sorteios(i).Numero Then
                        myExport.WriteLine(Sorteios(i).Numero & ";" & Sorteios(i).Data & ";" & VerificaColonna(Sorteios(NUDsorteios.Value - 1).Colonna, Sorteios(i).Colonna))
                    End If
                Next
            Catch Ex As Exception
                MsgBox(Ex.Message)
            Finally
                If myExport IsNot Nothing Then myExport.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Marks each number of ArCol that also appears in Arbase with * and appends the match count,
    ''' e.g. base {1,2,3} and column {2,5} give "*2:5;1".
    ''' </summary>
    Public Function VerificaColonna(Arbase() As Byte, ArCol() As Byte) As String
        Dim temp As String = ""
        Dim Ncol As Byte = 0
        For i As Byte = 0 To ArCol.Length - 1
            If Array.IndexOf(Arbase, ArCol(i)) <> -1 Then
                temp &= "*" & Format(ArCol(i), "")
                Ncol += 1
            Else
                temp &= Format(ArCol(i), "")
            End If
            If i <> ArCol.Length - 1 Then temp &= ":"
        Next
        Return temp & ";" & Format(Ncol, "")
    End Function
    ''' <summary>
    ''' Joins the numbers with ":" and no trailing separator, e.g. {4,9,21} gives "4:9:21".
    ''' </summary>
    Public Function CreaStringaColonna(Ar() As Byte) As String
        Dim temp As String = ""
        For i As Byte = 0 To Ar.Length - 1
            temp &= Format(Ar(i), "")
            If i <> Ar.Length - 1 Then temp &= ":"
        Next
        Return temp
    End Function
#End Region
End Class
