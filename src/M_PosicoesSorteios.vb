''' <summary>
''' Runs the position filter on the Lotofacil form. It uses a grid of clickable cells with one row
''' per drawn position and one column per number. The selections feed the bet filter, and the cell
''' texts show how often each number came out at each position in past draws. DisegnaPosizioniSX and
''' DisegnaPosizioniDX build the row titles and the cell grid, and every later step finds its cells
''' by name, so both panels must be drawn first. Clicks edit Posizione, where 1 marks a selected
''' cell, and each click ends in M_ControllaPosizioni. ControllaPosizioni marks a row active when
''' any of its cells is selected; ElaboraPosizione and VerificaFiltriPosizioni read those flags to
''' accept a bet or explain a rejected draw, with ModuleGlobale.RegraPosizione allowing a set number
''' of misses.
''' </summary>
Module M_PosicoesSorteios

    ''' <summary>
    ''' Pairs an on/off flag with one integer per number. The filter rows in Posizione are read
    ''' through these same two members, with 1 meaning a selected cell. In ContaSorteio each element
    ''' holds one position's draw counts, indexed by number minus one, and Attivo is left unused.
    ''' </summary>
    Public Structure TipoPosizioneInteger
        Dim Attivo As Boolean
        Dim Posizione() As Integer
    End Structure
    ''' <summary>
    ''' Starts False and becomes True only when AssegnaValoriPosizione finishes its counts without
    ''' an exception; AssegnaValoriPosizione_Jalrania never sets it.
    ''' </summary>
    Public Posizione_EstatisticaBaixada As Boolean = False

