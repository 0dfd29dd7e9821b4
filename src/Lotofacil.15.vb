' Counts, for each draw, how many positions hold the same number as the draw two back. With
' CbRepMesmaPsoma checked, a position also counts when it matches the previous draw. The counts
' are then used as a filter. The AssegnaValori routines tally how many draws gave each count from
' 0 to 15 into the LrepMP2 labels, list the latest UltimosConc results, and attach hover handlers
' that show ScriveToolTipTextRepMesmaP2 text. Clicking a label toggles that count in
' RepMesmaP.Rep2.Rep. ControllaRepMesmaP2, ElaboraRepMP2 and VerificaFiltriRepeticoesMesmaPosicao
' read it to accept or reject a column against the draws before RepMesmaP.SorteioDeReferencia. The
' other handlers keep paired range spinners ordered and forward repetition-group actions to module
' routines.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Same count as AssegnaValoriRepMesmaP2 but over SorteiosJalrania. Here the listing text goes
    ''' into the arrow's AccessibleDescription.
    ''' </summary>
    Public Sub AssegnaValoriRepMesmaP2_Jalrania()

        ' Nothing runs when SorteiosJalrania is Nothing, so the labels and the arrow keep whatever
        ' they showed before.
        If IsNothing(SorteiosJalrania) = False Then
            ' Header of the hover listing; the per-draw lines are appended below it, newest first.
            Dim TestoInserire As String = "Repetições dos ultimos " & UltimosConc & " concursos." & ControlChars.NewLine & ControlChars.NewLine
            Dim TestoRep As String = ""
            ' Sixteen slots, indexes 0 to 15, one per possible repetition count; ArrayRepetic(n)
            ' ends as the number of draws that repeated n positions.
            Dim ArrayRepetic(15) As Int32
            ' Rip outlives the loop: afterwards it holds the count of the last draw that passed
            ' AssegnaNumeroSorteioBenete, or 0 if none did, and that value picks the label
            ' highlighted in red.
            Dim Rip As Byte
            Dim ConcorsoN As Int32
            Try
                ' Clears all sixteen labels and resets their colour so a rerun does not leave the
                ' previous red highlight. Each block has its own Try, so a failure goes to
                ' InviaEmailErrori with its tag and the later blocks still run.
                For Xi As Byte = 0 To ArrayRepetic.Length - 1
                    Dim LR2 As New Label
                    LR2 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Xi, ""))
                    LR2.Text = ""
                    LR2.ForeColor = Color.Black
                Next

            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Try
                ' Starts at index 2 because every draw is compared with the two stored before it.
                For Director As Int32 = 2 To SorteiosJalrania.Length - 1
                    If AssegnaNumeroSorteioBenete(SorteiosJalrania(Director).Numero) = True Then
                        Rip = 0
                        For K As Byte = 0 To SorteiosJalrania(Director).Colonna.Length - 1
                            If CbRepMesmaPsoma.Checked = True Then
                                ' Sum mode: a position counts when it matches either previous
                                ' draw. Example: draw D has 5 at position 0, D-1 has 5, D-2 has 4,
                                ' so it counts here but not in the default mode.
                                If SorteiosJalrania(Director).Colonna(K) = SorteiosJalrania(Director - 1).Colonna(K) Or SorteiosJalrania(Director).Colonna(K) = SorteiosJalrania(Director - 2).Colonna(K) Then
                                    Rip += 1
                                End If

                            Else

                                ' Default mode compares only with the draw two back, position by
                                ' position.
                                If SorteiosJalrania(Director).Colonna(K) = SorteiosJalrania(Director - 2).Colonna(K) Then
                                    Rip += 1

                                End If

                            End If

                        Next
                        ' Rip can reach Colonna.Length, so it stays inside the sixteen slots while
                        ' a draw has at most 15 positions.
                        ArrayRepetic(Rip) += 1
                        'estão controllando somente os que faltam até chegar ao ultimo concurso
                        ConcorsoN = Director + UltimosConc
                        ' Only the last UltimosConc indexes are listed: with Length 100 and
                        ' UltimosConc 10, Director 90 to 99 pass because 90+10 >= 100. Each entry
                        ' is "number -   count" followed by "|".
                        If ConcorsoN >= SorteiosJalrania.Length Then
                            TestoRep += Format(SorteiosJalrania(Director).Numero, "").PadLeft(4) & " -   " & Format(Rip, "").PadLeft(2) & "|"
                        End If
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try


            Dim CaratteriModello() As String = {"|"}
            ' RemoveEmptyEntries drops the empty piece after the final "|", and walking the array
            ' backward puts the newest draw at the top of the listing.
            Dim VetoreSorteio() As String = TestoRep.Split(CaratteriModello, StringSplitOptions.RemoveEmptyEntries)

            For Xi As Int32 = VetoreSorteio.Length - 1 To 0 Step -1
                TestoInserire = TestoInserire & VetoreSorteio(Xi) & ControlChars.NewLine
            Next
            ' The arrow keeps its vertical position and slides horizontally to the label of the
            ' last draw's count, which is also turned red.
            Dim Freccia02 As New PictureBox()
            Freccia02 = PanelRepMesmaP2.Controls("FrecciaRepMP2")
            Freccia02.AccessibleDescription = TestoInserire
            Freccia02.Visible = True
            Dim LR3 As New Label
            LR3 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Rip, ""))
            LR3.ForeColor = Color.Red
            Freccia02.Location = New Point(LR3.Location.X, Freccia02.Location.Y)

            Try
                ' Writes each count before building its tooltip text, because
                ' ScriveToolTipTextRepMesmaP2 reads the number back from the label just filled.
                For Xi As Byte = 0 To ArrayRepetic.Length - 1
                    Dim LR5 As New Label
                    LR5 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Xi, ""))
                    LR5.Text = ArrayRepetic(Xi)
                    LR5.AccessibleDescription = ScriveToolTipTextRepMesmaP2(Xi)
                    ' Removing before adding keeps exactly one subscription per label however
                    ' often this runs; removing a handler that is not attached does nothing.
                    RemoveHandler LR5.MouseEnter, AddressOf MouseSopraLabelRepMesmaP2_MouseEnter
                    RemoveHandler LR5.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP2_MouseLeave
                    AddHandler LR5.MouseEnter, AddressOf MouseSopraLabelRepMesmaP2_MouseEnter
                    AddHandler LR5.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP2_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same tally as AssegnaValoriRepMesmaP2_Jalrania but over Sorteios. It also enables
    ''' LLexemploRep2, gives the arrow a fixed caption, and ends by setting
    ''' RepMesmaP.EstatisticaBaixada and disposing FormAguardar.
    ''' </summary>
    Public Sub AssegnaValoriRepMesmaP2()

        If IsNothing(Sorteios) = False Then
            Dim TestoInserire As String = "Repetições dos ultimos " & UltimosConc & " concursos." & ControlChars.NewLine & ControlChars.NewLine
            Dim TestoRep As String = ""
            Dim ArrayRepetic(15) As Int32
            Dim Rip As Byte
            Dim ConcorsoN As Int32
            Try
                For Xi As Byte = 0 To ArrayRepetic.Length - 1
                    Dim LR2 As New Label
                    LR2 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Xi, ""))
                    LR2.Text = ""
                    LR2.ForeColor = Color.Black
                Next

            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Try
                For Director As Int32 = 2 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(Director).Numero) = True Then
                        Rip = 0
                        For K As Byte = 0 To Sorteios(Director).Colonna.Length - 1
                            If CbRepMesmaPsoma.Checked = True Then
                                If Sorteios(Director).Colonna(K) = Sorteios(Director - 1).Colonna(K) Or Sorteios(Director).Colonna(K) = Sorteios(Director - 2).Colonna(K) Then
                                    Rip += 1
                                End If

                            Else

                                If Sorteios(Director).Colonna(K) = Sorteios(Director - 2).Colonna(K) Then
                                    Rip += 1

                                End If

                            End If

                        Next
                        ArrayRepetic(Rip) += 1
                        'estão controllando somente os que faltam até chegar ao ultimo concurso
                        ConcorsoN = Director + UltimosConc
                        If ConcorsoN >= Sorteios.Length Then
                            TestoRep += Format(Sorteios(Director).Numero, "").PadLeft(4) & " -   " & Format(Rip, "").PadLeft(2) & "|"
                        End If
                    End If
                Next
                ' Reached only when the whole counting loop finished without throwing.
                LLexemploRep2.Enabled = True
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try


            Dim CaratteriModello() As String = {"|"}
            Dim VetoreSorteio() As String = TestoRep.Split(CaratteriModello, StringSplitOptions.RemoveEmptyEntries)

            For Xi As Int32 = VetoreSorteio.Length - 1 To 0 Step -1
                TestoInserire = TestoInserire & VetoreSorteio(Xi) & ControlChars.NewLine
            Next
            Dim Freccia02 As New PictureBox()
            Freccia02 = PanelRepMesmaP2.Controls("FrecciaRepMP2")
            ' Here the arrow gets a fixed caption instead of the per-draw listing.
            Freccia02.AccessibleDescription = "Repetições mesma P.2"
            Freccia02.Visible = True
            Dim LR3 As New Label
            LR3 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Rip, ""))
            LR3.ForeColor = Color.Red
            Freccia02.Location = New Point(LR3.Location.X, Freccia02.Location.Y)

            Try
                For Xi As Byte = 0 To ArrayRepetic.Length - 1
                    Dim LR5 As New Label
                    LR5 = PanelRepMesmaP2.Controls("LrepMP2" & Format(Xi, ""))
                    LR5.Text = ArrayRepetic(Xi)
                    LR5.AccessibleDescription = ScriveToolTipTextRepMesmaP2(Xi)
                    RemoveHandler LR5.MouseEnter, AddressOf MouseSopraLabelRepMesmaP2_MouseEnter
                    RemoveHandler LR5.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP2_MouseLeave
                    AddHandler LR5.MouseEnter, AddressOf MouseSopraLabelRepMesmaP2_MouseEnter
                    AddHandler LR5.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP2_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

            ' These two steps sit outside every Try, so they run even when one of the blocks above
            ' reported an error.
            RepMesmaP.EstatisticaBaixada = True
            FormAguardar.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns "title@number*count|number*count|..." over every draw from index 2. It uses the same
    ''' sum or default comparison, but without the AssegnaNumeroSorteioBenete filter or the
    ''' UltimosConc limit. Example: draw 1234 with 6 repeats adds "1234*6|".
    ''' </summary>
    Public Function CreaBoxEstatisticaMesmaP2() As String
        Dim Testa As String = "Repetições mesma P.2"
        Dim Corpo As String = ""
        Dim SequenceSorteio() As TipoSorteios
        Dim Rep2 As Byte

        ' The source follows EstatisticaJalraniaAttiva, as in CbRepMesmaPsoma_CheckedChanged.
        If EstatisticaJalraniaAttiva = True Then
            SequenceSorteio = SorteiosJalrania
        Else
            SequenceSorteio = Sorteios
        End If
        For Director As Int32 = 2 To SequenceSorteio.Length - 1

            ' Reset for each draw so counts do not carry over from the previous one.
            Rep2 = 0
            For K As Byte = 0 To SequenceSorteio(Director).Colonna.Length - 1
                If CbRepMesmaPsoma.Checked = True Then
                    If SequenceSorteio(Director).Colonna(K) = SequenceSorteio(Director - 1).Colonna(K) Or SequenceSorteio(Director).Colonna(K) = SequenceSorteio(Director - 2).Colonna(K) Then
                        Rep2 += 1
                    End If

                Else

                    If SequenceSorteio(Director).Colonna(K) = SequenceSorteio(Director - 2).Colonna(K) Then
                        Rep2 += 1

                    End If

                End If

            Next

            Corpo += Format(SequenceSorteio(Director).Numero, "") & "*" & Format(Rep2, "") & "|"
        Next
        Return Testa & "@" & Corpo
    End Function

    ''' <summary>
    ''' Clears the shared description label when the pointer leaves any count label.
    ''' </summary>
    Public Sub MouseEsceDaLabelRepMesmaP2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        LabelDescrizioneRepMesmaP.Text = ""

    End Sub

    Public Sub MouseSopraLabelRepMesmaP2_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' Each count label's AccessibleName holds its index; Val turns it into the number that
            ' rebuilds the label name, so "7" leads to "LrepMP27".
            Dim Pos As Byte = Val(sender.AccessibleName)

            Dim Lr As New Label
            Lr = PanelRepMesmaP2.Controls("LrepMP2" & Format(Pos, ""))
            ' A blank label shows nothing, so a description appears only after the counts have
            ' been written.
            If Trim(Lr.Text) <> "" Then
                LabelDescrizioneRepMesmaP.Text = Lr.AccessibleDescription
            Else
                LabelDescrizioneRepMesmaP.Text = ""
            End If

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the hover sentence for count x from the number shown on label x. Example: x = 3 with
    ''' label "7" gives "   Em 7 concursos teve 3 números repetidos"; the singular words are used
    ''' when the relevant value is 1.
    ''' </summary>
    Public Function ScriveToolTipTextRepMesmaP2(x As Byte) As String
        Dim LR4 As New Label
        LR4 = PanelRepMesmaP2.Controls("LrepMP2" & Format(x, ""))
        Dim Lnd As Int32 = 0
        If Trim(LR4.Text) <> "" Then

            Lnd = Val(LR4.Text)

        Else
            ' Side effect: a blank label is set to "0" here, while Lnd stays 0.
            LR4.Text = 0
        End If
        Dim S4 As String
        Dim S5 As String
        Dim S6 As String
        If Lnd = 1 Then
            S4 = "concurso"
        Else
            S4 = "concursos"
        End If
        If x = 1 Then
            S5 = " número"
            S6 = " repetido"
        Else
            S5 = " números"
            S6 = " repetidos"
        End If
        Return "   Em " & Lnd & " " & S4 & " teve " & x & S5 & S6

    End Function

    ''' <summary>
    ''' Colours each label by the saved selection: Tomato when RepMesmaP.Rep2.Rep(Xi) is above 0,
    ''' Bisque otherwise, with a hand cursor. The loop runs over Rep's length, so every index of Rep
    ''' needs a matching LrepMP2 label.
    ''' </summary>
    Public Sub AssegnaRepMesmaP2()
        'mette il numero se deve essere in colore più scuro
        For Xi As Byte = 0 To RepMesmaP.Rep2.Rep.Length - 1
            Dim LN As New Label
            LN = PanelRepMesmaP2.Controls("LrepMP2" & Format(Xi, ""))
            If RepMesmaP.Rep2.Rep(Xi) > 0 Then
                LN.BackColor = Color.Tomato
            Else
                LN.BackColor = Color.Bisque
            End If

            LN.Cursor = Cursors.Hand
        Next

    End Sub

    ''' <summary>
    ''' Works in two modes. While BoxEstatisticas exists, a click lists the draws whose Estatistica
    ''' equals the label's index. Otherwise it toggles that count in RepMesmaP.Rep2.Rep. In both
    ''' cases M_AsteriscoTabControls.M_ControllaRepMesmaP runs afterwards.
    ''' </summary>
    Public Sub LabRepMesmaP2_Click(sender As Object, e As EventArgs)
        ' The label's AccessibleName is converted to its index, which is also the repetition count
        ' it stands for.
        Dim n As Byte = sender.AccessibleName
        If BoxEstatisticas.Created = True Then
            'scrivo in una variabile la nuova estatistica
            Dim NE As String = Format(n, "")
            'creo la variabile per le informazioni da dare al FormBoxEstatisticheSorteio
            Dim T As String = ""
            'cerco nella lista cosa scrivere sul nuovo form
            For Xi As Int32 = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(Xi).Estatistica = NE Then
                    T += BoxEstatisticas.Lista(Xi).Sorteio & ControlChars.NewLine
                End If
            Next
            'scrivo nella proprietià del form name FormBoxEstatisticheSorteio la richiesta
            BoxEstatisticasSorteios.StringaSorteios = T
            'visualizzo il form name FormBoxEstatisticheSorteio
            BoxEstatisticasSorteios.Show()

        Else
            ' Any value above 0 counts as selected and becomes 0, and 0 becomes 1; the colours
            ' match those set by AssegnaRepMesmaP2.
            If RepMesmaP.Rep2.Rep(n) > 0 Then
                RepMesmaP.Rep2.Rep(n) = 0
                sender.BackColor = Color.Bisque
            Else
                RepMesmaP.Rep2.Rep(n) = 1
                sender.BackColor = Color.Tomato
            End If
            ' Marks the saved settings as changed after a toggle; opening the list leaves the flag
            ' untouched.
            SistemaModificatoLF = True
        End If

        M_AsteriscoTabControls.M_ControllaRepMesmaP()

    End Sub

    ''' <summary>
    ''' Returns True when at least one count is selected. Rep2.Attivo is cleared first and set again
    ''' by the scan, while RepMesmaP.Attivo is only ever set to True here.
    ''' </summary>
    Public Function ControllaRepMesmaP2() As Boolean
        Dim Ris As Boolean = False
        RepMesmaP.Rep2.Attivo = False
        'verifico se la repetizioneR2 è sellezionata
        For Xi As Byte = 0 To RepMesmaP.Rep2.Rep.Length - 1
            If RepMesmaP.Rep2.Rep(Xi) > 0 Then
                RepMesmaP.Attivo = True
                RepMesmaP.Rep2.Attivo = True
                Ris = True
            End If
        Next
        Return Ris
    End Function

    ''' <summary>
    ''' Switching between sum and default mode recomputes the tally for whichever source is active.
    ''' </summary>
    Private Sub CbRepMesmaPsoma_CheckedChanged(sender As Object, e As EventArgs) Handles CbRepMesmaPsoma.CheckedChanged
        If EstatisticaJalraniaAttiva = True Then
            AssegnaValoriRepMesmaP2_Jalrania()
        Else
            AssegnaValoriRepMesmaP2()
        End If

    End Sub

    Private Sub LLexemploRep2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploRep2.LinkClicked
        ExemploRep2.ShowDialog()

    End Sub

    ''' <summary>
    ''' Counts the repetitions of candidate column Col against the draws at SorteioDeReferencia - 1
    ''' and - 2, so the reference must be at least 2, and returns whether that count is selected.
    ''' Example: default mode, 4 positions equal to the draw two back, Rep2.Rep(4) = 1 gives True.
    ''' </summary>
    Public Function ElaboraRepMP2(Col() As Byte) As Boolean
        Dim Rip As Byte = 0
        ' The loop length comes from the reference draw, so Col needs at least as many entries.
        For K As Byte = 0 To Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna.Length - 1
            If CbRepMesmaPsoma.Checked = True Then
                If Col(K) = Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna(K) Or Col(K) = Sorteios(RepMesmaP.SorteioDeReferencia - 2).Colonna(K) Then
                    Rip += 1
                End If

            Else

                If Col(K) = Sorteios(RepMesmaP.SorteioDeReferencia - 2).Colonna(K) Then
                    Rip += 1

                End If

            End If

        Next
        Dim R2 As Boolean
        ' Only zero versus non-zero matters; any positive value in Rep2.Rep marks the count as
        ' accepted.
        If RepMesmaP.Rep2.Rep(Rip) = 0 Then
            R2 = False
        Else
            R2 = True
        End If
        Return R2
    End Function

    ''' <summary>
    ''' Explains why a drawn column fails this filter. An empty result means it passes or the filter
    ''' is off. Messages are appended line by line, so Rep1 and Rep2 failures can both be reported.
    ''' </summary>
    Public Function VerificaFiltriRepeticoesMesmaPosicao(ConcN As Int32, ColSorteio() As Byte) As String
        Dim Ris As String = ""
        If RepMesmaP.Attivo = True Then
            ' No comparison is made unless the checked draw comes after the reference draw.
            If ConcN = RepMesmaP.SorteioDeReferencia Then
                Ris += "Repetiçoes mesma posição: O concurso que está sendo verificado é igual ao concurso de referência" & ControlChars.NewLine
            ElseIf ConcN < RepMesmaP.SorteioDeReferencia Then
                Ris += "Repetiçoes mesma posição: O concurso que está sendo verificado é menor do concurso de referência" & ControlChars.NewLine
            Else
                Dim Rip As Byte = 0
                ' The Rep1 check compares only with the draw immediately before the reference.
                If RepMesmaP.Rep1.Attivo = True Then
                    For k As Byte = 0 To ColSorteio.Length - 1

                        If ColSorteio(k) = Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna(k) Then
                            Rip += 1
                        End If
                    Next
                    If RepMesmaP.Rep1.Rep(Rip) = 0 Then
                        Ris += "Repetiçoes mesma posição. Último concurso: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepMesmaP.Rep1.Rep) & " - No Sorteio saiu " & Format(Rip, "") & ControlChars.NewLine
                    End If

                End If
                ' Reset so the Rep2 count does not start from the Rep1 total.
                Rip = 0
                If RepMesmaP.Rep2.Attivo = True Then
                    For k As Byte = 0 To ColSorteio.Length - 1
                        If CbRepMesmaPsoma.Checked = True Then
                            If ColSorteio(k) = Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna(k) Or ColSorteio(k) = Sorteios(RepMesmaP.SorteioDeReferencia - 2).Colonna(k) Then
                                Rip += 1
                            End If

                        Else
                            If ColSorteio(k) = Sorteios(RepMesmaP.SorteioDeReferencia - 2).Colonna(k) Then
                                Rip += 1
                            End If

                        End If

                    Next
                    Dim PenP As String

                    ' The label in the message follows the same checkbox that chose the comparison
                    ' above.
                    If CbRepMesmaPsoma.Checked = True Then
                        PenP = "Soma dos concursos"
                    Else
                        PenP = "Penúltimo concurso"
                    End If


                    ' A count with no selection yields a message listing the selected counts and
                    ' the count that actually came out.
                    If RepMesmaP.Rep2.Rep(Rip) = 0 Then
                        Ris += "Repetiçoes mesma posição. " & PenP & " : Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(RepMesmaP.Rep2.Rep) & " - No Sorteio saiu " & Format(Rip, "") & ControlChars.NewLine
                    End If

                End If

            End If

        End If

        Return Ris
    End Function

    Private Sub LinkLabelAtualizarEstA_Click(sender As Object, e As EventArgs) Handles LinkLabelAtualizarEstA.Click
        ' Forwards the click to M_Repeticoes_Todos_A; no other work is done here.
        M_Repeticoes_Todos_A.Sub_LinkLabelAtualizarEstA_Click()
    End Sub

    Private Sub NUDRepInA_ValueChanged(sender As Object, e As EventArgs) Handles NUDRepInA.ValueChanged
        ' Keeps start strictly below end: raising start to 5 with end at 5 pushes end to 6. That
        ' assignment raises NUDRepFimA's ValueChanged, but its condition is then false, so the
        ' pair does not loop.
        If NUDRepInA.Value >= NUDRepFimA.Value Then
            NUDRepFimA.Value = NUDRepInA.Value + 1
        End If
    End Sub

    Private Sub NUDRepFimA_ValueChanged(sender As Object, e As EventArgs) Handles NUDRepFimA.ValueChanged
        ' Lowering end to the start value pulls start down one below it, so start 5 and end 5
        ' become 4 and 5.
        If NUDRepInA.Value >= NUDRepFimA.Value Then
            NUDRepInA.Value = NUDRepFimA.Value - 1
        End If
    End Sub
    Private Sub LinkLabelAtualizarEstB_Click(sender As Object, e As EventArgs) Handles LinkLabelAtualizarEstB.Click
        ' Forwards the click to M_Repeticoes_Todos_B.
        M_Repeticoes_Todos_B.Sub_LinkLabelAtualizarEstB_Click()
    End Sub
    Private Sub NUDRepInB_ValueChanged(sender As Object, e As EventArgs) Handles NUDRepInB.ValueChanged
        ' Same ordering rule as the A spinners, applied to the B pair.
        If NUDRepInB.Value >= NUDRepFimB.Value Then
            NUDRepFimB.Value = NUDRepInB.Value + 1

        End If
    End Sub

    Private Sub NUDRepFimB_ValueChanged(sender As Object, e As EventArgs) Handles NUDRepFimB.ValueChanged
        ' Mirror of the rule above: the start is pulled below the end.
        If NUDRepInB.Value >= NUDRepFimB.Value Then
            NUDRepInB.Value = NUDRepFimB.Value - 1
        End If
    End Sub
    Private Sub LinkLabelExemploRepeticoesGA_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploRepeticoesGA.LinkClicked
        ' Shows the example dialog modally, blocking the form until it closes.
        ExemploRepG.ShowDialog()

    End Sub

    Private Sub PbSetaRepeticoesA_Click(sender As Object, e As EventArgs) Handles PbSetaRepeticoesA.Click

        ' DirectCast succeeds because this handler is wired only to PbSetaRepeticoesA, which is a
        ' PictureBox.
        M_Repeticoes_Grupos_A.Sub_PbSetaRepeticoesA_Click(DirectCast(sender, PictureBox), e)

    End Sub

    Private Sub PbSetaExcecoesRepeticoesA_Click(sender As Object, e As EventArgs) Handles PbSetaExcecoesRepeticoesA.Click

        M_Repeticoes_Grupos_A.Sub_PbSetaExcecoesRepeticoesA_Click(DirectCast(sender, PictureBox), e)


    End Sub

    Private Sub ButtonFiltroEstRepGA_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstRepGA.Click
        ' Forwards the button click to M_Repeticoes_Grupos_A.
        M_Repeticoes_Grupos_A.ButtonFiltroEstRepGA_Click_Sub()
    End Sub

    Private Sub CbAtivarFiltroEstRepGA_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstRepGA.CheckedChanged
        ' Only forwards to M_AsteriscoTabControls.M_ControllaRepeticoesGruposA when the checkbox
        ' changes.
        M_AsteriscoTabControls.M_ControllaRepeticoesGruposA()
    End Sub

    Private Sub LinkLabelExemploRepeticoesGB_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploRepeticoesGB.LinkClicked
        ExemploRepG2.ShowDialog()

    End Sub


    Private Sub PbSetaRepeticoesB_Click(sender As Object, e As EventArgs) Handles PbSetaRepeticoesB.Click
        ' B counterpart of PbSetaRepeticoesA_Click, with the sender cast the same way.
        M_Repeticoes_Grupos_B.Sub_PbSetaRepeticoesB_Click(DirectCast(sender, PictureBox), e)

    End Sub

    Private Sub PbSetaExcecoesRepeticoesB_Click(sender As Object, e As EventArgs) Handles PbSetaExcecoesRepeticoesB.Click
        M_Repeticoes_Grupos_B.Sub_PbSetaExcecoesRepeticoesB_Click(DirectCast(sender, PictureBox), e)

    End Sub

    Private Sub ButtonFiltroEstRepGB_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstRepGB.Click
        ' Forwards the button click to M_Repeticoes_Grupos_B.
        M_Repeticoes_Grupos_B.ButtonFiltroEstRepGB_Click_Sub()
    End Sub

    Private Sub CbAtivarFiltroEstRepGB_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstRepGB.CheckedChanged
        ' Only forwards to M_AsteriscoTabControls.M_ControllaRepeticoesGruposB when the checkbox
        ' changes.
        M_AsteriscoTabControls.M_ControllaRepeticoesGruposB()
    End Sub


End Class
