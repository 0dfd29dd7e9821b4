''' <summary>
''' Computes and shows, as a row of eleven labels, how often two draws share 5 through 15 numbers,
''' and uses the user's picks on that row to filter combinations. DisegnaRepeticoesTodosB builds the
''' labels and must run first, because every other routine finds them by the name "LrepetTodosB"
''' plus the count. AssegnaValoriRepeticoesTodosB fills them with percentages for the draw range set
''' in NUDRepInB/NUDRepFimB. Clicks toggle entries in Repeticoes.RepetTodosB.
''' ControllaRepeticoesTodosB turns those entries into Repeticoes.AttivoTodosB, which
''' ElaboraRepeticoesTodosB and VerificaFiltriRepeticoesTodosB check before testing a combination
''' against the same range.
''' </summary>
Module M_Repeticoes_Todos_B
    ''' <summary>
    ''' Saved start value for NUDRepInB; zero means nothing saved, so AsegnaNudRepeticoesTodosB
    ''' falls back to 1.
    ''' </summary>
    Public NUDRepInBValue As Decimal
    ''' <summary>
    ''' Saved end value for NUDRepFimB; zero means nothing saved, so AsegnaNudRepeticoesTodosB falls
    ''' back to the total number of draws.
    ''' </summary>
    Public NUDRepFimBValue As Decimal

