' Counts, across the draw history, how many numbers at positions 8 to 14 of one draw reappear in
' the following accepted draw. It shows that distribution on the Lrepet2G9_15 labels of
' PanelRepeticoes2G9_15 and lets the user mark which counts are allowed. The marks live in
' Repeticoes2G.Grupo9_15.Repet: AssegnaRepeticoes2G9_15 paints them, they are saved and loaded as
' one line of digits, and ControllaRepeticoes2G9_15 turns them into the Ativo flag. The Elabora
' functions test candidate columns against a reference draw, and the Verifica functions explain
' real results; both read Ativo, so the matching Controlla function must run first. The filter
' lists Filtro2G and FiltroMP follow the same activate-then-test pattern, and each filter carries
' its own reference draw.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------------------------------------------
    Public Sub AssegnaValoriRepeticoes2G9_15_Jalrania()
        ' Without the draw history there is nothing to count, so the panel is left untouched.
        If IsNothing(SorteiosJalrania) Then Exit Sub
        Dim Descr As String = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
        Dim TextoCompleto As String = ""
        ' RepetMax is a histogram indexed by the repeat count, with one slot per label
        ' Lrepet2G9_15 0 to 7. A count covers seven positions (8 to 14), so it ranges from 0 to 7
        ' and always fits the eight slots.
        Dim RepetMax(0 To 7) As Integer
        Try
            ' Clears the eight count labels and resets their colour, so the red mark from an
            ' earlier run does not linger.
            For i As Byte = 0 To RepetMax.Length - 1
                Dim LabelX As New Label
                LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(i, ""))
                LabelX.Text = ""
                LabelX.ForeColor = Color.Black
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=0", False)
        End Try
        ' Colonna holds the column of the last draw that passed AssegnaNumeroSorteioBenete,
        ' starting from draw 0. It is the reference that each following draw is compared with.
        Dim Colonna(0 To 14) As Byte
        Dim RepTrovateDaZero As Byte
        Try
            For i As Byte = 0 To Colonna.Length - 1
                Colonna(i) = SorteiosJalrania(0).Colonna(i)
            Next
            ' A draw rejected by AssegnaNumeroSorteioBenete adds nothing to the histogram and does
            ' not replace Colonna. The next accepted draw is therefore compared with the last
            ' accepted one, not with its immediate neighbour.
            For k As Integer = 1 To SorteiosJalrania.Length - 1
                If AssegnaNumeroSorteioBenete(SorteiosJalrania(k).Numero) = True Then
                    RepTrovateDaZero = 0
                    ' Counts how many of the previous column's entries at positions 8 to 14 occur
                    ' anywhere in draw k. For example, if three of those seven numbers were drawn
                    ' again, RepTrovateDaZero is 3.
                    For i As Byte = 8 To Colonna.Length - 1
                        Dim Num As Byte = Colonna(i)
                        If Array.IndexOf(SorteiosJalrania(k).Colonna, Num) <> -1 Then
                            RepTrovateDaZero += 1
                        End If
                    Next
                    ' Colonna is replaced only after counting, because the count needs the
                    ' previous draw's values.
                    For i As Byte = 0 To Colonna.Length - 1
                        Colonna(i) = SorteiosJalrania(k).Colonna(i)
                    Next
                    RepetMax(RepTrovateDaZero) += 1
                    ' Only the last UltimosConc draws are listed; with 100 draws and UltimosConc
                    ' 10, k from 90 to 99 qualifies. Each entry reads "number - count" and ends
                    ' with a pipe.
                    If k + UltimosConc >= SorteiosJalrania.Length Then TextoCompleto = TextoCompleto & Format(SorteiosJalrania(k).Numero, "").PadLeft(4, " "c) & " -   " & Format(RepTrovateDaZero, "").PadLeft(2, " "c) & "|"
                End If
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=1", False)
        End Try
        ' Splitting on the pipe and walking the pieces backwards lists the newest draw first in
        ' the description.
        Dim Separatore() As String = {"|"}
        Dim Vettore() As String = TextoCompleto.Split(Separatore, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = Vettore.Length - 1 To 0 Step -1
            Descr = Descr & Vettore(i) & vbCrLf
        Next
        ' After the loop, RepTrovateDaZero holds the count of the most recent accepted draw. The
        ' arrow is moved above that count's label and the label turns red, marking where the
        ' latest result falls.
        Dim Freccia As New PictureBox
        Freccia = PanelRepeticoes2G9_15.Controls.Item("FrecciaRep2G9_15")
        Freccia.AccessibleDescription = Descr
        Freccia.Visible = True
        Dim LabelX2 As New Label
        LabelX2 = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(RepTrovateDaZero, ""))
        LabelX2.ForeColor = Color.Red
        Freccia.Location = New Point(LabelX2.Location.X, Freccia.Location.Y)
        Try
            ' Writes the histogram into the labels before ScriveToolTipTextRepeticoes2G9_15 runs,
            ' because that function reads its number back from the label text.
            For i As Byte = 0 To RepetMax.Length - 1
                Dim LabelX As New Label
                LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2g9_15" & Format(i, ""))
                LabelX.Text = RepetMax(i)
                LabelX.AccessibleDescription = ScriveToolTipTextRepeticoes2G9_15(i)
                ' The hover handlers show the AccessibleDescription set just above in
                ' LabelDescrizioneRepeticoes2G.
                AddHandler LabelX.MouseEnter, AddressOf MouseSopraLabelRepeticoes2G9_15_MouseEnter
                AddHandler LabelX.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes2G9_15_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
        End Try
        LLexemploRepeticoes2G.Enabled = True
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    Public Sub AssegnaValoriRepeticoes2G9_15()
        ' Same computation as AssegnaValoriRepeticoes2G9_15_Jalrania, but over Sorteios; the
        ' counting and listing rules are identical.
        If IsNothing(Sorteios) Then Exit Sub
        Dim Descr As String = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
        Dim TextoCompleto As String = ""
        Dim RepetMax(0 To 7) As Integer
        Try
            For i As Byte = 0 To RepetMax.Length - 1
                Dim LabelX As New Label
                LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(i, ""))
                LabelX.Text = ""
                LabelX.ForeColor = Color.Black
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=0", False)
        End Try
        Dim Colonna(0 To 14) As Byte
        Dim RepTrovateDaZero As Byte
        Try
            For i As Byte = 0 To Colonna.Length - 1
                Colonna(i) = Sorteios(0).Colonna(i)
            Next
            For k As Integer = 1 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(k).Numero) = True Then
                    RepTrovateDaZero = 0
                    For i As Byte = 8 To Colonna.Length - 1
                        Dim Num As Byte = Colonna(i)
                        If Array.IndexOf(Sorteios(k).Colonna, Num) <> -1 Then
                            RepTrovateDaZero += 1
                        End If
                    Next
                    For i As Byte = 0 To Colonna.Length - 1
                        Colonna(i) = Sorteios(k).Colonna(i)
                    Next
                    RepetMax(RepTrovateDaZero) += 1
                    If k + UltimosConc >= Sorteios.Length Then TextoCompleto = TextoCompleto & Format(Sorteios(k).Numero, "").PadLeft(4, " "c) & " -   " & Format(RepTrovateDaZero, "").PadLeft(2, " "c) & "|"
                End If
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=1", False)
        End Try
        Dim Separatore() As String = {"|"}
        Dim Vettore() As String = TextoCompleto.Split(Separatore, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = Vettore.Length - 1 To 0 Step -1
            Descr = Descr & Vettore(i) & vbCrLf
        Next
        Dim Freccia As New PictureBox
        Freccia = PanelRepeticoes2G9_15.Controls.Item("FrecciaRep2G9_15")
        Freccia.AccessibleDescription = Descr
        Freccia.Visible = True
        Dim LabelX2 As New Label
        LabelX2 = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(RepTrovateDaZero, ""))
        LabelX2.ForeColor = Color.Red
        Freccia.Location = New Point(LabelX2.Location.X, Freccia.Location.Y)
        Try
            For i As Byte = 0 To RepetMax.Length - 1
                Dim LabelX As New Label
                LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(i, ""))
                LabelX.Text = RepetMax(i)
                LabelX.AccessibleDescription = ScriveToolTipTextRepeticoes2G9_15(i)
                AddHandler LabelX.MouseEnter, AddressOf MouseSopraLabelRepeticoes2G9_15_MouseEnter
                AddHandler LabelX.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes2G9_15_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
        End Try
        LLexemploRepeticoes2G.Enabled = True
        ' The statistic is marked as loaded and the waiting form is closed only at the very end,
        ' after the labels are filled.
        Repeticoes2G.EstatisticaBaixada = True
        FormAguardar.Dispose()
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    Public Sub MouseEsceDaLabelRepeticoes2G9_15_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        LabelDescrizioneRepeticoes2G.Text = ""
    End Sub

    Public Sub MouseSopraLabelRepeticoes2G9_15_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The label index comes from the sender's AccessibleName, so each label's
            ' AccessibleName must hold its own number from 0 to 7.
            Dim i As Byte = Val(sender.AccessibleName)
            Dim lab As New Label
            lab = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(i, ""))
            ' A blank label means no statistic has been computed yet, so the description is
            ' cleared instead of showing stale text.
            If Trim(lab.Text) <> "" Then
                LabelDescrizioneRepeticoes2G.Text = lab.AccessibleDescription
            Else
                LabelDescrizioneRepeticoes2G.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    '------------------------------------------------------------------------------------
    Public Function ScriveToolTipTextRepeticoes2G9_15(ByVal x As Byte) As String
        ' Builds the description for count x from the number shown in label x, choosing singular
        ' or plural words. For example, label text "1" with x 2 gives "   Em 1 concurso teve 2
        ' números repetidos".
        Dim LabelX As New Label
        LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(x, ""))
        Dim Rip As Integer = 0
        If Trim(LabelX.Text) <> "" Then
            Rip = Val(LabelX.Text)
        Else
            ' A blank label is set to show 0, and Rip stays 0.
            LabelX.Text = 0
        End If
        Dim D1, D2, D3 As String
        If Rip = 1 Then D1 = "concurso" Else D1 = "concursos"
        If x = 1 Then D2 = " número" Else D2 = " números"
        If x = 1 Then D3 = " repetido" Else D3 = " repetidos"
        Dim Descr As String = "   Em " & Rip & " " & D1 & " teve " & x & D2 & D3
        Return Descr
    End Function

    '-------------------------------------------------------------------------------------------------------------
    Public Sub AssegnaRepeticoes2G9_15()
        ' Paints each label from the saved selection: Tomato where Repet(i) is above zero (an
        ' allowed count) and Bisque where it is zero. The hand cursor shows that the labels are
        ' clickable.
        For i As Byte = 0 To Repeticoes2G.Grupo9_15.Repet.Length - 1
            Dim LabelX As New Label
            LabelX = PanelRepeticoes2G9_15.Controls.Item("Lrepet2G9_15" & Format(i, ""))
            If Repeticoes2G.Grupo9_15.Repet(i) > 0 Then
                LabelX.BackColor = Color.Tomato
            Else  'Se lo "SPEGNE" mette lo sfondo "bianco"
                LabelX.BackColor = Color.Bisque
            End If
            LabelX.Cursor = Cursors.Hand
        Next
    End Sub

    '-------------------------------------------------------------------------------------------------------------
    Public Sub LabRepet2G9_15_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The clicked label's AccessibleName gives the Repet index it toggles. Any value above
        ' zero counts as selected and becomes 0; otherwise the value is set to 1.
        Dim x As Byte = sender.AccessibleName
        If Repeticoes2G.Grupo9_15.Repet(x) > 0 Then
            Repeticoes2G.Grupo9_15.Repet(x) = 0
            sender.BackColor = Color.Bisque  'Se lo "SPEGNE" mette lo sfondo "bianco"
        Else
            Repeticoes2G.Grupo9_15.Repet(x) = 1
            sender.BackColor = Color.Tomato  'Se lo "accende" mette lo sfondo "rosso"
        End If
        ' Marks the settings as changed, then reruns M_ControllaRepeticoes2G so the active state
        ' follows the new selection.
        SistemaModificatoLF = True
        M_ControllaRepeticoes2G()
    End Sub

    '-------------------------------------------------------------------------------
    Public Function ControllaRepeticoes2G9_15() As Boolean
        ' Ativo is reset first and set again only if some entry is above zero, so clearing every
        ' label deactivates the group. ElaboraRepeticoes2G9_15 and VerificaFiltriRepeticoes2G9_15
        ' read Ativo, so this must run before them.
        Dim Esito As Boolean = False
        Repeticoes2G.Grupo9_15.Ativo = False
        For i As Byte = 0 To Repeticoes2G.Grupo9_15.Repet.Length - 1
            If Repeticoes2G.Grupo9_15.Repet(i) > 0 Then
                Repeticoes2G.Grupo9_15.Ativo = True
                Esito = True
            End If
        Next
        Return Esito
    End Function

    '-------------------------------------------------------------------------------
    Public Function ElaboraRepeticoes2G9_15(ByVal Col2() As Byte) As Boolean
        ' A column passes when the group is inactive or there is no draw history.
        Dim Esito As Boolean = True
        If Repeticoes2G.Grupo9_15.Ativo = True And IsNothing(Sorteios) = False Then
            Dim RepTrovate As Byte = 0
            ' SorteioDeReferenciaRep2G is a one-based draw number, hence the minus one. Counts how
            ' many of the reference draw's entries from position 8 onward appear anywhere in Col2;
            ' Col2 passes only if Repet at that count is nonzero. For example, 4 matches with
            ' Repet(4) = 0 rejects the column.
            For i1 As Byte = 8 To Sorteios(SorteioDeReferenciaRep2G - 1).Colonna.Length - 1
                Dim Numero As Byte = Sorteios(SorteioDeReferenciaRep2G - 1).Colonna(i1)
                If Array.IndexOf(Col2, Numero) <> -1 Then RepTrovate += 1
            Next
            If Repeticoes2G.Grupo9_15.Repet(RepTrovate) = 0 Then Esito = False
        End If
        Return Esito
    End Function


    Public Function ElaboraRepeticoes2G9_15_2(ByVal Col2() As Byte) As Boolean
        Dim Esito As Boolean = True
        If Repeticoes2G.Grupo9_15.Ativo = True And IsNothing(Sorteios) = False Then
            Dim RepTrovate As Byte = 0
            ' Unlike ElaboraRepeticoes2G9_15, the group is taken from Col2: its entries from
            ' position 8 onward are searched in the whole reference column. The two functions can
            ' therefore give different counts when the two groups hold different numbers.
            For i1 As Byte = 8 To Col2.Length - 1
                Dim Numero As Byte = Col2(i1)
                If Array.IndexOf(Sorteios(SorteioDeReferenciaRep2G - 1).Colonna, Numero) <> -1 Then RepTrovate += 1
            Next
            If Repeticoes2G.Grupo9_15.Repet(RepTrovate) = 0 Then Esito = False
        End If
        Return Esito
    End Function

    '-------------------------------------------------------------------------------
    Public Sub SalvaRepeticoe2G9_15(ByVal SW As System.IO.StreamWriter)
        ' Writes a header line, then one line of the Repet values joined with no separator;
        ' 0,1,0,0,1,0,0,0 becomes "01001000". Each value must be a single digit, because
        ' CaricaRepeticoes2G9_15 reads it back one character at a time.
        Dim StringTot As String = ""
        For i As Byte = 0 To Repeticoes2G.Grupo9_15.Repet.Length - 1
            StringTot = StringTot & Format(Repeticoes2G.Grupo9_15.Repet(i), "")
        Next
        SW.WriteLine("Repetições2G9_15")
        SW.WriteLine(StringTot)
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub CaricaRepeticoes2G9_15(ByVal SR As System.IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        ' Files below version 39 have no such block, so the selection is cleared instead of
        ' reading lines that belong to the next section.
        If VerFile >= 39 Then
            Dim StringTot As String
            ' The first line read is the header written by SalvaRepeticoe2G9_15 and is only passed
            ' to AdicionaSS1; the second line holds the digits.
            StringTot = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(StringTot)
            StringTot = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(StringTot)
            For i As Byte = 0 To StringTot.Length - 1
                Repeticoes2G.Grupo9_15.Repet(i) = Val(StringTot(i))
            Next
        Else
            AzzeraRepeticoes2G9_15()
        End If
        ' Label colours are refreshed in both branches, so the panel matches whatever selection is
        ' now loaded.
        AssegnaRepeticoes2G9_15()
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub AzzeraRepeticoes2G9_15()
        For i As Byte = 0 To Repeticoes2G.Grupo9_15.Repet.Length - 1
            Repeticoes2G.Grupo9_15.Repet(i) = 0
        Next
    End Sub

    '-------------------------------------------------------------------------------
    Public Function VerificaFiltriRepeticoes2G9_15(ByVal ConcN As Integer, ByVal ColSorteio() As Byte) As String
        ' Returns an empty string when the drawn column satisfies the filter or the filter is off;
        ' otherwise it returns one message line.
        Dim TestoErrore As String = ""
        If Repeticoes2G.Grupo9_15.Ativo = True And IsNothing(Sorteios) = False Then
            ' ConcN is the draw being checked and must come after the reference draw. An equal or
            ' earlier number only produces a message, and no count is done.
            If ConcN = SorteioDeReferenciaRep2G Then
                TestoErrore = TestoErrore & "Repetiçoes2G: " & "O concurso que está sendo verificado é igual ao concurso de referência" & vbCrLf
            ElseIf ConcN < SorteioDeReferenciaRep2G Then
                TestoErrore = TestoErrore & "Repetiçoes2G: " & "O concurso que está sendo verificado é menor do concurso de referência" & vbCrLf
            Else
                ' Same count as ElaboraRepeticoes2G9_15, taken against the real result ColSorteio.
                Dim RepTrovate As Byte = 0
                For i1 As Byte = 8 To Sorteios(SorteioDeReferenciaRep2G - 1).Colonna.Length - 1
                    Dim Numero As Byte = Sorteios(SorteioDeReferenciaRep2G - 1).Colonna(i1)
                    If Array.IndexOf(ColSorteio, Numero) <> -1 Then RepTrovate += 1
                Next
                If Repeticoes2G.Grupo9_15.Repet(RepTrovate) = 0 Then
                    TestoErrore = TestoErrore & "Repetiçoes2G - Grupo de 9 a 15: " & "Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Repeticoes2G.Grupo9_15.Repet) & " - No Sorteio saiu " & Format(RepTrovate, "") & vbCrLf
                End If
            End If
        End If
        Return TestoErrore
    End Function

    ' Destra - Filtri per Repetizione dal 1° convole al 3° (9-15 e 1-8) e Repetizione Minor Primo
    Private Sub ButtonAttiva2gJalrania_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAttiva2gJalrania.Click
        FiltroRep2G.Show()
    End Sub

    '--------------------------------------------------------------------------------------------
    Public Function Controlla2G() As Boolean
        ' For every saved 2G filter, each group's Ativo is set when some Repet entry equals
        ' exactly 1, and the changed filter is written back into Filtro2G. The result is True if
        ' any group of any filter is active, and False for an empty list or when AtivarFiltro2G is
        ' off.
        Dim Esito As Boolean = False
        If Filtro2G.Count <> 0 And AtivarFiltro2G = True Then
            For Ind As Integer = 0 To Filtro2G.Count - 1
                Dim Filtro As TipoRepeticoes2G = Filtro2G(Ind)
                Filtro.Grupo1_8.Ativo = False
                For i As Byte = 0 To Filtro.Grupo1_8.Repet.Length - 1
                    If Filtro.Grupo1_8.Repet(i) = 1 Then
                        Filtro.Grupo1_8.Ativo = True
                        Esito = True
                    End If
                Next
                Filtro.Grupo9_15.Ativo = False
                For i As Byte = 0 To Filtro.Grupo9_15.Repet.Length - 1
                    If Filtro.Grupo9_15.Repet(i) = 1 Then
                        Filtro.Grupo9_15.Ativo = True
                        Esito = True
                    End If
                Next
                Filtro2G(Ind) = Filtro
            Next
        End If
        Return Esito
    End Function

    Public Function Elabora2G(ByVal Col2() As Byte) As Boolean
        ' A column must satisfy every active group of every filter; the first failing group ends
        ' the loop with False.
        Dim Esito As Boolean = True
        If IsNothing(Sorteios) = False And AtivarFiltro2G = True Then
            For IndexFiltro As Integer = 0 To Filtro2G.Count - 1
                If Filtro2G(IndexFiltro).Grupo1_8.Ativo = True Then
                    Dim RepTrovate As Byte = 0
                    ' The first group uses positions 0 to 7 of the filter's own reference draw
                    ' (Sorteio, one-based), so the count ranges from 0 to 8.
                    For i1 As Byte = 0 To 7
                        Dim Numero As Byte = Sorteios(Filtro2G(IndexFiltro).Sorteio - 1).Colonna(i1)
                        If Array.IndexOf(Col2, Numero) <> -1 Then RepTrovate += 1
                    Next
                    If Filtro2G(IndexFiltro).Grupo1_8.Repet(RepTrovate) = 0 Then
                        Esito = False
                        Exit For
                    End If
                End If
                If Filtro2G(IndexFiltro).Grupo9_15.Ativo = True Then
                    Dim RepTrovate As Byte = 0
                    ' The second group uses positions from 8 onward of the same reference draw,
                    ' searched anywhere in Col2.
                    For i1 As Byte = 8 To Sorteios(Filtro2G(IndexFiltro).Sorteio - 1).Colonna.Length - 1
                        Dim Numero As Byte = Sorteios(Filtro2G(IndexFiltro).Sorteio - 1).Colonna(i1)
                        If Array.IndexOf(Col2, Numero) <> -1 Then RepTrovate += 1
                    Next
                    'Cerca il numero di ripetizioni dal 9° al 15°
                    If Filtro2G(IndexFiltro).Grupo9_15.Repet(RepTrovate) = 0 Then
                        Esito = False
                        Exit For
                    End If
                End If
            Next
        End If
        Return Esito
    End Function

    '-------------------------------------------------------------------------------
    Public Function VerificaFiltri2G(ByVal ColSorteio() As Byte) As String
        ' Unlike Elabora2G, this does not stop at the first failure. Each failing group of each
        ' filter adds its own line, naming the filter's draw, the number of selected counts and
        ' the count found.
        Dim TestoErrore As String = ""
        If AtivarFiltro2G = True Then
            For IndexFiltro As Integer = 0 To Filtro2G.Count - 1
                If Filtro2G(IndexFiltro).Grupo1_8.Ativo = True Then
                    Dim RepTrovate As Byte = 0
                    For i1 As Byte = 0 To 7
                        Dim Numero As Byte = Sorteios(Filtro2G(IndexFiltro).Sorteio - 1).Colonna(i1)
                        If Array.IndexOf(ColSorteio, Numero) <> -1 Then RepTrovate += 1
                    Next
                    If Filtro2G(IndexFiltro).Grupo1_8.Repet(RepTrovate) = 0 Then
                        TestoErrore = TestoErrore & "Filtro2G - Sorteio: " & Filtro2G(IndexFiltro).Sorteio & " - Grupo de 1 a 8: " & "Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Filtro2G(IndexFiltro).Grupo1_8.Repet) & " - No Sorteio saiu " & Format(RepTrovate, "") & vbCrLf
                    End If
                End If
                If Filtro2G(IndexFiltro).Grupo9_15.Ativo = True Then
                    Dim RepTrovate As Byte = 0
                    For i1 As Byte = 8 To ColSorteio.Length - 1
                        Dim Numero As Byte = Sorteios(Filtro2G(IndexFiltro).Sorteio - 1).Colonna(i1)
                        If Array.IndexOf(ColSorteio, Numero) <> -1 Then RepTrovate += 1
                    Next
                    If Filtro2G(IndexFiltro).Grupo9_15.Repet(RepTrovate) = 0 Then
                        TestoErrore = TestoErrore & "Filtro2G - Sorteio: " & Filtro2G(IndexFiltro).Sorteio & " - Grupo de 9 a 15: " & "Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Filtro2G(IndexFiltro).Grupo9_15.Repet) & " - No Sorteio saiu " & Format(RepTrovate, "") & vbCrLf
                    End If
                End If
            Next
        End If
        Return TestoErrore
    End Function

    ' Minori al Primo
    '-------------------------------------------------------------------------------
    Private Sub ButtonAttivaMPJalrania_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAttivaMPJalrania.Click
        FiltroRepMP.Show()
    End Sub

    '--------------------------------------------------------------------------------------------
    Public Function ControllaMP() As Boolean
        ' Same activation rule as Controlla2G, but each filter has a single Repet array.
        Dim Esito As Boolean = False
        If FiltroMP.Count <> 0 And AtivarFiltroMP = True Then
            For Ind As Integer = 0 To FiltroMP.Count - 1
                Dim Filtro As TipoRepeticoesMP = FiltroMP(Ind)
                Filtro.Ativo = False
                For i As Byte = 0 To Filtro.Repet.Length - 1
                    If Filtro.Repet(i) = 1 Then
                        Filtro.Ativo = True
                        Esito = True
                    End If
                Next
                FiltroMP(Ind) = Filtro
            Next
        End If
        Return Esito
    End Function

    Public Function ElaboraMP(ByVal Col2() As Byte) As Boolean
        Dim Esito As Boolean = True
        If IsNothing(Sorteios) = False And AtivarFiltroMP = True Then
            For Ind As Integer = 0 To FiltroMP.Count - 1
                If FiltroMP(Ind).Ativo = True Then
                    Dim RepTrovate As Byte = 0
                    ' Counts matches by position: entry i of the reference draw is compared with
                    ' entry i of Col2, not searched anywhere in it. For example, reference 1,2,5,…
                    ' against Col2 1,3,5,… matches at positions 0 and 2, giving a count of 2, so
                    ' Repet(2) must be nonzero.
                    For i1 As Byte = 0 To Sorteios(FiltroMP(Ind).Sorteio - 1).Colonna.Length - 1
                        If Sorteios(FiltroMP(Ind).Sorteio - 1).Colonna(i1) = Col2(i1) Then RepTrovate += 1
                    Next
                    If FiltroMP(Ind).Repet(RepTrovate) = 0 Then
                        Esito = False
                        Exit For
                    End If
                End If
            Next
        End If
        Return Esito
    End Function

End Class
