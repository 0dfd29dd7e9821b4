' Builds and drives two filter panels on the form. The first is a histogram of digit sums: for
' each draw it adds up the decimal digits of every drawn number, counts how many draws reach each
' sum into ArAlgSomas, and shows those counts on labels named AlgSM plus an index. The user
' selects sums with click, Shift and Ctrl. The selection lives in the 0/1 array AlgSomas.AlgSomas,
' mirrored by label colours, and is saved and loaded as a digit line and checked against a draw.
' The second panel builds one clickable label per digit count and tests a game's total digit count
' against its selection.
Imports System.IO
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draw list that AssegnaValoriAlgSomasSoltaza histograms. Unlike Sorteios, it is counted with
    ''' no per-draw filter.
    ''' </summary>
    Public SorteiosN() As TipoSorteiosSoltaza

    ' ALG SOMAS
    ''' <summary>
    ''' Elabora e assegna valori alle labels degli Alg Somas
    ''' </summary>
    Public Sub AssegnaValoriAlgSomas()
        ' Label index j and histogram index are the same: index 0 stands for the sum
        ' AlgSomas.GamaMax.Inicio, so label AlgSM5 shows the count for sum Inicio+5.
        If IsNothing(Sorteios) = False Then
            Dim j As Byte, Col As Integer, cc As Byte, StringN As String
            Dim Str As String, LastCol As String, N As Integer, R() As String, RC() As String

            For j = 0 To AlgSomas.AlgSomas.Length - 1
                Dim Lb As New Label
                Lb = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
                Lb.Text = ""
                Lb.ForeColor = Color.Blue
            Next
            Str = "Somas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            LastCol = ""

            ' ReDim gives 70 fresh entries, so Soma and Preso start from zero on every rebuild and
            ' counts never pile up across calls.
            ReDim ArAlgSomas(69)
            For Col = 0 To Sorteios.Length - 1


                ' Only draws accepted by AssegnaNumeroSorteioBenete are counted, marked or listed.
                If AssegnaNumeroSorteioBenete(Sorteios(Col).Numero) = True Then

                    N = 0
                    ' Each column value becomes its decimal text and each character is added as a
                    ' digit, e.g. numbers 3, 12, 25 give 3 + 1+2 + 2+5 = 13.
                    For cc = 0 To Sorteios(Col).Colonna.Length - 1
                        StringN = Sorteios(Col).Colonna(cc)

                        For j = 0 To StringN.Length - 1
                            N += Val(StringN.Chars(j))
                        Next
                    Next
                    ' The histogram is shifted by the range start: a sum of 60 with Inicio 20
                    ' increments entry 40. A sum below Inicio or beyond the array raises an index
                    ' error.
                    ArAlgSomas(N - AlgSomas.GamaMax.Inicio).Soma += 1

                    ' Only the sum of the last draw in the array has its label painted red, after
                    ' every label was reset to blue above.
                    If Col = Sorteios.Length - 1 Then
                        Dim Lb As New Label
                        Lb = PanelAlgSomas.Controls("AlgSM" & Format(N - AlgSomas.GamaMax.Inicio, ""))
                        Lb.ForeColor = Color.Red
                    End If
                    ' True for the last UltimosConc draws, e.g. 5 draws and UltimosConc 2 picks
                    ' Col 3 and 4. Each adds a padded "number - sum|" entry, split back apart and
                    ' walked newest first just below.
                    If Col + UltimosConc >= Sorteios.Length Then
                        LastCol = LastCol & Format(Sorteios(Col).Numero, "").PadLeft(4, " ") & " -   " & Format(N, "").PadLeft(2, " ") & "|"
                    End If
                End If
            Next

            R = {"|"}
            RC = LastCol.Split(R, StringSplitOptions.RemoveEmptyEntries)
            For i = RC.Length - 1 To 0 Step -1
                Str = Str & RC(i) & vbCrLf
            Next
            Dim Freccia As New PictureBox
            Freccia = PanelAlgSomasGeral.Controls("FrecciaAlgSomas")
            With Freccia
                .AccessibleDescription = "Soma dos algarismos"
                .Visible = True
            End With

            ' The label text must be set before ScriveToolTipTextAlgSomas runs, because that
            ' function reads the count back from the label text.
            For j = 0 To ArAlgSomas.Length - 1
                Dim Lb As New Label
                Lb = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
                ArAlgSomas(j).Preso = False
                If ArAlgSomas(j).Soma = 0 Then
                    Lb.Text = ""
                Else
                    Lb.Text = ArAlgSomas(j).Soma
                End If
                Lb.AccessibleDescription = ScriveToolTipTextAlgSomas(j)
                ' Removing before adding keeps exactly one MouseEnter and one MouseLeave
                ' subscription per label, no matter how many times this runs.
                RemoveHandler Lb.MouseEnter, AddressOf MouseSopraLabelAlgSomas_MouseEnter
                RemoveHandler Lb.MouseLeave, AddressOf MouseEsceDaLabelAlgSomas_MouseLeave
                AddHandler Lb.MouseEnter, New EventHandler(AddressOf MouseSopraLabelAlgSomas_MouseEnter)
                AddHandler Lb.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelAlgSomas_MouseLeave)
            Next
            PanelSelecionarAlgSomasMelhores.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns the title, "@", then one "number*sum|" pair per draw, e.g. "Soma dos
    ''' algarismos@1*62|2*58|". It reads SorteiosJalrania when EstatisticaJalraniaAttiva is set,
    ''' otherwise Sorteios, with no per-draw filter and no shift by Inicio.
    ''' </summary>
    Public Function CreaBoxEstatisticaAlgSomas() As String
        Dim Str As String = "Soma dos algarismos"
        Dim StrSorteio As String = ""
        Dim Stringa As String
        Dim SommaN As Integer
        Dim Sorteio() As TipoSorteios
        If EstatisticaJalraniaAttiva = True Then
            Sorteio = SorteiosJalrania
        Else
            Sorteio = Sorteios
        End If

        For Col = 0 To Sorteio.Length - 1
            SommaN = 0
            For cc As Byte = 0 To Sorteio(Col).Colonna.Length - 1
                Stringa = Sorteio(Col).Colonna(cc)

                For j As Byte = 0 To Stringa.Length - 1
                    SommaN += Val(Stringa.Chars(j))
                Next
            Next
            StrSorteio = StrSorteio & Format(Sorteio(Col).Numero, "") & "*" & Format(SommaN, "") & "|"
        Next
        Return Str & "@" & StrSorteio
    End Function
    ''' <summary>
    ''' Assegna i valori per alg Somas Soltaza
    ''' </summary>
    Public Sub AssegnaValoriAlgSomasSoltaza()
        ' Same histogram and label refresh as AssegnaValoriAlgSomas, but over SorteiosN, without
        ' the red last-draw mark, the recent-draw list or the arrow.
        If IsNothing(SorteiosN) = False Then
            ReDim ArAlgSomas(69)
            For Col = 0 To SorteiosN.Length - 1
                Dim N As Integer = 0
                For cc As Byte = 0 To SorteiosN(Col).Colonna.Length - 1
                    Dim StringN As String = SorteiosN(Col).Colonna(cc)

                    For j As Byte = 0 To StringN.Length - 1
                        N += Val(StringN.Chars(j))
                    Next
                Next
                ArAlgSomas(N - AlgSomas.GamaMax.Inicio).Soma += 1
            Next

            For j As Byte = 0 To ArAlgSomas.Length - 1
                Dim Lb As New Label
                Lb = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
                ArAlgSomas(j).Preso = False
                If ArAlgSomas(j).Soma = 0 Then
                    Lb.Text = ""
                Else
                    Lb.Text = ArAlgSomas(j).Soma
                End If
                Lb.AccessibleDescription = ScriveToolTipTextAlgSomas(j)
                RemoveHandler Lb.MouseEnter, AddressOf MouseSopraLabelAlgSomas_MouseEnter
                RemoveHandler Lb.MouseLeave, AddressOf MouseEsceDaLabelAlgSomas_MouseLeave
                AddHandler Lb.MouseEnter, New EventHandler(AddressOf MouseSopraLabelAlgSomas_MouseEnter)
                AddHandler Lb.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelAlgSomas_MouseLeave)
            Next
            PanelSelecionarAlgSomasMelhores.Enabled = True
        End If
    End Sub
    Public Sub MouseEsceDaLabelAlgSomas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneAlgSomas.Text = ""
    End Sub
    ''' <summary>
    ''' The hovered label's AccessibleName is taken as its index, and its AccessibleDescription is
    ''' copied into the description label. Any failure goes to InviaEmailErrori instead of
    ''' propagating.
    ''' </summary>
    Public Sub MouseSopraLabelAlgSomas_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim NumeroLabel As Byte = Val(sender.AccessibleName)
            Dim Lb As New Label
            Lb = PanelAlgSomas.Controls("AlgSM" & Format(NumeroLabel, ""))
            LabelDescrizioneAlgSomas.Text = Lb.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Scrive la ToolTip per le labels degli AlgSomas
    ''' </summary>
    Public Function ScriveToolTipTextAlgSomas(ByVal C As Byte) As String
        ' The count is read from the label text (blank means 0), so the wording always matches
        ' what is displayed. Index C is turned back into the real sum, e.g. C 7 with Inicio 20
        ' gives 27 points, and one draw takes the singular "concurso".
        Dim Str As String = "", CU As String
        Dim Lbl As New Label
        Dim N As Integer = 0
        Lbl = PanelAlgSomas.Controls("AlgSM" & Format(C, ""))
        Dim SommaP As Integer = C + AlgSomas.GamaMax.Inicio
        If Trim(Lbl.Text) <> "" Then N = Val(Lbl.Text)
        If N = 1 Then
            CU = "concurso"
        Else
            CU = "concursos"
        End If
        If N = 0 Then
            Str = "   Em nenhum concurso a soma dos algarismos das dezenas foi de " & SommaP & " pontos"
        Else
            Str = "   Em " & N & " " & CU & " a soma dos algarismos das dezenas foi de " & SommaP & " pontos"
        End If

        Return Str
    End Function

    ''' <summary>
    ''' Counts the entries equal to 1. The result is a Byte, matching the labels' Byte indexes.
    ''' </summary>
    Public Function QuantitaLabelSelezionateAlgSomas() As Byte
        Dim NumeroLabel As Byte = 0
        For j As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            If AlgSomas.AlgSomas(j) = 1 Then NumeroLabel += 1
        Next
        Return NumeroLabel
    End Function
    ''' <summary>
    ''' Returns the lowest selected index, which Shift-click uses as its anchor. With nothing
    ''' selected it returns 0, since NL keeps its default.
    ''' </summary>
    Public Function TrovaPosizioneUnaLabelSelezionataAlgSomas() As Byte
        Dim NL As Byte
        For j As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            If AlgSomas.AlgSomas(j) = 1 Then
                NL = j
                Exit For
            End If
        Next
        Return NL
    End Function

    ''' <summary>
    ''' The array entry and the label colour are always changed together: Tomato means 1 and
    ''' selected, Bisque means 0.
    ''' </summary>
    Public Sub SelezionaUnaLabelAlgSomas(ByVal C As Byte)
        Dim Lbl As New Label
        Lbl = PanelAlgSomas.Controls("AlgSM" & Format(C, ""))
        AlgSomas.AlgSomas(C) = 1
        Lbl.BackColor = Color.Tomato
    End Sub
    Public Sub DeselezionaUnaLabelAlgSomas(ByVal C As Byte)
        Dim Lbl As New Label
        Lbl = PanelAlgSomas.Controls("AlgSM" & Format(C, ""))
        AlgSomas.AlgSomas(C) = 0
        Lbl.BackColor = Color.Bisque
    End Sub
    ''' <summary>
    ''' Clears only the indexes whose real sum falls inside AlgSomas.Gama(DezJogo - 15), so a
    ''' 15-number game uses Gama(0). Entries outside that range keep their value and colour.
    ''' </summary>
    Public Sub DeselezionaTutteLabelAlgSomas()
        For j As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            If j + AlgSomas.GamaMax.Inicio >= AlgSomas.Gama(DezJogo - 15).Inicio And j + AlgSomas.GamaMax.Inicio <= AlgSomas.Gama(DezJogo - 15).Fim Then
                Dim Lbl As New Label
                Lbl = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
                Lbl.BackColor = Color.Bisque
                AlgSomas.AlgSomas(j) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same clearing, but bounded by CalcolaMinAlgSomme and CalcolaMaxAlgSomme, both re-evaluated
    ''' on every iteration.
    ''' </summary>
    Public Sub DeselezionaTutteLabelAlgSomas2()
        For j As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            If j + AlgSomas.GamaMax.Inicio >= CalcolaMinAlgSomme() And j + AlgSomas.GamaMax.Inicio <= CalcolaMaxAlgSomme() Then


                Dim Lbl As New Label
                Lbl = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
                Lbl.BackColor = Color.Bisque
                AlgSomas.AlgSomas(j) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Min and Max are ordered first, so a Shift-click below or above the anchor selects the same
    ''' inclusive span, e.g. 12 and 8 select 8 through 12.
    ''' </summary>
    Public Sub SelezionaLabelDaMinAMaxAlgSomas(ByVal Min As Byte, ByVal Max As Byte)

        Dim I1 As Byte = Math.Min(Min, Max)
        Dim I2 As Byte = Math.Max(Min, Max)

        For j = I1 To I2
            Dim Lbl As New Label
            Lbl = PanelAlgSomas.Controls("AlgSM" & Format(j, ""))
            Lbl.BackColor = Color.Tomato
            AlgSomas.AlgSomas(j) = 1
        Next
    End Sub
    ''' <summary>
    ''' Click label AlgSomas
    ''' </summary>
    Public Sub AlgSomas_Click(sender As Object, e As EventArgs)
        ' While either statistics box is open, a click lists the draws whose statistic text equals
        ' this label's real sum, and the selection is left untouched.
        Dim C As Byte = Val(sender.AccessibleName)
        If BoxEstatisticas.Created = True Or BoxEstatisticasSorteios.Created = True Then

            Dim SommaLabel As String = Format(AlgSomas.GamaMax.Inicio + C, "")
            Dim StrSorteio As String = ""
            For j = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(j).Estatistica = SommaLabel Then
                    StrSorteio = StrSorteio & BoxEstatisticas.Lista(j).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = StrSorteio
            BoxEstatisticasSorteios.Show()
        Else


            Dim ShftKey As Boolean = My.Computer.Keyboard.ShiftKeyDown
            Dim CtrlKey As Boolean = My.Computer.Keyboard.CtrlKeyDown
            Dim QL As Byte = QuantitaLabelSelezionateAlgSomas()

            ' Plain click gives single selection: clicking the only selected label clears
            ' everything, otherwise the selection becomes just this label.
            If ShftKey = False And CtrlKey = False Then
                If QL = 1 And AlgSomas.AlgSomas(C) = 0 Then
                    DeselezionaTutteLabelAlgSomas()
                    SelezionaUnaLabelAlgSomas(C)
                ElseIf QL = 1 And AlgSomas.AlgSomas(C) = 1 Then
                    DeselezionaTutteLabelAlgSomas()
                ElseIf QL = 0 Then
                    SelezionaUnaLabelAlgSomas(C)
                Else
                    DeselezionaTutteLabelAlgSomas()
                    SelezionaUnaLabelAlgSomas(C)
                End If
            ElseIf ShftKey = True And CtrlKey = False Then
                ' Shift-click replaces the selection with the span from the lowest selected index
                ' to the clicked one. With several selected, anything outside that span is
                ' dropped.
                If QL = 0 Then
                    SelezionaUnaLabelAlgSomas(C)
                Else
                    Dim NPA As Byte = TrovaPosizioneUnaLabelSelezionataAlgSomas()
                    Dim NPD As Byte = C
                    DeselezionaTutteLabelAlgSomas()
                    SelezionaLabelDaMinAMaxAlgSomas(NPA, NPD)
                End If

            ElseIf ShftKey = False And CtrlKey = True Then
                If AlgSomas.AlgSomas(C) = 0 Then
                    SelezionaUnaLabelAlgSomas(C)
                Else
                    DeselezionaUnaLabelAlgSomas(C)
                End If
            End If
            SistemaModificatoLF = True
        End If
        ' Runs after both the statistics branch and the selection branch.
        M_AsteriscoTabControls.M_ControllaAlgarismosSomas()
    End Sub
    ''' <summary>
    ''' Seleziona le migliori gamme di Alg Somas
    ''' </summary>
    Private Sub CbSelecionarAlgSomasMelhores_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CbSelecionarAlgSomasMelhores.SelectedIndexChanged
        ' The Enabled check keeps this from acting before one of the histogram builders has filled
        ' ArAlgSomas and enabled the panel.
        If PanelSelecionarAlgSomasMelhores.Enabled = True Then
            Dim M As Integer, Posizione As Byte
            DeselezionaTutteLabelAlgSomas()
            AssegnaAlgSomas()
            For j As Byte = 0 To ArAlgSomas.Length - 1
                ArAlgSomas(j).Preso = False

            Next
            ' Each pass takes the unpicked entry with the highest count. The test is strictly
            ' greater than M, which starts at 0, so ties go to the lower index, and when every
            ' remaining count is 0, index 0 is marked picked again.
            For j As Byte = 0 To Val(CbSelecionarAlgSomasMelhores.SelectedItem) - 1
                M = 0
                Posizione = 0
                For k = 0 To ArAlgSomas.Length - 1
                    If ArAlgSomas(k).Preso = False Then
                        If ArAlgSomas(k).Soma > M Then M = ArAlgSomas(k).Soma : Posizione = k
                    End If
                Next
                ArAlgSomas(Posizione).Preso = True
                ' A picked sum is selected only inside the CalcolaMinAlgSomme..CalcolaMaxAlgSomme
                ' range. It still counts as one of the requested picks even when it lies outside.
                If Posizione >= CalcolaMinAlgSomme() - AlgSomas.GamaMax.Inicio And Posizione <= CalcolaMaxAlgSomme() - AlgSomas.GamaMax.Inicio Then
                    SelezionaUnaLabelAlgSomas(Posizione)
                End If

            Next
            ' Extends the choice to every remaining sum whose count ties with the last pick. With
            ' counts 9, 7, 5 taken and another sum also at 5, asking for three selects four.
            PrendeAlgSommaUguale(Posizione)
            M_AsteriscoTabControls.M_ControllaAlgarismosSomas()
        End If
    End Sub
    ''' <summary>
    ''' prende la somma uguale
    ''' </summary>
    Public Sub PrendeAlgSommaUguale(ByVal C As Integer)
        ' Every unpicked entry met by the scan is marked Preso, matching or not. On a match the
        ' call restarts from 0, skips entries already marked and carries on past j, so each entry
        ' is visited once and all end up Preso.
        For j = 0 To ArAlgSomas.Length - 1
            If ArAlgSomas(j).Preso = False Then

                ArAlgSomas(j).Preso = True
                If ArAlgSomas(j).Soma = ArAlgSomas(C).Soma Then
                    If j >= CalcolaMinAlgSomme() - AlgSomas.GamaMax.Inicio And j <= CalcolaMaxAlgSomme() - AlgSomas.GamaMax.Inicio Then
                        SelezionaUnaLabelAlgSomas(j)
                    End If
                    PrendeAlgSommaUguale(C)
                End If
            End If
        Next
    End Sub
    Private Sub LinkLabelLimparAlgSomas_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparAlgSomas.LinkClicked
        DeselezionaTutteLabelAlgSomas()
        M_AsteriscoTabControls.M_ControllaAlgarismosSomas()
    End Sub
    ''' <summary>
    ''' Writes a header line, then one character per entry, e.g. "0011100". Single characters work
    ''' because entries hold only 0 or 1.
    ''' </summary>
    Public Sub SalvaAlgSomas(ByVal SW As StreamWriter)
        SW.WriteLine("AlgSomas")
        Dim Str As String = ""
        For j = 0 To AlgSomas.AlgSomas.Length - 1
            Str = Str & Format(AlgSomas.AlgSomas(j), "")
        Next
        SW.WriteLine(Str)
    End Sub
    ''' <summary>
    ''' Files of format 48 or later hold the two lines written by SalvaAlgSomas, and both are passed
    ''' to AdicionaSS1 in that order. Each character of the second line fills one entry, so the line
    ''' must be at least as long as the array. Older files clear every entry.
    ''' </summary>
    Public Sub CaricaAlgSomas(ByRef SR As StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        If VerFile >= 48 Then
            Dim N As String
            N = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(N)
            N = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(N)
            For j = 0 To AlgSomas.AlgSomas.Length - 1
                AlgSomas.AlgSomas(j) = Val(N.Chars(j))

            Next
        Else
            For j = 0 To AlgSomas.AlgSomas.Length - 1
                AlgSomas.AlgSomas(j) = 0
            Next

        End If

        AssegnaAlgSomas()
    End Sub
    ''' <summary>
    ''' Returns an empty string when the check is off or the draw's digit sum is selected. Otherwise
    ''' it returns one line naming the selected sums and the draw's sum, e.g. selected 60 and 61
    ''' with a draw sum of 58.
    ''' </summary>
    Public Function VerificaFiltriAlgSomas(ByVal ColSorteio() As Byte) As String
        Dim V As String = ""
        Dim N As Integer, j As Byte, StrColonna As String, cc As Byte, NumeroFreccie As Integer
        Dim Stringa As String, SelNumeri() As String
        If ControllaAlgSomme() = True Then
            N = 0
            For j = 0 To ColSorteio.Length - 1
                StrColonna = ColSorteio(j)

                ' Byte values are turned into their decimal text and each digit is added, the same
                ' digit sum the histogram uses.
                For cc = 0 To StrColonna.Length - 1
                    N += Val(StrColonna.Chars(cc))
                Next
            Next
            ' Index is the sum minus GamaMax.Inicio, as in the histogram.
            If AlgSomas.AlgSomas(N - AlgSomas.GamaMax.Inicio) = 0 Then
                NumeroFreccie = 0
                For i = 0 To AlgSomas.AlgSomas.Length - 1
                    If AlgSomas.AlgSomas(i) = 1 Then
                        ReDim Preserve SelNumeri(NumeroFreccie)
                        SelNumeri(NumeroFreccie) = Format(AlgSomas.GamaMax.Inicio + i, "")
                        NumeroFreccie += 1
                    End If

                Next
                Stringa = String.Join(", ", SelNumeri)
                V = V & "Somas dos algarismos: Selecionadas - " & Stringa & ". No Sorteio a soma foi " & Format(N, "") & vbCrLf
            End If

        End If
        VerificaFiltriAlgSomas = V
    End Function

    ' SOMA DIGITOS
    Public Sub DisegnaSomaDigitos()
        Dim X As Integer = 1
        Dim Y As Integer = 1
        Dim Y1 As Integer
        Dim W As Integer = 35
        Dim H As Integer = 20
        Dim H1 As Integer = 25
        Dim DY As Integer = 2
        ' Each entry gets two controls in one column: a caption showing j + 21, and below it a
        ' bordered clickable label named LSomDig followed by that value, which
        ' LabSomaDigitos_Click reads back from AccessibleName. Columns advance by W + DY = 37
        ' units, and all sizes are scaled by FW and FH.
        For j As Byte = 0 To SomaDigitos.Soma.Length - 1
            Y1 = Y
            Dim Lb As New Label
            Lb.Text = j + 21
            Lb.TextAlign = ContentAlignment.MiddleCenter
            Lb.Size = New Size(W * FW, H * FH)
            Lb.Location = New Point(X * FW, Y1 * FH)
            PanelSomaDigitos.Controls.Add(Lb)
            ' The second row starts 20 units lower, right below the 20-unit caption.
            Y1 = Y + 20
            Dim LS As New Label
            LS.AccessibleName = Format(j + 21, "")
            LS.Name = "LSomDig" & Format(j + 21, "")
            LS.ImageAlign = ContentAlignment.MiddleCenter
            LS.TextAlign = ContentAlignment.MiddleCenter
            LS.BorderStyle = BorderStyle.FixedSingle
            LS.Location = New Point(X * FW, Y1 * FH)
            LS.Size = New Size(W * FW, H1 * FH)
            AddHandler LS.Click, New EventHandler(AddressOf LabSomaDigitos_Click)

            PanelSomaDigitos.Controls.Add(LS)
            X += W + DY
        Next

        Dim Freccia As New PictureBox
        Freccia.Name = "FrecciaSomDig"
        Freccia.Image = My.Resources.freccia
        Freccia.Size = New Size(W * FW, 16 * FH)
        Freccia.SizeMode = PictureBoxSizeMode.CenterImage
        Freccia.BorderStyle = BorderStyle.None
        Freccia.Cursor = Cursors.Hand
        ' X has already moved past the last column, so the hidden arrow sits to the right of the
        ' last column, 3 units below the clickable row (Y1 21 + H1 25 + 3 = 49 units).
        Freccia.Location = New Point(X * FW, (Y1 + H1 + 3) * FH)
        AddHandler Freccia.Click, New EventHandler(AddressOf Pb_Click)
        Freccia.Visible = False
        PanelSomaDigitos.Controls.Add(Freccia)

        AssegnaSomaDigitos()
        AssegnaValoriSomaDigitos()
    End Sub
    ''' <summary>
    ''' Adds up the number of decimal digits of the game's numbers, so 1 to 9 count 1 and 10 and up
    ''' count 2. Six one-digit and nine two-digit numbers give 6 + 18 = 24, which reads
    ''' SomaDigitos.Soma(3). The result is True only when that entry is 1.
    ''' </summary>
    Public Function ElaboraSomaDigitos(ByVal Col() As Byte) As Boolean
        Dim DescriviSomaDigito As Boolean = False
        Dim LS As Integer = 0
        For j As Byte = 0 To Col.Length - 1
            Dim StrColonna As String = Format(Col(j), "")
            LS += StrColonna.Length
        Next
        If SomaDigitos.Soma(LS - 21) = 1 Then DescriviSomaDigito = True
        Return DescriviSomaDigito
    End Function


End Class