#Region "Limpa posizione su filtro e calcoli"

    ''' <summary>
    ''' Resets every row of the filter: each cell flag goes to 0, its label goes back to Bisque, and
    ''' each row's Attivo is cleared directly rather than through ControllaPosizioni. Every LP label
    ''' for the current rows must already exist on PanelPosizioniDX, as each is looked up by name
    ''' and used directly.
    ''' </summary>
    Public Sub Sub_LinkLabelLimparPosizione_LinkClicked()

        For Y = 0 To Posizione.Length - 1
            With Posizione(Y)
                .Attivo = False
                For X = 0 To Posizione(Y).Posizione.Length - 1
                    Posizione(Y).Posizione(X) = 0
                    Dim LP As New Label
                    ' Names are zero-padded to two digits, the same format DisegnaPosizioniDX
                    ' gives each cell, so row 3, column 12 is found as LP03_12.
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(Y, "0#") & "_" & Format(X, "0#"))
                    LP.BackColor = Color.Bisque
                Next
            End With
        Next
        ' The exceptions go too, as with Limpar of Espelho, Duques and Trios: left on with no
        ' position active they would drop every bet.
        Array.Clear(RegraPosizione.Quantita, 0, RegraPosizione.Quantita.Length)
        ' Runs after the Quantita array is emptied, so the rule check and its labels see no
        ' exceptions left.
        Lotofacil.ControllaRegraPosizioni() : Lotofacil.AssegnaLabelRegraPosizioni()

        M_ControllaPosizioni()
    End Sub

    ''' <summary>
    ''' Recomputes each row's Attivo from scratch and returns True when at least one row has a
    ''' selected cell. Rows with no selection end up inactive, so ElaboraPosizione and
    ''' VerificaFiltriPosizioni skip them.
    ''' </summary>
    Public Function ControllaPosizioni() As Boolean

        Dim Funcao As Boolean = False

        For Y = 0 To Posizione.Length - 1
            With Posizione(Y)
                ' Cleared first so a row whose last selection was removed drops out.
                .Attivo = False
                For X = 0 To Posizione(Y).Posizione.Length - 1
                    If Posizione(Y).Posizione(X) = 1 Then
                        Posizione(Y).Attivo = True
                        Funcao = True
                        ' One selected cell is enough to make the row active; the rest of the row
                        ' need not be scanned.
                        Exit For
                    End If
                Next
            End With
        Next

        Return Funcao

    End Function

#End Region

#Region "Disegna posizione"

    ''' <summary>
    ''' Builds the 20 row titles on PanelPosizioniSX, each stacked below the previous one. The top
    ''' offset grows by SY + Sp = 19 per row before being multiplied by ModuleGlobale.FH, so the
    ''' second title sits at 19 and the third at 38 times FH. Titles for rows past the end of
    ''' Posizione are created but hidden, so VediPosizioneDaDezJogo can show them later by name.
    ''' </summary>
    Public Sub DisegnaPosizioniSX()
        Lotofacil.PanelPosizioniSX.Controls.Clear()
        Try

            Dim SXPos As Integer = 120
            Dim SY As Integer = 17
            Dim Sp As Integer = 2
            Dim SspL = 1
            Dim SspT = 0

            For X = 0 To 19
                Dim LtPosiz As New Label
                LtPosiz.Name = "LtPos" & X
                LtPosiz.AutoSize = False
                LtPosiz.Size = New Size(SXPos * ModuleGlobale.FW, SY * ModuleGlobale.FH)
                ' Only the first 15 titles carry the "nos sorteios" suffix; rows 16 to 20 get just
                ' the number.
                If X < 15 Then
                    LtPosiz.Text = "Posição " & Format(X + 1, "") & " nos sorteios"
                Else
                    LtPosiz.Text = "Posição " & Format(X + 1, "")
                End If
                LtPosiz.Location = New Point(SspL * ModuleGlobale.FW, SspT * ModuleGlobale.FH)
                LtPosiz.BackColor = Color.LightGray
                LtPosiz.TextAlign = ContentAlignment.MiddleLeft
                If X > Posizione.Length - 1 Then LtPosiz.Visible = False
                Lotofacil.PanelPosizioniSX.Controls.Add(LtPosiz)
                SspT += SY + Sp
            Next

        Catch ex As Exception
            ' Layout errors are reported through ModuleGlobale.InviaEmailErrori instead of
            ' reaching the caller.
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the clickable grid on PanelPosizioniDX: one header label per number column, then 20
    ''' rows of cells, then a refresh of visibility, colours and draw counts. The column count comes
    ''' from Posizione(0), so every row of Posizione is expected to have the same length as row 0.
    ''' </summary>
    Public Sub DisegnaPosizioniDX()

        Try

            ' Walks backwards because disposing a control removes it from the Controls collection,
            ' which would shift the indexes of a forward loop. Only LP cells have their font
            ' disposed, since each of them gets its own Font object below; the fonts of other
            ' controls are left alone.
            For I = Lotofacil.PanelPosizioniDX.Controls.Count - 1 To 0 Step -1
                Dim Vecchio As Control = Lotofacil.PanelPosizioniDX.Controls(I)
                Dim FontVecchio As Font = If(Vecchio.Name.StartsWith("LP"), Vecchio.Font, Nothing)
                Vecchio.Dispose()
                If FontVecchio IsNot Nothing Then FontVecchio.Dispose()
            Next
            Lotofacil.PanelPosizioniDX.Controls.Clear()
            Lotofacil.PanelPosizioniDX.Height = 100
            Lotofacil.PanelPosizioniDX.AutoSize = True

            Dim XPos As Integer = 37
            Dim Y As Integer = 17
            Dim p As Integer = 2

            Dim N = 0
            Dim T = 0

            ' The arrow sits 50 units to the right of the clear link label, at the link's own
            ' height.
            Dim spL As Integer = Lotofacil.LinkLabelLimparPosizione.Location.X + Lotofacil.LinkLabelLimparPosizione.Size.Width + 50
            Dim spT As Integer = Lotofacil.LinkLabelLimparPosizione.Location.Y
            Dim FrecciaPosiz As New PictureBox
            FrecciaPosiz.Name = "FrecciaPosiz"
            FrecciaPosiz.Image = My.Resources.freccia
            FrecciaPosiz.SizeMode = PictureBoxSizeMode.AutoSize
            FrecciaPosiz.BorderStyle = BorderStyle.None
            FrecciaPosiz.Cursor = Cursors.Hand
            FrecciaPosiz.Location = New Point(spL * ModuleGlobale.FW, spT * ModuleGlobale.FH)
            AddHandler FrecciaPosiz.Click, AddressOf Lotofacil.Pb_Click
            ' Stays hidden until AssegnaValoriPosizione or AssegnaValoriPosizione_Jalrania puts
            ' the recent-draw text in its AccessibleDescription and shows it.
            FrecciaPosiz.Visible = False
            ' Any arrow from an earlier build is disposed first, so the later lookup by name finds
            ' only this one.
            Dim FrecciaVecchia As Control = Lotofacil.PanelPosizioniGeral.Controls("FrecciaPosiz")
            If FrecciaVecchia IsNot Nothing Then FrecciaVecchia.Dispose()
            Lotofacil.PanelPosizioniGeral.Controls.Add(FrecciaPosiz)


            ' Header row: labels Ln0, Ln1 and onward show the numbers from 1 upward, each one XPos
            ' + p = 39 units to the right of the last.
            For C = 0 To Posizione(0).Posizione.Length - 1
                Dim LN As New Label
                LN.AutoSize = False
                LN.Size = New Size(XPos * ModuleGlobale.FW, Y * ModuleGlobale.FH)
                LN.Text = Format(C + 1, "")
                LN.Location = New Point(N * ModuleGlobale.FW, T * ModuleGlobale.FH)
                LN.BackColor = Color.LightGray
                LN.TextAlign = ContentAlignment.MiddleCenter
                LN.Name = "Ln" & Format(C, "")
                Lotofacil.PanelPosizioniDX.Controls.Add(LN)

                N += XPos + p
            Next

            'disegna colonne 0-D principale
            T = Y + 3
            ' The cell rows start below the header (T = Y + 3 = 20) and each further row goes down
            ' by Y + p = 19. All 20 rows are created even if Posizione has fewer, and the extra
            ' ones are hidden.
            For A = 0 To 19
                N = 0
                For B = 0 To Posizione(0).Posizione.Length - 1
                    Dim LP As New Label
                    LP.AutoSize = False
                    LP.Size = New Size(XPos * ModuleGlobale.FW, Y * ModuleGlobale.FH)
                    LP.BorderStyle = BorderStyle.FixedSingle
                    LP.TextAlign = ContentAlignment.MiddleCenter
                    LP.Location = New Point(N * ModuleGlobale.FW, T * ModuleGlobale.FH)
                    ' The two-digit padding keeps the row in the first two characters and the
                    ' column from the fourth, which is how LPosizione_Click and
                    ' MouseSopraLabelPosizione_MouseEnter parse AccessibleName; row 3, column 12
                    ' gives 03_12.
                    LP.Name = "LP" & Format(A, "0#") & "_" & Format(B, "0#")
                    LP.AccessibleName = Format(A, "0#") & "_" & Format(B, "0#")
                    LP.BackColor = Color.Bisque
                    LP.Font = New Font("Microsoft Sans Serif", 7 * ModuleGlobale.FW, FontStyle.Regular)
                    LP.Cursor = Cursors.Hand
                    AddHandler LP.Click, AddressOf LPosizione_Click
                    If A > Posizione.Length - 1 Then LP.Visible = False
                    Lotofacil.PanelPosizioniDX.Controls.Add(LP)
                    N += XPos + p
                Next
                T += Y + p
            Next

            ' Order matters: visibility first, then the selection colours from Posizione, then the
            ' draw counts that fill the cell texts and the arrow.
            VediPosizioneDaDezJogo()
            AssegnaPosizione()
            AssegnaValoriPosizione()

        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the titles and cells for rows that exist in Posizione and hides the rest, up to the 20
    ''' rows drawn. Both panels must already be built, since each label is looked up by name and
    ''' used directly.
    ''' </summary>
    Public Sub VediPosizioneDaDezJogo()
        For X = 0 To 19
            Dim LP As New Label
            LP = Lotofacil.PanelPosizioniSX.Controls("LtPos" & X)
            If X > Posizione.Length - 1 Then LP.Visible = False Else LP.Visible = True

            For A = 0 To Posizione(0).Posizione.Length - 1
                Dim LT As New Label
                LT = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(X, "0#") & "_" & Format(A, "0#"))
                If X > Posizione.Length - 1 Then LT.Visible = False Else LT.Visible = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Counts the selected cells (value 1) in row R; a row with none returns 0.
    ''' </summary>
    Function QuantitaLabelSelezionate(R As Byte) As Byte
        QuantitaLabelSelezionate = 0
        For X = 0 To Posizione(R).Posizione.Length - 1
            If Posizione(R).Posizione(X) = 1 Then QuantitaLabelSelezionate += 1
        Next
    End Function

    ''' <summary>
    ''' Returns the lowest selected column index in row R. With no selection the loop never assigns,
    ''' so the Byte default 0 comes back; LPosizione_Click calls it only when the row has at least
    ''' one selection.
    ''' </summary>
    Function TrovaPosizioneUnaLabelSelezionata(R As Byte) As Byte
        For X = 0 To Posizione(R).Posizione.Length - 1
            If Posizione(R).Posizione(X) = 1 Then
                TrovaPosizioneUnaLabelSelezionata = X
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Keeps Posizione and the label colour in step, flag 1 with Tomato and flag 0 with Bisque, as
    ''' AssegnaPosizione also draws them.
    ''' </summary>
    Public Sub SelezionaUnaLabel(R As Byte, C As Byte)
        Dim LP As New Label
        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(R, "0#") & "_" & Format(C, "0#"))
        Posizione(R).Posizione(C) = 1
        LP.BackColor = Color.Tomato
    End Sub

    Public Sub DeselezionaUnaLabel(R As Byte, C As Byte)
        Dim LP As New Label
        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(R, "0#") & "_" & Format(C, "0#"))
        Posizione(R).Posizione(C) = 0
        LP.BackColor = Color.Bisque
    End Sub

    Public Sub DeselezionaTutteLabel(R As Byte)
        For X = 0 To Posizione(R).Posizione.Length - 1
            Dim LP As New Label
            LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(R, "0#") & "_" & Format(X, "0#"))
            LP.BackColor = Color.Bisque
            Posizione(R).Posizione(X) = 0
        Next
    End Sub

    ''' <summary>
    ''' Selects every column between the two bounds inclusive, whichever bound is passed first: Min
    ''' 9 and Max 4 select columns 4 to 9. Cells outside the range are left as they are, so the
    ''' caller clears the row first.
    ''' </summary>
    Public Sub SelezionaLabelDaMinAMax(R As Byte, Min As Byte, Max As Byte)
        Dim MinNumero = Math.Min(Min, Max)
        Dim MaxNumero = Math.Max(Min, Max)

        For X = MinNumero To MaxNumero
            Dim LP As New Label
            LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(R, "0#") & "_" & Format(X, "0#"))
            LP.BackColor = Color.Tomato
            Posizione(R).Posizione(X) = 1
        Next
    End Sub
    ''' <summary>
    ''' Handles a click on a grid cell, reading the row and column from the cell's AccessibleName.
    ''' Without modifier keys the clicked cell becomes the row's only selection, except that
    ''' clicking the row's single selected cell clears the row. Shift selects a range from the row's
    ''' lowest selected column to the clicked one, Ctrl toggles just the clicked cell, and Shift
    ''' with Ctrl changes no cell. Only row X is touched.
    ''' </summary>
    Public Sub LPosizione_Click(sender As Object, e As EventArgs)
        Dim X As Byte = Val(Mid(sender.AccessibleName, 1, 2))
        Dim Y As Byte = Val(Mid(sender.AccessibleName, 4))
        Dim ShiftPressed = My.Computer.Keyboard.ShiftKeyDown
        Dim CtrlPressed = My.Computer.Keyboard.CtrlKeyDown
        ' Taken before any change, so every branch decides on the row as it was when clicked.
        Dim QuantitaLabelSeleczionate = QuantitaLabelSelezionate(X)

        If Not ShiftPressed And Not CtrlPressed Then 'Senza tasti

            ' Exactly one cell is selected and the click lands elsewhere, so the selection moves
            ' to the clicked cell.
            If QuantitaLabelSeleczionate = 1 And Posizione(X).Posizione(Y) = 0 Then
                DeselezionaTutteLabel(X)
                SelezionaUnaLabel(X, Y)
            ElseIf QuantitaLabelSeleczionate = 1 And Posizione(X).Posizione(Y) = 1 Then
                DeselezionaTutteLabel(X)
            ElseIf QuantitaLabelSeleczionate = 0 Then
                SelezionaUnaLabel(X, Y)
            Else
                ' Several cells are selected, so the row collapses to the clicked cell alone.
                DeselezionaTutteLabel(X)
                SelezionaUnaLabel(X, Y)
            End If

        ElseIf ShiftPressed And Not CtrlPressed Then

            If QuantitaLabelSeleczionate = 0 Then
                SelezionaUnaLabel(X, Y)
            Else
                ' The anchor is the lowest selected column, not the last one clicked. With 5 and 9
                ' selected, Shift-clicking 2 gives columns 2 to 5, and Shift-clicking 12 gives 5
                ' to 12.
                Dim MinSelezionato As Byte = TrovaPosizioneUnaLabelSelezionata(X)
                Dim MaxSelezionato As Byte = Y

                DeselezionaTutteLabel(X)
                SelezionaLabelDaMinAMax(X, MinSelezionato, MaxSelezionato)
            End If

        ElseIf Not ShiftPressed And CtrlPressed Then
            If Posizione(X).Posizione(Y) = 0 Then
                SelezionaUnaLabel(X, Y)
            Else
                DeselezionaUnaLabel(X, Y)
            End If
        End If
        ' Set on every click, including Shift with Ctrl where no cell changes.
        ModuleGlobale.SistemaModificatoLF = True

        M_ControllaPosizioni()
    End Sub
#End Region

#Region "Elaboracoes"

    ''' <summary>
    ''' Accepts or rejects one bet by its per-position numbers; Colonna(Y) is the 1-based number at
    ''' position Y, so it is checked at index Colonna(Y) - 1. Inactive rows never count. Without the
    ''' rule, one active row whose cell for that number is unselected rejects the bet. With the rule
    ''' on, misses over active rows are counted, and the bet passes only when
    ''' RegraPosizione.Quantita holds a nonzero entry at that count. Any exception reports the error
    ''' and rejects the bet.
    ''' </summary>
    Public Function ElaboraPosizione(Colonna() As Byte) As Boolean
        Try
            ElaboraPosizione = True

            If Not ModuleGlobale.RegraPosizione.Attivo Then

                For Y = 0 To Posizione.Length - 1
                    If Posizione(Y).Attivo Then
                        ' Colonna(0) = 3 looks at Posizione(0).Posizione(2); if that is 0 while
                        ' row 0 is active, the bet fails here.
                        If Posizione(Y).Posizione(Colonna(Y) - 1) = 0 Then
                            Return False
                        End If
                    End If
                Next

            Else
                Dim Quantita As Byte = 0
                For Y = 0 To Posizione.Length - 1
                    If Posizione(Y).Attivo Then
                        If Posizione(Y).Posizione(Colonna(Y) - 1) = 0 Then
                            Quantita += 1
                        End If
                    End If
                Next

                ' If two active rows miss, Quantita(2) decides: when it is 0 the bet is rejected,
                ' otherwise it passes despite the misses. With no misses Quantita(0) decides, so
                ' that entry must be nonzero for a bet that hits every active row to pass.
                If ModuleGlobale.RegraPosizione.Quantita(Quantita) = 0 Then
                    Return False
                End If

            End If


        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex, , True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Repaints every cell from Posizione: 0 gives Bisque and any other value gives Tomato.
    ''' </summary>
    Public Sub AssegnaPosizione()
        For Y = 0 To Posizione.Length - 1
            For A = 0 To Posizione(Y).Posizione.Length - 1
                Dim LP As New Label
                LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(Y, "0#") & "_" & Format(A, "0#"))
                If Posizione(Y).Posizione(A) = 0 Then LP.BackColor = Color.Bisque Else LP.BackColor = Color.Tomato
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the first 15 rows and 25 columns with texts built by M_Pares.AssegnaValoreLabel. It is
    ''' called once for each draw in Sorteios that AssegnaNumeroSorteioBenete accepts, at the cell
    ''' of the number drawn at that row's position. Unlike AssegnaValoriPosizione it keeps no count
    ''' array, does not mark the last draw and leaves the arrow alone.
    ''' </summary>
    Public Sub AssegnaValoriPosizione2()

        If IsNothing(Sorteios) Then Exit Sub

        Try
            For A = 0 To 14
                For AA = 0 To 24
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(AA, "0#"))
                    ' Each row's texts and colours are reset before its draws are applied, so
                    ' repeated calls start over.
                    LP.Text = ""
                    LP.ForeColor = Color.Black
                Next

                For G = 0 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(G).Numero) Then
                        Dim ColNumero As Byte = Sorteios(G).Colonna(A)
                        Dim LP As New Label
                        ' Numbers are 1-based, hence the column index ColNumero - 1.
                        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(ColNumero - 1, "0#"))
                        LP.Text = M_Pares.AssegnaValoreLabel(LP.Text)
                    End If
                Next

                For AA = 0 To 24
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(AA, "0#"))
                    LP.AccessibleDescription = ScriveToolTipTextPosizioni(A, AA, M_LinhasColunas.CambiaV(LP.Text))

                    ' Removing before adding keeps each label at one handler of each kind however
                    ' often this runs; removing a handler that was never attached does nothing.
                    RemoveHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                    RemoveHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                    AddHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                    AddHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave

                Next
            Next
        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same counting as AssegnaValoriPosizione, but over SorteiosJalrania, with no wait form and
    ''' without setting Posizione_EstatisticaBaixada.
    ''' </summary>
    Public Sub AssegnaValoriPosizione_Jalrania()

        If IsNothing(SorteiosJalrania) Then Exit Sub

        Try

            Dim CopiaPostoSorteio As String = "Posições dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf & "Posição:"

            Dim CopiaSorteiosNumeri As String = ""
            Dim ContaSorteio(14) As TipoPosizioneInteger

            For I = 0 To ContaSorteio.Length - 1
                CopiaPostoSorteio += Format(I + 1, "").PadLeft(4, " ")
                ReDim ContaSorteio(I).Posizione(24)
                For J = 0 To ContaSorteio(I).Posizione.Length - 1
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(I, "0#") & "_" & Format(J, "0#"))
                    LP.Text = ""
                    LP.AccessibleDescription = ScriveToolTipTextPosizioni(I, J, 0)
                    LP.ForeColor = Color.Black
                    ContaSorteio(I).Posizione(J) = 0
                Next
            Next
            CopiaPostoSorteio += vbCrLf & vbCrLf

            For G = 0 To SorteiosJalrania.Length - 1
                If AssegnaNumeroSorteioBenete(SorteiosJalrania(G).Numero) Then

                    If G + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        CopiaSorteiosNumeri += Format(SorteiosJalrania(G).Numero, "").PadLeft(4, " ") & "  - "
                    End If

                    For t = 0 To SorteiosJalrania(G).Colonna.Length - 1
                        Dim ColNumero As Byte = SorteiosJalrania(G).Colonna(t)
                        ContaSorteio(t).Posizione(ColNumero - 1) += 1

                        ' The red mark goes only on the final element of SorteiosJalrania, and
                        ' only when that draw passed AssegnaNumeroSorteioBenete.
                        If G = SorteiosJalrania.Length - 1 Then
                            Dim LP As New Label
                            LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(t, "0#") & "_" & Format(ColNumero - 1, "0#"))
                            LP.ForeColor = Color.Red
                        End If

                        If G + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                            CopiaSorteiosNumeri += Format(ColNumero, "").PadLeft(4, " ")
                            If t = SorteiosJalrania(G).Colonna.Length - 1 Then CopiaSorteiosNumeri += "|"
                        End If
                    Next
                End If

            Next
            Dim separator As String() = {"|"}
            Dim split() As String = CopiaSorteiosNumeri.Split(separator, StringSplitOptions.RemoveEmptyEntries)

            For J = split.Length - 1 To 0 Step -1
                CopiaPostoSorteio += split(J) & vbCrLf
            Next

            Dim freccia As New PictureBox
            ' The arrow is looked up by name, so DisegnaPosizioniDX must have created it before
            ' this runs.
            freccia = Lotofacil.PanelPosizioniGeral.Controls("FrecciaPosiz")
            freccia.AccessibleDescription = CopiaPostoSorteio
            freccia.Visible = True

            For I = 0 To ContaSorteio.Length - 1
                For J = 0 To ContaSorteio(I).Posizione.Length - 1
                    If Not ContaSorteio(I).Posizione(J) = 0 Then
                        Dim LP As New Label
                        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(I, "0#") & "_" & Format(J, "0#"))
                        LP.Text = ContaSorteio(I).Posizione(J)

                        LP.AccessibleDescription = ScriveToolTipTextPosizioni(I, J, M_LinhasColunas.CambiaV(LP.Text))
                        RemoveHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                        RemoveHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                        AddHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                        AddHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                    End If
                Next
            Next

        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

    End Sub

    ''' <summary>
    ''' For each of 15 positions and 25 numbers, counts how many accepted draws in Sorteios had that
    ''' number at that position and writes the counts into the cells. It also marks the latest
    ''' draw's numbers in red and puts a text of the last UltimosConc draws on the arrow. A wait
    ''' form is shown during the pass and disposed afterwards, even when an error was caught. The
    ''' cells and the arrow must already exist, so DisegnaPosizioniDX has to run first.
    ''' </summary>
    Public Sub AssegnaValoriPosizione()

        If IsNothing(Sorteios) Then Exit Sub

        FormAguardar.Show()
        ' Lets the wait form paint before the long pass blocks the UI thread.
        Application.DoEvents()

        Try

            ' The text opens with a title line, then a header row of positions 1 to 15, each
            ' right-aligned in 4 characters.
            Dim CopiaPostoSorteio As String = "Posições dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf & "Posição:"

            Dim CopiaSorteiosNumeri As String = ""
            Dim ContaSorteio(14) As TipoPosizioneInteger

            For I = 0 To ContaSorteio.Length - 1
                CopiaPostoSorteio += Format(I + 1, "").PadLeft(4, " ")
                ' 25 slots per position, indexes 0 to 24 for numbers 1 to 25.
                ReDim ContaSorteio(I).Posizione(24)
                For J = 0 To ContaSorteio(I).Posizione.Length - 1
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(I, "0#") & "_" & Format(J, "0#"))
                    LP.Text = ""
                    LP.AccessibleDescription = ScriveToolTipTextPosizioni(I, J, 0)
                    LP.ForeColor = Color.Black
                    ContaSorteio(I).Posizione(J) = 0
                Next
            Next
            CopiaPostoSorteio += vbCrLf & vbCrLf

            For G = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(G).Numero) Then

                    ' Only the last UltimosConc draws go into the text: with 100 draws and
                    ' UltimosConc 10, G runs from 90 to 99. Draws rejected by
                    ' AssegnaNumeroSorteioBenete are skipped, so fewer lines can appear.
                    If G + Lotofacil.UltimosConc >= Sorteios.Length Then
                        CopiaSorteiosNumeri += Format(Sorteios(G).Numero, "").PadLeft(4, " ") & "  - "
                    End If

                    For t = 0 To Sorteios(G).Colonna.Length - 1
                        Dim ColNumero As Byte = Sorteios(G).Colonna(t)
                        ' Colonna(2) = 7 adds one to position 3's count for number 7, stored at
                        ' ContaSorteio(2).Posizione(6).
                        ContaSorteio(t).Posizione(ColNumero - 1) += 1

                        ' Red goes only on the cells of the final draw in Sorteios, and only if
                        ' that draw was accepted above.
                        If G = Sorteios.Length - 1 Then
                            Dim LP As New Label
                            LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(t, "0#") & "_" & Format(ColNumero - 1, "0#"))
                            LP.ForeColor = Color.Red
                        End If

                        If G + Lotofacil.UltimosConc >= Sorteios.Length Then
                            CopiaSorteiosNumeri += Format(ColNumero, "").PadLeft(4, " ")
                            ' Each draw's line is its number padded to 4 characters, a dash, then
                            ' its numbers, closed by a pipe so the text can be split back into
                            ' lines.
                            If t = Sorteios(G).Colonna.Length - 1 Then CopiaSorteiosNumeri += "|"
                        End If
                    Next
                End If

            Next
            Dim separator As String() = {"|"}
            ' The closing pipe leaves an empty last piece, which RemoveEmptyEntries drops.
            Dim split() As String = CopiaSorteiosNumeri.Split(separator, StringSplitOptions.RemoveEmptyEntries)

            ' Appended in reverse so the newest draw comes first under the header.
            For J = split.Length - 1 To 0 Step -1
                CopiaPostoSorteio += split(J) & vbCrLf
            Next

            Dim freccia As New PictureBox
            freccia = Lotofacil.PanelPosizioniGeral.Controls("FrecciaPosiz")
            freccia.AccessibleDescription = CopiaPostoSorteio
            freccia.Visible = True

            For I = 0 To ContaSorteio.Length - 1
                For J = 0 To ContaSorteio(I).Posizione.Length - 1
                    ' Cells with a zero count keep the empty text and the zero-count
                    ' description set above.
                    If Not ContaSorteio(I).Posizione(J) = 0 Then
                        Dim LP As New Label
                        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(I, "0#") & "_" & Format(J, "0#"))
                        ' The Integer count becomes the cell's text, and the description is
                        ' rebuilt from that text.
                        LP.Text = ContaSorteio(I).Posizione(J)

                        LP.AccessibleDescription = ScriveToolTipTextPosizioni(I, J, M_LinhasColunas.CambiaV(LP.Text))
                        RemoveHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                        RemoveHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                        AddHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                        AddHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                    End If
                Next
            Next

            Posizione_EstatisticaBaixada = True

        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

        ' Runs after the Try block, so the wait form goes away whether or not the pass failed.
        FormAguardar.Dispose()

    End Sub

    ''' <summary>
    ''' Writes texts for the draws in Lotofacil.SorteiosN through M_Pares.AssegnaValoreLabel, at
    ''' each draw's number for each position. Unlike AssegnaValoriPosizione2 it makes no
    ''' AssegnaNumeroSorteioBenete check, does no colour reset, adds no red mark and leaves the
    ''' arrow alone.
    ''' </summary>
    Public Sub AssegnaValoriPosizioneSoltaza()

        If IsNothing(Lotofacil.SorteiosN) Then Exit Sub

        Try
            For A = 0 To 14
                For AA = 0 To 24
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(AA, "0#"))
                    ' Only the text is cleared here; foreground colours from an earlier pass stay.
                    LP.Text = ""
                Next

                For G = 0 To Lotofacil.SorteiosN.Length - 1
                    Dim ColNumero As Byte = Lotofacil.SorteiosN(G).Colonna(A)
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(ColNumero - 1, "0#"))
                    LP.Text = M_Pares.AssegnaValoreLabel(LP.Text)
                Next

                For AA = 0 To 24
                    Dim LP As New Label
                    LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(A, "0#") & "_" & Format(AA, "0#"))
                    LP.AccessibleDescription = ScriveToolTipTextPosizioni(A, AA, M_LinhasColunas.CambiaV(LP.Text))

                    RemoveHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                    RemoveHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave
                    AddHandler LP.MouseEnter, AddressOf MouseSopraLabelPosizione_MouseEnter
                    AddHandler LP.MouseLeave, AddressOf MouseEsceDaLabelPosizione_MouseLeave

                Next
            Next
        Catch ex As Exception
            ModuleGlobale.InviaEmailErrori(ex)
        End Try

    End Sub

#End Region

#Region "MouseSopraLabel"


    ''' <summary>
    ''' Empties the shared description label when the pointer leaves a cell.
    ''' </summary>
    Sub MouseEsceDaLabelPosizione_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePosizioni.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the hovered cell's AccessibleDescription in LabelDescrizionePosizioni, finding the
    ''' cell again by the row and column parsed from its AccessibleName.
    ''' </summary>
    Public Sub MouseSopraLabelPosizione_MouseEnter(sender As Object, e As EventArgs)
        Dim X As Byte = Val(Mid(sender.AccessibleName, 1, 2))
        Dim Y As Byte = Val(Mid(sender.AccessibleName, 4))
        Dim LP As New Label
        LP = Lotofacil.PanelPosizioniDX.Controls("LP" & Format(X, "0#") & "_" & Format(Y, "0#"))
        Lotofacil.LabelDescrizionePosizioni.Text = LP.AccessibleDescription
    End Sub

