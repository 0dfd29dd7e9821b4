' Shows a grid of possible sums of a bet's numbers, lets the user pick which sums to allow, and
' tests columns and past draws against that pick. Somas2.Somas holds the pick, with one entry per
' sum offset from Somas2.GamaMax.Inicio, set to 1 when selected and 0 otherwise. The value label
' named "SM2" plus the entry's index shows each entry in color. DisegnaSomas2 must run before the
' other routines, since they find the labels by that name. The AssegnaValori routines fill the
' private ArSomas2 with how many draws hit each sum, which the best-sums choice and
' PrendeSommaUguale then select from.
Imports System.IO

Module M_Somas2
    ''' <summary>
    ''' One counter per sum offset: Soma is how many draws had that sum, and Preso marks an entry
    ''' already taken while picking the most frequent sums.
    ''' </summary>
    Structure TipoArSomas2
        Dim Soma As Integer
        Dim Preso As Boolean
    End Structure
    ''' <summary>
    ''' ReDim sizes this to indexes 0 to 150, and it is indexed by sum minus Somas2.GamaMax.Inicio,
    ''' so a draw summing more than 150 above that start falls outside it.
    ''' </summary>
    Private ArSomas2() As TipoArSomas2


    Public Sub DisegnaSomas2()
        Dim X As Integer
        Dim Xdiff As Integer = 10
        Dim W As Integer = 34
        Dim H1 As Integer = 16
        Dim H2 As Integer = 18
        Dim Xpl As Integer = Xdiff
        Dim Ypl As Integer = 1
        Dim dx As Integer = 3
        Dim K As Byte

        Dim FRECCIA As New PictureBox
        FRECCIA.Name = "FrecciaSomas"
        FRECCIA.Image = My.Resources.freccia
        FRECCIA.SizeMode = PictureBoxSizeMode.AutoSize
        FRECCIA.BorderStyle = BorderStyle.None
        FRECCIA.Cursor = Cursors.Hand
        FRECCIA.Location = New Point(CInt(340 * FW), CInt(94 * FH))
        AddHandler FRECCIA.Click, AddressOf Lotofacil.BoxEst_Click
        ' Stays hidden until an AssegnaValori routine has counted draws.
        FRECCIA.Visible = False
        Lotofacil.PanelSomas2Geral.Controls.Add(FRECCIA)

        For I = 0 To Somas2.Somas.Length - 1
            Dim Lbl As New Label

            X = I + Somas2.GamaMax.Inicio
            Lbl.Text = X
            Lbl.TextAlign = ContentAlignment.MiddleCenter
            Lbl.Font = New Font("arial", 9 * FW, FontStyle.Regular, GraphicsUnit.Pixel)
            Lbl.Size = New Size(CInt(W * FW), CInt(H1 * FH))
            Lbl.Location = New Point(CInt(Xpl * FW), CInt(Ypl * FH))
            Lotofacil.PanelSomas2.Controls.Add(Lbl)

            Dim Lbl2 As New Label
            Lbl2.AccessibleName = I
            Lbl2.Name = "SM2" & I
            Lbl2.ImageAlign = ContentAlignment.MiddleCenter
            Lbl2.TextAlign = ContentAlignment.MiddleCenter
            Lbl2.Font = New Font("arial", 10 * FW, FontStyle.Bold, GraphicsUnit.Pixel)
            Lbl2.ForeColor = Color.Blue
            Lbl2.BorderStyle = BorderStyle.FixedSingle
            Lbl2.Location = New Point(CInt(Xpl * FW), CInt((Ypl + H1) * FH))
            Lbl2.Size = New Size(CInt(W * FW), CInt(H2 * FH))
            Lotofacil.PanelSomas2.Controls.Add(Lbl2)
            ' Each cell advances 37 units (W plus dx). After 23 cells, X returns to Xdiff and Y
            ' drops 37 units (H1 plus H2 plus dx), so index 23 starts the second row.
            Xpl = Xpl + (W + dx)
            K += 1
            If K = 23 Then
                Xpl = Xdiff
                Ypl = Ypl + H2 + H1 + dx
                K = 0
            End If
        Next
        ' Colors the new labels and wires their Click handlers for the current bet size and
        ' selected numbers.
        AssegnaSomas2()
    End Sub

    ''' <summary>
    ''' Returns False only when the filter is active and the column's sum lands on an unselected
    ''' entry; with the filter inactive every column passes. The index is the sum minus
    ''' GamaMax.Inicio, so if that start were 120, a column summing to 195 would read entry 75.
    ''' </summary>
    Public Function ElaboraSomas2(Col() As Byte) As Boolean

        ElaboraSomas2 = True
        If Somas2.Ativo Then
            Dim Soma As Integer
            For J1 As Byte = 0 To Col.Length - 1
                Soma = Soma + Col(J1)
            Next
            If Somas2.Somas(Soma - Somas2.GamaMax.Inicio) = 0 Then ElaboraSomas2 = False
        End If

        Return ElaboraSomas2

    End Function

    ''' <summary>
    ''' Sets Somas2.Ativo and returns True exactly when at least one entry is above zero, so callers
    ''' such as VerificaFiltriSomas2 also refresh the active flag.
    ''' </summary>
    Public Function ControllaSomme2() As Boolean
        Somas2.Ativo = False
        ControllaSomme2 = False
        For J As Byte = 0 To Somas2.Somas.Length - 1
            If Somas2.Somas(J) > 0 Then
                Somas2.Ativo = True
                ControllaSomme2 = True
            End If
        Next
    End Function
    ''' <summary>
    ''' Adds the first DezJogo positive values of ArrayDezLF, starting from the low index end. For
    ''' example, with DezJogo 2 and ArrayDezLF {0, 2, 3, 5} it returns 2 + 3 = 5. If fewer than
    ''' DezJogo values are positive, it returns the sum of all of them.
    ''' </summary>
    Public Function CalcolaMinSomme2() As Integer
        Dim Cont As Byte = 0
        Dim Comb As Integer = 0
        For I As Byte = 0 To ArrayDezLF.Length - 1
            If ArrayDezLF(I) > 0 Then
                Comb = Comb + ArrayDezLF(I)
                Cont = Cont + 1
                If Cont = DezJogo Then Return Comb
            End If
        Next
        Return Comb
    End Function
    ''' <summary>
    ''' Makes the same walk from the high index end, so the example above gives 5 + 3 = 8. The two
    ''' results bound the grid entries AssegnaSomas2 leaves clickable.
    ''' </summary>
    Public Function CalcolaMaxSomme2() As Integer
        Dim Cont As Byte = 0
        Dim Comb As Integer = 0
        For I As Integer = ArrayDezLF.Length - 1 To 0 Step -1
            If ArrayDezLF(I) > 0 Then
                Comb = Comb + ArrayDezLF(I)
                Cont = Cont + 1
                If Cont = DezJogo Then Return Comb
            End If
        Next
        Return Comb
    End Function

    ''' <summary>
    ''' Rebuilds the range text and the state of each value label. Somas2.Gama is indexed by DezJogo
    ''' - 15, so DezJogo must be at least 15. Entries outside the bet size's range turn dark gray
    ''' and entries outside the selected numbers' range turn light gray; both are forced to 0. Only
    ''' the remaining entries get a Click handler, showing Tomato when selected and Bisque
    ''' otherwise.
    ''' </summary>
    Public Sub AssegnaSomas2()
        Lotofacil.LabelSomas2MinMax.Text = "Jogando com " & DezJogo & " dezenas por aposta, a soma que será possível alcançar será: mínimo " & Somas2.Gama(DezJogo - 15).Inicio & ", máximo " & Somas2.Gama(DezJogo - 15).Fim
        Lotofacil.LabelSomas2MinMax.Text &= vbCrLf
        If QuantitaNumeriLF < DezJogo Then
            Lotofacil.LabelSomas2MinMax.Text &= "A quantidade de dezenas selecionadas é menor que a quantidade de dezenas por aposta."
        Else
            Lotofacil.LabelSomas2MinMax.Text &= "Com as dezenas selecionadas será: mínimo " & CalcolaMinSomme2() & ", máximo " & CalcolaMaxSomme2()
        End If

        For I As Byte = 0 To Somas2.Somas.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(I, "")), Label)
            ' Removing the handler first keeps each label at one Click subscription however often
            ' this runs, and leaves grayed labels with none.
            RemoveHandler Lbl.Click, AddressOf Somas2_Click
            If I + Somas2.GamaMax.Inicio < Somas2.Gama(DezJogo - 15).Inicio Or I + Somas2.GamaMax.Inicio > Somas2.Gama(DezJogo - 15).Fim Then
                Lbl.BackColor = Color.DarkGray
                Somas2.Somas(I) = 0
            Else
                If I + Somas2.GamaMax.Inicio < CalcolaMinSomme2() Or I + Somas2.GamaMax.Inicio > CalcolaMaxSomme2() Then
                    Lbl.BackColor = Color.LightGray
                    Somas2.Somas(I) = 0
                Else
                    AddHandler Lbl.Click, AddressOf Somas2_Click
                    If Somas2.Somas(I) > 0 Then
                        Lbl.BackColor = Color.Tomato
                    Else
                        Lbl.BackColor = Color.Bisque
                    End If
                End If
            End If
            Lbl.Cursor = Cursors.Hand
        Next
    End Sub


    ''' <summary>
    ''' Like AssegnaValoriSomas2, but it counts every draw in SorteiosJalrania and puts the
    ''' recent-draw list on the arrow.
    ''' </summary>
    Public Sub AssegnaValoriSomas2_Jalrania()
        ' With no Jalrania draws nothing changes, so the labels and arrow keep their earlier
        ' state.
        If IsNothing(SorteiosJalrania) Then Exit Sub

        For I As Byte = 0 To Somas2.Somas.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(I, "")), Label)
            ' Clears counts and any red mark from a previous run before recounting.
            Lbl.Text = ""
            Lbl.ForeColor = Color.Blue
        Next

        Dim TESTO As String = "Somas dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        Dim TestoToolTip As String = ""

        Dim Comb As Integer

        ' Recreating the array zeroes every count and Preso flag.
        ReDim ArSomas2(150)
        For I As Integer = 0 To SorteiosJalrania.Length - 1
            Comb = 0
            For I1 As Byte = 0 To SorteiosJalrania(I).Colonna.Length - 1
                Comb = Comb + SorteiosJalrania(I).Colonna(I1)
            Next
            ArSomas2(Comb - Somas2.GamaMax.Inicio).Soma += 1
            ' Only the last draw in the array gets its sum's label painted red.
            If I = SorteiosJalrania.Length - 1 Then
                Dim Lbl As New Label
                Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(Comb - Somas2.GamaMax.Inicio, "")), Label)
                Lbl.ForeColor = Color.Red
            End If
            ' Keeps the last UltimosConc draws; with 100 draws and UltimosConc 10, this holds for
            ' indexes 90 to 99. Each is stored as "number - sum" followed by a bar.
            If I + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                TestoToolTip &= Format(SorteiosJalrania(I).Numero, "").PadLeft(4, " ") & " -   " & Format(Comb, "").PadLeft(2, " ") & "|"
            End If
        Next

        Dim Delim As String() = {"|"}
        Dim parts As String() = TestoToolTip.Split(Delim, StringSplitOptions.RemoveEmptyEntries)
        ' Walking the parts backwards puts the last draw first under the heading.
        For I = parts.Length - 1 To 0 Step -1
            TESTO &= parts(I) & vbCrLf
        Next

        Dim FRECCIA As New PictureBox
        FRECCIA = CType(Lotofacil.PanelSomas2Geral.Controls("FrecciaSomas"), PictureBox)
        FRECCIA.AccessibleDescription = TESTO
        FRECCIA.Visible = True

        ' Runs over all 151 ArSomas2 entries, so a label must exist for each of them.
        For I As Byte = 0 To ArSomas2.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(I, "")), Label)
            ArSomas2(I).Preso = False
            If ArSomas2(I).Soma = 0 Then
                Lbl.Text = ""
            Else
                Lbl.Text = ArSomas2(I).Soma
            End If
            ' Must follow the text assignment, because ScriveToolTipTextSomas2 reads the count
            ' back from the label's text.
            Lbl.AccessibleDescription = ScriveToolTipTextSomas2(I)
            AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomas2_MouseEnter
            AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomas2_MouseLeave
        Next

        ' Enabling this panel lets Sub_CbSelecionarSomasMelhores act on the counts just made.
        Lotofacil.PanelSelecionarSomasMelhores.Enabled = True
    End Sub

    ''' <summary>
    ''' Counts draw sums from Sorteios the same way, but only for draws accepted by
    ''' AssegnaNumeroSorteioWelsavio, and gives the arrow a fixed title.
    ''' </summary>
    Public Sub AssegnaValoriSomas2()

        If IsNothing(Sorteios) Then Exit Sub

        For I As Byte = 0 To Somas2.Somas.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(I, "")), Label)
            Lbl.Text = ""
            Lbl.ForeColor = Color.Blue
        Next

        Dim TESTO As String = "Somas dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        Dim TestoToolTip As String = ""

        Dim Comb As Integer

        ReDim ArSomas2(150)
        For I As Integer = 0 To Sorteios.Length - 1
            ' Only draws accepted by AssegnaNumeroSorteioWelsavio are counted. The red mark
            ' appears only if the last draw is accepted.
            If AssegnaNumeroSorteioWelsavio(Sorteios(I).Numero) Then
                Comb = 0
                For I1 As Byte = 0 To Sorteios(I).Colonna.Length - 1
                    Comb = Comb + Sorteios(I).Colonna(I1)
                Next
                ArSomas2(Comb - Somas2.GamaMax.Inicio).Soma += 1
                If I = Sorteios.Length - 1 Then
                    Dim Lbl As New Label
                    Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(Comb - Somas2.GamaMax.Inicio, "")), Label)
                    Lbl.ForeColor = Color.Red
                End If

                ' The window is measured over all of Sorteios, so rejected draws inside the last
                ' UltimosConc still take up places in it.
                If I + Lotofacil.UltimosConc >= Sorteios.Length Then
                    TestoToolTip &= Format(Sorteios(I).Numero, "").PadLeft(4, " ") & " -   " & Format(Comb, "").PadLeft(2, " ") & "|"
                End If
            End If
        Next

        Dim Delim As String() = {"|"}
        Dim parts As String() = TestoToolTip.Split(Delim, StringSplitOptions.RemoveEmptyEntries)
        For I = parts.Length - 1 To 0 Step -1
            TESTO &= parts(I) & vbCrLf
        Next

        Dim FRECCIA As New PictureBox
        FRECCIA = CType(Lotofacil.PanelSomas2Geral.Controls("FrecciaSomas"), PictureBox)
        FRECCIA.AccessibleDescription = "Soma das dezenas"
        FRECCIA.Visible = True

        For I As Byte = 0 To ArSomas2.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(I, "")), Label)
            ArSomas2(I).Preso = False
            If ArSomas2(I).Soma = 0 Then
                Lbl.Text = ""
            Else
                Lbl.Text = ArSomas2(I).Soma
            End If
            Lbl.AccessibleDescription = ScriveToolTipTextSomas2(I)
            AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomas2_MouseEnter
            AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomas2_MouseLeave
        Next

        Lotofacil.PanelSelecionarSomasMelhores.Enabled = True
    End Sub

    ''' <summary>
    ''' Encodes every draw of the active set (Jalrania draws when EstatisticaJalraniaAttiva is set)
    ''' as title@number*sum|. Two draws numbered 1 and 2 with sums 180 and 195 give "Soma das
    ''' dezenas@1*180|2*195|", and an empty set yields only the title and @.
    ''' </summary>
    Public Function CreaBoxEstatisticaSomas2() As String
        Dim NomeFiltro As String = "Soma das dezenas"
        Dim Comb As Integer
        Dim String1 As String = ""

        Dim SorteiosGenerico() As TipoSorteios
        If EstatisticaJalraniaAttiva Then SorteiosGenerico = SorteiosJalrania Else SorteiosGenerico = Sorteios

        For I As Integer = 0 To SorteiosGenerico.Length - 1
            Comb = 0
            For I1 As Byte = 0 To SorteiosGenerico(I).Colonna.Length - 1
                Comb = Comb + SorteiosGenerico(I).Colonna(I1)
            Next
            String1 += Format(SorteiosGenerico(I).Numero, "") & "*" & Format(Comb, "") & "|"
        Next

        Return NomeFiltro & "@" & String1
    End Function

    ''' <summary>
    ''' Counts sums over Lotofacil.SorteiosN and refreshes the labels and their descriptions, with
    ''' no red mark, recent-draw list or arrow change.
    ''' </summary>
    Public Sub AssegnaValoriSomas2Soltaza()
        If IsNothing(Lotofacil.SorteiosN) Then Exit Sub

        ReDim ArSomas2(150)
        For I As Integer = 0 To Lotofacil.SorteiosN.Length - 1
            Dim Comb As Integer = 0
            For I1 As Byte = 0 To Lotofacil.SorteiosN(I).Colonna.Length - 1
                Comb = Comb + Lotofacil.SorteiosN(I).Colonna(I1)
            Next
            ArSomas2(Comb - Somas2.GamaMax.Inicio).Soma += 1
        Next
        For i As Byte = 0 To ArSomas2.Length - 1
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(i, "")), Label)
            ArSomas2(i).Preso = False
            If ArSomas2(i).Soma = 0 Then
                Lbl.Text = ""
            Else
                Lbl.Text = ArSomas2(i).Soma
            End If
            Lbl.AccessibleDescription = ScriveToolTipTextSomas2(i)
            AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomas2_MouseEnter
            AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomas2_MouseLeave
        Next

        Lotofacil.PanelSelecionarSomasMelhores.Enabled = True
    End Sub

    Public Sub MouseEsceDaLabelSomas2_MouseLeave(sender As Object, e As EventArgs)

        Lotofacil.LabelDescrizioneSomas2.Text = ""

    End Sub

    ''' <summary>
    ''' Shows the description stored on the hovered label, found through the index kept in its
    ''' AccessibleName. Any failure is passed to InviaEmailErrori instead of being raised.
    ''' </summary>
    Public Sub MouseSopraLabelSomas2_MouseEnter(sender As Object, e As EventArgs)
        Try


            Dim Num As Byte
            Num = CByte(Val(sender.AccessibleName))
            Dim Lbl As New Label
            Lbl = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(Num, "")), Label)
            Lotofacil.LabelDescrizioneSomas2.Text = Lbl.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover sentence for entry C from the count shown in its label text, where an empty
    ''' text counts as 0, and from the sum C plus GamaMax.Inicio. It uses "concurso" only for a
    ''' count of exactly 1.
    ''' </summary>
    Public Function ScriveToolTipTextSomas2(C As Byte) As String
        ScriveToolTipTextSomas2 = ""
        Dim LBL As New Label
        Dim NumCon As Integer = 0
        LBL = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(C, "")), Label)
        Dim D As String
        Dim A = C + Somas2.GamaMax.Inicio
        If Trim(LBL.Text) <> "" Then NumCon = Val(LBL.Text)
        If NumCon = 1 Then D = "concurso" Else D = "concursos"
        If NumCon = 0 Then
            ScriveToolTipTextSomas2 = "   Em nenhum concurso a soma das dezenas foi de " & A & " pontos"
        Else
            ScriveToolTipTextSomas2 = "   Em " & NumCon & " " & D & " a soma das dezenas foi de " & A & " pontos"
        End If
    End Function

    ''' <summary>
    ''' Counts selected entries, meaning those equal to 1.
    ''' </summary>
    Public Function QuantitaLabelSelezionateSomas2() As Byte
        Dim CONT As Byte = 0
        For J As Byte = 0 To Somas2.Somas.Length - 1
            If Somas2.Somas(J) = 1 Then
                CONT += 1
            End If
        Next

        Return CONT
    End Function

    ''' <summary>
    ''' Returns the lowest selected index; with nothing selected it falls through and returns 0, the
    ''' Byte default.
    ''' </summary>
    Public Function TrovaPosizioneUnaLabelSelezionataSomas2() As Byte
        For I As Byte = 0 To Somas2.Somas.Length - 1
            If Somas2.Somas(I) = 1 Then Return I
        Next
    End Function

    ''' <summary>
    ''' Changes the selection state and the label color together so the grid matches Somas2.Somas.
    ''' </summary>
    Public Sub SelezionaUnaLabelSomas2(C As Byte)
        Dim LBL As New Label
        LBL = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(C, "")), Label)
        Somas2.Somas(C) = 1
        LBL.BackColor = Color.Tomato
    End Sub

    Public Sub DeselezionaUnaLabelSomas2(C As Byte)
        Dim LBL As New Label
        LBL = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(C, "")), Label)
        Somas2.Somas(C) = 0
        LBL.BackColor = Color.Bisque
    End Sub

    ''' <summary>
    ''' Clears only entries inside the selected numbers' range; entries outside it were already set
    ''' to 0 by AssegnaSomas2 and keep their gray.
    ''' </summary>
    Public Sub DeselezionaTutteLabelSomas2()
        For J As Byte = 0 To Somas2.Somas.Length - 1
            If J + Somas2.GamaMax.Inicio >= CalcolaMinSomme2() And J + Somas2.GamaMax.Inicio <= CalcolaMaxSomme2() Then
                Dim LBL As New Label
                LBL = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(J, "")), Label)
                LBL.BackColor = Color.Bisque
                Somas2.Somas(J) = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Selects every index between the two bounds inclusive, in either order, without checking the
    ''' ranges AssegnaSomas2 enforces.
    ''' </summary>
    Public Sub SelezionaLabelDaMinAMaxSomas2(Min As Byte, Max As Byte)
        Dim MinPoss As Byte = Math.Min(Min, Max)
        Dim MaxPoss As Byte = Math.Max(Min, Max)
        For J As Byte = MinPoss To MaxPoss
            Dim LBL As New Label
            LBL = CType(Lotofacil.PanelSomas2.Controls("SM2" & Format(J, "")), Label)
            LBL.BackColor = Color.Tomato
            Somas2.Somas(J) = 1
        Next
    End Sub

    ''' <summary>
    ''' When a statistics box is open, a click lists the draws whose statistic equals the clicked
    ''' sum and leaves the selection alone. Otherwise a plain click makes the clicked entry the only
    ''' selection, or clears it if it was already the only one. Shift selects a span, Ctrl toggles
    ''' one entry, and Shift with Ctrl changes nothing. M_ControllaSomme2 runs in every case.
    ''' </summary>
    Public Sub Somas2_Click(sender As Object, e As EventArgs)

        ' AccessibleName holds the entry index set by DisegnaSomas2.
        Dim C As Byte = CByte(Val(sender.AccessibleName))

        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            Dim Numero As String = Format(Somas2.GamaMax.Inicio + C, "")
            Dim String1 As String = ""
            For i As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(i).Estatistica = Numero Then
                    String1 &= BoxEstatisticas.Lista(i).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = String1
            BoxEstatisticasSorteios.Show()
        Else

            Dim SH As Boolean = My.Computer.Keyboard.ShiftKeyDown
            Dim CTRL As Boolean = My.Computer.Keyboard.CtrlKeyDown

            Dim QLS As Byte = QuantitaLabelSelezionateSomas2()

            If Not SH And Not CTRL Then
                If QLS = 1 And Somas2.Somas(C) = 0 Then
                    DeselezionaTutteLabelSomas2()
                    SelezionaUnaLabelSomas2(C)
                ElseIf QLS = 1 And Somas2.Somas(C) = 1 Then
                    DeselezionaTutteLabelSomas2()
                Else
                    If QLS = 0 Then
                        SelezionaUnaLabelSomas2(C)
                    Else
                        DeselezionaTutteLabelSomas2()
                        SelezionaUnaLabelSomas2(C)
                    End If
                End If
            Else
                If SH And Not CTRL Then
                    If QLS = 0 Then
                        SelezionaUnaLabelSomas2(C)
                    Else
                        ' The span runs from the lowest selected index to the clicked one: with 5
                        ' and 9 selected, Shift-clicking 2 leaves 2 to 5 selected.
                        Dim Min As Byte = TrovaPosizioneUnaLabelSelezionataSomas2()
                        Dim Max As Byte = C
                        DeselezionaTutteLabelSomas2()
                        SelezionaLabelDaMinAMaxSomas2(Min, Max)
                    End If
                ElseIf Not SH And CTRL Then
                    If Somas2.Somas(C) = 0 Then
                        SelezionaUnaLabelSomas2(C)
                    Else
                        DeselezionaUnaLabelSomas2(C)
                    End If
                End If
            End If
            ' Marks the system as changed only on the selection path, not when listing draws.
            ModuleGlobale.SistemaModificatoLF = True
        End If
        M_ControllaSomme2()

    End Sub

    ''' <summary>
    ''' Selects every in-range entry whose draw count equals entry C's count. Each unvisited entry
    ''' is marked Preso before its count is compared, so no entry is checked twice and the recursion
    ''' goes at most one level per entry. Tied entries outside the selected numbers' range are
    ''' marked but not selected.
    ''' </summary>
    Public Sub PrendeSommaUguale(C As Integer)
        For J As Integer = 0 To ArSomas2.Length - 1
            If ArSomas2(J).Preso = False Then
                ArSomas2(J).Preso = True
                If ArSomas2(J).Soma = ArSomas2(C).Soma Then
                    If J >= (CalcolaMinSomme2() - Somas2.GamaMax.Inicio) And J <= (CalcolaMaxSomme2() - Somas2.GamaMax.Inicio) Then
                        SelezionaUnaLabelSomas2(J)
                    End If
                    PrendeSommaUguale(C)
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Writes a "Somas2" header and then one line with a digit per entry, so character J of that
    ''' line is entry J.
    ''' </summary>
    Public Sub SalvaSomas2(SW As StreamWriter)
        SW.WriteLine("Somas2")
        Dim St As String = ""
        For J As Integer = 0 To Somas2.Somas.Length - 1
            St &= Format(Somas2.Somas(J), "")
        Next
        SW.WriteLine(St)
    End Sub
    ''' <summary>
    ''' For verFile 19 or higher, reads what SalvaSomas2 wrote, passes each line to AdicionaSS1 and
    ''' loads entry J from character J. The line therefore must not be longer than Somas2.Somas.
    ''' Older files hold two lines plus a Min and a Max sum, which are turned into a selection here.
    ''' </summary>
    Public Sub CaricaSomas2(ByRef SR As StreamReader, verFile As Integer, ByRef SS1 As String)
        Dim ST As String = ""
        Dim A As Integer
        Dim Min As Integer
        Dim Max As Integer
        If verFile >= 19 Then
            ST = SR.ReadLine()
            SS1 &= AdicionaSS1(ST)
            ST = SR.ReadLine()
            SS1 &= AdicionaSS1(ST)
            For J As Integer = 0 To ST.Length - 1
                Somas2.Somas(J) = Val(ST(J))
            Next
        Else
            ST = SR.ReadLine()
            SS1 &= AdicionaSS1(ST)
            ST = SR.ReadLine()
            SS1 &= AdicionaSS1(ST)
            Min = Val(SR.ReadLine())
            SS1 &= AdicionaSS1(Min)
            Max = Val(SR.ReadLine())
            SS1 &= AdicionaSS1(Max)

            A = 0
            Dim Ming = CalcolaMinSomme2()
            Dim Maxg = CalcolaMaxSomme2()
            ' Sums from Min to Max are selected only if Min is above and Max is below the range
            ' given by the current ArrayDezLF and DezJogo. With that range at 180 to 230, Min 190
            ' and Max 210 select 190 to 210, while Min 180 selects nothing. Those globals must
            ' already be loaded when this runs.
            For J As Integer = Somas2.GamaMax.Inicio To Somas2.GamaMax.Fim
                Somas2.Somas(A) = 0
                If Min > Ming And J >= Min And Max < Maxg And J <= Max Then
                    Somas2.Somas(A) = 1
                End If
                A += 1
            Next
        End If
    End Sub


    ''' <summary>
    ''' Returns a line naming the selected sums and the draw's actual sum when the filter is active
    ''' and the draw's sum is not selected; otherwise returns an empty string.
    ''' </summary>
    Public Function VerificaFiltriSomas2(ColSorteio() As Byte) As String

        Dim PP = ""
        If ControllaSomme2() Then
            Dim Soma As Integer = 0
            For J As Byte = 0 To ColSorteio.Length - 1
                Soma = Soma + ColSorteio(J)
            Next
            If Somas2.Somas(Soma - Somas2.GamaMax.Inicio) = 0 Then
                Dim QCHEK() As String = Nothing
                Dim sPoss As Integer = 0
                For J As Integer = 0 To Somas2.Somas.Length - 1
                    If Somas2.Somas(J) = 1 Then
                        ' Grows the list by one slot for each entry equal to 1.
                        ReDim Preserve QCHEK(sPoss)
                        QCHEK(sPoss) = Format(Somas2.GamaMax.Inicio + J, "")
                        sPoss += 1
                    End If
                Next
                Dim RS As String = String.Join(", ", QCHEK)
                PP &= "Somas: Selecionadas - " & RS & ". No Sorteio a soma foi " & Format(Soma, "") & vbCrLf
            End If
        End If

        Return PP

    End Function

    Public Sub Sub_LinkLabelLimparSomas2_LinkClicked()
        DeselezionaTutteLabelSomas2()
        M_ControllaSomme2()
    End Sub

    ''' <summary>
    ''' Selects the N sums hit by the most draws, where N is the combo box's chosen item. While the
    ''' panel is disabled only the final check runs; the AssegnaValori routines enable it after
    ''' counting.
    ''' </summary>
    Public Sub Sub_CbSelecionarSomasMelhores_SelectedIndexChanged()
        Dim K As Byte
        If Lotofacil.PanelSelecionarSomasMelhores.Enabled Then

            DeselezionaTutteLabelSomas2()
            AssegnaSomas2()

            For J As Byte = 0 To ArSomas2.Length - 1
                ArSomas2(J).Preso = False
            Next

            For J As Byte = 0 To Val(Lotofacil.CbSelecionarSomasMelhores.SelectedItem) - 1
                Dim M As Integer = 0
                K = 0
                ' Each pass takes the unmarked entry with the highest count. The strict comparison
                ' keeps the lowest index on ties, and if no unmarked count is above 0, K stays 0.
                For I As Integer = 0 To ArSomas2.Length - 1
                    If ArSomas2(I).Preso = False Then
                        If ArSomas2(I).Soma > M Then

                            M = ArSomas2(I).Soma
                            K = I
                        End If
                    End If
                Next
                ArSomas2(K).Preso = True
                If K >= (CalcolaMinSomme2() - Somas2.GamaMax.Inicio) And K <= (CalcolaMaxSomme2() - Somas2.GamaMax.Inicio) Then
                    SelezionaUnaLabelSomas2(K)
                End If
            Next
            ' Adds every other entry tied with the last pick's count, so counts 7, 5, 5, 3 with N
            ' of 2 select the 7 and both 5s.
            PrendeSommaUguale(K)
        End If

        M_ControllaSomme2()
    End Sub


End Module
