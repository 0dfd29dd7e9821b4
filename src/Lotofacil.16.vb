' Computes and shows how often the line and column profile of a draw repeats that of the draw
' before it, in two panels of six slots each. DisegnaRepeticoesLC must run first, because the fill
' and colour methods look up its labels and arrow pictures by name ("Lc0".."Lc5", "Ll0".."Ll5",
' "FrecciaRepC", "FrecciaRepL"). The value passes reduce each draw to a digit string with TrovaSL
' (lines) or TrovaSC (columns). They count how many positions match the previous draw and build a
' histogram over all consecutive pairs, plus a newest-first list of recent draws kept on the
' arrow. Clicking a line slot toggles a flag in RepeticoesLC, and AssegnaRepeticoesLC turns those
' flags into label colours.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    Public Sub DisegnaRepeticoesLC()
        ' w and h are layout units, not pixels: every size and position below is multiplied by FW
        ' or FH first, so the whole grid scales with those factors.
        Dim w As Integer = 45 ' larghezza
        Dim h As Integer = 25 ' altezza
        Dim distOrizzontalePulsanti As Integer = 5
        Dim OrizzontaleDellaPartenza As Integer = 1
        Dim VerticaleDellaPartenza As Integer = 1
        ' The clickable labels sit one label height below the header row, at 1 + 25 = 26 units;
        ' the arrow goes 3 units under them, at 26 + 25 + 3 = 54 units.
        Dim VerticaleSuccessivaTitronchi As Integer = VerticaleDellaPartenza + h
        RepeticoesLC.EstatisticaBaixada = False

        ' The arrow stays hidden until a value pass runs; that pass finds it by this name, stores
        ' the recent-draw list in its AccessibleDescription and slides it under the slot of the
        ' latest match count.
        Dim PbFrecciaOrdinamento As New PictureBox
        PbFrecciaOrdinamento.Name = "FrecciaRepC"
        PbFrecciaOrdinamento.Image = My.Resources.freccia
        PbFrecciaOrdinamento.Size = New Size(CInt(w * FW), CInt(16 * FH))
        PbFrecciaOrdinamento.SizeMode = PictureBoxSizeMode.CenterImage
        PbFrecciaOrdinamento.BorderStyle = BorderStyle.None
        PbFrecciaOrdinamento.Cursor = Cursors.Hand
        PbFrecciaOrdinamento.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt((VerticaleSuccessivaTitronchi + h + 3) * FH))
        AddHandler PbFrecciaOrdinamento.Click, AddressOf Pb_Click
        PbFrecciaOrdinamento.Visible = False
        PanelRepeticoesC.Controls.Add(PbFrecciaOrdinamento)

        ' Six slots, 0 to 5, because comparing two five-character strings can match in 0 to 5
        ' positions; the value passes size their arrays the same way.
        For i As Byte = 0 To 5

            Dim LabNumero As New Label
            ' Header label showing the slot number above each clickable label.
            LabNumero.Text = i
            LabNumero.AutoSize = False
            LabNumero.Size = New Size(CInt(w * FW), CInt(h * FH))
            LabNumero.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt(VerticaleDellaPartenza * FH))
            LabNumero.TextAlign = ContentAlignment.MiddleCenter
            PanelRepeticoesC.Controls.Add(LabNumero)

            Dim lab As New Label
            ' "Lc" plus the index is the key that every lookup in PanelRepeticoesC.Controls uses,
            ' so the name must keep this form.
            lab.Name = "Lc" & i
            ' AccessibleName carries the slot index as text, so a click handler can recover it
            ' from the sender alone.
            lab.AccessibleName = i
            lab.AutoSize = False
            lab.Size = New Size(CInt(w * FW), CInt(h * FH))
            lab.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt(VerticaleSuccessivaTitronchi * FH))
            lab.BorderStyle = BorderStyle.FixedSingle
            lab.BackColor = System.Drawing.Color.Bisque
            lab.TextAlign = ContentAlignment.MiddleCenter
            AddHandler lab.Click, AddressOf LabRepeticoesC_Click
            lab.Cursor = Cursors.Hand
            PanelRepeticoesC.Controls.Add(lab)

            ' Each slot moves right by 45 + 5 = 50 units, so slot 3 starts at 1 + 150 = 151 units
            ' before scaling.
            OrizzontaleDellaPartenza += (w + distOrizzontalePulsanti)
        Next

        ' Restart at the left edge so the line panel lines up with the column panel.
        OrizzontaleDellaPartenza = 1

        Dim PbFrecciaOrdinamento1 As New PictureBox
        PbFrecciaOrdinamento1.Name = "FrecciaRepL"
        PbFrecciaOrdinamento1.Image = My.Resources.freccia
        PbFrecciaOrdinamento1.Size = New Size(CInt(w * FW), CInt(16 * FH))
        PbFrecciaOrdinamento1.SizeMode = PictureBoxSizeMode.CenterImage
        PbFrecciaOrdinamento1.BorderStyle = BorderStyle.None
        PbFrecciaOrdinamento1.Cursor = Cursors.Hand
        PbFrecciaOrdinamento1.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt((VerticaleSuccessivaTitronchi + h + 3) * FH))
        AddHandler PbFrecciaOrdinamento1.Click, AddressOf Pb_Click
        PbFrecciaOrdinamento1.Visible = False
        PanelRepeticoesL.Controls.Add(PbFrecciaOrdinamento1)

        ' Same layout for the line panel, with "Ll" names and LabRepeticoesL_Click as the click
        ' handler.
        For i As Byte = 0 To 5

            Dim LabNumero As New Label
            LabNumero.Text = i
            LabNumero.AutoSize = False
            LabNumero.Size = New Size(CInt(w * FW), CInt(h * FH))
            LabNumero.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt(VerticaleDellaPartenza * FH))
            LabNumero.TextAlign = ContentAlignment.MiddleCenter
            PanelRepeticoesL.Controls.Add(LabNumero)

            Dim lab As New Label
            lab.Name = "Ll" & i
            lab.AccessibleName = i
            lab.AutoSize = False
            lab.Size = New Size(CInt(w * FW), CInt(h * FH))
            lab.Location = New Point(CInt(OrizzontaleDellaPartenza * FW), CInt(VerticaleSuccessivaTitronchi * FH))
            lab.BorderStyle = BorderStyle.FixedSingle
            lab.BackColor = System.Drawing.Color.Bisque
            lab.TextAlign = ContentAlignment.MiddleCenter
            AddHandler lab.Click, AddressOf LabRepeticoesL_Click
            lab.Cursor = Cursors.Hand
            PanelRepeticoesL.Controls.Add(lab)

            OrizzontaleDellaPartenza += (w + distOrizzontalePulsanti)
        Next

    End Sub
    ''' <summary>
    ''' Paints the flags kept in RepeticoesLC: a flag of 0 gives Bisque, any other value Tomato, the
    ''' same colours LabRepeticoesL_Click sets when toggling.
    ''' </summary>
    Public Sub AssegnaRepeticoesLC()
        Dim L As Control
        For i As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
            ' The loop bound comes from the stored array, so each index needs a matching label; a
            ' missing name returns Nothing and the colour assignment then fails.
            L = PanelRepeticoesC.Controls("Lc" & i)

            If RepeticoesLC.RepeticoesC.repeticoes(i) = 0 Then
                L.BackColor = System.Drawing.Color.Bisque
            Else
                L.BackColor = System.Drawing.Color.Tomato
            End If
        Next

        For i As Byte = 0 To RepeticoesLC.RepeticoesL.repeticoes.Length - 1
            L = PanelRepeticoesL.Controls("Ll" & i)

            If RepeticoesLC.RepeticoesL.repeticoes(i) = 0 Then
                L.BackColor = System.Drawing.Color.Bisque
            Else
                L.BackColor = System.Drawing.Color.Tomato
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same computation as AssegnaValoriRepeticoesLC, but over SorteiosJalrania. It shows no wait
    ''' form and leaves RepeticoesLC.EstatisticaBaixada unchanged.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesLC_Jalrania()
        ' Any exception goes to InviaEmailErrori and the method returns, which can leave the
        ' labels half updated.
        Try
            Dim QuanteCoincidenzeC As Byte ' quante dezene è uguale dal sorteio del concorso corrente con quello prima
            Dim QuanteCoincidenzeL As Byte

            Dim StrSorteioPrecC As String
            Dim StrSorteioCorrC As String
            Dim StrSorteioPrecL As String
            Dim StrSorteioCorrL As String

            Dim RepeticoesC() As Integer
            Dim RepeticoesL() As Integer

            ' With no draws loaded, nothing is touched and the labels keep their previous text.
            If Not IsNothing(SorteiosJalrania) Then

                Dim L As Label
                ' Blank every slot and drop the red mark of the previous pass before recounting.
                For k As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
                    L = New Label
                    L = PanelRepeticoesC.Controls("Lc" & k)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next

                For k As Byte = 0 To RepeticoesLC.RepeticoesL.Repeticoes.Length - 1
                    L = New Label
                    L = PanelRepeticoesL.Controls("Ll" & k)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next

                ' Draw 0 is only a baseline: the loop starts at 1 and compares each draw with the
                ' one before, so N draws add N - 1 entries to the histogram.
                StrSorteioPrecL = TrovaSL(SorteiosJalrania(0).Colonna)
                StrSorteioPrecC = TrovaSC(SorteiosJalrania(0).Colonna)

                ' ReDim(5) gives zeroed slots 0 to 5, one per possible number of matching
                ' positions.
                ReDim RepeticoesC(5)
                ReDim RepeticoesL(5)
                Dim A As String = "Repetições de colunas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim ElencoColonneOrdinate As String = ""
                Dim B As String = "Repetições de linhas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim ElencoLinheOrdinate As String = ""
                For i As Integer = 1 To SorteiosJalrania.Length - 1
                    StrSorteioCorrC = TrovaSC(SorteiosJalrania(i).Colonna)
                    QuanteCoincidenzeC = 0

                    ' Count positions that hold the same digit. For example, previous "34323" and
                    ' current "33423" agree in the first, fourth and fifth places, so the count is
                    ' 3 and RepeticoesC(3) grows by one. The bound comes from the current string,
                    ' so the previous string must be at least as long; both come from TrovaSC.
                    For U As Byte = 0 To StrSorteioCorrC.Length - 1
                        If (StrSorteioPrecC(U) = StrSorteioCorrC(U)) Then
                            QuanteCoincidenzeC += 1
                        End If
                    Next

                    RepeticoesC(QuanteCoincidenzeC) += 1  ' conta quante volte è ripetuto il concorso corrente con il precedente
                    ' The current draw becomes the baseline for the next iteration.
                    StrSorteioPrecC = TrovaSC(SorteiosJalrania(i).Colonna)

                    StrSorteioCorrL = TrovaSL(SorteiosJalrania(i).Colonna)
                    QuanteCoincidenzeL = 0

                    ' Same positional count for lines; TrovaSL always returns five digits, so the
                    ' count stays between 0 and 5.
                    For U As Byte = 0 To StrSorteioCorrL.Length - 1
                        If (StrSorteioPrecL(U) = StrSorteioCorrL(U)) Then
                            QuanteCoincidenzeL += 1
                        End If
                    Next

                    RepeticoesL(QuanteCoincidenzeL) += 1  ' conta quante volte è ripetuto il concorso corrente con il precedente
                    StrSorteioPrecL = TrovaSL(SorteiosJalrania(i).Colonna)

                    ' Only the last UltimosConc comparisons are listed. With 100 draws and
                    ' UltimosConc 10, i runs from 90 to 99. Each entry is "Numero -   n|", with n
                    ' padded to two characters.
                    If i + UltimosConc >= SorteiosJalrania.Length Then
                        ElencoColonneOrdinate &= SorteiosJalrania(i).Numero & " -   " & Format(QuanteCoincidenzeC, "").PadLeft(2, " "c) & "|"
                        ElencoLinheOrdinate &= SorteiosJalrania(i).Numero & " -   " & Format(QuanteCoincidenzeL, "").PadLeft(2, " "c) & "|"
                    End If

                Next

                ' PER FARE APPARIRE PRIMA L'ULTIMO SORTEIO
                Dim VoceIniziale() As String = {"|"}
                ' RemoveEmptyEntries drops the empty piece after the trailing "|"; walking the
                ' pieces backwards puts the newest draw first in A.
                Dim MatriceElencoColonneOrdinate() As String = ElencoColonneOrdinate.Split(VoceIniziale, System.StringSplitOptions.RemoveEmptyEntries)

                For i As Integer = MatriceElencoColonneOrdinate.Length - 1 To 0 Step -1
                    A &= MatriceElencoColonneOrdinate(i) & vbCrLf
                Next

                Dim FrecciaOrdinamento As New PictureBox
                ' After the loop, QuanteCoincidenzeC holds the count of the last draw against the
                ' one before it, so that slot turns red and the arrow moves under it. With a
                ' single draw the loop never runs and slot 0 is marked.
                FrecciaOrdinamento = PanelRepeticoesC.Controls("FrecciaRepC")
                FrecciaOrdinamento.AccessibleDescription = A
                FrecciaOrdinamento.Visible = True
                Dim lab As New Label
                lab = PanelRepeticoesC.Controls("Lc" & Format(QuanteCoincidenzeC, ""))
                lab.ForeColor = Color.Red
                FrecciaOrdinamento.Location = New Point(lab.Location.X, FrecciaOrdinamento.Location.Y)

                ' PER FARE APPARIRE PRIMA L'ULTIMO SORTEIO
                Dim VoceIniziale1() As String = {"|"}
                Dim MatriceElencoLinheOrdinate() As String = ElencoLinheOrdinate.Split(VoceIniziale1, System.StringSplitOptions.RemoveEmptyEntries)

                For i As Integer = MatriceElencoLinheOrdinate.Length - 1 To 0 Step -1
                    B &= MatriceElencoLinheOrdinate(i) & vbCrLf
                Next

                Dim FrecciaOrdinamento1 As New PictureBox
                FrecciaOrdinamento1 = PanelRepeticoesL.Controls("FrecciaRepL")
                FrecciaOrdinamento1.AccessibleDescription = B
                FrecciaOrdinamento1.Visible = True
                Dim lab1 As New Label
                lab1 = PanelRepeticoesL.Controls("Ll" & Format(QuanteCoincidenzeL, ""))
                lab1.ForeColor = Color.Red
                FrecciaOrdinamento1.Location = New Point(lab1.Location.X, FrecciaOrdinamento1.Location.Y)

                ' Show each histogram count and store its sentence in AccessibleDescription.
                ' Removing the handlers before adding them keeps one subscription per label
                ' however often this runs, because RemoveHandler on a handler that is not attached
                ' does nothing.
                For i As Byte = 0 To RepeticoesC.Length - 1
                    Dim lab2 As New Label
                    lab2 = PanelRepeticoesC.Controls("Lc" & i)
                    lab2.Text = RepeticoesC(i)
                    lab2.AccessibleDescription = ScriveToolTipTextRepeticoesLC(i, "c", RepeticoesC(i))
                    RemoveHandler lab2.MouseEnter, AddressOf MouseSopraLabelRepeticoesC_MouseEnter
                    RemoveHandler lab2.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesC_MouseLeave
                    AddHandler lab2.MouseEnter, AddressOf MouseSopraLabelRepeticoesC_MouseEnter
                    AddHandler lab2.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesC_MouseLeave
                Next

                For i As Byte = 0 To RepeticoesL.Length - 1
                    Dim lab3 As New Label
                    lab3 = PanelRepeticoesL.Controls("Ll" & i)
                    lab3.Text = RepeticoesL(i)
                    lab3.AccessibleDescription = ScriveToolTipTextRepeticoesLC(i, "l", RepeticoesL(i))
                    RemoveHandler lab3.MouseEnter, AddressOf MouseSopraLabelRepeticoesL_MouseEnter
                    RemoveHandler lab3.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesL_MouseLeave
                    AddHandler lab3.MouseEnter, AddressOf MouseSopraLabelRepeticoesL_MouseEnter
                    AddHandler lab3.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesL_MouseLeave
                Next
            End If
        Catch ex As Exception
            ' Errors are reported, not rethrown, so callers carry on after a failed pass.
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub
    ' questa sub ridisegna il panel con le sequenze e va aggiornata ogni volta che viene aggiornato il datagridview
    Public Sub AssegnaValoriRepeticoesLC()
        Try

            Dim QuanteCoincidenzeC As Byte ' quante dezene è uguale dal sorteio del concorso corrente con quello prima
            Dim QuanteCoincidenzeL As Byte

            Dim StrSorteioPrecC As String
            Dim StrSorteioCorrC As String
            Dim StrSorteioPrecL As String
            Dim StrSorteioCorrL As String

            Dim RepeticoesC() As Integer
            Dim RepeticoesL() As Integer

            If Not IsNothing(Sorteios) Then

                ' DoEvents lets the wait form paint before the long counting loop holds the UI
                ' thread.
                FormAguardar.Show()

                System.Windows.Forms.Application.DoEvents()

                Dim L As Label
                For k As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
                    L = New Label
                    L = PanelRepeticoesC.Controls("Lc" & k)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next

                For k As Byte = 0 To RepeticoesLC.RepeticoesL.Repeticoes.Length - 1
                    L = New Label
                    L = PanelRepeticoesL.Controls("Ll" & k)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next

                StrSorteioPrecL = TrovaSL(Sorteios(0).Colonna)
                StrSorteioPrecC = TrovaSC(Sorteios(0).Colonna)

                ReDim RepeticoesC(5)
                ReDim RepeticoesL(5)
                Dim A As String = "Repetições de colunas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim ElencoColonneOrdinate As String = ""
                Dim B As String = "Repetições de linhas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim ElencoLinheOrdinate As String = ""
                ' Same pairwise comparison and histogram as the Jalrania variant, over Sorteios.
                For i As Integer = 1 To Sorteios.Length - 1
                    StrSorteioCorrC = TrovaSC(Sorteios(i).Colonna)
                    QuanteCoincidenzeC = 0

                    For U As Byte = 0 To StrSorteioCorrC.Length - 1
                        If (StrSorteioPrecC(U) = StrSorteioCorrC(U)) Then
                            QuanteCoincidenzeC += 1
                        End If
                    Next

                    RepeticoesC(QuanteCoincidenzeC) += 1  ' conta quante volte è ripetuto il concorso corrente con il precedente
                    StrSorteioPrecC = TrovaSC(Sorteios(i).Colonna)

                    StrSorteioCorrL = TrovaSL(Sorteios(i).Colonna)
                    QuanteCoincidenzeL = 0

                    For U As Byte = 0 To StrSorteioCorrL.Length - 1
                        If (StrSorteioPrecL(U) = StrSorteioCorrL(U)) Then
                            QuanteCoincidenzeL += 1
                        End If
                    Next

                    ' TrovaSL always returns five characters, so QuanteCoincidenzeL stays within
                    ' the six slots 0 to 5.
                    RepeticoesL(QuanteCoincidenzeL) += 1  ' conta quante volte è ripetuto il concorso corrente con il precedente
                    StrSorteioPrecL = TrovaSL(Sorteios(i).Colonna)

                    ' Same window rule: only the last UltimosConc comparisons go into the
                    ' newest-first lists.
                    If i + UltimosConc >= Sorteios.Length Then
                        ElencoColonneOrdinate &= Sorteios(i).Numero & " -   " & Format(QuanteCoincidenzeC, "").PadLeft(2, " "c) & "|"
                        ElencoLinheOrdinate &= Sorteios(i).Numero & " -   " & Format(QuanteCoincidenzeL, "").PadLeft(2, " "c) & "|"
                    End If

                Next

                ' PER FARE APPARIRE PRIMA L'ULTIMO SORTEIO
                Dim VoceIniziale() As String = {"|"}
                Dim MatriceElencoColonneOrdinate() As String = ElencoColonneOrdinate.Split(VoceIniziale, System.StringSplitOptions.RemoveEmptyEntries)

                For i As Integer = MatriceElencoColonneOrdinate.Length - 1 To 0 Step -1
                    A &= MatriceElencoColonneOrdinate(i) & vbCrLf
                Next

                Dim FrecciaOrdinamento As New PictureBox
                FrecciaOrdinamento = PanelRepeticoesC.Controls("FrecciaRepC")
                FrecciaOrdinamento.AccessibleDescription = A
                FrecciaOrdinamento.Visible = True
                Dim lab As New Label
                ' The red slot and the arrow position both show the newest draw's match count.
                lab = PanelRepeticoesC.Controls("Lc" & Format(QuanteCoincidenzeC, ""))
                lab.ForeColor = Color.Red
                FrecciaOrdinamento.Location = New Point(lab.Location.X, FrecciaOrdinamento.Location.Y)

                ' PER FARE APPARIRE PRIMA L'ULTIMO SORTEIO
                Dim VoceIniziale1() As String = {"|"}
                Dim MatriceElencoLinheOrdinate() As String = ElencoLinheOrdinate.Split(VoceIniziale1, System.StringSplitOptions.RemoveEmptyEntries)

                For i As Integer = MatriceElencoLinheOrdinate.Length - 1 To 0 Step -1
                    B &= MatriceElencoLinheOrdinate(i) & vbCrLf
                Next

                Dim FrecciaOrdinamento1 As New PictureBox
                FrecciaOrdinamento1 = PanelRepeticoesL.Controls("FrecciaRepL")
                FrecciaOrdinamento1.AccessibleDescription = B
                FrecciaOrdinamento1.Visible = True
                Dim lab1 As New Label
                lab1 = PanelRepeticoesL.Controls("Ll" & Format(QuanteCoincidenzeL, ""))
                lab1.ForeColor = Color.Red
                FrecciaOrdinamento1.Location = New Point(lab1.Location.X, FrecciaOrdinamento1.Location.Y)

                For i As Byte = 0 To RepeticoesC.Length - 1
                    Dim lab2 As New Label
                    lab2 = PanelRepeticoesC.Controls("Lc" & i)
                    lab2.Text = RepeticoesC(i)
                    lab2.AccessibleDescription = ScriveToolTipTextRepeticoesLC(i, "c", RepeticoesC(i))
                    RemoveHandler lab2.MouseEnter, AddressOf MouseSopraLabelRepeticoesC_MouseEnter
                    RemoveHandler lab2.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesC_MouseLeave
                    AddHandler lab2.MouseEnter, AddressOf MouseSopraLabelRepeticoesC_MouseEnter
                    AddHandler lab2.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesC_MouseLeave
                Next

                For i As Byte = 0 To RepeticoesL.Length - 1
                    Dim lab3 As New Label
                    lab3 = PanelRepeticoesL.Controls("Ll" & i)
                    lab3.Text = RepeticoesL(i)
                    lab3.AccessibleDescription = ScriveToolTipTextRepeticoesLC(i, "l", RepeticoesL(i))
                    RemoveHandler lab3.MouseEnter, AddressOf MouseSopraLabelRepeticoesL_MouseEnter
                    RemoveHandler lab3.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesL_MouseLeave
                    AddHandler lab3.MouseEnter, AddressOf MouseSopraLabelRepeticoesL_MouseEnter
                    AddHandler lab3.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesL_MouseLeave
                Next

                ' This flag is set only after a full pass. DisegnaRepeticoesLC clears it, and the
                ' Jalrania variant never sets it.
                RepeticoesLC.EstatisticaBaixada = True
                ' The wait form is disposed here and again in Catch, so it closes whether or not
                ' the pass fails.
                FormAguardar.Dispose()
            End If
        Catch ex As Exception
            FormAguardar.Dispose()
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Portuguese sentence for slot x. V = 1 picks "concurso" and x = 1 the singular
    ''' line or column word; lc "c" picks the column wording and any other value the line wording.
    ''' For example, x 2, lc "c" and V 1 give "   Em 1 concurso teve 2 colunas ...".
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesLC(x As Byte, lc As String, V As Integer) As String
        Dim StringaRitornata As String = ""

        Dim StrV As String
        If V = 1 Then
            StrV = "concurso"
        Else
            StrV = "concursos"
        End If

        Dim L1, L2 As String

        If x = 1 Then
            L1 = " linha"
            L2 = " coluna"
        Else
            L1 = " linhas"
            L2 = " colunas"
        End If

        If lc = "c" Then ' se volesse fare colonne
            StringaRitornata = "   Em " & V & " " & StrV & " teve " & x & L2 & " com a mesma quantidade de dezenas, em comparação com as colunas, na mesma posição, do concurso anterior"
        Else
            StringaRitornata = "   Em " & V & " " & StrV & " teve " & x & L1 & " com a mesma quantidade de dezenas, em comparação com as linhas, na mesma posição, do concurso anterior"
        End If
        Return StringaRitornata
    End Function

    ''' <summary>
    ''' The range runs from 1 to the Numero of the last element of Sorteios. A stored reference of 0
    ''' means unset and is replaced by that last draw; any other stored value must fall inside the
    ''' range, because NumericUpDown.Value throws ArgumentOutOfRangeException outside
    ''' Minimum..Maximum.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaLC()
        If Not IsNothing(Sorteios) Then

            NUDsorteioDeReferenciaLC.Minimum = 1
            ' Maximum is set before Value, so the default draw number is accepted.
            NUDsorteioDeReferenciaLC.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If RepeticoesLC.SorteioDeReferencia = 0 Then
                NUDsorteioDeReferenciaLC.Value = Sorteios(Sorteios.Length - 1).Numero ' il default è l'ultimo sorteio
                RepeticoesLC.SorteioDeReferencia = Sorteios(Sorteios.Length - 1).Numero
            Else
                NUDsorteioDeReferenciaLC.Value = RepeticoesLC.SorteioDeReferencia
            End If
            ' The selection panel is enabled only once draws exist to pick from.
            PanelNumSorteioRepeticoesLC.Enabled = True
        End If

    End Sub
    Private Sub NUDsorteioDeReferenciaLC_Click(sender As Object, e As EventArgs) Handles NUDsorteioDeReferenciaLC.Click
        ' The chosen number reaches RepeticoesLC only through this Click handler.
        RepeticoesLC.SorteioDeReferencia = Convert.ToInt32(NUDsorteioDeReferenciaLC.Value)
    End Sub
    Private Sub LLexemploRepLC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploRepLC.LinkClicked
        ' Opens the example dialog modally.
        ExemploRepLC.ShowDialog()
    End Sub

    ''' <summary>
    ''' sender is late bound; its AccessibleName, set when the label was created, converts to the
    ''' slot index as a Byte.
    ''' </summary>
    Public Sub LabRepeticoesL_Click(sender As Object, e As EventArgs)
        Dim L As Byte = sender.AccessibleName ' in questo modo se modifico le scale non devo modificare il numero degli incolonnamenti

        ' Toggle: a positive flag becomes 0 (Bisque) and 0 becomes 1 (Tomato), matching the colour
        ' rule in AssegnaRepeticoesLC.
        If RepeticoesLC.RepeticoesL.Repeticoes(L) > 0 Then
            RepeticoesLC.RepeticoesL.Repeticoes(L) = 0
            sender.BackColor = System.Drawing.Color.Bisque
        Else
            RepeticoesLC.RepeticoesL.Repeticoes(L) = 1
            sender.BackColor = System.Drawing.Color.Tomato
        End If
        ' Marks the line selection as changed before M_ControllaRepeticoesLC runs.
        SistemaModificatoLF = True
        M_ControllaRepeticoesLC()
    End Sub
    ''' <summary>
    ''' Counts drawn numbers per row of five, 1-5, 6-10 and so on up to 21-25, one digit per row.
    ''' For example, S holding 1, 2, 7, 13, 14, 15 and 22 gives "21301". Numbers outside 1 to 25 are
    ''' never counted, and a number repeated in S counts once, because IndexOf only checks presence.
    ''' </summary>
    Public Function TrovaSL(S() As Byte) As String
        ' verifica quanti numeri ci sono per ogni linha
        Dim Str As String = ""
        Dim QuanteRipetizioniC As Byte
        Dim NumDaVerificare As Byte = 0
        For RigaDaCui As Byte = 1 To 5
            QuanteRipetizioniC = 0
            For RigaIN As Byte = 1 To 5
                ' NumDaVerificare is never reset, so it runs from 1 to 25 across the rows and each
                ' row checks its own five numbers.
                NumDaVerificare += 1
                If Array.IndexOf(S, NumDaVerificare) <> -1 Then
                    QuanteRipetizioniC += 1
                End If
            Next
            ' A row count is at most 5, a single digit, so the result always has exactly five
            ' characters.
            Str &= Format(QuanteRipetizioniC, "")
            QuanteRipetizioniC = 0
        Next
        Return Str
    End Function

    ''' <summary>
    ''' Clears the description text when the pointer leaves a line slot.
    ''' </summary>
    Public Sub MouseEsceDaLabelRepeticoesL_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneRepeticoesLC.Text = ""

    End Sub
End Class