#End Region

#Region "AccessibleDescription e verificaFiltri"

    ''' <summary>
    ''' Builds the hover text for one cell: D and X are the zero-based row and number, shown plus
    ''' one, and V is the count. D = 0, X = 4, V = 1 reads "Em 1 concurso teve a dezena 5 na posição
    ''' 1 nos sorteios". Any other positive count uses "concursos", and 0 or less uses the "nenhum"
    ''' wording.
    ''' </summary>
    Public Function ScriveToolTipTextPosizioni(D As Byte, X As Byte, V As Integer) As String
        'ci dice in quale posizione e con quale dezena e quando sta nei sorteios

        Dim V_toolTip As String = ""

        Dim Tempo As String
        If V = 1 Then Tempo = "concurso" Else Tempo = "concursos"

        If V > 0 Then
            V_toolTip = "   Em " & V & " " & Tempo & " teve a dezena " & X + 1 & " na posição " & D + 1 & " nos sorteios    "
        Else
            V_toolTip = "   Em nenhum concurso teve a dezena " & X + 1 & " na posição " & D + 1 & " nos sorteios    "
        End If

        Return V_toolTip

    End Function

    ''' <summary>
    ''' Explains why a draw fails the position filter, by the same rules as ElaboraPosizione; an
    ''' empty string means the draw passes. Without the rule, each active row that misses adds a
    ''' line. With the rule, misses are counted and listed only when RegraPosizione.Quantita holds 0
    ''' at that count, after a line giving the number of misses.
    ''' </summary>
    Public Function VerificaFiltriPosizioni(ColSorteio() As Byte) As String

        Dim Funzione As String = ""
        If Not ModuleGlobale.RegraPosizione.Attivo Then
            For Y = 0 To Posizione.Length - 1
                If Posizione(Y).Attivo Then
                    If Posizione(Y).Posizione(ColSorteio(Y) - 1) = 0 Then
                        Funzione &= "Posição: " & Y + 1 & ", Selecionados " & VerificaFiltri.QuantidadeFiltrosDaUno(Posizione(Y).Posizione) & " - No Sorteio saiu a dezena " & Format(ColSorteio(Y), "") & vbCrLf
                    End If
                End If
            Next

        Else
            Dim Quantita_0 As Byte = 0
            ' Miss lines are collected separately and added only if the miss count turns out not
            ' to be allowed.
            Dim FunzioneExecoes As String = ""

            For Y = 0 To Posizione.Length - 1
                If Posizione(Y).Attivo Then
                    If Posizione(Y).Posizione(ColSorteio(Y) - 1) = 0 Then
                        Quantita_0 += 1
                        FunzioneExecoes &= "Posição: " & Y + 1 & ", Selecionados " & VerificaFiltri.QuantidadeFiltrosDaUno(Posizione(Y).Posizione) & " - No Sorteio saiu a dezena " & Format(ColSorteio(Y), "") & vbCrLf
                    End If
                End If

            Next

            If ModuleGlobale.RegraPosizione.Quantita(Quantita_0) = 0 Then
                ' Singular for exactly one miss, plural otherwise, including zero.
                Dim Instrucao As String = If(Quantita_0 = 1, " exceção", " exceções")
                Funzione &= "Exceções às regras do filtro Posições: selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(ModuleGlobale.RegraPosizione.Quantita) & " - No sorteio tem " & Format(Quantita_0, "") & Instrucao & vbCrLf
                Funzione &= FunzioneExecoes
            End If


        End If

        Return Funzione
    End Function

#End Region

End Module