#Region "Repetições todos B"

    Public Sub Sub_LinkLabelAtualizarEstB_Click()
        ' DoEvents lets the wait form paint before the long pairwise loop blocks the UI thread;
        ' AssegnaValoriRepeticoesTodosB disposes the form when it finishes.
        FormAguardar.Show()
        System.Windows.Forms.Application.DoEvents()
        AssegnaValoriRepeticoesTodosB()
    End Sub

    ''' <summary>
    ''' Takes the last draw as reference, counts how many of its numbers each draw at indexes NudI
    ''' to NudF shares with it, and returns each distinct count once, in the order first met. Draws
    ''' with the same Numero as the last one are skipped, so the reference is not compared with
    ''' itself. Returns Nothing when no draw in the range qualifies.
    ''' </summary>
    Public Function AssegnaUltimoSorteioTodosAB(NudI As Integer, NudF As Integer) As Byte()

        Dim N As Byte
        Dim Contatore As Byte = 0
        Dim Colonna1() As Byte = Nothing
        Dim TheNumber As Byte
        Dim Col1() As Byte


        Col1 = Sorteios(Sorteios.Length - 1).Colonna
        For Indice = NudI To NudF
            If Not (Sorteios(Sorteios.Length - 1).Numero = Sorteios(Indice).Numero) Then
                N = 0
                For X As Byte = 0 To Sorteios(Indice).Colonna.Length - 1
                    TheNumber = Sorteios(Indice).Colonna(X)
                    ' Array.IndexOf returns -1 when the number is absent, so N ends as the size of
                    ' the overlap with the reference draw.
                    If Not (Array.IndexOf(Col1, TheNumber) = -1) Then
                        N += 1
                    End If
                Next
                ' Colonna1 grows by one slot for each new count only. For example, overlaps of 9,
                ' 8 and 9 give {9, 8}.
                If Not IsNothing(Colonna1) Then
                    If (Not (Array.IndexOf(Colonna1, N) <> -1)) Then
                        ReDim Preserve Colonna1(Contatore)
                        Colonna1(Contatore) = N
                        Contatore += 1
                    End If
                Else
                    ReDim Preserve Colonna1(Contatore)
                    Colonna1(Contatore) = N
                    Contatore += 1
                End If
            End If
        Next
        Return Colonna1

    End Function
    ''' <summary>
    ''' Same as AssegnaUltimoSorteioTodosAB, but it always scans the whole of SorteiosJalrania
    ''' instead of a chosen range.
    ''' </summary>
    Public Function AssegnaUltimoSorteioTodosAB_Ronaldo() As Byte()

        Dim N As Byte
        Dim Contatore As Byte = 0
        Dim Colonna1() As Byte = Nothing
        Dim TheNumber As Byte
        Dim Col1() As Byte


        ' The reference is the last entry of SorteiosJalrania, and every other entry is compared
        ' against it.
        Col1 = SorteiosJalrania(SorteiosJalrania.Length - 1).Colonna
        For Indice = 0 To SorteiosJalrania.Length - 1
            If Not (SorteiosJalrania(SorteiosJalrania.Length - 1).Numero = SorteiosJalrania(Indice).Numero) Then
                N = 0
                For X As Byte = 0 To SorteiosJalrania(Indice).Colonna.Length - 1
                    TheNumber = SorteiosJalrania(Indice).Colonna(X)
                    If Not (Array.IndexOf(Col1, TheNumber) = -1) Then
                        N += 1
                    End If
                Next
                If Not IsNothing(Colonna1) Then
                    If (Not (Array.IndexOf(Colonna1, N) <> -1)) Then
                        ReDim Preserve Colonna1(Contatore)
                        Colonna1(Contatore) = N
                        Contatore += 1
                    End If
                Else
                    ReDim Preserve Colonna1(Contatore)
                    Colonna1(Contatore) = N
                    Contatore += 1
                End If
            End If
        Next
        Return Colonna1

    End Function
    Public Sub AsegnaNudRepeticoesTodosB()
        If Not IsNothing(Sorteios) Then
            ' Minimum and Maximum are set before Value, so the restored value is judged against
            ' the current number of draws. The start stops one below the end's maximum, so the
            ' range can hold at least two draws.
            Lotofacil.NUDRepInB.Minimum = 1
            Lotofacil.NUDRepInB.Maximum = Sorteios.Length - 1
            Lotofacil.NUDRepFimB.Minimum = 2
            Lotofacil.NUDRepFimB.Maximum = Sorteios.Length

            ' A zero saved value means nothing was stored yet, so the default range covers draw 1
            ' through the last draw.
            If NUDRepInBValue = 0 Then
                Lotofacil.NUDRepInB.Value = 1
            Else
                Lotofacil.NUDRepInB.Value = NUDRepInBValue
            End If
            Lotofacil.NUDRepInB.Enabled = True

            If NUDRepFimBValue = 0 Then
                Lotofacil.NUDRepFimB.Value = Sorteios.Length
            Else
                Lotofacil.NUDRepFimB.Value = NUDRepFimBValue
            End If

            Lotofacil.NUDRepFimB.Enabled = True
            Lotofacil.LinkLabelAtualizarEstB.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works like AssegnaValoriRepeticoesTodosB, but it always compares every pair in
    ''' SorteiosJalrania, with no range and no per-draw check. It also leaves the wait form and
    ''' EstatisticaBaixadaAB unchanged.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesTodosB_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            ' Eleven bins: index k counts pairs that share k+5 numbers, so bins 0..10 match labels
            ' LrepetTodosB5..LrepetTodosB15.
            Dim RepetTemp(10) As Integer
            Dim Li, Ls As Integer
            Dim R As Byte
            Dim TotaleSorteiPresi As Integer
            Dim i, Z As Integer
            Dim Colonna(14) As Byte
            Dim Col() As Byte
            Try
                ' Clears old text and colour marks first, so counts that no longer apply do not
                ' stay highlighted.
                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(X + 5, ""))
                    Label1.Text = ""
                    Label1.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            TotaleSorteiPresi = 0
            Col = Nothing

            Try
                For i = 0 To SorteiosJalrania.Length - 1
                    ' Each ordered pair (i, Z) is counted, so every unordered pair adds twice to
                    ' both its bin and the total. The percentages stay the same.
                    For Z = 0 To SorteiosJalrania.Length - 1
                        If Not i = Z Then ' in questo modo è sempre uno più grande non verificare il mio sorteio
                            R = 0
                            For X As Byte = 0 To SorteiosJalrania(i).Colonna.Length - 1
                                If Not (Array.IndexOf(SorteiosJalrania(Z).Colonna, SorteiosJalrania(i).Colonna(X))) = -1 Then
                                    R += 1
                                End If
                            Next
                            ' The bin index assumes the overlap R is from 5 to 15. Any other value
                            ' throws, and the Catch below reports it with the tag "try=1".
                            RepetTemp(R - 5) += 1
                            ' The total ends at n*(n-1) comparisons. For example, with 4 draws it
                            ' is 12; if 3 of those comparisons share 9 numbers, label 9 shows
                            ' 25.00%.
                            TotaleSorteiPresi += 1
                        End If
                    Next
                Next

                ' The overlap sizes the latest draw has with the others are marked in red on their
                ' labels.
                Col = AssegnaUltimoSorteioTodosAB_Ronaldo()

                'colora i labels
                For W As Byte = 0 To Col.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(Col(W), ""))

                    ' A Tomato background means the user selected that count, so pink is used
                    ' instead of red to keep the mark visible on it.
                    If Label1.BackColor = Color.Tomato Then
                        Label1.ForeColor = Color.Pink
                    Else
                        Label1.ForeColor = Color.Red
                    End If

                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Try
                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(X + 5, ""))
                    ' Each label shows its bin as a share of all comparisons, written with two
                    ' decimals and a percent sign.
                    Dim Percent As Single = (100 * RepetTemp(X)) / TotaleSorteiPresi
                    Label1.Text = Format(Percent, "#0.00") + "%"

                    ' Text is set on the line above first, so the hover description built from it
                    ' carries the new percentage.
                    Label1.AccessibleDescription = ScriveToolTipTextRepeticoesTodosB(X)
                    ' Removing the handlers before adding them again stops them from piling up
                    ' each time the statistics are refreshed; RemoveHandler does nothing when the
                    ' handler is not attached.
                    RemoveHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosB_MouseEnter
                    RemoveHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosB_MouseLeave
                    AddHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosB_MouseEnter
                    AddHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosB_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Fills the eleven labels for the draws in the NUDRepInB..NUDRepFimB range. The one-based
    ''' control values become zero-based indexes. Only draws accepted by AssegnaNumeroSorteioBenete
    ''' are used as the first member of a pair, while every draw in the range can be the second.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesTodosB()
        If Not IsNothing(Sorteios) Then
            Dim RepetTemp(10) As Integer
            Dim Li, Ls As Integer
            Dim R As Byte
            Dim TotaleSorteiPresi As Integer
            Dim i, Z As Integer
            Dim NN As Byte
            Dim Colonna(14) As Byte
            Dim Col() As Byte
            Try
                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(X + 5, ""))
                    Label1.Text = ""
                    Label1.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            TotaleSorteiPresi = 0
            Col = Nothing

            Try
                ' Both ends are inclusive. For example, start 1 and end 10 cover Sorteios(0)
                ' through Sorteios(9).
                For i = Lotofacil.NUDRepInB.Value - 1 To Lotofacil.NUDRepFimB.Value - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(i).Numero) Then
                        For Z = Lotofacil.NUDRepInB.Value - 1 To Lotofacil.NUDRepFimB.Value - 1
                            If Not i = Z Then ' in questo modo è sempre uno più grande non verificare il mio sorteio
                                R = 0
                                For X As Byte = 0 To Sorteios(i).Colonna.Length - 1
                                    NN = Sorteios(i).Colonna(X)
                                    If Not (Array.IndexOf(Sorteios(Z).Colonna, NN)) = -1 Then
                                        R += 1
                                    End If
                                Next
                                ' Same binning as the Jalrania version: an overlap of R numbers
                                ' lands in bin R-5, and the total counts every ordered comparison.
                                RepetTemp(R - 5) += 1
                                TotaleSorteiPresi += 1
                            End If
                        Next
                    End If
                Next

                ' Marks the overlap sizes between the last draw in Sorteios and the draws in the
                ' chosen range.
                Col = AssegnaUltimoSorteioTodosAB(Lotofacil.NUDRepInB.Value - 1, Lotofacil.NUDRepFimB.Value - 1)
                'colora i labels
                For W As Byte = 0 To Col.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(Col(W), ""))

                    If Label1.BackColor = Color.Tomato Then
                        Label1.ForeColor = Color.Pink
                    Else
                        Label1.ForeColor = Color.Red
                    End If

                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Try
                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As New Label
                    Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(X + 5, ""))
                    Dim Percent As Single = (100 * RepetTemp(X)) / TotaleSorteiPresi
                    Label1.Text = Format(Percent, "#0.00") + "%"

                    Label1.AccessibleDescription = ScriveToolTipTextRepeticoesTodosB(X)
                    RemoveHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosB_MouseEnter
                    RemoveHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosB_MouseLeave
                    AddHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosB_MouseEnter
                    AddHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosB_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

            ' Records that these statistics have been computed, then closes the wait form opened
            ' by the click handler.
            Repeticoes.EstatisticaBaixadaAB = True
            FormAguardar.Dispose()
        End If
    End Sub

    Public Sub MouseEsceDaLabelRepeticoesTodosB_MouseLeave(sender As Object, e As System.EventArgs)
        ' Clears the shared description label so the text does not stay after the pointer leaves.
        Lotofacil.LabelDescrizioneRepeticoesTodos.Text = ""
    End Sub

    Public Sub MouseSopraLabelRepeticoesTodosB_MouseEnter(sender As Object, e As System.EventArgs)
        Try
            ' AccessibleName holds the repeat count as text, set in DisegnaRepeticoesTodosB, so
            ' the matching value label can be found by name.
            Dim NN As Byte = Val(sender.AccessibleName)
            Dim MyLabel As New Label
            MyLabel = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(NN, ""))
            ' A blank label has not been computed yet, so no description is shown for it.
            If Trim(MyLabel.Text) <> "" Then
                Lotofacil.LabelDescrizioneRepeticoesTodos.Text = MyLabel.AccessibleDescription
            Else
                Lotofacil.LabelDescrizioneRepeticoesTodos.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover text for bin x, meaning x+5 shared numbers. It starts with that label's
    ''' current percentage. For example, x=4 showing "12.50%" gives "12.50% dos concursos tem 9
    ''' números repetidos".
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesTodosB(x As Byte) As String
        Dim lb As New Label
        lb = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(x + 5, ""))

        Dim Text1 As String
        Dim Text2 As String
        If x + 5 = 1 Then
            Text1 = " número"
            Text2 = " repetido"
        Else
            Text1 = " números"
            Text2 = " repetidos"
        End If
        Return lb.Text + " dos concursos tem " & (x + 5) & Text1 & Text2
    End Function

    ''' <summary>
    ''' For each bin, adds a caption label with the count and, 20 units below it, the clickable
    ''' value label that the other routines find by name. Positions and sizes are scaled by FW and
    ''' FH. Columns step 52 units (50 wide plus a 2 gap). It finishes by applying the current
    ''' selection colours.
    ''' </summary>
    Public Sub DisegnaRepeticoesTodosB()
        Dim LeftPos As Integer = 1
        Dim TopPos As Integer = 1
        Dim T As Integer
        Dim LabelW As Integer = 50
        Dim LabelH As Integer = 20
        Dim LabelNumW As Integer = 25
        Dim LabelSpazio As Integer = 2

        For X As Byte = 0 To Repeticoes.RepetTodosB.Length - 1
            T = TopPos
            Dim Label1 As New Label
            Label1.Text = (X + 5)
            Label1.TextAlign = ContentAlignment.MiddleCenter
            Label1.Size = New Size(LabelW * FW, LabelH * FH)
            Label1.Location = New Point(LeftPos * FW, T * FH)
            Lotofacil.PanelRepeticoesTodosB.Controls.Add(Label1)

            T = TopPos + 20
            Dim Labelx As New Label
            ' AccessibleName keeps the plain count, which the click and hover handlers read back
            ' to find the bin.
            Labelx.AccessibleName = Format(X + 5, "")
            Labelx.Name = "LrepetTodosB" & Format(X + 5, "")
            Labelx.ImageAlign = ContentAlignment.MiddleCenter
            Labelx.BorderStyle = BorderStyle.FixedSingle
            Labelx.TextAlign = ContentAlignment.MiddleCenter
            Labelx.Location = New Point(LeftPos * FW, T * FH)
            Labelx.Size = New Size(LabelW * FW, LabelNumW * FH)
            AddHandler Labelx.Click, AddressOf LabRepetTodosB_Click
            Lotofacil.PanelRepeticoesTodosB.Controls.Add(Labelx)
            LeftPos = LeftPos + (LabelW + LabelSpazio)

        Next
        AssegnaRepeticoesTodosB()
    End Sub
    ''' <summary>
    ''' Shows the selection state stored in Repeticoes.RepetTodosB: Tomato for selected bins, Bisque
    ''' for the rest. A red mark switches to pink on Tomato and back to red on Bisque; any other
    ''' foreground is reset to black.
    ''' </summary>
    Public Sub AssegnaRepeticoesTodosB()

        For X As Byte = 0 To Repeticoes.RepetTodosB.Length - 1
            Dim Label1 As New Label
            Label1 = Lotofacil.PanelRepeticoesTodosB.Controls("LrepetTodosB" & Format(X + 5, ""))
            If Repeticoes.RepetTodosB(X) > 0 Then
                Label1.BackColor = Color.Tomato
                If Label1.ForeColor = Color.Red Then
                    Label1.ForeColor = Color.Pink
                Else
                    Label1.ForeColor = Color.Black
                End If
            Else
                Label1.BackColor = Color.Bisque
                If Label1.ForeColor = Color.Pink Then
                    Label1.ForeColor = Color.Red
                Else
                    Label1.ForeColor = Color.Black
                End If


            End If
            Label1.Cursor = Cursors.Hand
        Next
    End Sub

    ''' <summary>
    ''' Toggles the clicked bin between 0 and 1 and recolours it with the same rules as
    ''' AssegnaRepeticoesTodosB. It then flags the setup as changed and has
    ''' M_ControllaRepeticoesTodos re-check the filters.
    ''' </summary>
    Public Sub LabRepetTodosB_Click(sender As Object, e As System.EventArgs)
        Dim N As Byte = sender.AccessibleName
        ' AccessibleName holds the count, so subtracting 5 gives the bin index; for example, the
        ' label for 7 toggles RepetTodosB(2).
        If Repeticoes.RepetTodosB((N) - 5) > 0 Then
            Repeticoes.RepetTodosB((N) - 5) = 0
            sender.BackColor = Color.Bisque
            If sender.forecolor = Color.Pink Then
                sender.forecolor = Color.Red
            Else
                sender.forecolor = Color.Black
            End If
        Else
            Repeticoes.RepetTodosB((N) - 5) = 1
            sender.BackColor = Color.Tomato
            If sender.forecolor = Color.Red Then
                sender.forecolor = Color.Pink
            Else
                sender.forecolor = Color.Black
            End If
        End If
        SistemaModificatoLF = True

        M_ControllaRepeticoesTodos()
    End Sub
    ''' <summary>
    ''' Sets Repeticoes.AttivoTodosB and returns True when at least one bin is selected. The flag is
    ''' cleared first, so a setup with no selection turns the filter off.
    ''' </summary>
    Public Function ControllaRepeticoesTodosB() As Boolean

        Dim Attivo As Boolean = False
        Repeticoes.AttivoTodosB = False

        For X As Byte = 0 To Repeticoes.RepetTodosB.Length - 1
            If Repeticoes.RepetTodosB(X) > 0 Then
                Repeticoes.AttivoTodosB = True : Attivo = True
            End If
        Next

        Return Attivo

    End Function

    ''' <summary>
    ''' Filter test for one combination: for each draw in the control range except those with the
    ''' last draw's Numero, counts how many numbers of Col2 the draw contains. It rejects the
    ''' combination when any such count falls in an unselected bin. It passes when the filter is
    ''' inactive or no draws are loaded.
    ''' </summary>
    Public Function ElaboraRepeticoesTodosB(ByVal Col2() As Byte) As Boolean
        Dim TheNumber As Byte, N As Byte
        If Repeticoes.AttivoTodosB And Not IsNothing(Sorteios) Then

            For i = Lotofacil.NUDRepInB.Value - 1 To Lotofacil.NUDRepFimB.Value - 1

                If Not (Sorteios(Sorteios.Length - 1).Numero = Sorteios(i).Numero) Then
                    N = 0

                    For X As Byte = 0 To Col2.Length - 1
                        TheNumber = Col2(X)
                        If Not (Array.IndexOf(Sorteios(i).Colonna, TheNumber) = -1) Then
                            N = N + 1
                        End If

                    Next
                    ' Returns at the first draw whose overlap is not selected. For example, if
                    ' only bins 8 and 9 are selected, an overlap of 7 with any draw rejects Col2.
                    If Repeticoes.RepetTodosB(N - 5) = 0 Then
                        Return False
                    End If
                End If
            Next

        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds a report line for one drawn column: gathers the distinct overlaps it has with the
    ''' draws in the range, and lets VerificaFiltri.CalcolaRepeticoes compare them with the selected
    ''' bins. Returns an empty string when the filter is inactive, no overlap was collected or
    ''' CalcolaRepeticoes returns nothing.
    ''' </summary>
    Public Function VerificaFiltriRepeticoesTodosB(ByVal ConcN As Integer, ByVal ColSorteio() As Byte) As String

        Dim Testo As String = ""
        If Repeticoes.AttivoTodosB And Not IsNothing(Sorteios) Then

            Dim TheNumber As Byte
            Dim Numero As Byte
            Dim Cola() As Byte = Nothing
            Dim ContatoreA As Byte = 0

            For i = Lotofacil.NUDRepInB.Value - 1 To Lotofacil.NUDRepFimB.Value - 1

                If Not (Sorteios(Sorteios.Length - 1).Numero = Sorteios(i).Numero) Then
                    Numero = 0

                    For X As Byte = 0 To ColSorteio.Length - 1
                        TheNumber = ColSorteio(X)
                        If Not (Array.IndexOf(Sorteios(i).Colonna, TheNumber) = -1) Then
                            Numero = Numero + 1
                        End If
                    Next

                    ' se il numero N è diverso dal numero massimo delle caselle del cartellono si registra :
                    If Not (i + 1 = Resultado.NUDsorteios.Value) Then
                        If Not (Numero = 15) Then
                            If Not IsNothing(Cola) Then
                                If Not (Array.IndexOf(Cola, Numero) <> -1) Then
                                    ReDim Preserve Cola(ContatoreA)
                                    Cola(ContatoreA) = Numero
                                    ContatoreA += 1
                                End If
                            Else
                                ReDim Preserve Cola(ContatoreA)
                                Cola(ContatoreA) = Numero
                                ContatoreA += 1
                            End If
                        End If
                    End If

                End If
            Next
            If IsNothing(Cola) Then Return Testo
            ' Sorting puts the distinct overlaps in ascending order before they are handed to
            ' CalcolaRepeticoes.
            Array.Sort(Cola)
            '  Cola richiama la function per controllaare le repetiçioni dentro al sorteio 
            'la function CalcolaRepeticoes restituisce un valore se i numeri sono compresi nello sorteio altrimenti un "" ogni sorteio viene ricontrolato e ogni numero che fa la "" viene tolto
            Dim Val1 As String = VerificaFiltri.CalcolaRepeticoes(Repeticoes.RepetTodosB, Cola)
            If Not Val1 = "" Then
                ' The message lists the selected bins, from QuantidadeRepeticoes, and the overlap
                ' values returned by CalcolaRepeticoes, and ends with a line break so several
                ' filter reports can be joined.
                Testo = Testo + "Repetiçoes todos B: Selecionados " + VerificaFiltri.QuantidadeRepeticoes(Repeticoes.RepetTodosB) + " - No Sorteio tem também " & Val1 & " dezenas repetidas" & vbCrLf
            End If

        End If
        Return Testo

    End Function

#End Region

End Module
