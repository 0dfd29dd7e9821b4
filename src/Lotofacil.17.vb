' Drives two filter tabs of the form: repetition filters that compare the row or column profile of
' a candidate game with that of a reference draw, and a CSN group panel that counts how many draws
' have an Id inside each group's range. Clicks on generated labels toggle 0/1 flags in
' RepeticoesLC or CSN.GruppiDeterm.ArrayCsn, recolor the label and set SistemaModificatoLF. The
' Controlla functions then derive each filter's Attivo flag from those flags, and the Elabora and
' VerificaFiltri functions read Attivo before doing any work. DesenharFiltroCSN has to run before
' the other CSN methods, because it creates the Lcsn labels and the FrecciaCSN arrow that they
' look up by name in PanelCsnBasso. Hover handlers copy a label's AccessibleDescription into a
' shared description label and clear it when the mouse leaves.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "     RepeticoesLC"

    ''' <summary>
    ''' The hovered control's AccessibleName holds its index and is converted late-bound to Byte.
    ''' The matching Ll label in PanelRepeticoesL supplies the text. Any failure, such as a missing
    ''' label, goes to InviaEmailErrori instead of being raised.
    ''' </summary>
    Public Sub MouseSopraLabelRepeticoesL_MouseEnter(ByVal sender As Object, e As EventArgs)
        Try
            Dim y As Byte = sender.AccessibleName
            Dim lb As New Label
            lb = PanelRepeticoesL.Controls("Ll" & y)
            LabelDescrizioneRepeticoesLC.Text = lb.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the line filter's Attivo flag from scratch. It is cleared first, so deselecting
    ''' every count switches the filter off. It is then set as soon as any Repeticoes entry equals
    ''' 1, and the same value is returned.
    ''' </summary>
    Public Function ControllaRepeticoesL() As Boolean
        Dim Attivato As Boolean = False
        RepeticoesLC.RepeticoesL.Attivo = False
        For y As Byte = 0 To RepeticoesLC.RepeticoesL.Repeticoes.Length - 1
            If RepeticoesLC.RepeticoesL.Repeticoes(y) = 1 Then
                RepeticoesLC.RepeticoesL.Attivo = True
                Attivato = True
                Exit For
            End If
        Next
        Return Attivato
    End Function

    ''' <summary>
    ''' Returns False only when the line filter is active, draws are loaded, and the number of
    ''' matching positions between the candidate's TrovaSL string and the reference draw's string is
    ''' a count not selected in Repeticoes. Otherwise it returns True, so an inactive filter accepts
    ''' every game.
    ''' </summary>
    Public Function ElaboraRepeticoesL(Colonna() As Byte) As Boolean
        Dim Ritorno As Boolean = True

        If RepeticoesLC.RepeticoesL.Attivo And Not IsNothing(Sorteios) Then

            Dim colunaconc As String = TrovaSL(Colonna)
            ' SorteioDeReferencia is 1-based, hence the minus one to reach the Sorteios array
            ' index.
            Dim colunaSorteio As String = TrovaSL(Sorteios(RepeticoesLC.SorteioDeReferencia - 1).Colonna)

            Dim numaterepete As Byte = 0

            ' The loop runs over the reference string's length and indexes the candidate string at
            ' the same positions, so both strings are expected to have the same length.
            For r As Byte = 0 To colunaSorteio.Length - 1
                If colunaconc(r) = colunaSorteio(r) Then
                    numaterepete += 1
                End If
            Next

            ' The match count is used directly as an index, so Repeticoes needs an entry for every
            ' count from zero up to the string length.
            If RepeticoesLC.RepeticoesL.Repeticoes(numaterepete) = 0 Then Ritorno = False

        End If
        Return Ritorno
    End Function

    ''' <summary>
    ''' Report counterpart of ElaboraRepeticoesL for checking a past draw. It returns an empty
    ''' string when the filter passes or is inactive, and otherwise a line of text ending in vbCrLf.
    ''' A draw numbered at or below the reference draw gets a note instead of being compared with
    ''' it.
    ''' </summary>
    Public Function VerificaFiltriRepeticoesLinhas(ConcN As Integer, ColSorteio() As Byte) As String

        Dim Ritorno As String = ""
        If RepeticoesLC.RepeticoesL.Attivo And Not IsNothing(Sorteios) Then
            If ConcN = RepeticoesLC.SorteioDeReferencia Then
                Ritorno = Ritorno & "Repetiçoes L/C - Linhas: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
            ElseIf ConcN < RepeticoesLC.SorteioDeReferencia Then
                Ritorno = Ritorno & "Repetiçoes L/C - Linhas: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
            Else
                Dim colunaconc As String = TrovaSL(ColSorteio)

                Dim colunaSorteio As String = TrovaSL(Sorteios(RepeticoesLC.SorteioDeReferencia - 1).Colonna)

                Dim numaterepete As Byte = 0

                For r As Byte = 0 To colunaSorteio.Length - 1
                    If colunaconc(r) = colunaSorteio(r) Then
                        numaterepete += 1
                    End If
                Next

                ' Lists the indexes whose flag is 1, for the message shown when the draw fails.
                Dim Repetições As String = ""
                For r As Byte = 0 To RepeticoesLC.RepeticoesL.Repeticoes.Length - 1
                    If RepeticoesLC.RepeticoesL.Repeticoes(r) = 1 Then
                        Repetições = Repetições & Format(r, "")
                        If r < RepeticoesLC.RepeticoesL.Repeticoes.Length - 1 Then Repetições = Repetições & ", "
                    End If
                Next

                If RepeticoesLC.RepeticoesL.Repeticoes(numaterepete) = 0 Then
                    Ritorno = Ritorno & "Repetições L/C: Linhas: Selecionados " & Repetições & " - No sorteio saiu " & numaterepete & vbCrLf
                End If
            End If

        End If
        Return Ritorno
    End Function

    ''' <summary>
    ''' Toggles one count of the column filter: a non-zero flag becomes 0 with a Bisque background,
    ''' and zero becomes 1 with Tomato. The count index comes from sender.AccessibleName. Afterwards
    ''' the system is marked modified and M_ControllaRepeticoesLC runs.
    ''' </summary>
    Public Sub LabRepeticoesC_Click(ByVal sender As Object, e As System.EventArgs)
        Dim y As Byte = sender.AccessibleName
        If RepeticoesLC.RepeticoesC.Repeticoes(y) > 0 Then

            RepeticoesLC.RepeticoesC.Repeticoes(y) = 0
            sender.BackColor = Color.Bisque
        Else
            RepeticoesLC.RepeticoesC.Repeticoes(y) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaRepeticoesLC()

    End Sub

    ''' <summary>
    ''' Builds a five-digit column profile on a 5 by 5 grid of 1 to 25, where column y holds y, y+5,
    ''' y+10, y+15 and y+20, and each digit counts how many of them are in S. Example: S = {1, 2, 3,
    ''' 6, 11} gives 3 for column 1 (1, 6, 11), 1 for columns 2 and 3, and 0 for columns 4 and 5, so
    ''' "31100". Each digit is 0 to 5, so the result always has five characters.
    ''' </summary>
    Public Function TrovaSC(ByVal S() As Byte) As String
        Dim sRitorno As String = ""
        Dim Trovato As Byte
        Dim t As Byte = 0
        For y As Byte = 1 To 5
            Trovato = 0
            For z As Byte = 0 To 4
                ' t is Byte, so its boxed value can equal the Byte elements of S in Array.IndexOf;
                ' an Integer value would never match them.
                t = y + z * 5
                If Array.IndexOf(S, t) <> -1 Then Trovato = Trovato + 1
            Next z
            sRitorno = sRitorno & Format(Trovato, "")
            Trovato = 0
        Next y
        Return sRitorno
    End Function

    Public Sub MouseEsceDaLabelRepeticoesC_MouseLeave(ByVal sender As Object, e As EventArgs)
        LabelDescrizioneRepeticoesLC.Text = ""
    End Sub

    ''' <summary>
    ''' Same as the line handler, but it looks up the Lc label in PanelRepeticoesC.
    ''' </summary>
    Public Sub MouseSopraLabelRepeticoesC_MouseEnter(ByVal sender As Object, e As EventArgs)
        Try
            Dim y As Byte = sender.AccessibleName
            Dim lb As New Label
            lb = PanelRepeticoesC.Controls("Lc" & y)
            LabelDescrizioneRepeticoesLC.Text = lb.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as ControllaRepeticoesL, applied to the column flags.
    ''' </summary>
    Public Function ControllaRepeticoesC() As Boolean
        Dim Attivato As Boolean = False
        RepeticoesLC.RepeticoesC.Attivo = False
        For y As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
            If RepeticoesLC.RepeticoesC.Repeticoes(y) = 1 Then
                RepeticoesLC.RepeticoesC.Attivo = True
                Attivato = True
                Exit For
            End If
        Next
        Return Attivato
    End Function

    ''' <summary>
    ''' Column version of ElaboraRepeticoesL, using TrovaSC profiles. Example: candidate "31100"
    ''' against reference "32100" matches in four of five positions, so the game is kept only if
    ''' Repeticoes(4) is 1.
    ''' </summary>
    Public Function ElaboraRepeticoesC(Colonna() As Byte) As Boolean
        Dim Ritorno As Boolean = True

        If RepeticoesLC.RepeticoesC.Attivo And Not IsNothing(Sorteios) Then

            Dim colunaconc As String = TrovaSC(Colonna)
            Dim colunaSorteio As String = TrovaSC(Sorteios(RepeticoesLC.SorteioDeReferencia - 1).Colonna)

            Dim numaterepete As Byte = 0

            For r As Byte = 0 To colunaSorteio.Length - 1
                If colunaconc(r) = colunaSorteio(r) Then
                    numaterepete += 1
                End If
            Next

            ' With five-character profiles the count runs from 0 to 5, so Repeticoes needs at
            ' least six entries.
            If RepeticoesLC.RepeticoesC.Repeticoes(numaterepete) = 0 Then Ritorno = False

        End If
        Return Ritorno
    End Function

    ''' <summary>
    ''' Column counterpart of VerificaFiltriRepeticoesLinhas. It returns the same empty string when
    ''' the filter passes or is off, and the same notes for draws at or before the reference draw.
    ''' </summary>
    Public Function VerificaFiltriRepeticoesColunas(ConcN As Integer, ColSorteio() As Byte) As String

        Dim Ritorno As String = ""
        If RepeticoesLC.RepeticoesC.Attivo And Not IsNothing(Sorteios) Then
            If ConcN = RepeticoesLC.SorteioDeReferencia Then
                Ritorno = Ritorno & "Repetiçoes L/C - Colunas: O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
            ElseIf ConcN < RepeticoesLC.SorteioDeReferencia Then
                Ritorno = Ritorno & "Repetiçoes L/C - Colunas: O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
            Else
                Dim colunaconc As String = TrovaSC(ColSorteio)

                Dim colunaSorteio As String = TrovaSC(Sorteios(RepeticoesLC.SorteioDeReferencia - 1).Colonna)

                Dim numaterepete As Byte = 0

                For r As Byte = 0 To colunaSorteio.Length - 1
                    If colunaconc(r) = colunaSorteio(r) Then
                        numaterepete += 1
                    End If
                Next

                Dim Repetições As String = ""
                For r As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
                    If RepeticoesLC.RepeticoesC.Repeticoes(r) = 1 Then
                        Repetições = Repetições & Format(r, "")
                        If r < RepeticoesLC.RepeticoesC.Repeticoes.Length - 1 Then Repetições = Repetições & ", "
                    End If
                Next

                ' The message lists the selected counts next to the count this draw actually
                ' produced.
                If RepeticoesLC.RepeticoesC.Repeticoes(numaterepete) = 0 Then
                    Ritorno = Ritorno & "Repetições L/C: Colunas: Selecionados " & Repetições & " - No sorteio saiu " & numaterepete & vbCrLf
                End If
            End If

        End If
        Return Ritorno
    End Function

    Private Sub LLexemploRepeticoesSomaDiff_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploRepeticoesSomaDiff.LinkClicked
        ' ShowDialog blocks until the example window closes.
        ExemploRepeticoesSomaDiff.ShowDialog()
    End Sub

    Private Sub LLLimparRepeticoesSomaDiff_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparRepeticoesSomaDiff.LinkClicked
        M_RepeticoesSomaDiff.DeselezionaTutteLabelSomaDiff()
    End Sub

#End Region

#Region "     CSN"

    ''' <summary>
    ''' Runs only when basedadoscsn.csn is missing from the program folder. ShowDialog blocks until
    ''' CriarFileCsn closes, and then the CSN checks and values are refreshed. The Criar panel is
    ''' hidden only if the file now exists, so closing the dialog without creating the file leaves
    ''' the panel on screen.
    ''' </summary>
    Public Sub CreaFileCsnInAutomatico()
        Dim PercorsoFileSalvataggio As String = PercorsoFileProgramma & "\basedadoscsn.csn"

        If Not System.IO.File.Exists(PercorsoFileSalvataggio) Then

            CriarFileCsn.ShowDialog()

            ControlliFineElaborazioneCSN()
            AssegnaValoriCSN()
            If System.IO.File.Exists(PercorsoFileSalvataggio) Then PanelCSNCriarBancoDados.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' For each group in CSN.GruppiDeterm.Valori, adds three labels to PanelCsnBasso: a group
    ''' number, a clickable Lcsn label that later shows the count, and the group's lower and upper
    ''' bounds on two lines. It also adds the hidden FrecciaCSN arrow. Every position and size is
    ''' multiplied by FW or FH.
    ''' </summary>
    Public Sub DesenharFiltroCSN()

        Dim PercorsoFileSalvataggio As String = PercorsoFileProgramma & "\basedadoscsn.csn"
        ' The "Criar" bar comes in front of the groups panel, which a shorter tab page can lay over it.
        If Not System.IO.File.Exists(PercorsoFileSalvataggio) Then PanelCSNCriarBancoDados.Visible = True : PanelCSNCriarBancoDados.BringToFront()

        Dim PuntoX As Integer = 10
        Dim PuntoY As Integer = 30
        Dim LarghezzaLabelRiferimento As Integer = 35
        Dim LarghezzaLabelTextGruppi As Integer = 50
        Dim LarghezzaLabelQS As Integer = 20
        Dim AltezzaLabelQS As Integer = 25
        Dim Distanza1 As Integer = 5

        ' Column pitch is 20 + 35 + 50 + 5 = 110 units before scaling.
        Dim LarghezzaGenerale As Integer = LarghezzaLabelQS + LarghezzaLabelRiferimento + LarghezzaLabelTextGruppi + Distanza1
        Dim AltezzaGenerale As Integer = 6

        Dim pb As New PictureBox
        pb.Name = "FrecciaCSN"
        pb.Image = My.Resources.freccia
        pb.SizeMode = PictureBoxSizeMode.AutoSize
        pb.BorderStyle = BorderStyle.None
        pb.Cursor = Cursors.Hand
        pb.Location = New Point(755 * FW, 9 * FH)
        AddHandler pb.Click, AddressOf Pb_Click
        ' The arrow stays hidden until AssegnaValoriCSN or AssegnaValoriCSN_Jalrania fills its
        ' description.
        pb.Visible = False
        PanelCsnBasso.Controls.Add(pb)

        For x As Byte = 0 To CSN.GruppiDeterm.Valori.Length - 1
            Dim lb As New Label
            ' Group numbers shown to the user are 1-based, while the label names and
            ' AccessibleName use the 0-based index.
            lb.Text = x + 1
            lb.TextAlign = ContentAlignment.MiddleCenter
            lb.Size = New Size(LarghezzaLabelQS * FW, AltezzaLabelQS * FH)
            lb.AutoSize = False
            lb.Location = New Point(PuntoX * FW, PuntoY * FH)
            lb.Font = New Font("arial", 7 * FW)
            PanelCsnBasso.Controls.Add(lb)

            Dim lc As New Label
            ' AssegnaCsnGruppiDeterm, AssegnaValoriCSN and the hover handler find this label by
            ' the Lcsn prefix plus index, and LabCSN_Click gets the index from AccessibleName.
            lc.Name = "Lcsn" & x
            lc.AccessibleName = x
            lc.TextAlign = ContentAlignment.MiddleCenter
            lc.BorderStyle = BorderStyle.FixedSingle
            lc.AutoSize = False
            lc.Size = New Size(LarghezzaLabelRiferimento * FW, AltezzaLabelQS * FH)
            lc.Location = New Point((PuntoX + LarghezzaLabelQS) * FW, PuntoY * FH)
            AddHandler lc.Click, AddressOf LabCSN_Click
            PanelCsnBasso.Controls.Add(lc)

            Dim ld As New Label
            ld.Text = CSN.GruppiDeterm.Valori(x).Inferiore & vbCrLf & CSN.GruppiDeterm.Valori(x).Superiore
            ld.TextAlign = ContentAlignment.MiddleLeft
            ld.AutoSize = True
            ld.Font = New Font("arial", 7 * FW)
            ld.Location = New Point((PuntoX + LarghezzaLabelQS + LarghezzaLabelRiferimento) * FW, PuntoY * FH)
            PanelCsnBasso.Controls.Add(ld)

            ' Each row advances 25 + 6 = 31 units. After every fifth group, Y returns to 30 and X
            ' moves one column right. Example: group index 5, the sixth group, lands at X = 120, Y
            ' = 30.
            PuntoY += (AltezzaLabelQS + AltezzaGenerale)
            If (x + 1) Mod 5 = 0 Then
                PuntoY = 30
                PuntoX += LarghezzaGenerale
            End If

        Next

    End Sub

    ''' <summary>
    ''' Repaints each Lcsn label from ArrayCsn, with 0 as Bisque and any other value as Tomato,
    ''' matching the colors LabCSN_Click sets. DesenharFiltroCSN must already have created one label
    ''' per entry.
    ''' </summary>
    Public Sub AssegnaCsnGruppiDeterm()
        For y As Byte = 0 To CSN.GruppiDeterm.ArrayCsn.Length - 1
            Dim lc As New Label
            lc = PanelCsnBasso.Controls("Lcsn" & y)
            If CSN.GruppiDeterm.ArrayCsn(y) = 0 Then
                lc.BackColor = Color.Bisque
            Else
                lc.BackColor = Color.Tomato
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies the bounds of the three free groups into their text boxes and then refreshes through
    ''' AssegnaValoriCSNGruppi.
    ''' </summary>
    Public Sub AssegnaCsnGruppiLiberi()
        TextBoxCsnG1Inf.Text = CSN.GruppiLiberi.Valori(0).Inferiore
        TextBoxCsnG1Sup.Text = CSN.GruppiLiberi.Valori(0).Superiore
        TextBoxCsnG2Inf.Text = CSN.GruppiLiberi.Valori(1).Inferiore
        TextBoxCsnG2Sup.Text = CSN.GruppiLiberi.Valori(1).Superiore
        TextBoxCsnG3Inf.Text = CSN.GruppiLiberi.Valori(2).Inferiore
        TextBoxCsnG3Sup.Text = CSN.GruppiLiberi.Valori(2).Superiore

        AssegnaValoriCSNGruppi()

    End Sub

    ''' <summary>
    ''' Same toggle as LabRepeticoesC_Click, but on CSN.GruppiDeterm.ArrayCsn, followed by
    ''' M_VerificaAsteriscoAbaCsn.
    ''' </summary>
    Public Sub LabCSN_Click(ByVal sender As Object, e As System.EventArgs)
        Dim y As Byte = sender.AccessibleName

        If CSN.GruppiDeterm.ArrayCsn(y) > 0 Then

            CSN.GruppiDeterm.ArrayCsn(y) = 0
            sender.BackColor = Color.Bisque

        Else

            CSN.GruppiDeterm.ArrayCsn(y) = 1
            sender.BackColor = Color.Tomato

        End If
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaCsn()

    End Sub

    ''' <summary>
    ''' Variant of AssegnaValoriCSN that reads SorteiosJalrania instead of Sorteios and does not
    ''' call AssegnaIdSorteiosCsn, so it uses the Id values as they already stand.
    ''' </summary>
    Public Sub AssegnaValoriCSN_Jalrania()

        If System.IO.File.Exists(PercorsoFileProgramma & "\basedadoscsn.csn") And Not IsNothing(SorteiosJalrania) Then
            Dim Titolo As String = "Número do Grupo/Id CSN," & vbCrLf & "dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf

            Dim StringaRitorno As String = ""
            'resetto il testo delle label nella Panel Basso
            For y = 0 To CSN.GruppiDeterm.Valori.Length - 1
                Dim Lgruppi As New Label
                Lgruppi = PanelCsnBasso.Controls("Lcsn" & Format(y, ""))
                'NB 240226
                'IMPOSTA IL COLORE DEI NUMEROS EM NORMALE
                Lgruppi.ForeColor = Color.Black

                Lgruppi.Text = ""

            Next

            ' One counter per group, each starting at zero from the array declaration.
            Dim Repetições(CSN.GruppiDeterm.Valori.Length - 1) As Integer

            ' This counts every draw in SorteiosJalrania, not just the NUDcsnIn to NUDcsnFim range.
            ' The red mark still uses NUDcsnFim as an index into this array.
            For y = 0 To SorteiosJalrania.Length - 1

                For w As Integer = 0 To CSN.GruppiDeterm.Valori.Length - 1
                    'NB 240510
                    If SorteiosJalrania(y).Id >= CSN.GruppiDeterm.Valori(w).Inferiore And SorteiosJalrania(y).Id <= CSN.GruppiDeterm.Valori(w).Superiore Then
                        Repetições(w) += 1

                        'NB 240226
                        'Cambio colore al valore se raggiunge l'ultimo concorso chiesto dai filtri.
                        'IMPORTANTE: RICALCOLATA COLONNA CONCORSO.FIM
                        If y = NUDcsnFim.Value - 1 Then
                            Dim Lgruppi As New Label
                            Lgruppi = PanelCsnBasso.Controls("Lcsn" & Format(w, ""))
                            Lgruppi.ForeColor = Color.Red
                        End If

                        ' Only draws from index Length - 1 - UltimosConc onward are listed. For
                        ' example, 100 draws with UltimosConc 10 list indexes 89 to 99.
                        If y + UltimosConc >= SorteiosJalrania.Length - 1 Then
                            ' Each entry holds the draw number padded to 4, the 1-based group
                            ' number padded to 2 and the Id padded to 7, and ends with the |
                            ' separator used by the split below.
                            StringaRitorno &= Format(SorteiosJalrania(y).Numero, "").PadLeft(4, " ") & " -   " &
                                Format(w + 1, "").PadLeft(2, " ") & " / " & Format(SorteiosJalrania(y).Id, "").PadLeft(7, " ") & "|"
                        End If
                        Exit For
                    End If
                Next
            Next

            Dim Array() As String = {"|"}
            Dim StringaRitornoGruppi() As String =
                    StringaRitorno.Split(Array, StringSplitOptions.RemoveEmptyEntries)

            ' Walks the entries backwards so the most recent draw appears first under the title.
            For y As Integer = StringaRitornoGruppi.Length - 1 To 0 Step -1
                Titolo &= StringaRitornoGruppi(y) & vbCrLf
            Next
            ' PIE
            Dim pb As New PictureBox
            pb = PanelCsnBasso.Controls("FrecciaCSN")
            ' The finished listing is stored on the arrow, which is then made visible.
            pb.AccessibleDescription = Titolo
            pb.Visible = True

            For y As Byte = 0 To Repetições.Length - 1
                Dim lc As New Label
                lc = PanelCsnBasso.Controls("Lcsn" & y)
                lc.Text = Repetições(y)
                lc.AccessibleDescription = ScriveToolTipTextCsn(y, lc)
                ' The hover handlers are attached here rather than in DesenharFiltroCSN, so
                ' hovering shows a description only after counts have been assigned.
                AddHandler lc.MouseEnter, AddressOf MouseSopraLabelCsn_MouseEnter
                AddHandler lc.MouseLeave, AddressOf MouseEsceDaLabelCsn_MouseLeave
            Next

        End If
        ' Runs even when the file or the draws are missing, so the free groups are refreshed in
        ' every case.
        AssegnaValoriCSNGruppi()
    End Sub

    ''' <summary>
    ''' For each group, counts the draws from NUDcsnIn to NUDcsnFim, inclusive, whose Id lies in the
    ''' group's range, and writes the counts into the Lcsn labels. It marks in red the group of the
    ''' NUDcsnFim draw and builds the arrow's listing of the latest draws. AssegnaIdSorteiosCsn runs
    ''' before any Id is read.
    ''' </summary>
    Public Sub AssegnaValoriCSN()

        If System.IO.File.Exists(PercorsoFileProgramma & "\basedadoscsn.csn") And Not IsNothing(Sorteios) Then

            AssegnaIdSorteiosCsn()
            Dim Titolo As String = "Número do Grupo/Id CSN," & vbCrLf & "dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf

            Dim StringaRitorno As String = ""
            'resetto il testo delle label nella Panel Basso
            For y = 0 To CSN.GruppiDeterm.Valori.Length - 1
                Dim Lgruppi As New Label
                Lgruppi = PanelCsnBasso.Controls("Lcsn" & Format(y, ""))
                'NB 240226
                'IMPOSTA IL COLORE DEI NUMEROS EM NORMALE
                Lgruppi.ForeColor = Color.Black

                Lgruppi.Text = ""

            Next

            Dim Repetições(CSN.GruppiDeterm.Valori.Length - 1) As Integer

            ' Converts the two 1-based up-down values into 0-based indexes into Sorteios.
            For y As Integer = NUDcsnIn.Value - 1 To NUDcsnFim.Value - 1

                For w As Integer = 0 To CSN.GruppiDeterm.Valori.Length - 1
                    'NB 240510
                    If Sorteios(y).Id >= CSN.GruppiDeterm.Valori(w).Inferiore And Sorteios(y).Id <= CSN.GruppiDeterm.Valori(w).Superiore Then
                        Repetições(w) += 1

                        'NB 240226
                        'Cambio colore al valore se raggiunge l'ultimo concorso chiesto dai filtri.
                        'IMPORTANTE: RICALCOLATA COLONNA CONCORSO.FIM
                        If y = NUDcsnFim.Value - 1 Then
                            Dim Lgruppi As New Label
                            Lgruppi = PanelCsnBasso.Controls("Lcsn" & Format(w, ""))
                            Lgruppi.ForeColor = Color.Red
                        End If

                        ' Keeps the last UltimosConc draws of the range. With NUDcsnFim 100 and
                        ' UltimosConc 10, indexes 90 to 99 qualify.
                        If y + UltimosConc >= NUDcsnFim.Value Then
                            StringaRitorno &= Format(Sorteios(y).Numero, "").PadLeft(4, " ") & " -   " &
                                Format(w + 1, "").PadLeft(2, " ") & " / " & Format(Sorteios(y).Id, "").PadLeft(7, " ") & "|"
                        End If
                        Exit For
                    End If
                Next
            Next

            Dim Array() As String = {"|"}
            Dim StringaRitornoGruppi() As String =
                    StringaRitorno.Split(Array, StringSplitOptions.RemoveEmptyEntries)

            For y As Integer = StringaRitornoGruppi.Length - 1 To 0 Step -1
                Titolo &= StringaRitornoGruppi(y) & vbCrLf
            Next
            ' PIE
            Dim pb As New PictureBox
            pb = PanelCsnBasso.Controls("FrecciaCSN")
            pb.AccessibleDescription = Titolo
            pb.Visible = True

            For y As Byte = 0 To Repetições.Length - 1
                Dim lc As New Label
                lc = PanelCsnBasso.Controls("Lcsn" & y)
                ' The label text must be set before ScriveToolTipTextCsn, which reads the count
                ' back from L.Text.
                lc.Text = Repetições(y)
                lc.AccessibleDescription = ScriveToolTipTextCsn(y, lc)
                AddHandler lc.MouseEnter, AddressOf MouseSopraLabelCsn_MouseEnter
                AddHandler lc.MouseLeave, AddressOf MouseEsceDaLabelCsn_MouseLeave
            Next

        End If
        AssegnaValoriCSNGruppi()
    End Sub

    Public Sub MouseEsceDaLabelCsn_MouseLeave(ByVal sender As Object, e As EventArgs)
        LabelDescrizioneCSN.Text = ""
    End Sub


    Public Sub MouseSopraLabelCsn_MouseEnter(ByVal sender As Object, e As EventArgs)
        Try
            Dim y As Byte = sender.AccessibleName
            Dim lb As New Label
            lb = PanelCsnBasso.Controls("Lcsn" & y)
            LabelDescrizioneCSN.Text = lb.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover text for group x from the count already written in L.Text. Val turns that
    ''' text into a number, so exactly 1 takes the singular and every other value, 0 included, takes
    ''' the plural.
    ''' </summary>
    Public Function ScriveToolTipTextCsn(ByVal x As Byte, ByVal L As Label) As String
        Dim temp As Integer = Val(L.Text)
        Dim Plu As String
        If temp = 1 Then Plu = " concurso" Else Plu = " concursos"

        Return "Em " & L.Text & Plu & " os índices dos sorteios foram entre " &
            CSN.GruppiDeterm.Valori(x).Inferiore & " e " & CSN.GruppiDeterm.Valori(x).Superiore

    End Function


#End Region

End Class
