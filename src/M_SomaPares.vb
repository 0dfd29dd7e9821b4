' Draws a grid of clickable labels, one per even index of SomaPares.Somas, where each label stands
' for the sum Gama(0).Inicio plus that index. The grid is coloured by the current bet size and
' selected numbers, and filled with how often past draws had each sum of even numbers. Each
' label's AccessibleName holds its index and its name is "SMPares" plus that index, which is how
' every other routine here finds it again. Clicking a label sets or clears a 0/1 flag in
' SomaPares.Somas. These flags are used to filter bets, saved to and loaded from a file, and
' checked against a draw.
Imports System.IO

Module M_SomaPares
    ''' <summary>
    ''' Per-sum counter for past draws: Soma is how many draws had this sum, and Preso is only ever
    ''' reset to False here.
    ''' </summary>
    Structure TipoArSomaPares
        Dim Soma As Int32
        Dim Preso As Boolean
    End Structure
    ''' <summary>
    ''' Indexed by sum minus SomaPares.Gama(0).Inicio, like SomaPares.Somas; both AssegnaValori
    ''' routines rebuild it with 151 zeroed entries.
    ''' </summary>
    Dim ArSomaPares() As TipoArSomaPares
    ''' <summary>
    ''' Builds the arrow icon and the label grid once, then calls AssegnaSomaPares so that colours
    ''' and click handlers match the current bet size.
    ''' </summary>
    Public Sub DisegnaSomaPares()
        Dim Wm, Hm, J As Byte
        Dim Ym, Xm, I, K As Int32
        Dim DimX, DimY, SpazX, SpazY As Int32
        Dim xx, yy, sx, sy, SeqQuinta, NumeroQuinta As Int32
        Dim CtrlFreccia, Wf, Hf As Int32

        xx = 10   'posizione orizzontale iniziale in pixel della prima label
        Xm = xx   'posizione orizzontale corrente in pixel
        Ym = 1    'posizione verticale iniziale in pixel
        DimX = 40 'Dimensione orizzontale della label
        DimY = 25 'Dimensione verticale della label
        SpazX = 5 'Spazio orizzontale tra le label
        SpazY = 16 'Altezza della label con il valore della somma
        Dim BoxSpace As Int32 = 8 'spazio tra una riga e la successiva
        Dim Col, Riga As Int32

        ' ***********************Disegna box Soma Pares**************************
        Wf = 64  'posizione orizzontale della freccia, scalata con FW
        Hf = 114 'posizione verticale della freccia, scalata con FH
        Dim BoxPic As New PictureBox
        BoxPic.Name = "FrecciaSomaPares"
        BoxPic.Image = My.Resources.freccia
        BoxPic.SizeMode = PictureBoxSizeMode.AutoSize
        BoxPic.BorderStyle = Windows.Forms.BorderStyle.None
        BoxPic.Cursor = Cursors.Hand
        ' Positions are kept in unscaled units and multiplied by FW and FH only when assigned, so
        ' the whole layout scales together.
        BoxPic.Location = New Point(Wf * FW, Hf * FH)
        ' The arrow stays hidden until one of the AssegnaValori routines has filled its
        ' description.
        AddHandler BoxPic.Click, AddressOf Lotofacil.BoxEst_Click
        BoxPic.Visible = False
        Lotofacil.PanelSomaParesGeral.Controls.Add(BoxPic)
        ' ***********************Disegna box Soma Pares**************************

        For I = 0 To SomaPares.Somas.Length - 1
            Dim LblN As New Label
            K = I + SomaPares.Gama(0).Inicio
            ' Only even indices get labels, while K still follows I, so each label shows
            ' Gama(0).Inicio plus its own index.
            If I Mod 2 = 0 Then
                LblN.Text = K 'mette il valore della somma
                LblN.TextAlign = ContentAlignment.MiddleCenter
                LblN.Font = New Font("arial", 9 * FW, FontStyle.Regular, GraphicsUnit.Pixel)
                LblN.Size = New Size(DimX * FW, SpazY * FH)
                LblN.Location = New Point(Xm * FW, Ym * FH)
                Lotofacil.PanelSomaPares.Controls.Add(LblN)

                Dim Lbl As New Label
                ' The index is stored as text and read back with Val by the click and mouse-enter
                ' handlers.
                Lbl.AccessibleName = I 'indice della somma
                Lbl.Name = "SMPares" & I
                Lbl.ImageAlign = ContentAlignment.MiddleCenter
                Lbl.TextAlign = ContentAlignment.MiddleCenter
                Lbl.Font = New Font("arial", 10 * FW, FontStyle.Bold, GraphicsUnit.Pixel)
                Lbl.ForeColor = Color.Blue
                Lbl.BorderStyle = BorderStyle.FixedSingle
                ' The clickable box sits SpazY units below its caption label, in the same column.
                Lbl.Location = New Point(Xm * FW, (Ym + SpazY) * FH)
                Lbl.Size = New Size(DimX * FW, DimY * FH)

                Lotofacil.PanelSomaPares.Controls.Add(Lbl)
                ' Each column moves right by 45 units, so the 19th label in a row starts at 10 +
                ' 18 × 45 = 820.
                Xm = Xm + DimX + SpazX
                J = J + 1
                ' After 19 labels the row wraps to x = 10 and moves down 25 + 16 + 8 = 49 units.
                If J = 19 Then
                    Xm = xx
                    Ym = Ym + DimY + SpazY + BoxSpace
                    J = 0
                End If
            End If
        Next
        AssegnaSomaPares()
    End Sub
    ''' <summary>
    ''' Adds the even values of Col and returns True only when that sum's flag in SomaPares.Somas is
    ''' 1. The sum must lie within the range of that array, or the index lookup fails.
    ''' </summary>
    Public Function ElaboraSomaPares(Col() As Byte) As Boolean
        Dim K As Byte
        Dim Soma As Int32
        Dim ind As Int32
        ElaboraSomaPares = False
        For K = 0 To Col.Length - 1
            If Col(K) Mod 2 = 0 Then Soma = Soma + Col(K)
        Next
        ind = Soma - SomaPares.Gama(0).Inicio
        If SomaPares.Somas(Soma - SomaPares.Gama(0).Inicio) = 1 Then
            ElaboraSomaPares = True
        End If
    End Function
    ''' <summary>
    ''' Sets SomaPares.Ativo and the result to True when any flag is above zero. Both start False,
    ''' so they stay False when nothing is selected.
    ''' </summary>
    Public Function ControllaSomaPares() As Boolean
        Dim K As Byte
        ControllaSomaPares = False
        SomaPares.Ativo = False
        For K = 0 To SomaPares.Somas.Length - 1
            If SomaPares.Somas(K) > 0 Then SomaPares.Ativo = True : ControllaSomaPares = True
        Next
    End Function
    ''' <summary>
    ''' Adds nonzero even entries of ArrayDezLF in index order and stops as soon as the even count
    ''' plus 13 equals DezJogo. For example, with DezJogo 15 and selected evens 2, 4, 6 it stops
    ''' after 2 and 4 and returns 6.
    ''' </summary>
    Public Function CalcolaMinSomaPares() As Int32
        'dalla quantità di numeri selezionati, calcola la somma minore ottenibile
        Dim I As Byte
        Dim Somma As Int32
        Dim Cont As Byte
        For I = 0 To ArrayDezLF.Length - 1
            If ArrayDezLF(I) > 0 Then
                If ArrayDezLF(I) Mod 2 = 0 Then
                    Somma = Somma + ArrayDezLF(I)
                    Cont = Cont + 1
                End If
                ' This check runs for every nonzero entry, but Cont only grows on even ones, so
                ' odd entries never trigger the exit.
                If Cont + 13 = DezJogo Then Exit For
            End If
        Next
        CalcolaMinSomaPares = Somma
    End Function
    ''' <summary>
    ''' Adds every nonzero even entry of ArrayDezLF with no limit on how many. An empty selection
    ''' returns 0.
    ''' </summary>
    Public Function CalcolaMaxSomaPares() As Int32
        'dalla quantità di numeri selezionati, calcola la somma maggiore ottenibile
        Dim I As Int32
        Dim Somma As Int32

        For I = ArrayDezLF.Length - 1 To 0 Step -1
            If ArrayDezLF(I) > 0 Then
                If ArrayDezLF(I) Mod 2 = 0 Then
                    Somma = Somma + ArrayDezLF(I)
                End If
            End If
        Next
        CalcolaMaxSomaPares = Somma
    End Function
    ''' <summary>
    ''' Writes the reachable range text and recolours every label. It also decides which labels get
    ''' a click handler, and clears the flags of labels that can no longer be chosen.
    ''' </summary>
    Public Sub AssegnaSomaPares()
        Dim call_stack As New StackTrace()
        Dim call_stackFrame = call_stack.GetFrame(1) ' Indice 1 corrisponde al chiamante
        Dim callerMethodName As String = call_stackFrame.GetMethod().Name

        ' Gama is indexed by DezJogo minus 15, so a 15-number bet reads Gama(0) and a 16-number
        ' bet reads Gama(1).
        Lotofacil.LabelSomaParesMinMax.Text = "Jogando com " & DezJogo & " dezenas por aposta, a soma que será possível alcançar será: " & "mínimo " & SomaPares.Gama(DezJogo - 15).Inicio & ", máximo " & SomaPares.Gama(DezJogo - 15).Fim
        Lotofacil.LabelSomaParesMinMax.Text &= vbCrLf
        If QuantitaNumeriLF < DezJogo Then
            Lotofacil.LabelSomaParesMinMax.Text &= "A quantidade de dezenas selecionadas é menor que a quantidade de dezenas por aposta."
        Else
            Lotofacil.LabelSomaParesMinMax.Text &= "Com as dezenas selecionadas será: " & "mínimo " & CalcolaMinSomaPares() & ", máximo " & CalcolaMaxSomaPares()
        End If

        For I As Byte = 0 To SomaPares.Somas.Length - 1
            If I Mod 2 = 0 Then
                Dim Etq As New Label
                Etq = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                ' The handler is always removed first and added back only for allowed labels, so
                ' repeated calls never attach it twice.
                RemoveHandler Etq.Click, AddressOf SomaPares_Click
                Etq.Cursor = Cursors.Default
                ' A sum outside the range for the bet size is painted dark gray and its flag is
                ' cleared. This test comes first, so the light gray test below only sees sums that
                ' are in range.
                If I + SomaPares.Gama(0).Inicio < SomaPares.Gama(DezJogo - 15).Inicio Or I + SomaPares.Gama(0).Inicio > SomaPares.Gama(DezJogo - 15).Fim Then
                    Etq.BackColor = Color.DarkGray
                    SomaPares.Somas(I) = 0
                ElseIf QuantitaNumeriLF < DezJogo Or I + SomaPares.Gama(0).Inicio < CalcolaMinSomaPares() Or I + SomaPares.Gama(0).Inicio > CalcolaMaxSomaPares() Then
                    ' The sum is in range but unreachable with the selected numbers, or too few
                    ' numbers are selected, so it is shown light gray and unselected.
                    Etq.BackColor = Color.LightGray
                    SomaPares.Somas(I) = 0
                Else
                    ' Allowed labels become clickable: tomato when flagged and bisque when not.
                    AddHandler Etq.Click, AddressOf SomaPares_Click
                    If SomaPares.Somas(I) > 0 Then
                        Etq.BackColor = Color.Tomato
                    Else
                        Etq.BackColor = Color.Bisque
                    End If
                    Etq.Cursor = Cursors.Hand
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Recounts the even-number sums of every draw in SorteiosJalrania. It writes the counts into
    ''' the labels, marks the newest draw's sum in red, and stores a newest-first list of recent
    ''' sums in the arrow's description. It does nothing when SorteiosJalrania is Nothing.
    ''' </summary>
    Public Sub AssegnaValoriSomaPares_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            Dim T As String
            Dim Somma As Int32
            Dim Ss As String
            Dim ss1() As String

            ' Clears old counts and red marks before recounting.
            For I As Byte = 0 To SomaPares.Somas.Length - 1
                If I Mod 2 = 0 Then
                    Dim Lbl As New Label
                    Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                    Lbl.Text = ""
                    Lbl.ForeColor = Color.Blue
                End If
            Next
            T = "Somas dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Ss = ""
            ' Rebuilding the array zeroes every count, so earlier calls do not add up.
            ReDim ArSomaPares(150)
            For I As Int32 = 0 To SorteiosJalrania.Length - 1
                Somma = 0
                For K As Byte = 0 To SorteiosJalrania(I).Colonna.Length - 1
                    If SorteiosJalrania(I).Colonna(K) Mod 2 = 0 Then Somma = Somma + SorteiosJalrania(I).Colonna(K)
                Next
                ' The even sum is used as an offset from Gama(0).Inicio, in the same indexing as
                ' the labels.
                ArSomaPares(Somma - SomaPares.Gama(0).Inicio).Soma += 1
                ' Only the last draw in the array gets the red label.
                If I = SorteiosJalrania.Length - 1 Then
                    Dim Lblq As New Label
                    Lblq = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(Somma - SomaPares.Gama(0).Inicio, ""))
                    Lblq.ForeColor = Color.Red
                End If
                ' Only the last UltimosConc draws are listed. Each entry is the draw number padded
                ' to 4 characters, " -   ", then the sum padded to 2 characters, ended by "|".
                If I + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then Ss = Ss & Format(SorteiosJalrania(I).Numero).PadLeft(4, " ") & " -   " & Format(Somma).PadLeft(2, " ") & "|"
            Next
            ss1 = {"|"}
            ' Splitting on "|" and walking the pieces backwards puts the newest draw first in T.
            ss1 = Ss.Split(ss1, StringSplitOptions.RemoveEmptyEntries)
            For I As Int32 = ss1.Length - 1 To 0 Step -1
                T = T & ss1(I) & vbCrLf
            Next
            Dim FrecciaT As New PictureBox
            Dim FT As PictureBox = Lotofacil.PanelSomaParesGeral.Controls("FrecciaSomaPares")
            ' The arrow carries the recent-sum list in its AccessibleDescription.
            FT.AccessibleDescription = T
            FT.Visible = True

            For I As Byte = 0 To ArSomaPares.Length - 1
                If I Mod 2 = 0 Then
                    Dim Lbl As New Label
                    Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                    ' Every even index up to 150 is looked up as a label, matching the 151-entry
                    ' array.
                    ArSomaPares(I).Preso = False
                    If ArSomaPares(I).Soma = 0 Then
                        Lbl.Text = ""
                    Else
                        Lbl.Text = ArSomaPares(I).Soma
                    End If
                    ' The description is built after Text is set, because
                    ' ScriveToolTipTextSomaPares reads the count back from the label text.
                    Lbl.AccessibleDescription = ScriveToolTipTextSomaPares(I)
                    ' Removing before adding keeps exactly one mouse handler of each kind per
                    ' label across repeated refreshes.
                    RemoveHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomaPares_MouseEnter
                    RemoveHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomaPares_MouseLeave
                    AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomaPares_MouseEnter
                    AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomaPares_MouseLeave
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Does the same recount as AssegnaValoriSomaPares_Jalrania, but over Sorteios filtered by
    ''' AssegnaNumeroSorteioWelsavio. Here the arrow gets a fixed title instead of the recent-sum
    ''' list.
    ''' </summary>
    Public Sub AssegnaValoriSomaPares()
        If Not IsNothing(Sorteios) Then
            Dim T As String
            Dim Somma As Int32
            Dim Ss As String
            Dim ss1() As String

            For I As Byte = 0 To SomaPares.Somas.Length - 1
                If I Mod 2 = 0 Then
                    Dim Lbl As New Label
                    Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                    Lbl.Text = ""
                    Lbl.ForeColor = Color.Blue
                End If
            Next
            T = "Somas dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Ss = ""
            ReDim ArSomaPares(150)
            For I As Int32 = 0 To Sorteios.Length - 1
                ' Only draws accepted by AssegnaNumeroSorteioWelsavio are counted. The newest draw
                ' is marked red only if it passes as well.
                If AssegnaNumeroSorteioWelsavio(Sorteios(I).Numero) Then
                    Somma = 0
                    For K As Byte = 0 To Sorteios(I).Colonna.Length - 1
                        If Sorteios(I).Colonna(K) Mod 2 = 0 Then Somma = Somma + Sorteios(I).Colonna(K)
                    Next
                    ArSomaPares(Somma - SomaPares.Gama(0).Inicio).Soma += 1
                    If I = Sorteios.Length - 1 Then
                        Dim Lblq As New Label
                        Lblq = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(Somma - SomaPares.Gama(0).Inicio, ""))
                        Lblq.ForeColor = Color.Red
                    End If
                    If I + Lotofacil.UltimosConc >= Sorteios.Length Then Ss = Ss & Format(Sorteios(I).Numero).PadLeft(4, " ") & " -   " & Format(Somma).PadLeft(2, " ") & "|"
                End If
            Next
            ss1 = {"|"}
            ss1 = Ss.Split(ss1, StringSplitOptions.RemoveEmptyEntries)
            For I As Int32 = ss1.Length - 1 To 0 Step -1
                T = T & ss1(I) & vbCrLf
            Next
            Dim FrecciaT As New PictureBox
            Dim FT As PictureBox = Lotofacil.PanelSomaParesGeral.Controls("FrecciaSomaPares")
            ' Unlike the Jalrania routine, the arrow shows this fixed text, and T is left unused.
            FT.AccessibleDescription = "Soma das dezenas pares"
            FT.Visible = True

            For I As Byte = 0 To ArSomaPares.Length - 1
                If I Mod 2 = 0 Then
                    Dim Lbl As New Label
                    Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                    ArSomaPares(I).Preso = False
                    If ArSomaPares(I).Soma = 0 Then
                        Lbl.Text = ""
                    Else
                        Lbl.Text = ArSomaPares(I).Soma
                    End If
                    Lbl.AccessibleDescription = ScriveToolTipTextSomaPares(I)
                    RemoveHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomaPares_MouseEnter
                    RemoveHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomaPares_MouseLeave
                    AddHandler Lbl.MouseEnter, AddressOf MouseSopraLabelSomaPares_MouseEnter
                    AddHandler Lbl.MouseLeave, AddressOf MouseEsceDaLabelSomaPares_MouseLeave
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the title, "@", then one "number*sum|" entry per draw. The draws come from
    ''' SorteiosJalrania when EstatisticaJalraniaAttiva is set, otherwise from Sorteios.
    ''' </summary>
    Public Function CreaBoxEstatisticaSomaPares() As String
        Dim Est As String = "Soma das dezenas pares"
        Dim Ss As String = ""
        Dim Somma As Int32
        Dim TS() As TipoSorteios
        If EstatisticaJalraniaAttiva Then TS = SorteiosJalrania Else TS = Sorteios
        For I As Int32 = 0 To TS.Length - 1
            Somma = 0
            For K As Byte = 0 To TS(I).Colonna.Length - 1
                If TS(I).Colonna(K) Mod 2 = 0 Then Somma = Somma + TS(I).Colonna(K)
            Next
            ' For example, a draw numbered 1000 with even numbers 2, 10 and 24 adds "1000*36|".
            Ss = Ss & Format(TS(I).Numero) & "*" & Format(Somma) & "|"
        Next
        CreaBoxEstatisticaSomaPares = Est & "@" & Ss
    End Function
    ''' <summary>
    ''' Clears the description box when the pointer leaves a label.
    ''' </summary>
    Public Sub MouseEsceDaLabelSomaPares_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneSomaPares.Text = ""
    End Sub
    ''' <summary>
    ''' Shows the hovered label's stored sentence. Any exception is passed to InviaEmailErrori
    ''' instead of reaching the UI.
    ''' </summary>
    Public Sub MouseSopraLabelSomaPares_MouseEnter(sender As Object, e As EventArgs)
        Dim C As Byte
        Try
            ' The index comes from the sender's AccessibleName; the label is then fetched again by
            ' name.
            C = Val(sender.AccessibleName)
            Dim Lbl As New Label
            Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(C, ""))
            Lotofacil.LabelDescrizioneSomaPares.Text = Lbl.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Portuguese hover sentence for index C. The count is parsed from the label text,
    ''' the sum is C plus Gama(0).Inicio, and "concurso" becomes "concursos" unless the count is 1.
    ''' </summary>
    Public Function ScriveToolTipTextSomaPares(C As Byte) As String
        Dim Str As String = ""
        Dim Lbl As New Label
        Dim B As Int32
        Dim STm As String
        Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(C, ""))
        Dim Soma As Int32 = C + SomaPares.Gama(0).Inicio
        ' An empty label leaves B at 0, which selects the "nenhum concurso" wording.
        If Trim(Lbl.Text) <> "" Then B = Val(Lbl.Text)
        If B = 1 Then STm = "concurso" Else STm = "concursos"
        If B = 0 Then
            ScriveToolTipTextSomaPares = "   Em nenhum concurso a soma das dezenas pares foi de " & Soma & " pontos"
        Else
            ScriveToolTipTextSomaPares = "   Em " & B & " " & STm & " a soma das dezenas pares foi de " & Soma & " pontos"
        End If
    End Function
    ''' <summary>
    ''' Counts flags equal to 1; the result fits a Byte because Somas has fewer entries than that.
    ''' </summary>
    Public Function QuantitaLabelSelezionateSomaPares() As Byte
        Dim Quantita As Byte = 0
        For I As Byte = 0 To SomaPares.Somas.Length - 1
            If SomaPares.Somas(I) = 1 Then Quantita = Quantita + 1
        Next
        QuantitaLabelSelezionateSomaPares = Quantita
    End Function
    ''' <summary>
    ''' Returns the lowest index flagged 1. With nothing flagged the loop never assigns the result,
    ''' so it returns the Byte default 0.
    ''' </summary>
    Public Function TrovaPosizioneUnaLabelSelezionataSomaPares() As Byte
        For I As Byte = 0 To SomaPares.Somas.Length - 1
            If SomaPares.Somas(I) = 1 Then
                TrovaPosizioneUnaLabelSelezionataSomaPares = I
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Keeps the flag and the tomato colour in step for one label.
    ''' </summary>
    Public Sub SelezionaUnaLabelSomaPares(C As Byte)
        Dim Lbl As New Label
        Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(C, ""))
        SomaPares.Somas(C) = 1
        Lbl.BackColor = Color.Tomato
    End Sub
    ''' <summary>
    ''' Clears one flag and restores the unselected bisque colour.
    ''' </summary>
    Public Sub DeselezionaUnaLabelSomaPares(C As Byte)
        Dim Lbl As New Label
        Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(C, ""))
        SomaPares.Somas(C) = 0
        Lbl.BackColor = Color.Bisque
    End Sub
    ''' <summary>
    ''' Clears every even flag. Only tomato labels are repainted, so dark gray and light gray labels
    ''' keep their colour.
    ''' </summary>
    Public Sub DeselezionaTutteLabelSomaPares()
        For I As Byte = 0 To SomaPares.Somas.Length - 1
            If I Mod 2 = 0 Then
                Dim Lbl As New Label
                Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                If Lbl.BackColor = Color.Tomato Then Lbl.BackColor = Color.Bisque
                SomaPares.Somas(I) = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Flags and paints every even index between the two bounds, whichever order they come in. For
    ''' example, 4 and 12 select 4, 6, 8, 10 and 12.
    ''' </summary>
    Public Sub SelezionaLabelDaMinAMaxSomaPares(Min As Byte, Max As Byte)
        Dim L As Byte = Math.Min(Min, Max)
        Dim H As Byte = Math.Max(Min, Max)
        For I As Byte = L To H
            If I Mod 2 = 0 Then
                Dim Lbl As New Label
                Lbl = Lotofacil.PanelSomaPares.Controls("SMPares" & Format(I, ""))
                Lbl.BackColor = Color.Tomato
                SomaPares.Somas(I) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Handles a label click in one of two ways. When a statistics box is open, it lists the draws
    ''' with this sum. Otherwise it edits the selection like a list box: a plain click selects one
    ''' label only, Shift selects a range, and Ctrl toggles one label.
    ''' </summary>
    Public Sub SomaPares_Click(sender As Object, e As EventArgs)
        Dim C As Byte
        Dim Mod_Alt_Key As Boolean
        Dim Mod_Ctrl_Key As Boolean
        Dim Quantita As Byte
        Dim D As Byte
        Dim H As Byte

        C = Val(sender.AccessibleName)
        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            ' The clicked sum as text is matched against each statistics entry.
            Dim Est As String = Format(SomaPares.Gama(0).Inicio + C)
            Dim Ss As String = ""
            For I As Int32 = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista.Item(I).Estatistica = Est Then
                    Ss = Ss & BoxEstatisticas.Lista.Item(I).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = Ss
            BoxEstatisticasSorteios.Show()
        Else
            ' Despite its name, Mod_Alt_Key holds the Shift state; when Shift and Ctrl are both
            ' down, no branch runs.
            Mod_Alt_Key = My.Computer.Keyboard.ShiftKeyDown
            Mod_Ctrl_Key = My.Computer.Keyboard.CtrlKeyDown
            Quantita = QuantitaLabelSelezionateSomaPares()
            If Not Mod_Alt_Key And Not Mod_Ctrl_Key Then
                ' A plain click on the only selected label clears it. With any other selection,
                ' the click leaves just the clicked label selected.
                If Quantita = 1 And SomaPares.Somas(C) = 0 Then
                    DeselezionaTutteLabelSomaPares()
                    SelezionaUnaLabelSomaPares(C)
                ElseIf Quantita = 1 And SomaPares.Somas(C) = 1 Then
                    DeselezionaTutteLabelSomaPares()
                ElseIf Quantita = 0 Then
                    SelezionaUnaLabelSomaPares(C)
                Else
                    DeselezionaTutteLabelSomaPares()
                    SelezionaUnaLabelSomaPares(C)
                End If
            ElseIf Mod_Alt_Key And Not Mod_Ctrl_Key Then
                If Quantita = 0 Then
                    SelezionaUnaLabelSomaPares(C)
                Else
                    ' The range runs from the lowest selected index to the clicked one. For
                    ' example, selected 4 and 8 with a Shift click on 16 gives 4 through 16.
                    D = TrovaPosizioneUnaLabelSelezionataSomaPares()
                    H = C
                    DeselezionaTutteLabelSomaPares() 'deseleziona tutto
                    SelezionaLabelDaMinAMaxSomaPares(D, H) 'seleziona dal più piccolo al più grande
                End If
            ElseIf Not Mod_Alt_Key And Mod_Ctrl_Key Then
                If SomaPares.Somas(C) = 0 Then
                    SelezionaUnaLabelSomaPares(C)
                Else
                    DeselezionaUnaLabelSomaPares(C)
                End If
            End If
            ' Marks the system as changed only for selection edits, not when draws are listed.
            SistemaModificatoLF = True
        End If
        ' Runs after both branches so that the tab marker reflects the current flags.
        Call M_AsteriscoTabControls.M_ControllaSomaPares()
    End Sub
    ''' <summary>
    ''' Writes a "SomaPares" header line, then one line made of every flag's digit, for example
    ''' "0010…", one character per index.
    ''' </summary>
    Public Sub SalvaSomaPares(SW As StreamWriter)
        Dim StrSomaPares As String
        SW.WriteLine("SomaPares")
        StrSomaPares = ""
        For I As Int32 = 0 To SomaPares.Somas.Length - 1
            ' Each flag is 0 or 1, so one character per entry is what CaricaSomaPares expects.
            StrSomaPares = StrSomaPares & Format(SomaPares.Somas(I), "")
        Next
        SW.WriteLine(StrSomaPares)
    End Sub
    ''' <summary>
    ''' For file version 52 and above, reads the header and flag lines, appends both to SS1 through
    ''' AdicionaSS1, and sets each flag from one character. Older files clear every flag.
    ''' </summary>
    Public Sub CaricaSomaPares(ByRef SR As StreamReader, verFile As Int32, ByRef SS1 As String)
        If verFile >= 52 Then
            Dim Riga As String = SR.ReadLine
            SS1 = SS1 & Functions_CaricaSalva.AdicionaSS1(Riga)
            Riga = SR.ReadLine
            SS1 = SS1 & Functions_CaricaSalva.AdicionaSS1(Riga)
            ' The loop follows the stored line length. A shorter line leaves later flags
            ' unchanged, and a longer one overruns Somas.
            For I As Int32 = 0 To Riga.Length - 1
                SomaPares.Somas(I) = Val(Riga.Chars(I))
            Next
        Else
            For I As Int32 = 0 To SomaPares.Somas.Length - 1
                SomaPares.Somas(I) = 0
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string unless some sum is selected and the draw's even sum is not one of
    ''' them. In that case it returns one line listing the selected sums and the actual sum.
    ''' </summary>
    Public Function VerificaFiltriSomaPares(ColSorteio() As Byte) As String
        Dim Stringa1 As String = ""
        Dim Sorteio As Int32
        If ControllaSomaPares() Then
            Sorteio = 0
            For I As Byte = 0 To ColSorteio.Length - 1
                If ColSorteio(I) Mod 2 = 0 Then Sorteio = Sorteio + ColSorteio(I)
            Next
            ' For example, with sums 80 and 82 selected and an even sum of 90, the line reads
            ' "Somas Pares: Selecionadas - 80, 82. No Sorteio a soma foi 90".
            If SomaPares.Somas(Sorteio - SomaPares.Gama(0).Inicio) = 0 Then
                Dim ArrayStr0() As String = Nothing
                Dim cont = 0
                For I As Int32 = 0 To SomaPares.Somas.Length - 1
                    If SomaPares.Somas(I) = 1 Then
                        ' The array grows by one for each selected sum. ControllaSomaPares has
                        ' already confirmed there is at least one, so the join never receives
                        ' Nothing.
                        ReDim Preserve ArrayStr0(cont)
                        ArrayStr0(cont) = Format(SomaPares.Gama(0).Inicio + I, "")
                        cont += 1
                    End If
                Next
                Dim StringaOut As String = String.Join(", ", ArrayStr0)
                Stringa1 = Stringa1 & "Somas Pares: Selecionadas - " & StringaOut & ". No Sorteio a soma foi " & Format(Sorteio, "") & vbCrLf
            End If
        End If
        VerificaFiltriSomaPares = Stringa1
    End Function
End Module
