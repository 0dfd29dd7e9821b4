' Builds and fills a grid that tallies, over past draws, how many runs of consecutive numbers of
' each length a draw held, and lets the user pick grid cells as filter choices.
' DisegnaConsecutivos2 creates the header, the row labels, hidden cells named LQ{row}_{column} and
' a hidden arrow. It then calls AssegnaConsecutivi2, which shows only the cells each row allows
' and colours them by selection. AssegnaValoriConsecutivi2, or its _Jalrania twin, writes draw
' counts into those cells, so it must run after the grid exists. Clicking a cell toggles
' Consecutivos2(row).Quantita(column), and ControllaConsecutivi2 reads those choices back into
' each row's Attivo flag.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of most recent draws listed in the summary text: the last 10.
    ''' </summary>
    Public UltimosConc As Integer = 10

    ''' <summary>
    ''' ShowDialog is modal, so this handler returns only after the example window is closed.
    ''' </summary>
    Private Sub LLexemploDezenasXLinhas_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLexemploDezenasXLinhas.LinkClicked
        ExemploDezenasXLinhas.ShowDialog()
    End Sub

    Private Sub CbAtivarFiltroEstDezenasXLinhas_CheckedChanged(sender As Object, e As System.EventArgs) Handles CbAtivarFiltroEstDezenasXLinhas.CheckedChanged
        M_ControllaDezenasXLinhas()
    End Sub

    Private Sub ButtonFiltroEstDezenasXlinhas_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFiltroEstDezenasXLinhas.Click
        ButtonFiltroEstDezenasXLinhas_Click_Sub()
    End Sub

    Private Sub LLexemploDezenasXColunas_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLexemploDezenasXColunas.LinkClicked
        ExemploDezenasXColunas.ShowDialog()
    End Sub

    Private Sub CbAtivarFiltroEstDezenasXColunas_CheckedChanged(sender As Object, e As System.EventArgs) Handles CbAtivarFiltroEstDezenasXColunas.CheckedChanged
        M_ControllaDezenasXColunas()
    End Sub

    Private Sub ButtonFiltroEstDezenasXColunas_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFiltroEstDezenasXColunas.Click
        ButtonFiltroEstDezenasXColunas_Click_Sub()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from scratch. Clearing the panel drops earlier cells, and the loaded
    ''' flag is reset because the new cells hold no counts until AssegnaValoriConsecutivi2 runs
    ''' again.
    ''' </summary>
    Public Sub DisegnaConsecutivos2()

        PanelConsecutivos2.Controls.Clear()
        Consecutivos2_EstatisticaBaixada = False

        ' These are unscaled layout units; every position and size is multiplied by FW or FH when
        ' applied.
        Dim LBWIDTH As Integer = 150
        Dim LBLEFT As Integer = 5
        Dim LBTOP As Integer = 5
        Dim PBWIDTH As Integer = 50
        Dim PBHEIGHT As Integer = 20
        Dim PBDX As Integer = 4
        Dim PBDY As Integer = 2

        ' The first cell column starts right of the row labels at 5 + 150 + 4 = 159, and the first
        ' data row sits below the header at 5 + 20 + 2 = 27. Each further cell adds 54 across and
        ' each further row adds 22 down.
        Dim LQ_X As Integer = LBLEFT + LBWIDTH + PBDX
        Dim LQ_Y As Integer = LBTOP + PBHEIGHT + PBDY

        Dim FrecciaX As Integer = 100
        Dim FrecciaY As Integer = 1

        Dim Freccia As New PictureBox
        Freccia.Name = "FrecciaConsec"
        Freccia.Image = My.Resources.freccia
        Freccia.SizeMode = PictureBoxSizeMode.AutoSize
        Freccia.BorderStyle = BorderStyle.None
        Freccia.Cursor = Cursors.Hand
        Freccia.Location = New Point(FrecciaX * FW, FrecciaY * FH)
        ' The arrow starts hidden; AssegnaValoriConsecutivi2 reveals it after storing the summary
        ' text in its AccessibleDescription.
        AddHandler Freccia.Click, AddressOf Pb_Click
        Freccia.Visible = False

        PanelConsecutivos2.Controls.Add(Freccia)

        ' Header numbers 0 to GamaMaxConsec(0) label the cell columns, which stand for how many
        ' runs of a row's length a draw had.
        For i As Byte = 0 To GamaMaxConsec(0)
            Dim Numeri As New Label

            Numeri.Text = i
            Numeri.AutoSize = False
            Numeri.BackColor = Color.LightGray
            Numeri.TextAlign = ContentAlignment.MiddleCenter
            Numeri.Location = New Point(LQ_X * FW, LBTOP * FH)
            Numeri.Size = New System.Drawing.Size(PBWIDTH * FW, PBHEIGHT * FH)

            PanelConsecutivos2.Controls.Add(Numeri)

            LQ_X += PBWIDTH + PBDX
        Next

        For i As Byte = 0 To Consecutivos2.Length - 1

            Dim LQ_Quantita As New Label

            LQ_Quantita.AutoSize = False
            LQ_Quantita.Text = DezenaPluraleNuovo(Consecutivos2(i).Numero)
            LQ_Quantita.TextAlign = ContentAlignment.MiddleRight
            LQ_Quantita.BackColor = Color.LightGray
            LQ_Quantita.Location = New Point(LBLEFT * FW, LQ_Y * FH)
            LQ_Quantita.Size = New System.Drawing.Size(LBWIDTH * FW, PBHEIGHT * FH)
            PanelConsecutivos2.Controls.Add(LQ_Quantita)

            ' Each row restarts at the first cell column so its cells line up under the header
            ' numbers.
            LQ_X = LBLEFT + LBWIDTH + PBDX

            For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1

                Dim LQ As New Label

                ' Later methods find the cell through Controls by this name, and AccessibleName
                ' carries the same row_column pair for PbQuantita2_Click to parse.
                LQ.Name = "LQ" & i & "_" & J
                LQ.AccessibleName = i & "_" & J
                LQ.BorderStyle = BorderStyle.FixedSingle
                LQ.TextAlign = ContentAlignment.MiddleCenter
                LQ.AutoSize = False
                LQ.Size = New System.Drawing.Size(PBWIDTH * FW, PBHEIGHT * FH)
                LQ.Location = New Point(LQ_X * FW, LQ_Y * FH)
                LQ.Cursor = Cursors.Hand
                ' Cells stay hidden until AssegnaConsecutivi2 decides which ones the row allows.
                LQ.Visible = False

                PanelConsecutivos2.Controls.Add(LQ)

                LQ_X += PBWIDTH + PBDX
            Next
            LQ_Y += PBHEIGHT + PBDY
        Next

        AssegnaConsecutivi2()
    End Sub

    ''' <summary>
    ''' Syncs the visibility, click handling and colour of every cell with the current selection and
    ''' each row's limit. It looks cells up by name, so it must run after DisegnaConsecutivos2.
    ''' </summary>
    Public Sub AssegnaConsecutivi2()

        Dim TotaleConsecutivosDisponiveis As Byte = DezJogo - 15

        For i As Byte = 0 To Consecutivos2.Length - 1
            For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                Dim LQ As New Label
                LQ = PanelConsecutivos2.Controls("LQ" & i & "_" & J)
                ' Removing the handler first keeps a cell from getting it twice when this runs
                ' again. A doubled handler would toggle the cell twice per click and leave it
                ' unchanged.
                RemoveHandler LQ.Click, AddressOf PbQuantita2_Click
                ' Row i uses the limit at QuantitaGruppi(i + 1). Cells past that limit are hidden
                ' and any selection there is dropped, so a hidden cell never counts as chosen.
                If J > QuantitaGruppi(i + 1) Then
                    LQ.Visible = False
                    Consecutivos2(i).Quantita(J) = 0
                Else
                    AddHandler LQ.Click, AddressOf PbQuantita2_Click
                    LQ.Visible = True
                    ' Bisque marks an unselected cell and Tomato a selected one, the same colours
                    ' PbQuantita2_Click uses.
                    If Consecutivos2(i).Quantita(J) = 0 Then
                        LQ.BackColor = Color.Bisque
                    Else
                        LQ.BackColor = Color.Tomato
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the cells with how many draws had each run pattern, builds the summary text for the
    ''' arrow and attaches hover descriptions to every cell.
    ''' </summary>
    Public Sub AssegnaValoriConsecutivi2()

        FormAguardar.Show()
        ' DoEvents lets the wait form paint before the long loop blocks the UI thread.
        Application.DoEvents()

        Try
            If Not IsNothing(Sorteios) Then
                ' Counts are filled only when DezJogo is 15. The link and the loaded flag further
                ' down are set whenever Sorteios exists.
                If Not IsNothing(Consecutivos2) And DezJogo = 15 Then
                    For i As Byte = 0 To Consecutivos2.Length - 1
                        For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                            Dim LQ As New Label
                            LQ = PanelConsecutivos2.Controls("LQ" & Format(i, "") & "_" & Format(J, ""))
                            LQ.Text = ""
                            LQ.ForeColor = Color.Black
                        Next
                    Next
                    Dim TestoTooltip As String = "Consecutivos dos ultimos " & UltimosConc & " concursos." & vbCrLf
                    Dim QuantiConsecutivi As String = ""
                    Dim Colonne() As Byte
                    ' The summary header labels row 0 as 0 (numbers with no neighbour) and each
                    ' row i > 0 as i + 1, its run length. With four rows it reads "   0   2   3
                    ' 4".
                    For i As Byte = 0 To Consecutivos2.Length - 1
                        If i = 0 Then
                            QuantiConsecutivi = QuantiConsecutivi & Format(i, "").PadLeft(4, " "c)
                        Else
                            QuantiConsecutivi = QuantiConsecutivi & Format(i + 1, "").PadLeft(4, " "c)
                        End If
                    Next
                    TestoTooltip = TestoTooltip & "Ordem: " & QuantiConsecutivi & vbCrLf & vbCrLf
                    Dim Resultado As String = ""
                    Dim MassimoConsecutivosSequenziali As Byte
                    Dim Appoggio As Byte
                    ' Colonne(n) counts runs of length n + 1 in one draw; its 15 slots cover every
                    ' run length a 15-number draw can have.
                    ReDim Colonne(14)
                    For K = 0 To Sorteios.Length - 1
                        ' Draws rejected by AssegnaNumeroSorteioBenete are skipped entirely and
                        ' add to no cell.
                        If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) Then
                            ' Only the last UltimosConc draws enter the summary. With 100 draws
                            ' and UltimosConc at 10, K from 90 to 99 qualifies.
                            If K + UltimosConc >= Sorteios.Length Then
                                Resultado = Resultado & Format(Sorteios(K).Numero, "").PadLeft(4, " "c) & " - "
                            End If
                            ' Scans the draw's numbers in order. The current run grows while each
                            ' number equals the previous one plus one; otherwise the finished
                            ' run's length is recorded. For 1,2,3,5 the run 1-2-3 is recorded as
                            ' Colonne(2) += 1 when 5 arrives, and a new run starts at 5.
                            MassimoConsecutivosSequenziali = 1
                            Appoggio = Sorteios(K).Colonna(0)
                            For J As Byte = 1 To Sorteios(K).Colonna.Length - 1
                                If Sorteios(K).Colonna(J) - 1 = Appoggio Then
                                    MassimoConsecutivosSequenziali += 1
                                Else
                                    Colonne(MassimoConsecutivosSequenziali - 1) += 1
                                    MassimoConsecutivosSequenziali = 1
                                End If
                                Appoggio = Sorteios(K).Colonna(J)
                            Next
                            ' The last run is still open after the loop, and both branches record
                            ' it at its current length. If the last number broke the run, the loop
                            ' had already reset the counter to 1.
                            If Sorteios(K).Colonna((Sorteios(K).Colonna.Length - 1)) - 1 = Sorteios(K).Colonna(Sorteios(K).Colonna.Length - 2) Then
                                Colonne(MassimoConsecutivosSequenziali - 1) += 1
                            Else
                                MassimoConsecutivosSequenziali = 1
                                Colonne(MassimoConsecutivosSequenziali - 1) += 1
                            End If
                            ' Each summary entry holds the draw number, then one padded count per
                            ' grid row, and "|" separates draws.
                            If K + UltimosConc >= Sorteios.Length Then
                                For J As Byte = 0 To Consecutivos2.Length - 1
                                    Resultado = Resultado & Format(Colonne(J), "").PadLeft(4, " "c)
                                Next
                                Resultado = Resultado & "|"
                            End If
                            ' The cell in row J at column Colonne(J) is incremented. A draw with
                            ' no run of length J + 1 therefore adds to column 0 of that row.
                            For J As Byte = 0 To Colonne.Length - 1
                                If J <= Consecutivos2.Length - 1 Then
                                    Dim LQ As New Label
                                    LQ = PanelConsecutivos2.Controls("LQ" & Format(J, "") & "_" & Format(Colonne(J), ""))
                                    ' The label text is the tally itself: empty means zero, and
                                    ' Val reads the current count back before adding one.
                                    If Trim(LQ.Text) = "" Then
                                        LQ.Text = 1
                                    Else
                                        Dim QuantitaSelezionata As Integer = Val(LQ.Text)
                                        QuantitaSelezionata += 1
                                        LQ.Text = QuantitaSelezionata
                                    End If
                                    ' Red marks the cells that match the last draw in the array.
                                    If K = Sorteios.Length - 1 Then
                                        LQ.ForeColor = Color.Red
                                    End If
                                End If
                            Next
                            ' Counts are reset after each draw so they never carry over to the
                            ' next one.
                            For J As Byte = 0 To Colonne.Length - 1
                                Colonne(J) = 0
                            Next
                        End If
                    Next

                    Dim Items() As String = {"|"}
                    ' Splitting on "|" and walking the parts backwards lists the newest draw first
                    ' in the summary.
                    Dim result As String() = Resultado.Split(Items, StringSplitOptions.RemoveEmptyEntries)
                    For J = result.Length - 1 To 0 Step -1
                        TestoTooltip = TestoTooltip & result(J) & vbCrLf
                    Next

                    Dim Freccia As New PictureBox
                    ' Controls finds the arrow by the name given to it in DisegnaConsecutivos2, so
                    ' both places must use the same name.
                    Freccia = PanelConsecutivos2.Controls("FrecciaConsec")
                    Freccia.AccessibleDescription = TestoTooltip
                    Freccia.Visible = True

                    For i As Byte = 0 To Consecutivos2.Length - 1
                        For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                            Dim LQ As New Label
                            LQ = PanelConsecutivos2.Controls("LQ" & Format(i, "") & "_" & Format(J, ""))
                            ' Descriptions are built only after all counts are in, because they
                            ' quote each cell's final text.
                            LQ.AccessibleDescription = ScriveToolTipTextConsecutivi2(LQ, i, J)
                            ' Removing before adding keeps exactly one hover handler per cell
                            ' across repeated runs.
                            RemoveHandler LQ.MouseEnter, AddressOf MouseSopraLabelConsecutivi2_MouseEnter
                            RemoveHandler LQ.MouseLeave, AddressOf MouseEsceDaLabelConsecutivi2_MouseLeave
                            AddHandler LQ.MouseEnter, AddressOf MouseSopraLabelConsecutivi2_MouseEnter
                            AddHandler LQ.MouseLeave, AddressOf MouseEsceDaLabelConsecutivi2_MouseLeave
                        Next
                    Next
                End If
                LinkLabelExemploConsecutivi2.Enabled = True
                ' Set only when the pass ends without an exception; DisegnaConsecutivos2 clears it
                ' again.
                Consecutivos2_EstatisticaBaixada = True
            End If
        Catch ex As Exception
            ' Errors are reported through InviaEmailErrori with system and user type passed as
            ' key=value pairs. The method then goes on to close the wait form.
            InviaEmailErrori(ex, "NomeSistema=" & NomeSistemaLF & "&TipoSistema=" & TipoSistema & "&TipoUsuario=" & TipoUtente, False)
        End Try

        ' This runs after the Try block, so the wait form goes away whether or not an error was
        ' caught.
        FormAguardar.Dispose()

    End Sub

    ''' <summary>
    ''' Same counting as AssegnaValoriConsecutivi2, over SorteiosJalrania. It shows no wait form,
    ''' leaves Consecutivos2_EstatisticaBaixada unchanged and looks up the arrow in
    ''' PanelConsecutivos2Geral.
    ''' </summary>
    Public Sub AssegnaValoriConsecutivi2_Jalrania()

        Try

            If Not IsNothing(SorteiosJalrania) Then
                If Not IsNothing(Consecutivos2) And DezJogo = 15 Then

                    For i As Byte = 0 To Consecutivos2.Length - 1

                        For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                            Dim LQ_Ronaldo As New Label
                            ' The counts go into the same PanelConsecutivos2 cells, replacing any
                            ' written by AssegnaValoriConsecutivi2.
                            LQ_Ronaldo = PanelConsecutivos2.Controls("LQ" & Format(i, "") & "_" & Format(J, ""))
                            LQ_Ronaldo.Text = ""
                            LQ_Ronaldo.ForeColor = Color.Black
                        Next
                    Next

                    Dim TestoTooltip As String = "Consecutivos dos ultimos " & UltimosConc & " concursos." & vbCrLf
                    Dim QuantiConsecutivi As String = ""
                    Dim Colonne() As Byte

                    For i As Byte = 0 To Consecutivos2.Length - 1
                        If i = 0 Then
                            QuantiConsecutivi = QuantiConsecutivi & Format(i, "").PadLeft(4, " "c)
                        Else
                            QuantiConsecutivi = QuantiConsecutivi & Format(i + 1, "").PadLeft(4, " "c)
                        End If
                    Next

                    TestoTooltip = TestoTooltip & "Ordem: " & QuantiConsecutivi & vbCrLf & vbCrLf
                    Dim Resultado As String = ""
                    Dim MassimoConsecutivosSequenziali As Byte

                    Dim Appoggio As Byte
                    ReDim Colonne(14)

                    For K = 0 To SorteiosJalrania.Length - 1
                        If AssegnaNumeroSorteioBenete(SorteiosJalrania(K).Numero) Then

                            If K + UltimosConc >= SorteiosJalrania.Length Then
                                Resultado = Resultado & Format(SorteiosJalrania(K).Numero, "").PadLeft(4, " "c) & " - "
                            End If

                            MassimoConsecutivosSequenziali = 1
                            Appoggio = SorteiosJalrania(K).Colonna(0)
                            For J As Byte = 1 To SorteiosJalrania(K).Colonna.Length - 1
                                If SorteiosJalrania(K).Colonna(J) - 1 = Appoggio Then
                                    MassimoConsecutivosSequenziali += 1
                                Else
                                    Colonne(MassimoConsecutivosSequenziali - 1) += 1
                                    MassimoConsecutivosSequenziali = 1
                                End If
                                Appoggio = SorteiosJalrania(K).Colonna(J)
                            Next

                            If SorteiosJalrania(K).Colonna((SorteiosJalrania(K).Colonna.Length - 1)) - 1 = SorteiosJalrania(K).Colonna(SorteiosJalrania(K).Colonna.Length - 2) Then
                                Colonne(MassimoConsecutivosSequenziali - 1) += 1
                            Else
                                MassimoConsecutivosSequenziali = 1
                                Colonne(MassimoConsecutivosSequenziali - 1) += 1
                            End If

                            If (K + UltimosConc) >= SorteiosJalrania.Length Then
                                For J As Byte = 0 To Consecutivos2.Length - 1
                                    Resultado = Resultado & Format(Colonne(J), "").PadLeft(4, " "c)
                                Next
                                Resultado = Resultado & "|"
                            End If

                            For J As Byte = 0 To Colonne.Length - 1
                                If J <= Consecutivos2.Length - 1 Then
                                    Dim LQ As New Label
                                    LQ = PanelConsecutivos2.Controls("LQ" & Format(J, "") & "_" & Format(Colonne(J), ""))
                                    If Trim(LQ.Text) = "" Then
                                        LQ.Text = 1
                                    Else
                                        Dim QuantitaSelezionata As Integer = Val(LQ.Text)
                                        QuantitaSelezionata += 1
                                        LQ.Text = QuantitaSelezionata
                                    End If
                                    If K = SorteiosJalrania.Length - 1 Then
                                        LQ.ForeColor = Color.Red
                                    End If
                                End If
                            Next

                            For J As Byte = 0 To Colonne.Length - 1
                                Colonne(J) = 0
                            Next
                        End If
                    Next

                    Dim Items() As String = {"|"}
                    Dim result As String() = Resultado.Split(Items, StringSplitOptions.RemoveEmptyEntries)
                    For J = result.Length - 1 To 0 Step -1
                        TestoTooltip = TestoTooltip & result(J) & vbCrLf
                    Next

                    Dim Freccia As New PictureBox
                    ' The cells come from PanelConsecutivos2 but the arrow comes from
                    ' PanelConsecutivos2Geral, so that panel must also hold a control named
                    ' FrecciaConsec.
                    Freccia = PanelConsecutivos2Geral.Controls("FrecciaConsec")
                    Freccia.AccessibleDescription = TestoTooltip
                    Freccia.Visible = True

                    For i As Byte = 0 To Consecutivos2.Length - 1
                        For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                            Dim LQ As New Label
                            LQ = PanelConsecutivos2.Controls("LQ" & Format(i, "") & "_" & Format(J, ""))
                            LQ.AccessibleDescription = ScriveToolTipTextConsecutivi2(LQ, i, J)
                            RemoveHandler LQ.MouseEnter, AddressOf MouseSopraLabelConsecutivi2_MouseEnter
                            RemoveHandler LQ.MouseLeave, AddressOf MouseEsceDaLabelConsecutivi2_MouseLeave
                            AddHandler LQ.MouseEnter, AddressOf MouseSopraLabelConsecutivi2_MouseEnter
                            AddHandler LQ.MouseLeave, AddressOf MouseEsceDaLabelConsecutivi2_MouseLeave
                        Next
                    Next
                End If
                LinkLabelExemploConsecutivi2.Enabled = True
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "NomeSistema=" & NomeSistemaLF & "&TipoSistema=" & TipoSistema & "&TipoUsuario=" & TipoUtente, False)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles a cell's selection. An AccessibleName of "3_2" gives row 3 and column 2. sender is
    ''' late bound, so it must be one of the labels built in DisegnaConsecutivos2.
    ''' </summary>
    Public Sub PbQuantita2_Click(sender As Object, e As System.EventArgs)
        Dim NomeLQ As String = sender.AccessibleName
        Dim difNomeLQ As String() = NomeLQ.Split("_"c)
        Dim TotX As Byte = Val(difNomeLQ(0))
        Dim TotY As Byte = Val(difNomeLQ(1))
        ' Any positive value counts as selected and is cleared; otherwise it is set to 1, the
        ' value ControllaConsecutivi2 looks for.
        If Consecutivos2(TotX).Quantita(TotY) > 0 Then
            Consecutivos2(TotX).Quantita(TotY) = 0
            sender.BackColor = Color.Bisque
        Else
            Consecutivos2(TotX).Quantita(TotY) = 1
            sender.BackColor = Color.Tomato
        End If
        ' Marks the setup as changed before the follow-up check runs.
        SistemaModificatoLF = True
        M_ControllaConsecutivi2()
    End Sub

    Public Sub MouseEsceDaLabelConsecutivi2_MouseLeave(sender As Object, e As System.EventArgs)
        LabelDescrizioneConsecutivos2.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the text built by ScriveToolTipTextConsecutivi2; the leave handler blanks it again.
    ''' </summary>
    Public Sub MouseSopraLabelConsecutivi2_MouseEnter(sender As Object, e As System.EventArgs)
        LabelDescrizioneConsecutivos2.Text = sender.AccessibleDescription
    End Sub

    ''' <summary>
    ''' Builds the Portuguese hover text for the cell in row G and column Q. For G = 2, Q = 1 and
    ''' cell text "4" it returns "   Em 4 concursos teve 1 grupo de 3 dezenas consecutivas".
    ''' </summary>
    Public Function ScriveToolTipTextConsecutivi2(L As Label, G As Byte, Q As Byte) As String
        Dim Numero As Integer = 0
        Dim NumeroText As String
        Dim VezVolteText As String
        Dim GrupoGrupiText As String
        ' Blank text means no draw hit this cell and reads as "nenhum". The count then stays 0,
        ' which takes the plural "concursos".
        If Trim(L.Text) = "" Then
            NumeroText = "nenhum"
        Else
            NumeroText = L.Text
        End If
        If Trim(L.Text) <> "" Then Numero = Val(L.Text)
        If Numero = 1 Then
            VezVolteText = " concurso"
        Else
            VezVolteText = " concursos"
        End If
        If Q = 1 Then
            GrupoGrupiText = " grupo"
        Else
            GrupoGrupiText = " grupos"
        End If
        ' Row 0 covers numbers with no neighbour, so its wording differs; the other rows describe
        ' groups of G + 1 numbers.
        If G = 0 And Q = 0 Then
            ScriveToolTipTextConsecutivi2 = "   Em " & NumeroText & VezVolteText & " não teve nem uma dezena não consecutiva com outras"
        ElseIf G = 0 And Q > 0 Then
            ScriveToolTipTextConsecutivi2 = "   Em " & NumeroText & VezVolteText & " teve " & Q & DezenaPlurale(Q) & " com outras"
        Else
            ' "+" binds tighter than "&", so G + 1 is added as a number before it is joined into
            ' the text.
            ScriveToolTipTextConsecutivi2 = "   Em " & NumeroText & VezVolteText & " teve " & Q & GrupoGrupiText & " de " & G + 1 & " dezenas consecutivas"
        End If

    End Function

    ''' <summary>
    ''' Returns True when any cell in any row is selected, and sets each row's Attivo from that
    ''' row's own cells. It returns False when Consecutivos2 is Nothing or nothing is chosen.
    ''' </summary>
    Public Function ControllaConsecutivi2() As Boolean
        ControllaConsecutivi2 = False
        If Not IsNothing(Consecutivos2) Then
            For i As Byte = 0 To Consecutivos2.Length - 1
                Consecutivos2(i).Attivo = False
                For J As Byte = 0 To Consecutivos2(i).Quantita.Length - 1
                    ' Only the value 1 counts, which is the value PbQuantita2_Click stores.
                    If Consecutivos2(i).Quantita(J) = 1 Then
                        Consecutivos2(i).Attivo = True
                        ControllaConsecutivi2 = True
                        ' Exits only the column loop, so later rows are still checked and get
                        ' their Attivo set.
                        Exit For
                    End If
                Next
            Next
        End If
    End Function

End Class
