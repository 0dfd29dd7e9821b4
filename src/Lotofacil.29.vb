' Computes the pontuação statistics, meaning how many numbers a column shares with each past draw,
' bucketed from 9 to 15 matches, and filters candidate columns by them.
' AssegnaValoriPontuacao_Jalrania builds one histogram per draw over SorteiosJalrania and fills
' the per-bucket min/max labels and a text report. ElaboraPontuacao and VerificaFiltriPontuacao
' test a candidate column against the user's per-bucket limits, over the Sorteios range set in
' NudPontInicio/NudPontFim. All of them share the Pontuacao settings, whose Ativa flag
' ControllaPontuacao must refresh before the filters run, and CaricaPontuacao and SalvaPontuacao
' read and write those settings in matching line formats. The remaining handlers forward to other
' filter routines or open dialogs.
Imports System.IO
Imports Microsoft.Web.WebView2.WinForms
Imports TelriLix.LotofacilTipi
Imports TelriLix.Module_Autenticazione
Imports TelriLix.Module_1_Conferma_Temporal

Imports System.Management
Imports Microsoft.Win32
Imports System.Threading

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni"
    ''' <summary>
    ''' Three byte arrays of drawn numbers held side by side, one per group.
    ''' </summary>
    Public Structure TipoRepeticoesG
        Dim G1() As Byte
        Dim G2() As Byte
        Dim G3() As Byte
    End Structure
    Public Structure TipoNonRepetidosG
        Dim G1() As Byte
        Dim G2() As Byte
    End Structure
    ''' <summary>
    ''' One draw's numbers, kept as a byte array in Colonna.
    ''' </summary>
    Public Structure TipoSorteiosSoltaza
        Dim Colonna() As Byte
    End Structure
    ''' <summary>
    ''' A sum paired with a flag that marks whether it has been taken.
    ''' </summary>
    Public Structure TipoArAlgSomas
        Dim Soma As Integer
        Dim Preso As Boolean
    End Structure
    ''' <summary>
    ''' Pairs a draw number with a line of statistics text for that draw.
    ''' </summary>
    Public Structure TipoBoxEstatisticas
        Dim Sorteio As Integer
        Dim Estatistica As String
    End Structure

