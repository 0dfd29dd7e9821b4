' Fills and drives two statistics panels of the lottery form: one counts runs of consecutive
' numbers in each draw, the other counts how many numbers each draw shares with other draws.
' AssegnaValoriSequencias_Jalrania builds a run histogram over the draws into the Lseq labels.
' ElaboraSequencias and VerificaFiltriSequencias apply the same run count to a single combination,
' checking it against the Sequencias.Sequencias selection mask that Lseq_Click toggles and that
' ControllaSequencias summarizes into Sequencias.Ativo. DisegnaPontuacao must run before
' AssegnaPontuacao and AssegnaValoriPontuacao, because both look up its controls by name plus
' index suffix. The checkbox and up-down handlers recover their row index from the sender's
' AccessibleName and mark the system as modified through SistemaModificatoLF.
Imports System.Diagnostics.Eventing.Reader
Imports Microsoft.Web.WebView2.Core
Imports System.Web.Services
Imports System.Drawing.Printing


Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the run histogram for SorteiosJalrania, the per-draw tooltip text held by the
    ''' arrow, and the arrow's position; does nothing when SorteiosJalrania is Nothing.
    ''' </summary>
    Public Sub AssegnaValoriSequencias_Jalrania() ' ARRUMADO

        Dim Sequencia As Byte = 0

        If Not IsNothing(SorteiosJalrania) Then

            ' Clearing first removes stale counts and the red highlight left by an earlier call;
            ' the loop expects a label named Lseq0 up to Lseq(n-1) for every mask slot.
            For Co = 0 To Sequencias.Sequencias.Length - 1
                Dim Lseq As New Label
                Lseq = PanelConsecSequencias.Controls("Lseq" & Co)
                Lseq.Text = ""
                Lseq.ForeColor = Color.Black
            Next

            Dim ScriveToolTipText As String = "Sequências dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim conteggio As String = ""
            Dim Valori(0 To Sequencias.Sequencias.Length - 1) As Integer
            ' Draws rejected by AssegnaNumeroSorteioWelsavio are neither counted nor listed.
            For So = 0 To SorteiosJalrania.Length - 1
                If AssegnaNumeroSorteioWelsavio(SorteiosJalrania(So).Numero) Then
                    Dim up As Byte = 0
                    Sequencia = 0

                    ' A run is a maximal stretch of adjacent entries where each is one above the
                    ' previous; up counts the steps in the current stretch, and a run is tallied
                    ' when the stretch breaks. For 1,2,3,5,7,8 the break at 3→5 closes the first
                    ' run and the end closes 7,8, giving 2.
                    For ur = 0 To SorteiosJalrania(So).Colonna.Length - 2
                        If SorteiosJalrania(So).Colonna(ur) + 1 = SorteiosJalrania(So).Colonna(ur + 1) Then
                            up += 1
                        Else
                            If up > 0 Then
                                Sequencia += 1
                                up = 0
                            End If
                        End If
                    Next
                    ' Closes a run that reaches the last entry, since the loop never sees that run
                    ' break.
                    If up > 0 Then Sequencia += 1
                    ' Valori(i) ends up as the number of draws that had exactly i runs.
                    Valori(Sequencia) += 1
                    ' Keeps only the last UltimosConc array positions: with 100 draws and
                    ' UltimosConc 10, So runs from 90 to 99. The draw number is padded to width 4,
                    ' and "|" separates the entries for the split below.
                    If So + UltimosConc >= SorteiosJalrania.Length Then conteggio &= Format(SorteiosJalrania(So).Numero, "").PadLeft(4, " ") & " -   " & Sequencia & "|"
                End If

            Next
            Dim stringSeparators1() As String = {"|"}
            Dim Arrec() As String
            Arrec = conteggio.Split(stringSeparators1, StringSplitOptions.RemoveEmptyEntries)

            ' Walking the split entries backwards puts the newest draw at the top of the tooltip
            ' text.
            For co = Arrec.Length - 1 To 0 Step -1
                ScriveToolTipText &= Arrec(co) & vbCrLf
            Next

            Dim Freccia As New PictureBox
            Freccia = PanelConsecSequencias.Controls("FrecciaSeq")
            ' The arrow carries the whole tooltip text in its AccessibleDescription.
            Freccia.AccessibleDescription = ScriveToolTipText
            Freccia.Visible = True
            Dim lbblseq As New Label

            ' Sequencia still holds the run count of the last draw that passed
            ' AssegnaNumeroSorteioWelsavio, so the arrow marks that draw's label. If no draw
            ' passed, it stays 0.
            lbblseq = PanelConsecSequencias.Controls("Lseq" & Sequencia)
            lbblseq.ForeColor = Color.Red

            ' Only X follows the highlighted label; the arrow keeps its own vertical position.
            Freccia.Location = New Point(lbblseq.Location.X, Freccia.Location.Y)

            For Nc = 0 To Valori.Length - 1
                Dim Lseq As New Label
                Lseq = PanelConsecSequencias.Controls("Lseq" & Format(Nc, ""))
                ' The text must be set before ScriveToolTipTextSeq runs on the next line, because
                ' that function reads the count back from this label.
                Lseq.Text = Valori(Nc)
                Lseq.AccessibleDescription = ScriveToolTipTextSeq(Nc)
                ' Removing before adding keeps exactly one subscription per event, however many
                ' times this method runs.
                RemoveHandler Lseq.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                RemoveHandler Lseq.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
                AddHandler Lseq.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                AddHandler Lseq.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
            Next
            LLexemploSequencias.Enabled = True
        End If

    End Sub
    Public Sub MouseEsceDaLabelSeq_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneConsecSequencias.Text = ""
    End Sub
    ''' <summary>
    ''' Shows the hovered label's AccessibleDescription. The index comes from the sender's
    ''' AccessibleName parsed with Val, so a non-numeric name gives 0 and shows the first label. Any
    ''' failure, such as a missing label, is reported through InviaEmailErrori instead of escaping
    ''' the event.
    ''' </summary>
    Public Sub MouseSopraLabelSeq_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim Indice As Byte = Val(sender.AccessibleName)
            Dim Lab As New Label
            Lab = PanelConsecSequencias.Controls("Lseq" & Format(Indice, ""))
            LabelDescrizioneConsecSequencias.Text = Lab.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Portuguese sentence for slot C from the count shown in label LseqC, choosing
    ''' singular or plural for both nouns. For C=2 and label text "5" it yields "   Em 5 concursos
    ''' teve 2 sequências "; for an empty or zero label it yields "   Em nenhum concurso teve 2
    ''' sequências ".
    ''' </summary>
    Public Function ScriveToolTipTextSeq(ByVal C As Byte) As String

        Dim ScriveToolTipText As String = ""
        Dim Lseq As New Label
        Dim Valore As Integer = 0

        Lseq = PanelConsecSequencias.Controls("Lseq" & Format(C, ""))

        If Trim(Lseq.Text) <> "" Then
            Valore = Val(Lseq.Text)
        End If
        Dim Conc As String
        If Valore = 1 Then
            Conc = "concurso"
        Else
            Conc = "concursos"
        End If
        Dim Seq As String
        If C = 1 Then
            Seq = " sequência "
        Else
            Seq = " sequências "
        End If

        If Valore = 0 Then
            ScriveToolTipText = "   Em nenhum concurso teve " & C & Seq
        Else
            ScriveToolTipText = "   Em " & Valore & " " & Conc & " teve " & C & Seq
        End If

        Return ScriveToolTipText
    End Function

    ''' <summary>
    ''' Sets Sequencias.Ativo and returns True as soon as one mask slot equals 1. With no slot
    ''' selected, both stay False, and ElaboraSequencias and VerificaFiltriSequencias then accept
    ''' every combination.
    ''' </summary>
    Public Function ControllaSequencias() As Boolean 'CONTROLLATO

        Dim Val As Boolean = False

        Sequencias.Ativo = False

        For Co = 0 To Sequencias.Sequencias.Length - 1
            If Sequencias.Sequencias(Co) = 1 Then
                Sequencias.Ativo = True
                Val = True
                Exit For
            End If
        Next

        Return Val

    End Function

    ''' <summary>
    ''' Returns False only when the filter is active and the run count of Col falls on an unselected
    ''' slot; with the filter off, every combination passes.
    ''' </summary>
    Public Function ElaboraSequencias(ByVal Col() As Byte) As Boolean

        Dim Val As Boolean = True
        If Sequencias.Ativo Then
            Dim Up As Byte = 0
            Dim Num As Byte = 0
            ' This counting must stay identical to the one in AssegnaValoriSequencias_Jalrania and
            ' VerificaFiltriSequencias, or the panel, the filter and the error text will disagree.
            For RS = 0 To Col.Length - 2
                If Col(RS) + 1 = Col(RS + 1) Then
                    Up += 1
                Else
                    If Up > 0 Then
                        Num += 1
                        Up = 0
                    End If
                End If
            Next
            If Up > 0 Then Num += 1

            ' Num indexes the mask directly, so the mask needs one slot for each possible run
            ' count, starting at zero.
            If Sequencias.Sequencias(Num) = 0 Then
                Val = False
            End If
        End If
        Return Val
    End Function

    ''' <summary>
    ''' Label click handler with two modes. While BoxEstatisticas is open, it lists every draw whose
    ''' Estatistica text equals this label's index. Otherwise it toggles that mask slot between 0
    ''' (Bisque) and 1 (Tomato) and flags the system as modified. M_ControllaSequencias runs in both
    ''' modes.
    ''' </summary>
    Public Sub Lseq_Click(sender As Object, e As EventArgs) 'CONTROLLATO
        ' AccessibleName is a string converted implicitly to Byte, so it must hold a number from 0
        ' to 255; a non-numeric name throws here.
        Dim Cont As Byte = sender.AccessibleName
        If BoxEstatisticas.Created = True Then
            Dim va As String = Format(Cont, "")
            Dim str As String = ""
            For co = 0 To BoxEstatisticas.Lista.Count - 1
                ' The comparison is between strings, so "2" matches only an Estatistica of exactly
                ' "2".
                If BoxEstatisticas.Lista(co).Estatistica = va Then
                    str &= BoxEstatisticas.Lista(co).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = str
            BoxEstatisticasSorteios.Show()
        Else
            ' Any positive value counts as selected here, but the click only ever writes 0 or 1.
            If Sequencias.Sequencias(Cont) > 0 Then
                Sequencias.Sequencias(Cont) = 0
                sender.BackColor = Color.Bisque
            Else
                Sequencias.Sequencias(Cont) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        M_ControllaSequencias()
    End Sub

    ''' <summary>
    ''' Uses the same run count as ElaboraSequencias but returns text instead of a Boolean: a line
    ''' with the number of selected slots and the draw's actual run count. An empty string means the
    ''' draw passes or the filter is off.
    ''' </summary>
    Public Function VerificaFiltriSequencias(ByVal ColSorteio() As Byte) As String

        Dim ErroreSequencias As String = ""
        If Sequencias.Ativo Then
            Dim Up As Byte = 0
            Dim Num As Byte = 0
            For co = 0 To ColSorteio.Length - 2
                If ColSorteio(co) + 1 = ColSorteio(co + 1) Then
                    Up += 1
                Else
                    If Up > 0 Then
                        Num += 1
                        Up = 0
                    End If
                End If
            Next
            If Up > 0 Then Num += 1
            If Sequencias.Sequencias(Num) = 0 Then
                ErroreSequencias &= "Sequências: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Sequencias.Sequencias) & " - No sorteio saiu " & Num & vbCrLf
            End If
        End If
        Return ErroreSequencias
    End Function

    Private Sub LLexemploSequencias_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSequencias.LinkClicked
        ExemploSequencias.ShowDialog()
    End Sub

    ''' <summary>
    ''' Creates the score panel controls: a hidden arrow, two column headers, and for each score
    ''' entry a checkbox, minimum and maximum up-downs, and two result labels. Each name ends in the
    ''' entry index and AccessibleName holds that index, which is how AssegnaPontuacao, the handlers
    ''' and AssegnaValoriPontuacao find the controls.
    ''' </summary>
    Public Sub DisegnaPontuacao()

        Dim Xin = 1
        Dim Xmi = Xin
        Dim Yin = 30
        Dim Wid = 140
        Dim Hei As Integer = 17
        Dim Wid1 As Integer = 60
        Dim Hei1 As Integer = 20
        Dim Wid2 As Integer = 40
        Dim Hei2 As Integer = 20
        Dim Distanza As Integer = 20
        Dim YinDis As Integer = 40

        Dim Font As New Font("arial", 10, FontStyle.Regular)

        Dim FrecciaPontuacao As New PictureBox

        FrecciaPontuacao.Name = "FrecciaPontuacao"
        FrecciaPontuacao.Image = My.Resources.freccia
        ' Only the arrow is scaled by FW and FH; the row layout below uses unscaled pixel values.
        FrecciaPontuacao.Size = New System.Drawing.Size(16 * FW, 16 * FH)
        FrecciaPontuacao.SizeMode = PictureBoxSizeMode.CenterImage
        FrecciaPontuacao.BorderStyle = System.Windows.Forms.BorderStyle.None
        FrecciaPontuacao.Cursor = System.Windows.Forms.Cursors.Hand
        FrecciaPontuacao.Location = New Point(1 * FW, 1 * FH)
        AddHandler FrecciaPontuacao.Click, AddressOf Pb_Click
        FrecciaPontuacao.Visible = False
        PanelPontuacao.Controls.Add(FrecciaPontuacao)

        ' The header positions line up with the up-downs. sp = 1+140+20 = 161 is NudMin's X. sp1 =
        ' 161+20+60+40+40 = 321 is NudMax's X, reached after NudMin plus a gap (80) and LabMin
        ' plus two gaps (80).
        Dim sp = Xmi + Wid + Distanza
        Dim sp1 = sp + Distanza + Wid1 + Wid2 + Distanza * 2

        Dim l As New Label
        l.Text = "Quantidade mínima"
        l.Location = New Point(sp, 1)
        PanelPontuacao.Controls.Add(l)

        Dim lma As New Label
        lma.Text = "Quantidade máxima"
        lma.Location = New Point(sp1, 1)
        PanelPontuacao.Controls.Add(lma)
        ' Iterating from the last index down places the highest entry in the top row at Y 30, with
        ' each following row 40 pixels lower.
        For Co = Pontuacao.Pontuacao.Length - 1 To 0 Step -1

            Xmi = Xin
            Dim Cb As New CheckBox

            Cb.Name = "CbPont" & Co
            Cb.AccessibleName = Co
            Cb.Checked = False
            Cb.Text = "Ativar verifica " & Pontuacao.Pontuacao(Co).Pontos & " pontos"
            Cb.Location = New Point(Xmi, Yin)
            Cb.Size = New Size(Wid, Hei)
            AddHandler Cb.CheckedChanged, AddressOf CbPontacao_CheckedChanged
            PanelPontuacao.Controls.Add(Cb)
            Xmi = Xmi + (Wid + Distanza)

            Dim NudMin As New NumericUpDown
            NudMin.Name = "NudPmin" & Co
            NudMin.AccessibleName = Co
            ' A single Font instance is shared by every up-down.
            NudMin.Font = Font
            NudMin.Minimum = 0
            ' The 0 to 2000 range limits what AssegnaPontuacao may assign, because NumericUpDown
            ' throws for a value outside it.
            NudMin.Maximum = 2000
            NudMin.Value = 0
            NudMin.Location = New Point(Xmi, Yin)
            NudMin.Size = New Size(Wid1, Hei1)
            AddHandler NudMin.ValueChanged, AddressOf NudMin_ValueChanged
            PanelPontuacao.Controls.Add(NudMin)
            Xmi = Xmi + (Wid1 + Distanza)


            Dim LabMin As New Label
            LabMin.Name = "LabMin" & Co
            LabMin.AccessibleName = Co

            LabMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            LabMin.AutoSize = False
            LabMin.TextAlign = ContentAlignment.MiddleCenter

            LabMin.Location = New Point(Xmi, Yin)
            LabMin.Size = New Size(Wid2, Hei2)
            PanelPontuacao.Controls.Add(LabMin)
            Xmi = Xmi + (Wid2 + Distanza + Distanza)

            Dim NudMax As New NumericUpDown
            NudMax.Name = "NudPmax" & Co
            NudMax.AccessibleName = Co
            NudMax.Font = Font
            NudMax.Minimum = 0
            NudMax.Maximum = 2000
            NudMax.Value = 0
            NudMax.Location = New Point(Xmi, Yin)
            NudMax.Size = New Size(Wid1, Hei1)
            AddHandler NudMax.ValueChanged, AddressOf NudMax_ValueChanged
            PanelPontuacao.Controls.Add(NudMax)
            Xmi = Xmi + (Wid1 + Distanza)

            Dim LabMax As New Label
            LabMax.Name = "LabMax" & Co
            LabMax.AccessibleName = Co

            LabMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            LabMax.AutoSize = False
            LabMax.TextAlign = ContentAlignment.MiddleCenter

            LabMax.Location = New Point(Xmi, Yin)
            LabMax.Size = New Size(Wid2, Hei2)
            PanelPontuacao.Controls.Add(LabMax)
            Yin += YinDis
        Next


    End Sub

    ''' <summary>
    ''' Copies Pontuacao.Pontuacao into the controls built by DisegnaPontuacao. Setting Checked or
    ''' Value to a different value raises the change handlers, so loading writes the same values
    ''' back and sets SistemaModificatoLF.
    ''' </summary>
    Public Sub AssegnaPontuacao() 'CONTROLLATO
        For Co = 0 To Pontuacao.Pontuacao.Length - 1
            Dim CB As New CheckBox
            CB = PanelPontuacao.Controls("CbPont" & Co)
            CB.Checked = Pontuacao.Pontuacao(Co).Ativa
            Dim NUD As New NumericUpDown
            NUD = PanelPontuacao.Controls("NudPmin" & Co)
            NUD.Value = Pontuacao.Pontuacao(Co).Min
            Dim NUD1 As New NumericUpDown
            NUD1 = PanelPontuacao.Controls("NudPmax" & Co)
            NUD1.Value = Pontuacao.Pontuacao(Co).Max
        Next
    End Sub

    ''' <summary>
    ''' In this handler and the two up-down handlers, the row comes from the sender's AccessibleName
    ''' set in DisegnaPontuacao, and the value is read from sender through late binding.
    ''' </summary>
    Public Sub CbPontacao_CheckedChanged(sender As Object, e As EventArgs) 'CONTROLLATO
        Dim Cont As Byte = sender.AccessibleName

        Pontuacao.Pontuacao(Cont).Ativa = sender.Checked
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaPontuacao()
    End Sub

    Public Sub NudMin_ValueChanged(sender As Object, e As EventArgs) 'CONTROLLATO
        Dim Cont As Byte = sender.AccessibleName

        Pontuacao.Pontuacao(Cont).Min = sender.Value
        SistemaModificatoLF = True
    End Sub

    Public Sub NudMax_ValueChanged(sender As Object, e As EventArgs) 'CONTROLLATO
        Dim Cont As Byte = sender.AccessibleName

        Pontuacao.Pontuacao(Cont).Max = sender.Value
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' For each draw K in the range chosen by NudPontInicio and NudPontFim, counts how many other
    ''' draws share 9 or more numbers with it, per match level. It then shows, for each level, the
    ''' smallest and largest such count over the range. Does nothing when Sorteios is Nothing.
    ''' </summary>
    Public Sub AssegnaValoriPontuacao() 'CONTROLLATO

        If Not IsNothing(Sorteios) Then

            ' The general panel stays disabled while the statistics are computed and is enabled
            ' again at the end.
            PanelPontuacaoGeral.Enabled = False
            PanelPontuacaoAntPos.Enabled = True
            For Po = 0 To Pontuacao.Pontuacao.Length - 1
                Dim LlabMin As New Label
                LlabMin = PanelPontuacao.Controls("LabMin" & Po)
                LlabMin.Text = ""
                Dim LlabMax As New Label
                LlabMax = PanelPontuacao.Controls("LabMax" & Po)
                LlabMax.Text = ""
            Next
            Dim ScriveToolTipText As String = "Pontuação dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            ScriveToolTipText &= "Pontos       9   10   11   12   13   14   15" & vbCrLf & vbCrLf
            Dim conteggio As String = ""

            ' Slot i counts the draws sharing exactly i+9 numbers, matching the header columns 9
            ' to 15.
            Dim Valori(0 To Pontuacao.Pontuacao.Length - 1) As Integer
            Dim MinMax(0 To Pontuacao.Pontuacao.Length - 1) As TipoArMinMax

            ' 20000 and 0 are starting values that the first real count replaces. If the range is
            ' empty because its end is below its start, the labels show 20000 and 0.
            For Va = 0 To MinMax.Length - 1
                MinMax(Va).Min = 20000
                MinMax(Va).Max = 0
            Next
            Dim PuliscVal As String
            ' The up-downs hold 1-based positions, so subtracting 1 gives array indexes.
            For K As Integer = NudPontInicio.Value - 1 To NudPontFim.Value - 1

                For Va = 0 To Valori.Length - 1
                    Valori(Va) = 0
                Next
                ' This mode compares K with every other draw in the range, both before and after
                ' it.
                If RbAntPost.Checked Then 'da anterior
                    For k1 As Integer = NudPontInicio.Value - 1 To NudPontFim.Value - 1
                        If K <> k1 Then
                            Dim Sa As Byte = 0
                            ' Sa is the number of K's numbers found anywhere in the other draw.
                            ' With 11 shared numbers, Valori(2) grows by 1; fewer than 9 shared
                            ' numbers are ignored.
                            For S = 0 To Sorteios(K).Colonna.Length - 1
                                Dim lin As Byte = Sorteios(K).Colonna(S)
                                If Array.IndexOf(Sorteios(k1).Colonna, lin) <> -1 Then
                                    Sa = Sa + 1
                                End If
                            Next
                            If Sa >= 9 Then
                                Valori(Sa - 9) += 1
                            End If
                        End If
                    Next


                Else
                    ' This mode compares K only with earlier draws, starting from index 0, so it
                    ' includes draws before the chosen range; K1 = K is skipped.
                    For K1 As Integer = 0 To K
                        If K <> K1 Then
                            Dim Sa As Byte = 0
                            For S = 0 To Sorteios(K).Colonna.Length - 1
                                Dim lin As Byte = Sorteios(K).Colonna(S)
                                If Array.IndexOf(Sorteios(K1).Colonna, lin) <> -1 Then
                                    Sa = Sa + 1
                                End If
                            Next
                            If Sa >= 9 Then
                                Valori(Sa - 9) += 1
                            End If
                        End If
                    Next
                End If


                ' Uses the same last-UltimosConc selection as the sequence panel, further limited
                ' to K inside the chosen range. Each line holds the draw number followed by every
                ' slot's count padded to width 5.
                If K + UltimosConc >= Sorteios.Length Then
                    PuliscVal = ""
                    For va = 0 To Valori.Length - 1
                        PuliscVal &= Format(Valori(va), "").PadLeft(5, " ")
                    Next
                    conteggio &= Format(Sorteios(K).Numero, "").PadLeft(4, " ") & " -   " & PuliscVal & "|"
                End If

                ' Min and max are taken per slot over all K, so a slot's minimum is 0 whenever
                ' some draw in the range had no match at that level.
                For Va = 0 To Valori.Length - 1
                    MinMax(Va).Min = Math.Min(MinMax(Va).Min, Valori(Va))
                    MinMax(Va).Max = Math.Max(MinMax(Va).Max, Valori(Va))
                Next
            Next

            Dim stringSeparators1() As String = {"|"}
            Dim Arrec() As String
            Arrec = conteggio.Split(stringSeparators1, StringSplitOptions.RemoveEmptyEntries)

            For co = Arrec.Length - 1 To 0 Step -1
                ScriveToolTipText &= Arrec(co) & vbCrLf
            Next

            Dim Freccia As New PictureBox
            Freccia = PanelPontuacao.Controls("FrecciaPontuacao")
            Freccia.AccessibleDescription = ScriveToolTipText

            Freccia.Visible = True

            ' Both labels of a row get the same description from ScriveToolTipTextPont, which is
            ' called after their text is set.
            For Mm = 0 To MinMax.Length - 1
                Dim llabMin As New Label
                llabMin = PanelPontuacao.Controls("LabMin" & Mm)
                llabMin.Text = MinMax(Mm).Min
                Dim LlabMax As New Label
                LlabMax = PanelPontuacao.Controls("LabMax" & Mm)
                LlabMax.Text = MinMax(Mm).Max

                llabMin.AccessibleDescription = ScriveToolTipTextPont(Mm)
                LlabMax.AccessibleDescription = ScriveToolTipTextPont(Mm)

                ' Uses the same remove-then-add pattern as the sequence labels, keeping one
                ' subscription per event across refreshes.
                RemoveHandler llabMin.MouseEnter, AddressOf MouseSopraLabelPontMin_MouseEnter
                RemoveHandler llabMin.MouseLeave, AddressOf MouseEsceDaLabelPontMin_MouseLeave
                AddHandler llabMin.MouseEnter, AddressOf MouseSopraLabelPontMin_MouseEnter
                AddHandler llabMin.MouseLeave, AddressOf MouseEsceDaLabelPontMin_MouseLeave

                RemoveHandler LlabMax.MouseEnter, AddressOf MouseSopraLabelPontMax_MouseEnter
                RemoveHandler LlabMax.MouseLeave, AddressOf MouseEsceDaLabelPontMax_MouseLeave
                AddHandler LlabMax.MouseEnter, AddressOf MouseSopraLabelPontMax_MouseEnter
                AddHandler LlabMax.MouseLeave, AddressOf MouseEsceDaLabelPontMax_MouseLeave

            Next
            PanelPontuacaoGeral.Enabled = True
            LLexemploPontuacao.Enabled = True
        End If
    End Sub

End Class
