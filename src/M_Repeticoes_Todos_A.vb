''' <summary>
''' Works out, for each draw in a chosen range, the largest number of dezenas it shares with any
''' other draw of that range, shows how often each largest value occurs, and turns the user's chosen
''' values into a filter for games. A link click shows a waiting form and calls
''' AssegnaValoriRepeticoesTodosA. That method builds the label row once through
''' DisegnaRepeticoesTodosA, gets each draw's value from MaxRepeticoesTodosA, and writes percentages
''' and hover descriptions. Clicking a value label toggles a 0/1 flag in Repeticoes.RepetTodosA.
''' ControllaRepeticoesTodosA turns those flags into AttivoTodosA, which ElaboraRepeticoesTodosA
''' checks before it filters. The range comes from NUDRepInA and NUDRepFimA as 1-based draw
''' positions.
''' </summary>
Module M_Repeticoes_Todos_A

#Region "Repetições todos A"

    ' Repetições todos A: for a game, the largest number of dezenas it shares with any single draw
    ' of the range NUDRepInA..NUDRepFimA. Slot X of RepetTodosA stands for X + 5 shared dezenas
    ' (5 to 15), the same slots as Repetições todos B.

    Public Sub Sub_LinkLabelAtualizarEstA_Click()
        FormAguardar.Show()
        ' Lets the waiting form paint before the long computation below holds the UI thread.
        System.Windows.Forms.Application.DoEvents()
        AssegnaValoriRepeticoesTodosA()
    End Sub

    ''' <summary>
    ''' Gives RepetTodosA its eleven slots the first time it is needed.
    ''' </summary>
    Private Sub InizializzaRepeticoesTodosA()
        ' ReDim runs only while the array is Nothing, so the user's selections survive every later
        ' call.
        If IsNothing(Repeticoes.RepetTodosA) Then
            ReDim Repeticoes.RepetTodosA(10)
        End If
    End Sub

    ''' <summary>
    ''' Largest count of numbers that Col shares with one draw of Sor between indexes NudI and
    ''' NudF, skipping the draw at index Salta (-1 skips none). Counts above 15 (games of more
    ''' than 15 dezenas) go to the 15 slot.
    ''' </summary>
    Private Function MaxRepeticoesTodosA(Col() As Byte, Sor() As TipoSorteios, NudI As Integer, NudF As Integer, Salta As Integer) As Byte
        Dim Massimo As Byte = 0
        ' Clamping to the array bounds keeps an out-of-range spinner value from indexing outside
        ' Sor; when NudI is greater than NudF nothing is scanned and the result is 0.
        For Z As Integer = Math.Max(NudI, 0) To Math.Min(NudF, Sor.Length - 1)
            If Z <> Salta Then
                Dim R As Byte = 0
                For X As Byte = 0 To Col.Length - 1
                    ' Each number of Col found anywhere in the draw counts once; for example 11
                    ' matches gives R = 11.
                    If Array.IndexOf(Sor(Z).Colonna, Col(X)) <> -1 Then R += 1
                Next
                If R > Massimo Then Massimo = R
            End If
        Next
        ' The cap keeps M - 5 at most 10, the last slot of RepetTodosA and of RepetTemp.
        If Massimo > 15 Then Massimo = 15
        Return Massimo
    End Function

    Public Sub AsegnaNudRepeticoesTodosA()
        InizializzaRepeticoesTodosA()
        If Not IsNothing(Sorteios) Then
            ' The current values are read before Minimum and Maximum change, because a
            ' NumericUpDown pulls Value inside new bounds. Reading them afterwards would hide an
            ' out-of-range choice.
            Dim VIn As Decimal = Lotofacil.NUDRepInA.Value
            Dim VFim As Decimal = Lotofacil.NUDRepFimA.Value
            Lotofacil.NUDRepInA.Minimum = 1
            ' The start stops one short of the last draw and the end starts at 2, so the two
            ' spinners can always span at least two draws.
            Lotofacil.NUDRepInA.Maximum = Sorteios.Length - 1
            Lotofacil.NUDRepFimA.Minimum = 2
            Lotofacil.NUDRepFimA.Maximum = Sorteios.Length

            ' A range not yet chosen (or no longer valid) defaults to the whole history.
            If VIn < 1 Or VIn > Sorteios.Length - 1 Then
                Lotofacil.NUDRepInA.Value = 1
            Else
                Lotofacil.NUDRepInA.Value = VIn
            End If
            Lotofacil.NUDRepInA.Enabled = True

            ' For example, with 3000 draws an end of 0 or 3001 becomes 3000, while 2500 is kept.
            If VFim < 2 Or VFim > Sorteios.Length Then
                Lotofacil.NUDRepFimA.Value = Sorteios.Length
            Else
                Lotofacil.NUDRepFimA.Value = VFim
            End If

            Lotofacil.NUDRepFimA.Enabled = True
            Lotofacil.LinkLabelAtualizarEstA.Enabled = True
        End If
    End Sub

    Public Sub AssegnaValoriRepeticoesTodosA()
        If Not IsNothing(Sorteios) Then
            InizializzaRepeticoesTodosA()
            DisegnaRepeticoesTodosA()
            ' Holds this run's count of draws per slot, apart from RepetTodosA, which holds the
            ' user's selections.
            Dim RepetTemp(10) As Integer
            Dim TotaleSorteiPresi As Integer = 0
            Dim UltimoMax As Integer = -1
            ' The spinners count draws from 1, so 1 is subtracted to index Sorteios.
            Dim NudI As Integer = Lotofacil.NUDRepInA.Value - 1
            Dim NudF As Integer = Lotofacil.NUDRepFimA.Value - 1

            Try
                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As Label = Lotofacil.PanelRepeticoesTodos.Controls("LrepetTodosA" & Format(X + 5, ""))
                    Label1.Text = ""
                    ' The loop below only ever sets red or pink, so black has to be restored here
                    ' or an old mark would stay.
                    Label1.ForeColor = Color.Black
                Next

                ' With fewer than two draws in the range there is nothing to compare, and every
                ' label shows 0.00%.
                If NudI >= 0 And NudF > NudI Then
                    For i As Integer = NudI To NudF
                        ' Draws for which AssegnaNumeroSorteioBenete returns False are left out of
                        ' both the counts and the red mark.
                        If AssegnaNumeroSorteioBenete(Sorteios(i).Numero) Then
                            ' Passing i as the draw to skip stops a draw from matching itself,
                            ' which would always give 15.
                            Dim M As Byte = MaxRepeticoesTodosA(Sorteios(i).Colonna, Sorteios, NudI, NudF, i)
                            ' Values under 5 have no slot and are also kept out of
                            ' TotaleSorteiPresi, so the percentages are taken over the counted
                            ' draws only.
                            If M >= 5 Then
                                RepetTemp(M - 5) += 1
                                TotaleSorteiPresi += 1
                            End If
                            ' The mark in red is the largest repetition of the last draw of the range.
                            If i = NudF Then UltimoMax = M
                        End If
                    Next
                End If

                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As Label = Lotofacil.PanelRepeticoesTodos.Controls("LrepetTodosA" & Format(X + 5, ""))
                    If TotaleSorteiPresi > 0 Then
                        ' For example, 12 draws in a slot out of 240 counted gives 5.00%.
                        Dim Percent As Single = (100 * RepetTemp(X)) / TotaleSorteiPresi
                        Label1.Text = Format(Percent, "#0.00") + "%"
                    Else
                        Label1.Text = "0.00%"
                    End If
                    If X + 5 = UltimoMax Then
                        ' Pink keeps the mark readable on a selected (tomato) label.
                        ' LabRepetTodosA_Click switches between red and pink when the selection
                        ' changes.
                        If Label1.BackColor = Color.Tomato Then
                            Label1.ForeColor = Color.Pink
                        Else
                            Label1.ForeColor = Color.Red
                        End If
                    End If
                    ' The description is built from the label text written just above, so it must
                    ' come after the percentage.
                    Label1.AccessibleDescription = ScriveToolTipTextRepeticoesTodosA(X)
                    ' Removing the handlers before adding them keeps repeated refreshes from
                    ' attaching them twice.
                    RemoveHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosA_MouseEnter
                    RemoveHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosA_MouseLeave
                    AddHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosA_MouseEnter
                    AddHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosA_MouseLeave
                Next
            Catch ex As Exception
                ' A failure is reported, and the method still goes on to set the flag and close
                ' the waiting form.
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Repeticoes.EstatisticaBaixadaAB = True
            ' Closes the waiting form shown by Sub_LinkLabelAtualizarEstA_Click.
            FormAguardar.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same statistic as AssegnaValoriRepeticoesTodosA over the whole of SorteiosJalrania, with no
    ''' waiting form.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesTodosA_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            InizializzaRepeticoesTodosA()
            DisegnaRepeticoesTodosA()
            Dim RepetTemp(10) As Integer
            Dim TotaleSorteiPresi As Integer = 0
            Dim UltimoMax As Integer = -1
            ' This version scans the whole array, skips only the draw itself and applies no
            ' AssegnaNumeroSorteioBenete check.
            Dim NudF As Integer = SorteiosJalrania.Length - 1
            Try
                For i As Integer = 0 To NudF
                    Dim M As Byte = MaxRepeticoesTodosA(SorteiosJalrania(i).Colonna, SorteiosJalrania, 0, NudF, i)
                    If M >= 5 Then
                        RepetTemp(M - 5) += 1
                        TotaleSorteiPresi += 1
                    End If
                    If i = NudF Then UltimoMax = M
                Next

                For X As Byte = 0 To RepetTemp.Length - 1
                    Dim Label1 As Label = Lotofacil.PanelRepeticoesTodos.Controls("LrepetTodosA" & Format(X + 5, ""))
                    If TotaleSorteiPresi > 0 Then
                        Dim Percent As Single = (100 * RepetTemp(X)) / TotaleSorteiPresi
                        Label1.Text = Format(Percent, "#0.00") + "%"
                    Else
                        Label1.Text = "0.00%"
                    End If
                    ' There is no clearing pass in this version, so the colour is set both ways
                    ' here, and it has no pink case.
                    If X + 5 = UltimoMax Then
                        Label1.ForeColor = Color.Red
                    Else
                        Label1.ForeColor = Color.Black
                    End If
                    Label1.AccessibleDescription = ScriveToolTipTextRepeticoesTodosA(X)
                    RemoveHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosA_MouseEnter
                    RemoveHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosA_MouseLeave
                    AddHandler Label1.MouseEnter, AddressOf MouseSopraLabelRepeticoesTodosA_MouseEnter
                    AddHandler Label1.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesTodosA_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
        End If
    End Sub

    Private Sub MouseEsceDaLabelRepeticoesTodosA_MouseLeave(sender As Object, e As System.EventArgs)
        Lotofacil.LabelDescrizioneRepeticoesTodos.Text = ""
    End Sub

    Private Sub MouseSopraLabelRepeticoesTodosA_MouseEnter(sender As Object, e As System.EventArgs)
        Try
            ' Labels with no text yet, before any computation, show no description.
            If Trim(sender.Text) <> "" Then
                Lotofacil.LabelDescrizioneRepeticoesTodos.Text = sender.AccessibleDescription
            Else
                Lotofacil.LabelDescrizioneRepeticoesTodos.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Function ScriveToolTipTextRepeticoesTodosA(x As Byte) As String
        ' The text is read from the label, so this must be called after the percentage has been
        ' written into it.
        Dim lb As Label = Lotofacil.PanelRepeticoesTodos.Controls("LrepetTodosA" & Format(x + 5, ""))
        ' For example "5.00% dos concursos repetiram no máximo 11 números de um outro concurso".
        Return lb.Text + " dos concursos repetiram no máximo " & (x + 5) & " números de um outro concurso"
    End Function

    ''' <summary>
    ''' Builds, once, one column per slot in PanelRepeticoesTodos: a header with the count and the
    ''' clickable value label LrepetTodosA&lt;count&gt; below it, as DisegnaRepeticoesTodosB does for B.
    ''' </summary>
    Private Sub DisegnaRepeticoesTodosA()
        ' The presence of LrepetTodosA5 shows the row is already built, which prevents duplicate
        ' labels on later calls.
        If Not IsNothing(Lotofacil.PanelRepeticoesTodos.Controls("LrepetTodosA5")) Then Exit Sub
        InizializzaRepeticoesTodosA()
        Dim LeftPos As Integer = 1
        Dim TopPos As Integer = 1
        Dim LabelW As Integer = 50
        Dim LabelH As Integer = 20
        Dim LabelNumW As Integer = 25
        Dim LabelSpazio As Integer = 2

        For X As Byte = 0 To Repeticoes.RepetTodosA.Length - 1
            Dim Label1 As New Label
            Label1.Text = (X + 5)
            Label1.TextAlign = ContentAlignment.MiddleCenter
            Label1.Size = New Size(LabelW * FW, LabelH * FH)
            Label1.Location = New Point(LeftPos * FW, TopPos * FH)
            Lotofacil.PanelRepeticoesTodos.Controls.Add(Label1)

            Dim Labelx As New Label
            Labelx.AccessibleName = Format(X + 5, "")
            Labelx.Name = "LrepetTodosA" & Format(X + 5, "")
            Labelx.BorderStyle = BorderStyle.FixedSingle
            Labelx.TextAlign = ContentAlignment.MiddleCenter
            Labelx.Location = New Point(LeftPos * FW, (TopPos + 20) * FH)
            Labelx.Size = New Size(LabelW * FW, LabelNumW * FH)
            Labelx.Cursor = Cursors.Hand
            ' The background follows the stored selection, so a newly built row shows choices made
            ' earlier.
            If Repeticoes.RepetTodosA(X) > 0 Then
                Labelx.BackColor = Color.Tomato
            Else
                Labelx.BackColor = Color.Bisque
            End If
            AddHandler Labelx.Click, AddressOf LabRepetTodosA_Click
            Lotofacil.PanelRepeticoesTodos.Controls.Add(Labelx)
            ' Each column moves 52 units right: a 50-unit label plus a 2-unit gap.
            LeftPos = LeftPos + (LabelW + LabelSpazio)
        Next
    End Sub

    Private Sub LabRepetTodosA_Click(sender As Object, e As System.EventArgs)
        ' AccessibleName holds the count 5 to 15 set in DisegnaRepeticoesTodosA, so N - 5 is its
        ' slot.
        Dim N As Byte = Val(sender.AccessibleName)
        ' RepetTodosA works as a 0/1 selection flag per count, indexed by count - 5.
        If Repeticoes.RepetTodosA(N - 5) > 0 Then
            Repeticoes.RepetTodosA(N - 5) = 0
            sender.BackColor = Color.Bisque
            ' The mark for the latest draw switches colour to match the new background.
            If sender.forecolor = Color.Pink Then sender.forecolor = Color.Red
        Else
            Repeticoes.RepetTodosA(N - 5) = 1
            sender.BackColor = Color.Tomato
            If sender.forecolor = Color.Red Then sender.forecolor = Color.Pink
        End If
        SistemaModificatoLF = True

        ' This re-evaluates whether the filter is on after the change.
        M_ControllaRepeticoesTodos()
    End Sub

    Public Function ControllaRepeticoesTodosA() As Boolean
        Dim Attivo As Boolean = False
        ' The flag is reset first, so clearing every selection switches the filter off.
        Repeticoes.AttivoTodosA = False
        If IsNothing(Repeticoes.RepetTodosA) Then Return False
        For X As Byte = 0 To Repeticoes.RepetTodosA.Length - 1
            If Repeticoes.RepetTodosA(X) > 0 Then
                Repeticoes.AttivoTodosA = True : Attivo = True
            End If
        Next
        Return Attivo
    End Function

    ''' <summary>
    ''' A game passes only if the largest number of dezenas it shares with one draw of the range is
    ''' a selected count. It also passes when the filter is off or there are no draws.
    ''' </summary>
    Public Function ElaboraRepeticoesTodosA(ByVal Col2() As Byte) As Boolean
        ' AttivoTodosA changes only through ControllaRepeticoesTodosA, so that must run after the
        ' selections change for this test to see them.
        If Repeticoes.AttivoTodosA And Not IsNothing(Sorteios) Then
            ' The game is compared against every draw of the same range the statistic uses. No
            ' draw is skipped because the game is not one of them.
            Dim M As Byte = MaxRepeticoesTodosA(Col2, Sorteios, Lotofacil.NUDRepInA.Value - 1, Lotofacil.NUDRepFimA.Value - 1, -1)
            ' A largest value under 5 has no slot, so such a game is rejected whenever the filter
            ' is on.
            If M < 5 Then Return False
            If Repeticoes.RepetTodosA(M - 5) = 0 Then Return False
        End If
        Return True
    End Function

#End Region

End Module