#End Region

    ''' <summary>
    ''' Does nothing when SorteiosJalrania is Nothing. For every draw it builds a histogram of how
    ''' many other draws share 9 to 15 of its numbers, then keeps the per-bucket minimum and maximum
    ''' over all draws. The report only lists the most recent UltimosConc draws.
    ''' </summary>
    Sub AssegnaValoriPontuacao_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            PanelPontuacaoGeral.Enabled = False
            PanelPontuacaoAntPos.Enabled = True
            Dim L1 As Label
            ' Clears every min/max label first, so no value from an earlier run stays visible
            ' while the new one is computed.
            For I As Byte = 0 To Pontuacao.Pontuacao.Length - 1
                L1 = New Label
                L1 = DirectCast(PanelPontuacao.Controls("LabMin" & I.ToString), Label)
                L1.Text = ""
                L1 = New Label
                L1 = DirectCast(PanelPontuacao.Controls("LabMax" & I.ToString), Label)
                L1.Text = ""
            Next
            Dim SS As String = "Pontuação dos ultimos " & UltimosConc.ToString & " concursos." & vbCrLf & vbCrLf
            SS &= "Pontos       9   10   11   12   13   14   15" & vbCrLf & vbCrLf
            Dim Pont As String = ""
            ' Ar is the histogram for the current draw, with one slot per bucket: slot 0 counts 9
            ' shared numbers and slot 6 counts 15.
            Dim Ar(0 To Pontuacao.Pontuacao.Length - 1) As Integer
            Dim ArMinMax(0 To Pontuacao.Pontuacao.Length - 1) As TipoArMinMax
            For I As Byte = 0 To ArMinMax.Length - 1
                ' Min starts at 20000, far above any count, so the first draw's value always
                ' replaces it.
                ArMinMax(I).Min = 20000
                ArMinMax(I).Max = 0
            Next
            For Sorteio As Integer = 0 To SorteiosJalrania.Length - 1
                ' Ar is reset for each draw, so every draw gets its own histogram rather than a
                ' running total.
                For I As Byte = 0 To Ar.Length - 1
                    Ar(I) = 0
                Next
                ' When RbAntPost is checked, each draw is compared with all other draws, both
                ' earlier and later. Otherwise it is compared only with earlier ones.
                If RbAntPost.Checked Then
                    For J As Integer = 0 To SorteiosJalrania.Length - 1
                        If Not Sorteio = J Then
                            Dim Num As Byte = 0
                            For X As Byte = 0 To SorteiosJalrania(Sorteio).Colonna.Length - 1
                                Dim CCC As Byte = SorteiosJalrania(Sorteio).Colonna(X)
                                If Array.IndexOf(SorteiosJalrania(J).Colonna, CCC) <> -1 Then
                                    Num += 1
                                End If
                            Next
                            ' Overlaps below 9 are ignored. For example, a draw sharing 11 numbers
                            ' with another adds 1 to Ar(2).
                            If Num >= 9 Then
                                Ar(Num - 9) += 1
                            End If
                        End If
                    Next
                Else
                    ' J runs only up to the current draw and skips the draw itself. Draw 0
                    ' therefore has no comparisons, and its all-zero histogram counts toward the
                    ' min/max like any other draw.
                    For J As Integer = 0 To Sorteio
                        If Not Sorteio = J Then
                            Dim Num As Byte = 0
                            For X As Byte = 0 To SorteiosJalrania(Sorteio).Colonna.Length - 1
                                Dim CCC As Byte = SorteiosJalrania(Sorteio).Colonna(X)
                                If Array.IndexOf(SorteiosJalrania(J).Colonna, CCC) <> -1 Then
                                    Num += 1
                                End If
                            Next
                            If Num >= 9 Then
                                Ar(Num - 9) += 1
                            End If
                        End If
                    Next
                End If
                ' True only for the last UltimosConc draws. With 3000 draws and UltimosConc = 20,
                ' that is Sorteio 2980 to 2999.
                If Sorteio + UltimosConc >= SorteiosJalrania.Length Then
                    Dim SS1 As String = ""
                    For I As Byte = 0 To Ar.Length - 1
                        SS1 &= Format(Ar(I), "").PadLeft(5, " ")
                    Next
                    ' Each row is the draw number followed by the 7 counts, each padded to width
                    ' 5. Rows are joined with "|" so they can be split apart later.
                    Pont &= Format(SorteiosJalrania(Sorteio).Numero, "").PadLeft(4, " ") & " -   " & SS1 & "|"
                End If
                For I As Byte = 0 To Ar.Length - 1

                    ArMinMax(I).Min = Math.Min(ArMinMax(I).Min, Ar(I))
                    ArMinMax(I).Max = Math.Max(ArMinMax(I).Max, Ar(I))
                Next
            Next
            Dim S1() As String = {"|"}
            ' Splitting and then walking backwards puts the newest draw at the top of the report.
            Dim S2() As String = Pont.Split(S1, StringSplitOptions.RemoveEmptyEntries)
            For I As Integer = S2.Length - 1 To 0 Step -1
                SS &= S2(I) & vbCrLf
            Next
            Dim PB As New PictureBox
            ' The full report is stored in the AccessibleDescription of the FrecciaPontuacao
            ' picture box, which is then made visible.
            PB = DirectCast(PanelPontuacao.Controls("FrecciaPontuacao"), PictureBox)
            PB.AccessibleDescription = SS
            PB.Visible = True

            For I As Byte = 0 To ArMinMax.Length - 1
                L1 = New Label
                L1 = DirectCast(PanelPontuacao.Controls("LabMin" & I.ToString), Label)
                L1.Text = ArMinMax(I).Min
                Dim L2 As New Label
                L2 = DirectCast(PanelPontuacao.Controls("LabMax" & I.ToString), Label)
                L2.Text = ArMinMax(I).Max
                ' ScriveToolTipTextPont reads the label texts, so it has to run after Min and Max
                ' have been written to L1 and L2 just above.
                L1.AccessibleDescription = ScriveToolTipTextPont(I)
                L2.AccessibleDescription = ScriveToolTipTextPont(I)
                ' The handlers are removed before being added, so repeated recalculations never
                ' attach the same handler twice and fire it more than once.
                RemoveHandler L1.MouseEnter, AddressOf MouseSopraLabelPontMin_MouseEnter
                RemoveHandler L1.MouseLeave, AddressOf MouseEsceDaLabelPontMin_MouseLeave
                RemoveHandler L2.MouseEnter, AddressOf MouseSopraLabelPontMax_MouseEnter
                RemoveHandler L2.MouseLeave, AddressOf MouseEsceDaLabelPontMax_MouseLeave
                AddHandler L1.MouseEnter, AddressOf MouseSopraLabelPontMin_MouseEnter
                AddHandler L1.MouseLeave, AddressOf MouseEsceDaLabelPontMin_MouseLeave
                AddHandler L2.MouseEnter, AddressOf MouseSopraLabelPontMax_MouseEnter
                AddHandler L2.MouseLeave, AddressOf MouseEsceDaLabelPontMax_MouseLeave
            Next
            PanelPontuacaoGeral.Enabled = True
            LLexemploPontuacao.Enabled = True
        End If
    End Sub
    Sub MouseEsceDaLabelPontMin_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePontuacao.Text = ""
    End Sub
    Sub MouseSopraLabelPontMin_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' Shows the hovered label's description, as set at the end of
            ' AssegnaValoriPontuacao_Jalrania. Any exception is passed to InviaEmailErrori rather
            ' than rethrown.
            LabelDescrizionePontuacao.Text = sender.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the hover text for bucket C. The point value is C + 9, and the min and max are
    ''' whatever the LabMin/LabMax labels currently show.
    ''' </summary>
    Function ScriveToolTipTextPont(C As Byte) As String
        Dim S1 As String = Format(C + 9, "") & " pontos"
        Dim L1 As New Label
        L1 = DirectCast(PanelPontuacao.Controls("LabMin" & C.ToString), Label)
        Dim L2 As New Label
        L2 = DirectCast(PanelPontuacao.Controls("LabMax" & C.ToString), Label)
        Dim SS As String = "Os " & S1 & " se repetiram, entre todos os sorteios, em no mínimo " & L1.Text & " e no máximo " & L2.Text & " sorteios"
        Return SS
    End Function
    Sub MouseEsceDaLabelPontMax_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePontuacao.Text = ""
    End Sub
    Sub MouseSopraLabelPontMax_MouseEnter(sender As Object, e As EventArgs)
        Try
            LabelDescrizionePontuacao.Text = sender.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Function PontoMM(N As String) As String
        ' Converts a bucket index string into its point value. For example, "3" gives "12". Val
        ' returns 0 for non-numeric text, so "" gives "9".
        Return Format(Val(N) + 9, "")
    End Function
    Private Sub RbAntPost_CheckedChanged(sender As Object, e As EventArgs) Handles RbAntPost.CheckedChanged
        ' Recalculates only when this button becomes checked, not when it is unchecked.
        If sender.Checked = True Then
            AssegnaValoriPontuacao()
        End If
    End Sub

    Private Sub RbAnt_CheckedChanged(sender As Object, e As EventArgs) Handles RbAnt.CheckedChanged
        If sender.Checked = True Then
            AssegnaValoriPontuacao()
        End If
    End Sub

    ''' <summary>
    ''' Counts timer ticks while the mouse button is held down on LabelDescrizionePontuacao.
    ''' </summary>
    Dim IncTimerPont As Byte
    Private Sub LabelDescrizionePontuacao_MouseDown(sender As Object, e As MouseEventArgs) Handles LabelDescrizionePontuacao.MouseDown
        ' Restarts the count on each press. Releasing the mouse stops the timer.
        IncTimerPont = 0
        TimerPontuacao.Start()
    End Sub

    Private Sub LabelDescrizionePontuacao_MouseUp(sender As Object, e As MouseEventArgs) Handles LabelDescrizionePontuacao.MouseUp
        TimerPontuacao.Stop()
    End Sub

    Private Sub TimerPontuacao_Tick(sender As Object, e As EventArgs) Handles TimerPontuacao.Tick

        ' The count is checked before it is incremented, so this fires on the sixth tick, and only
        ' if Ctrl is held at that moment. This is what reveals PanelPontuacaoAntPos.
        If IncTimerPont = 5 And My.Computer.Keyboard.CtrlKeyDown Then
            PanelPontuacaoAntPos.Visible = True
        End If
        IncTimerPont += 1
        ' After ten ticks the timer stops even if the mouse is still held, so the panel cannot be
        ' revealed later in the same press.
        If IncTimerPont >= 10 Then
            TimerPontuacao.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Sets Pontuacao.Ativa to True when at least one bucket is active, and returns the same value.
    ''' The flag is reset first, so unchecking every bucket turns it off. ElaboraPontuacao and
    ''' VerificaFiltriPontuacao rely on this flag.
    ''' </summary>
    Function ControllaPontuacao() As Boolean
        Dim Attivo As Boolean = False
        Pontuacao.Ativa = False
        For I As Byte = 0 To Pontuacao.Pontuacao.Length - 1
            If Pontuacao.Pontuacao(I).Ativa Then
                Pontuacao.Ativa = True
                Attivo = True
                Exit For
            End If
        Next
        Return Attivo
    End Function
    Private Sub LinkLabelAtualizarEstatisticas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelAtualizarEstatisticas.LinkClicked
        AssegnaValoriPontuacao()
    End Sub

    ''' <summary>
    ''' Running minimum and maximum for one bucket.
    ''' </summary>
    Structure TipoArMinMax
        Dim Min As Integer
        Dim Max As Integer
    End Structure

    ''' <summary>
    ''' Sets up the start and end spinners from the stored range. When both stored values are zero,
    ''' it defaults to the whole list, 1 to Sorteios.Length. When there are no draws, or only one
    ''' bound is set, both spinners are set to 0 and the panel is disabled.
    ''' </summary>
    Sub AssegnaNudPontuacao()
        If Not IsNothing(Sorteios) And Pontuacao.ConcursoInicio > 0 And Pontuacao.ConcursoFim > 0 Then
            ' The stored bounds are copied first, because changing Minimum or Maximum can clamp
            ' Value. That raises ValueChanged, and the handlers would then overwrite
            ' Pontuacao.ConcursoInicio and ConcursoFim.
            Dim Inicio As Decimal = Pontuacao.ConcursoInicio
            Dim Fim As Decimal = Pontuacao.ConcursoFim
            NudPontInicio.Minimum = 1
            NudPontInicio.Maximum = Sorteios.Length
            NudPontFim.Minimum = 1
            NudPontFim.Maximum = Sorteios.Length
            PanelNudPontuacao.Enabled = True
            ' Assigning a Value outside Minimum..Maximum throws, so the stored bounds must lie
            ' within 1..Sorteios.Length.
            NudPontInicio.Value = Inicio
            NudPontFim.Value = Fim
        ElseIf Not IsNothing(Sorteios) And Pontuacao.ConcursoInicio = 0 And Pontuacao.ConcursoFim = 0 Then
            NudPontInicio.Minimum = 1
            NudPontInicio.Maximum = Sorteios.Length
            NudPontFim.Minimum = 1
            NudPontFim.Maximum = Sorteios.Length
            PanelNudPontuacao.Enabled = True
            NudPontInicio.Value = 1
            NudPontFim.Value = Sorteios.Length
            ' Writes the default range back, so the next call takes the first branch.
            Pontuacao.ConcursoInicio = NudPontInicio.Value
            Pontuacao.ConcursoFim = NudPontFim.Value
        Else
            NudPontInicio.Minimum = 0
            NudPontInicio.Maximum = 0
            NudPontFim.Minimum = 0
            NudPontFim.Maximum = 0
            PanelNudPontuacao.Enabled = False
            NudPontInicio.Value = 0
            NudPontFim.Value = 0
        End If
    End Sub

    Private Sub NudPontInicio_ValueChanged(sender As Object, e As EventArgs) Handles NudPontInicio.ValueChanged
        ' Keeps Pontuacao in step with the spinner. This also fires when AssegnaNudPontuacao sets
        ' Value.
        Pontuacao.ConcursoInicio = sender.value
    End Sub

    Private Sub NudPontFim_ValueChanged(sender As Object, e As EventArgs) Handles NudPontFim.ValueChanged
        Pontuacao.ConcursoFim = sender.value
    End Sub

    ''' <summary>
    ''' Returns True when the pontuação filter is inactive, or when every active bucket's count lies
    ''' within its Min..Max. The first failing bucket ends the check.
    ''' </summary>
    Function ElaboraPontuacao(Col() As Byte) As Boolean
        Dim OK As Boolean = True
        If Pontuacao.Ativa Then
            Dim Ar(0 To Pontuacao.Pontuacao.Length - 1) As Integer
            ' The spinners are 1-based and Sorteios is 0-based. A range of 1 to 100 scans indices
            ' 0 to 99, with both ends included.
            For Sorteio As Integer = NudPontInicio.Value - 1 To NudPontFim.Value - 1
                Dim Num As Byte = 0
                For X As Byte = 0 To Sorteios(Sorteio).Colonna.Length - 1
                    Dim CCC As Byte = Sorteios(Sorteio).Colonna(X)

                    If Array.IndexOf(Col, CCC) <> -1 Then
                        Num += 1
                    End If
                Next
                ' Same bucketing as the statistics. If Col shares 11 numbers with 7 draws in the
                ' range, Ar(2) = 7, and an active bucket 2 with Min 3 and Max 6 rejects the
                ' column.
                If Num >= 9 Then
                    Ar(Num - 9) += 1
                End If

            Next
            For I As Byte = 0 To Ar.Length - 1
                ' Buckets that are not active are skipped whatever their count, so only the
                ' checked rows constrain the column.
                If Pontuacao.Pontuacao(I).Ativa And (Ar(I) < Pontuacao.Pontuacao(I).Min Or Ar(I) > Pontuacao.Pontuacao(I).Max) Then
                    OK = False
                    Exit For
                End If
            Next
        End If
        Return OK
    End Function

    ''' <summary>
    ''' Runs the same test as ElaboraPontuacao, but does not stop at the first failure. It writes
    ''' one line per failing active bucket, giving the allowed range and the actual count. An empty
    ''' result means the column passed.
    ''' </summary>
    Function VerificaFiltriPontuacao(ColSorteio() As Byte) As String
        Dim SSF As String = ""
        If Pontuacao.Ativa Then
            Dim Ar(0 To Pontuacao.Pontuacao.Length - 1) As Integer
            For Sorteio As Integer = NudPontInicio.Value - 1 To NudPontFim.Value - 1
                Dim Num As Byte = 0
                For X As Byte = 0 To Sorteios(Sorteio).Colonna.Length - 1
                    Dim CCC As Byte = Sorteios(Sorteio).Colonna(X)
                    If Array.IndexOf(ColSorteio, CCC) <> -1 Then
                        Num += 1
                    End If
                Next
                If Num >= 9 Then
                    Ar(Num - 9) += 1
                End If
            Next
            For I As Byte = 0 To Ar.Length - 1
                If Pontuacao.Pontuacao(I).Ativa And (Ar(I) < Pontuacao.Pontuacao(I).Min Or Ar(I) > Pontuacao.Pontuacao(I).Max) Then
                    SSF &= "Pontuação: " & Pontuacao.Pontuacao(I).Pontos & " pontos" & " - Selecionados: Mínimo " & Pontuacao.Pontuacao(I).Min & ", Máximo " & Pontuacao.Pontuacao(I).Max & ". No sorteio saiu " & Ar(I) & vbCrLf
                End If
            Next
        End If
        Return SSF
    End Function

    Private Sub LLexemploPontuacao_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPontuacao.LinkClicked
        ExemploPontuacao.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the block written by SalvaPontuacao, but only when NumFile is at least 44. The range
    ''' lines are read only when NumFile is at least 54.
    ''' </summary>
    Sub CaricaPontuacao(ByRef SR As StreamReader, NumFile As Integer, ByRef SS1 As String)
        Dim Temp As String()
        If NumFile >= 44 Then
            ' Skips the "Pontuação" header line.
            SR.ReadLine()

            If NumFile >= 54 Then
                Pontuacao.ConcursoInicio = Val(SR.ReadLine)
                Pontuacao.ConcursoFim = Val(SR.ReadLine)
            Else
                ' vbEmpty is 0, so AssegnaNudPontuacao falls into its whole-list default.
                Pontuacao.ConcursoInicio = vbEmpty
                Pontuacao.ConcursoFim = vbEmpty
            End If
            ' This must run after the range has been read and before the slot line is read,
            ' because it sets up the spinners from those two values.
            AssegnaNudPontuacao()

            ' Each "-"-separated slot is "Ativa|Min|Max", for example "True|2|5-False|0|0". The
            ' loop count comes from the file, so it must not hold more slots than
            ' Pontuacao.Pontuacao has.
            Temp = SR.ReadLine.Split("-")
            For I As Byte = 0 To Temp.Length - 1
                Dim S1() As String = Temp(I).Split("|")
                ' "True" or "False" converts implicitly to Boolean. The same text drives the
                ' matching CbPont checkbox.
                Pontuacao.Pontuacao(I).Ativa = S1(0)
                Dim CBX As New CheckBox
                CBX = DirectCast(PanelPontuacao.Controls("CbPont" & I.ToString), CheckBox)
                CBX.Checked = S1(0)

                Pontuacao.Pontuacao(I).Min = Val(S1(1))
                Dim NP1 As New NumericUpDown
                NP1 = DirectCast(PanelPontuacao.Controls("NudPMin" & I.ToString), NumericUpDown)
                NP1.Value = Val(S1(1))

                Pontuacao.Pontuacao(I).Max = Val(S1(2))
                Dim NP2 As New NumericUpDown
                NP2 = DirectCast(PanelPontuacao.Controls("NudPMax" & I.ToString), NumericUpDown)
                NP2.Value = Val(S1(2))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Writes a header line, the start and end draws, and a single line of all slots.
    ''' CaricaPontuacao reads them back in this order. Using "-" as the slot separator relies on Min
    ''' and Max never being negative.
    ''' </summary>
    Sub SalvaPontuacao(SW As StreamWriter)
        SW.WriteLine("Pontuação")
        SW.WriteLine(Pontuacao.ConcursoInicio)
        SW.WriteLine(Pontuacao.ConcursoFim)

        Dim SS As String = ""
        For I As Byte = 0 To Pontuacao.Pontuacao.Length - 1
            SS &= Pontuacao.Pontuacao(I).Ativa & "|" & Format(Pontuacao.Pontuacao(I).Min, "") & "|" & Format(Pontuacao.Pontuacao(I).Max, "")
            If I <> Pontuacao.Pontuacao.Length - 1 Then
                SS &= "-"
            End If
        Next
        SW.WriteLine(SS)
    End Sub
    Private Sub CbAtivarFiltroEstPontuacao50_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstPontuacao50.CheckedChanged
        M_ControllaPontuacaoNova()
    End Sub

    Private Sub ButtonFiltroEstPontuacao50_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstPontuacao50.Click
        ButtonFiltroEstPontuacao50_Click_Sub()
    End Sub

    Private Sub LinkLabelExemploEspelho_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploEspelho.LinkClicked
        ExemploEspelho.ShowDialog()
    End Sub
    Private Sub LinkLabelLimparEspelho_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparEspelho.LinkClicked
        Sub_LinkLabelLimparEspelho_LinkClicked()
    End Sub

    Private Sub CbAtivarFiltroestEspelho_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroestEspelho.CheckedChanged
        M_ControllaEspelho()
    End Sub

    Private Sub ButtonFiltroEstEspelho_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstEspelho.Click
        ButtonFiltroEstEspelho_Click_Sub()
    End Sub

    Private Sub ButtonEspelhoAuto_Click(sender As Object, e As EventArgs) Handles ButtonEspelhoAuto.Click
        NaipesAuto.Show()
    End Sub

    Private Sub ButtonExcecoesEspelho_Click(sender As Object, e As EventArgs) Handles ButtonRegraEspelho.Click
        ' The rules dialog opens only when ControllaEspelho returns True. Disposing it afterwards
        ' means the next click gets a fresh default instance.
        If Not ControllaEspelho() Then
            MsgBox("Não têm linhas ativas para incluir em ""Exceções às Regras"".", MsgBoxStyle.Information)
        Else
            RegraEspelho.ShowDialog()
            RegraEspelho.Dispose()
        End If
    End Sub

    Private Sub LinkLabelLimparDuques_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparDuques.LinkClicked
        Sub_LinkLabelLimparDuques_LinkClicked()
    End Sub
    Private Sub ButtonExcecoesDuques_Click(sender As Object, e As EventArgs) Handles ButtonRegraDuques.Click
        ' Same guard as the Espelho rules: without active lines, a message is shown instead of
        ' RegraDuques.
        If Not ControllaDuques() Then
            MsgBox("Não têm linhas ativas para incluir em ""Exceções às Regras"".", MsgBoxStyle.Information)
        Else
            RegraDuques.ShowDialog()
            RegraDuques.Dispose()
        End If
    End Sub

    Private Sub CbAtivarFiltroestDuques_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstDuques.CheckedChanged
        M_ControllaDuques()
    End Sub

    Private Sub ButtonFiltroEstDuques_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstDuques.Click
        ButtonFiltroEstDuques_Click_Sub()
    End Sub
    ''' <summary>
    ''' Both the per-group and general Duques checkboxes route to the same M_ControllaDuques check.
    ''' </summary>
    Private Sub CbAtivarFiltroestDuquesGeral_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstDuquesGeral.CheckedChanged
        M_ControllaDuques()
    End Sub

    Private Sub ButtonFiltroEstDuquesGeral_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstDuquesGeral.Click
        ButtonFiltroEstDuquesGeral_Click_Sub()
    End Sub

    Private Sub LinkLabelLimparTrios_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparTrios.LinkClicked
        Sub_LinkLabelLimparTrios_LinkClicked()
    End Sub

    Private Sub ButtonExcecoesTrios_Click(sender As Object, e As EventArgs) Handles ButtonRegraTrios.Click
        ' Same pattern for Trios: the RegraTrios dialog opens only when ControllaTrios returns
        ' True, and is disposed after closing.
        If Not ControllaTrios() Then
            MsgBox("Não têm linhas ativas para incluir em ""Exceções às Regras"".", MsgBoxStyle.Information)
        Else
            RegraTrios.ShowDialog()
            RegraTrios.Dispose()
        End If
    End Sub

    Private Sub CbAtivarFiltroestTrios_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstTrios.CheckedChanged
        M_ControllaTrios()
    End Sub
    Private Sub ButtonFiltroEstTrios_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstTrios.Click
        ButtonFiltroEstTrios_Click_Sub()
    End Sub

    ''' <summary>
    ''' As with Duques, the per-group and general Trios checkboxes share M_ControllaTrios.
    ''' </summary>
    Private Sub CbAtivarFiltroestTriosGeral_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstTriosGeral.CheckedChanged
        M_ControllaTrios()
    End Sub

    Private Sub ButtonFiltroEstTriosGeral_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstTriosGeral.Click
        ButtonFiltroEstTriosGeral_Click_Sub()
    End Sub
    Private Sub NudP50Fim_ValueChanged(sender As Object, e As EventArgs) Handles NudP50Fim.ValueChanged
        ' Recalculates only once Pontuacao50.EstatisticaBaixada is set. Changing this spinner
        ' earlier has no effect.
        If Pontuacao50.EstatisticaBaixada Then
            AssegnaValoriPontuacao50()
        End If
    End Sub

    Private Sub NudP50Intervalo_ValueChanged(sender As Object, e As EventArgs) Handles NudP50Intervalo.ValueChanged
        ' Same condition as NudP50Fim: the interval change is applied only when
        ' Pontuacao50.EstatisticaBaixada is True.
        If Pontuacao50.EstatisticaBaixada Then
            AssegnaValoriPontuacao50()
        End If
    End Sub

    ''' <summary>
    ''' Turns on the Naipes, Posições and Espelho auto buttons together.
    ''' </summary>
    Sub ButtonAutoEnabled()
        ButtonNaipesAuto.Enabled = True
        ButtonPosicoesAuto.Enabled = True
        ButtonEspelhoAuto.Enabled = True
    End Sub

    Private Sub TabControlPosicoes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlPosicoes.SelectedIndexChanged
        ' Each tab control's handler passes its sender to its own matching Sub_ routine, and all
        ' the work happens there.
        Sub_TabControlPosicoes_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Sub_TabControl1_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControlParesImpares_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlParesImpares.SelectedIndexChanged
        Sub_TabControlParesImpares_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControlConsecutivos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlConsecutivos.SelectedIndexChanged
        Sub_TabControlConsecutivos_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControlLinhasColunas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlLinhasColunas.SelectedIndexChanged
        Sub_TabControlLinhasColunas_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControlPulos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlPulos.SelectedIndexChanged
        Sub_TabControlPulos_SelectedIndexChanged(sender)
    End Sub

    Private Sub TabControlRepeticoes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlRepeticoes.SelectedIndexChanged
        Sub_TabControlRepeticoes_SelectedIndexChanged(sender)
    End Sub
    Private Sub TabControlPontuacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlPontuacao.SelectedIndexChanged
        Sub_TabControlPontuacao_SelectedIndexChanged(sender)
    End Sub
End Class
