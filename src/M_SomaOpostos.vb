''' <summary>
''' Builds and runs the panel for the sums of opposite positions. Each row pairs a number position
''' counted from the start with the one counted from the end (1st with last, 2nd with
''' second-to-last, and so on), and each column is one possible sum of that pair. DisegnaOpostos
''' creates every control once, named by row and column. AssegnaOpostos then fits the grid to
''' DezJogo and paints it from the 0/1 flags in Opostos.Grupos.Grupos(G).Oposto, and
''' AssegnaValoriOpostos fills in how often each sum came out in past draws. Clicks edit those
''' flags, ControllaOpostos turns them into the Attiva/Attivo flags that ElaboraOpostos and
''' VerificaFiltriSomasOpostos read, and a second statistics filter keyed on the joined sums lives
''' in FiltroEstOpostos.
''' </summary>
Module M_SomaOpostos
    ''' <summary>
    ''' Statistics filter for the whole string of pair sums; it is edited through
    ''' BoxFiltroEstatisticas, saved and loaded below, and checked by
    ''' ElaboraFiltroEstatisticasOpostos.
    ''' </summary>
    Public FiltroEstOpostos As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    Structure TipoGO
        Dim G As Byte
        Dim O As Byte
    End Structure

    ''' <summary>
    ''' Anchor and end cell of a Shift-click range selection; G is the row (pair) index and O is the
    ''' column (sum) index.
    ''' </summary>
    Structure TipoClick
        Dim Inizio As TipoGO   'In cui si inizia a cliccare: ad esempio G8O8
        Dim Fine As TipoGO    'In cui si finisce
    End Structure

    ''' <summary>
    ''' Inizio is set by a plain click and Fine by a Shift-click; OpostosAssegnaGrupos fills the
    ''' rectangle between them.
    ''' </summary>
    Dim ClickL As TipoClick '== Label cliccato

    Dim ListaOp As New List(Of String) 'Lista che contine le dezene da visualizare nel tooltip

    'Disegna le label delle soma dei valori Opostosi
    Sub DisegnaOpostos()
        ' Sizes are in layout units, and every Size and Location below multiplies them by FW and
        ' FH.
        Dim LW As Integer = 28

        Dim CLH As Integer = 2
        Dim CLW As Integer = 2

        Dim LabelGH As Integer = 20
        Dim LabelGW As Integer = 130

        Dim LabelDH As Integer = 18
        Dim LabelDW As Integer = LabelGW

        Dim PX1 As Integer = 1
        Dim PY1 As Integer = 1

        ' Header labels and grid cells both start at PX2/PX3 and step by LW+CLW, so each header
        ' sum sits above its column only while the header range SmMin15..SmMax15 has as many
        ' values as Oposto has entries.
        Dim PX2 As Integer = PX1 + LabelGW + CLW
        Dim PY2 As Integer = PY1

        Dim PX3 As Integer = PX2
        ' The grid starts one header row plus spacing below the top.
        Dim PY3 As Integer = PY1 + LabelDH + CLH

        Dim PX4 As Integer

        ' The arrow stays hidden until AssegnaValoriOpostos has put the history text into its
        ' AccessibleDescription.
        Dim Pb As New PictureBox
        Pb.Name = "FrecciaOpostos"
        Pb.Image = My.Resources.freccia
        Pb.SizeMode = PictureBoxSizeMode.AutoSize
        Pb.BorderStyle = BorderStyle.None
        Pb.Cursor = Cursors.Hand
        Pb.Location = New Point(100 * FW, 1 * FH)
        AddHandler Pb.Click, AddressOf Lotofacil.Pb_Click
        Pb.Visible = False
        Lotofacil.PanelOpostos.Controls.Add(Pb)

        '== Disegna i gruppi alti
        For I As Byte = Opostos.Grupos.SmMin15 To Opostos.Grupos.SmMax15
            Dim LabSx As New Label
            LabSx.Text = Format(I)
            LabSx.TextAlign = ContentAlignment.MiddleCenter
            LabSx.BackColor = Color.LightGray
            LabSx.AutoSize = False
            LabSx.Size = New Size(LW * FW, LabelDH * FH)
            LabSx.Location = New Point(PX2 * FW, PY2 * FH)
            Lotofacil.PanelOpostos.Controls.Add(LabSx)
            PX2 += (LW + CLW)
        Next

        'Disegna le label sinistre
        For G As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
            Dim LabDx As New Label
            LabDx.Name = "LopSx" & G
            LabDx.TextAlign = ContentAlignment.MiddleCenter
            LabDx.BackColor = Color.LightGray
            LabDx.AutoSize = False
            LabDx.Size = New Size(LabelDW * FW, LabelGH * FH)
            LabDx.Location = New Point(PX1 * FW, PY3 * FH)
            Lotofacil.PanelOpostos.Controls.Add(LabDx)
            PX4 = PX3
            ' Cell names "LoP"+G+R are the only link between a cell and its flag, and every other
            ' method finds cells with Controls(name), which gives Nothing if the name is missing.
            For R As Byte = 0 To Opostos.Grupos.Grupos(G).Oposto.Length - 1
                Dim LabIt As New Label
                LabIt.Name = "LoP" & G & R
                ' Click and mouse-enter handlers read G from the first character of this string
                ' and R from the rest. For example, "310" gives G=3 and R=10, so this scheme holds
                ' only for single-digit row indexes.
                LabIt.AccessibleName = G & R
                LabIt.TextAlign = ContentAlignment.MiddleCenter
                LabIt.BorderStyle = BorderStyle.FixedSingle
                LabIt.AutoSize = False
                LabIt.Size = New Size(LW * FW, LabelGH * FH)
                LabIt.Location = New Point(PX4 * FW, PY3 * FH)
                AddHandler LabIt.Click, AddressOf LOpostos_Click
                Lotofacil.PanelOpostos.Controls.Add(LabIt)
                PX4 += (LW + CLW)
            Next
            PY3 += (LabelGH + CLH)
        Next

        ' Must run after all cells exist, because AssegnaOpostos looks them up by name.
        AssegnaOpostos()

    End Sub

    'Cancella gli Opostosi selezionati di un gruppo
    Sub OpostosCancellaUnGruppo(ByVal G As Byte)
        ' Resets every selected sum in row G to 0 and repaints those cells as unselected (Bisque).
        For I As Byte = 0 To Opostos.Grupos.Grupos(G).Oposto.Length - 1
            If Opostos.Grupos.Grupos(G).Oposto(I) = 1 Then
                Opostos.Grupos.Grupos(G).Oposto(I) = 0
                Dim L As New Label
                L = Lotofacil.PanelOpostos.Controls("LoP" & G & I)
                L.BackColor = Color.Bisque
            End If
        Next
    End Sub

    'Assegna o cancella la label e setta la label cliccata e quella da cliccare
    Sub OpostosAssegnaGrupos()
        ' Each row in the range is cleared first and then gets exactly the columns
        ' Inizio.O..Fine.O. Both loops count upward from the anchor.
        For I As Byte = ClickL.Inizio.G To ClickL.Fine.G
            OpostosCancellaUnGruppo(I)
            For R As Byte = ClickL.Inizio.O To ClickL.Fine.O
                Dim L As New Label
                L = Lotofacil.PanelOpostos.Controls("LoP" & I & R)
                L.BackColor = Color.Tomato
                Opostos.Grupos.Grupos(I).Oposto(R) = 1
            Next
        Next
    End Sub

    'Quando si esegue il click sula label Opostosi
    Sub LOpostos_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The cell's row and column come from its AccessibleName, not from its position.
        Dim G As Byte = Val(sender.AccessibleName(0))
        Dim R As Byte = Val(Mid(sender.AccessibleName, 2))
        ' Only columns whose sum lies in SmMin..SmMax for the current game size react. Grey cells
        ' outside the range are ignored, but the check below still runs.
        If R + Opostos.Grupos.SmMin15 >= Opostos.Grupos.SmMin And R + Opostos.Grupos.SmMin15 <= Opostos.Grupos.SmMax Then
            ' Shift-click extends from the last plain-clicked anchor, replacing the selection of
            ' every row in the range.
            If My.Computer.Keyboard.ShiftKeyDown Then
                ClickL.Fine.G = G
                ClickL.Fine.O = R
                OpostosAssegnaGrupos()
            ElseIf My.Computer.Keyboard.CtrlKeyDown Then
                ' Ctrl-click toggles one cell and leaves the rest of its row unchanged.
                If Opostos.Grupos.Grupos(G).Oposto(R) = 0 Then
                    Opostos.Grupos.Grupos(G).Oposto(R) = 1
                    sender.backcolor = Color.Tomato
                Else
                    Opostos.Grupos.Grupos(G).Oposto(R) = 0
                    sender.backcolor = Color.Bisque
                End If
            Else
                ' A plain click keeps only this cell selected in its row and makes it the anchor
                ' for a later Shift-click.
                OpostosCancellaUnGruppo(G)
                ClickL.Inizio.G = G
                ClickL.Inizio.O = R
                Opostos.Grupos.Grupos(G).Oposto(R) = 1
                sender.backcolor = Color.Tomato
            End If
            ' Marks the settings as changed.
            SistemaModificatoLF = True
        End If

        ' Runs after every click, including clicks ignored above.
        M_ControllaOpostos()
    End Sub

    'Assegna le somme dei Opostosi
    Sub AssegnaOpostos()

        ' For each game size from 15 to 20, sets the allowed sum range and Op, the last row index
        ' shown. For example, 15 numbers give Op=6, so 7 pairs (1+15 through 7+9) are shown. Any
        ' other DezJogo keeps the previous values.
        Select Case DezJogo
            Case 15
                Opostos.Grupos.SmMin = 16
                Opostos.Grupos.SmMax = 36
                Opostos.Grupos.Op = 6
            Case 16
                Opostos.Grupos.SmMin = 17
                Opostos.Grupos.SmMax = 35
                Opostos.Grupos.Op = 7
            Case 17
                Opostos.Grupos.SmMin = 18
                Opostos.Grupos.SmMax = 34
                Opostos.Grupos.Op = 7
            Case 18
                Opostos.Grupos.SmMin = 19
                Opostos.Grupos.SmMax = 33
                Opostos.Grupos.Op = 8
            Case 19
                Opostos.Grupos.SmMin = 20
                Opostos.Grupos.SmMax = 32
                Opostos.Grupos.Op = 8
            Case 20
                Opostos.Grupos.SmMin = 21
                Opostos.Grupos.SmMax = 31
                Opostos.Grupos.Op = 9
        End Select

        ' Rows 0..Op stay visible and active; rows above Op are hidden and their flags forced to
        ' 0, so a hidden row can never filter.
        For G As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
            Dim L As New Label
            L = Lotofacil.PanelOpostos.Controls("LopSx" & G)
            ' For example, DezJogo=17 and G=3 give "Posição 4 + Posição 14".
            L.Text = "Posição " & G + 1 & " + " & "Posição " & DezJogo - G
            If G <= Opostos.Grupos.Op Then
                L.Visible = True
            Else
                L.Visible = False
            End If

            For R As Byte = 0 To Opostos.Grupos.Grupos(G).Oposto.Length - 1
                Dim L1 As New Label
                L1 = Lotofacil.PanelOpostos.Controls("LoP" & G & R)
                If G > Opostos.Grupos.Op Then
                    Opostos.Grupos.Grupos(G).Oposto(R) = 0
                    L1.Visible = False
                Else
                    ' Counts are computed only for 15-number games (see AssegnaValoriOpostos), so
                    ' any other size blanks them.
                    If DezJogo <> 15 Then L1.Text = ""
                    L1.Visible = True
                    ' Sums the current game size cannot reach are greyed out and deselected, which
                    ' also drops flags loaded for a wider range.
                    If R + Opostos.Grupos.SmMin15 < Opostos.Grupos.SmMin Or R + Opostos.Grupos.SmMin15 > Opostos.Grupos.SmMax Then
                        L1.BackColor = Color.LightGray
                        Opostos.Grupos.Grupos(G).Oposto(R) = 0
                        L1.Cursor = Cursors.Default
                    Else
                        L1.Cursor = Cursors.Hand
                        If Opostos.Grupos.Grupos(G).Oposto(R) = 1 Then
                            L1.BackColor = Color.Tomato
                        Else
                            L1.BackColor = Color.Bisque
                        End If
                    End If
                End If
            Next
        Next

        ' Refreshes the counts after the layout and colours are set.
        AssegnaValoriOpostos()

    End Sub

    'Assegna la label passandocome variabile il gruppo e la somma
    Sub AssegnaLabel(ByVal G As Byte, ByVal Sm As Byte)
        Dim L As New Label
        ' Column index is the sum minus 16. For example, a sum of 26 adds one to column 10 of row
        ' G.
        L = Lotofacil.PanelOpostos.Controls("LoP" & G & Sm - 16)

        ' An empty cell counts as zero, so the first hit writes 1.
        If L.Text = "" Then
            L.Text = 1
        Else
            L.Text = Format(Val(L.Text) + 1)
        End If
    End Sub

    'Assegna i valori delle labels della soma dei Opostosi
    Sub AssegnaValoriOpostos()

        ' Counts use each element's Colonna, so they are filled only for 15-number games with
        ' draws loaded; otherwise the cells keep their text.
        If Not IsNothing(Sorteios) And DezJogo = 15 Then

            'Prepara il messaggio di tipo toltip per la pictureBox
            Dim SS As String = "Soma dos opostos dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            SS &= "Ordenados:"
            Dim SSDez As String = ""
            Dim Sm As Byte
            ' Writes the "1+15", "2+14" … header for the text and clears the old counts and red
            ' marks, because AssegnaLabel only adds to the text already there.
            For Y As Byte = 0 To Opostos.Grupos.Op15
                SS &= Format(Format(Y + 1) & "+" & Format(15 - Y)).PadLeft(6, " "c)
                For R As Byte = 0 To Opostos.Grupos.Grupos(Y).Oposto.Length - 1
                    Dim L As New Label
                    L = Lotofacil.PanelOpostos.Controls("LoP" & Y & R)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next
            SS &= vbCrLf & vbCrLf

            ' Every draw adds to the counts, but only the last UltimosConc draws are listed in the
            ' text. With 3000 draws and UltimosConc=10, indexes 2990..2999 are listed.
            For I As Integer = 0 To Sorteios.Length - 1
                If I + Lotofacil.UltimosConc >= Sorteios.Length Then SSDez &= Format(Sorteios(I).Numero).PadLeft(4, " "c) & " -   "

                For Y As Byte = 0 To Opostos.Grupos.Op15
                    ' Pairs position Y with the mirrored position from the end of the same draw.
                    Sm = Sorteios(I).Colonna(Y) + Sorteios(I).Colonna(Sorteios(I).Colonna.Length - 1 - Y)
                    AssegnaLabel(Y, Sm)

                    If I + Lotofacil.UltimosConc >= Sorteios.Length Then
                        SSDez &= Format(Sm).PadLeft(5, " "c)
                        If Y <> Opostos.Grupos.Grupos.Length - 1 Then SSDez &= ","
                    End If

                    ' Cells hit by the newest draw are shown in red.
                    If I = Sorteios.Length - 1 Then
                        Dim L As New Label
                        L = Lotofacil.PanelOpostos.Controls("LoP" & Y & Sm - 16)
                        L.ForeColor = Color.Red
                    End If
                Next

                ' "|" ends one draw's text line; the split below uses it to reverse the order.
                SSDez &= "|"
            Next

            Dim ArS() As String = {"|"}
            Dim I1 As String() = SSDez.Split(ArS, StringSplitOptions.RemoveEmptyEntries)

            ' Lines are appended from the last split entry backwards, so the newest draw comes
            ' first.
            For I As Integer = I1.Length - 1 To 0 Step -1
                SS = SS & I1(I) & vbCrLf
            Next

            Dim P As New PictureBox
            P = Lotofacil.PanelOpostos.Controls("FrecciaOpostos")
            ' The finished history text is kept on the arrow picture box for later display.
            P.AccessibleDescription = SS
            P.Visible = True

            For Y As Byte = 0 To Opostos.Grupos.Op15
                For R As Byte = 0 To Opostos.Grupos.Grupos(Y).Oposto.Length - 1
                    Dim L As New Label
                    L = Lotofacil.PanelOpostos.Controls("LoP" & Y & R)
                    ' Each cell stores its sentence in AccessibleDescription;
                    ' MouseSopraLabelOpostos_MouseEnter only copies it.
                    L.AccessibleDescription = ScriveToolTipTextOpostos(Y, R, L.Text)

                    ' Removing before adding keeps one handler per event even when this method
                    ' runs many times.
                    RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelOpostos_MouseEnter
                    RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelOpostos_MouseLeave
                    AddHandler L.MouseEnter, AddressOf MouseSopraLabelOpostos_MouseEnter
                    AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelOpostos_MouseLeave

                Next
            Next

        End If
    End Sub

    'Assegna i valori delle labels della soma dei Opostosi
    Sub AssegnaValoriOpostos_Jalrania()

        ' These are the same steps as AssegnaValoriOpostos, counted over SorteiosJalrania; the two
        ' must stay in step.
        If Not IsNothing(SorteiosJalrania) And DezJogo = 15 Then

            'Prepara il messaggio di tipo toltip per la pictureBox
            Dim SS As String = "Soma dos opostos dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            SS &= "Ordenados:"
            Dim SSDez As String = ""
            Dim Sm As Byte
            For Y As Byte = 0 To Opostos.Grupos.Op15
                SS &= Format(Format(Y + 1) & "+" & Format(15 - Y)).PadLeft(6, " "c)
                For R As Byte = 0 To Opostos.Grupos.Grupos(Y).Oposto.Length - 1
                    Dim L As New Label
                    L = Lotofacil.PanelOpostos.Controls("LoP" & Y & R)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next
            SS &= vbCrLf & vbCrLf

            For I As Integer = 0 To SorteiosJalrania.Length - 1
                If I + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then SSDez &= Format(SorteiosJalrania(I).Numero).PadLeft(4, " "c) & " -   "

                For Y As Byte = 0 To Opostos.Grupos.Op15
                    ' Same pair sum, taken from the alternative draw list.
                    Sm = SorteiosJalrania(I).Colonna(Y) + SorteiosJalrania(I).Colonna(SorteiosJalrania(I).Colonna.Length - 1 - Y)
                    AssegnaLabel(Y, Sm)

                    If I + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        SSDez &= Format(Sm).PadLeft(5, " "c)
                        If Y <> Opostos.Grupos.Grupos.Length - 1 Then SSDez &= ","
                    End If

                    If I = SorteiosJalrania.Length - 1 Then
                        Dim L As New Label
                        L = Lotofacil.PanelOpostos.Controls("LoP" & Y & Sm - 16)
                        L.ForeColor = Color.Red
                    End If
                Next

                SSDez &= "|"
            Next

            Dim ArS() As String = {"|"}
            Dim I1 As String() = SSDez.Split(ArS, StringSplitOptions.RemoveEmptyEntries)

            For I As Integer = I1.Length - 1 To 0 Step -1
                SS = SS & I1(I) & vbCrLf
            Next

            Dim P As New PictureBox
            P = Lotofacil.PanelOpostos.Controls("FrecciaOpostos")
            P.AccessibleDescription = SS
            P.Visible = True

            For Y As Byte = 0 To Opostos.Grupos.Op15
                For R As Byte = 0 To Opostos.Grupos.Grupos(Y).Oposto.Length - 1
                    Dim L As New Label
                    L = Lotofacil.PanelOpostos.Controls("LoP" & Y & R)
                    L.AccessibleDescription = ScriveToolTipTextOpostos(Y, R, L.Text)

                    RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelOpostos_MouseEnter
                    RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelOpostos_MouseLeave
                    AddHandler L.MouseEnter, AddressOf MouseSopraLabelOpostos_MouseEnter
                    AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelOpostos_MouseLeave

                Next
            Next

        End If
    End Sub

    'Quando il mouse esce dalla Label opostos cancella il messaggio dalla Label descrizione Opostosi
    Sub MouseEsceDaLabelOpostos_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Lotofacil.LabelDescrizioneOpostos.Text = ""
    End Sub

    'Quando il mouse è sopra la label Opostosi scrive i dati estratti dalla stessa sulla label descrizione Opostosi
    Sub MouseSopraLabelOpostos_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        If DezJogo = 15 Then
            ' Reads the row and column back from AccessibleName in the same way as LOpostos_Click.
            Dim G As Byte = Val(sender.AccessibleName(0))
            Dim O As Byte = Val(Mid(sender.AccessibleName, 2))
            Dim L As New Label
            L = Lotofacil.PanelOpostos.Controls("LoP" & G & O)

            Lotofacil.LabelDescrizioneOpostos.Text = L.AccessibleDescription
        End If
    End Sub

    ''' <summary>
    ''' Builds the hover sentence for one cell from its count text. For example, G=0, O=10 and V="3"
    ''' give "Em 3 concursos … posições 1 e 15 … foi 26". The 15-G and O+16 terms fit only the
    ''' 15-number layout.
    ''' </summary>
    Function ScriveToolTipTextOpostos(ByVal G As Byte, ByVal O As Byte, ByVal V As String) As String
        Dim SS As String = ""
        Dim StrC As String
        Dim Vl As Integer

        ' An empty cell, meaning never hit, is treated as a count of zero.
        If V = "" Then
            Vl = 0
        Else
            Vl = Val(V)
        End If

        ' Singular wording only for a count of exactly 1.
        If Vl = 1 Then StrC = "concurso" Else StrC = "concursos"

        If Vl > 0 Then
            SS = "Em " & V & " " & StrC & " a soma das dezenas nas posições " & G + 1 & " e " & 15 - G & " do volante foi " & O + 16
        Else
            SS = "Em nenhum concurso a soma das dezenas nas posições " & G + 1 & " e " & 15 - G & " do volante foi " & O + 16
        End If

        Return SS
    End Function

    ''' <summary>
    ''' Recomputes the derived flags from scratch: a row is Attiva if any of its sums is selected,
    ''' and Attivo is set if any row is active. It must run after the Oposto flags change, before
    ''' ElaboraOpostos or VerificaFiltriSomasOpostos.
    ''' </summary>
    Function ControllaOpostos() As Boolean
        Dim I1 As Boolean = False
        Opostos.Grupos.Attivo = False
        For I As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
            Opostos.Grupos.Grupos(I).Attiva = False
            For R As Byte = 0 To Opostos.Grupos.Grupos(I).Oposto.Length - 1
                If Opostos.Grupos.Grupos(I).Oposto(R) = 1 Then
                    I1 = True
                    Opostos.Grupos.Attivo = True
                    Opostos.Grupos.Grupos(I).Attiva = True

                End If
            Next
        Next

        Return I1
    End Function

    ''' <summary>
    ''' Accepts a combination only if, in every active row, the sum of its mirrored pair is a
    ''' selected column. It returns True when nothing is active.
    ''' </summary>
    Function ElaboraOpostos(ByVal Col As Byte()) As Boolean
        Dim I1 As Boolean = True

        If Opostos.Grupos.Attivo = True Then
            Dim Sm As Byte
            For G As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
                If Opostos.Grupos.Grupos(G).Attiva = True Then
                    ' For example, Col(0)=2 and a last element of 24 give Sm=26, which is checked
                    ' at index 10. Sm-16 must stay within Oposto for the sums that occur.
                    Sm = Col(G) + Col(Col.Length - 1 - G)
                    ' The first active row whose sum is unselected rejects the combination.
                    If Opostos.Grupos.Grupos(G).Oposto(Sm - 16) = 0 Then I1 = False : Exit For

                End If
            Next
        End If

        Return I1
    End Function

    ''' <summary>
    ''' Writes an "Opostos" header, then one line per row made of 0/1 digits, one digit per column.
    ''' </summary>
    Sub SalvaOpostos(ByVal SW As IO.StreamWriter)
        SW.WriteLine("Opostos")

        For G As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
            Dim SS As String = ""
            For R As Byte = 0 To Opostos.Grupos.Grupos(G).Oposto.Length - 1
                SS &= Format(Opostos.Grupos.Grupos(G).Oposto(R))
            Next
            SW.WriteLine(SS)
        Next
    End Sub

    ''' <summary>
    ''' Reads what SalvaOpostos writes. Files older than 36 carry no data here, files from 36 to 52
    ''' have 9 rows (0..8), and from 53 on they have 10. Each line read is also passed through
    ''' AdicionaSS1 into SS1.
    ''' </summary>
    Sub CaricaOpostos(ByRef SR As IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        If VerFile >= 36 Then
            Dim G As Byte
            If VerFile >= 53 Then G = 9 Else G = 8


            Dim SS As String = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(SS)

            For I As Byte = 0 To G
                SS = SR.ReadLine
                SS1 = SS1 & AdicionaSS1(SS)
                For R As Byte = 0 To SS.Length - 1
                    ' Each character becomes one flag, so a row line's length sets how many
                    ' columns are loaded.
                    Opostos.Grupos.Grupos(I).Oposto(R) = Val(SS(R))
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Gives one message line per active row whose drawn pair sum was not selected, or an empty
    ''' string when all pass.
    ''' </summary>
    Function VerificaFiltriSomasOpostos(ByVal ColSorteio As Byte()) As String
        Dim MyStr As String = ""

        If Opostos.Grupos.Attivo Then
            Dim Sm As Byte
            For I As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
                If Opostos.Grupos.Grupos(I).Attiva Then
                    Sm = ColSorteio(I) + ColSorteio(ColSorteio.Length - 1 - I)
                    ' Length-1-(I-1) equals Length-I, the mirrored position. For example, I=0 with
                    ' 15 numbers gives "Posições 1+15".
                    If Opostos.Grupos.Grupos(I).Oposto(Sm - 16) = 0 Then MyStr &= "Soma opostos: Posições " & I + 1 & "+" & ColSorteio.Length - 1 - (I - 1) & ": " & "Selecionadas " & VerificaFiltri.QuantidadeFiltrosOpostos(Opostos.Grupos.Grupos(I).Oposto) & " - No sorteio saiu " & Sm & vbCrLf
                End If
            Next
        End If

        Return MyStr
    End Function

    '=============================FILTRO ESTATISTICHE
    Function ElaboraFiltroEstatisticasOpostos(ByVal Col As Byte()) As Boolean
        ' The key is the pair sums joined by "-", such as "26-26-25-…", and must be built the same
        ' way as in CreaFiltroEstOpostos. A combination is rejected only when its key is listed
        ' and unselected; unlisted keys pass.
        Dim MyRit As Boolean = True

        If Lotofacil.CbAtivarFiltroEstOpostos.Checked Then
            Dim SS As String = ""
            For I As Byte = 0 To Opostos.Grupos.Op15
                SS &= Format(Col(I) + Col(Col.Length - 1 - I))
                If I < Opostos.Grupos.Grupos.Length - 1 Then SS &= "-"
            Next

            For I As Integer = 0 To FiltroEstOpostos.ListaFiltro.Count - 1
                If FiltroEstOpostos.ListaFiltro(I).StringaEst = SS Then
                    If FiltroEstOpostos.ListaFiltro(I).Selecionado = 0 Then
                        MyRit = False : Exit For
                    End If
                End If
            Next

        End If

        Return MyRit
    End Function

    ''' <summary>
    ''' Walks the draws from SorF down to SorI and passes each draw's sum key and number to the
    ''' shared statistics dialog.
    ''' </summary>
    Sub CreaFiltroEstOpostos(ByVal SorI As Integer, ByVal SorF As Integer)
        Dim SorteiosW As TipoSorteios()
        ' The draw list follows whichever statistics source is active.
        If EstatisticaJalraniaAttiva Then SorteiosW = SorteiosJalrania Else SorteiosW = Sorteios

        Dim VisB As Integer = 0

        For I As Integer = SorF To SorI Step -1
            ' The progress bar is updated only on indexes divisible by 10, with the number of
            ' draws processed so far.
            If I Mod 10 = 0 Then BoxFiltroEstatisticas.Barra.Value = VisB
            VisB += 1
            Dim ST As String = ""
            For R As Byte = 0 To Opostos.Grupos.Op15
                ST &= Format(SorteiosW(I).Colonna(R) + SorteiosW(I).Colonna(SorteiosW(I).Colonna.Length - 1 - R))
                If R <> Opostos.Grupos.Grupos.Length - 1 Then ST &= "-"
            Next
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(ST, SorteiosW(I).Numero)
        Next
    End Sub
    Sub Sub_ButtonFiltroEstOpostos_Click()

        ' The dialog works on the shared ListaFiltrosEstGeral, so this filter is put there before
        ' the dialog opens.
        ListaFiltrosEstGeral = FiltroEstOpostos

        BoxFiltroEstatisticas.PropertyNomeFiltro = "Opostos"
        ' The edited list is taken back only on OK without the "abort" marker. Any other outcome
        ' turns the filter off and empties it.
        If BoxFiltroEstatisticas.ShowDialog = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstOpostos = ListaFiltrosEstGeral

            ' The checkbox can only be used when at least one combination exists.
            If FiltroEstOpostos.ListaFiltro.Count > 0 Then
                FiltroEstOpostos.Ativa = True
                Lotofacil.CbAtivarFiltroEstOpostos.Enabled = True
                Lotofacil.CbAtivarFiltroEstOpostos.Checked = True
            End If
        Else
            FiltroEstOpostos.Ativa = False
            Lotofacil.CbAtivarFiltroEstOpostos.Enabled = False
            Lotofacil.CbAtivarFiltroEstOpostos.Checked = False

            FiltroEstOpostos.SorteioInicio = -1
            FiltroEstOpostos.SorteioFim = -1
            FiltroEstOpostos.ListaFiltro.Clear()
        End If
        ' The dialog is disposed after each use.
        BoxFiltroEstatisticas.Dispose()

    End Sub

    ''' <summary>
    ''' Reports whether the statistics filter is switched on.
    ''' </summary>
    Function ControllaFiltroEstOpostos() As Boolean
        Dim MyRit As Boolean

        If FiltroEstOpostos.Ativa Then
            MyRit = True
        Else
            MyRit = False
        End If

        Return MyRit
    End Function

    ''' <summary>
    ''' Format: the "EstOpostos" header and a count. If the count is above 0, Ativa, start and end
    ''' follow, then one line per entry such as "4|1&amp;26-26-…&amp;1500|1720". The key uses "-",
    ''' so it cannot clash with the "&amp;" and "|" separators.
    ''' </summary>
    Sub SalvaFiltroEstOpostos(ByVal SW As IO.StreamWriter)
        SW.WriteLine("EstOpostos")
        SW.WriteLine(FiltroEstOpostos.ListaFiltro.Count)

        If FiltroEstOpostos.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstOpostos.Ativa)
            SW.WriteLine(FiltroEstOpostos.SorteioInicio)
            SW.WriteLine(FiltroEstOpostos.SorteioFim)

            For I As Integer = 0 To FiltroEstOpostos.ListaFiltro.Count - 1

                Dim MyStr As String = ""
                MyStr &= FiltroEstOpostos.ListaFiltro(I).Quantidade & "|"
                MyStr &= FiltroEstOpostos.ListaFiltro(I).Selecionado & "&"
                MyStr &= FiltroEstOpostos.ListaFiltro(I).StringaEst & "&"
                For R As Integer = 0 To FiltroEstOpostos.ListaFiltro(I).ListaSorteios.Count - 1
                    MyStr &= FiltroEstOpostos.ListaFiltro(I).ListaSorteios(R)
                    If R < FiltroEstOpostos.ListaFiltro(I).ListaSorteios.Count - 1 Then MyStr &= "|"
                Next

                SW.WriteLine(MyStr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the filter and its checkbox first, so files older than 55 or with a zero count load
    ''' as an empty, disabled filter.
    ''' </summary>
    Sub CaricaFiltroEstOpostos(ByRef SR As IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)

        FiltroEstOpostos.Ativa = False
        Lotofacil.CbAtivarFiltroEstOpostos.Checked = False
        Lotofacil.CbAtivarFiltroEstOpostos.Enabled = False

        FiltroEstOpostos.SorteioInicio = -1
        FiltroEstOpostos.SorteioFim = -1
        FiltroEstOpostos.ListaFiltro.Clear()

        If VerFile >= 55 Then
            Dim MyStr As String = SR.ReadLine
            SS1 = SS1 + AdicionaSS1(MyStr)
            Dim NC As Integer = Val(SR.ReadLine)
            SS1 = SS1 & AdicionaSS1(Format(NC))

            If NC > 0 Then
                ' The saved True/False text is converted back to a Boolean.
                FiltroEstOpostos.Ativa = SR.ReadLine
                Lotofacil.CbAtivarFiltroEstOpostos.Checked = FiltroEstOpostos.Ativa
                Lotofacil.CbAtivarFiltroEstOpostos.Enabled = True
                FiltroEstOpostos.SorteioInicio = Val(SR.ReadLine)
                FiltroEstOpostos.SorteioFim = Val(SR.ReadLine)

                For I As Integer = 0 To NC - 1
                    MyStr = SR.ReadLine
                    ' Part 0 holds "Quantidade|Selecionado", part 1 the sum key and part 2 the
                    ' draw numbers.
                    Dim ArST() As String = MyStr.Split("&")
                    Dim AR() As String = ArST(0).Split("|")
                    Dim FiltroEstW As TipoFiltroEstatisticas
                    FiltroEstW.Quantidade = Val(AR(0))
                    FiltroEstW.Selecionado = Val(AR(1))
                    FiltroEstW.StringaEst = ArST(1)
                    FiltroEstW.ListaSorteios = New List(Of Integer)
                    Dim AR2() As String = ArST(2).Split("|")
                    For II As Integer = 0 To AR2.Length - 1
                        FiltroEstW.ListaSorteios.Add(Val(AR2(II)))
                    Next

                    FiltroEstOpostos.ListaFiltro.Add(FiltroEstW)
                Next

                ' If ControlarFiltroEst rejects the loaded filter, everything is reset to the
                ' empty state again.
                If Not ControlarFiltroEst(FiltroEstOpostos) Then
                    FiltroEstOpostos.Ativa = False
                    Lotofacil.CbAtivarFiltroEstOpostos.Checked = False
                    Lotofacil.CbAtivarFiltroEstOpostos.Enabled = False
                    FiltroEstOpostos.SorteioInicio = -1
                    FiltroEstOpostos.SorteioFim = -1
                    FiltroEstOpostos.ListaFiltro.Clear()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Explains why a checked draw would fail the statistics filter, or returns an empty string if
    ''' it passes.
    ''' </summary>
    Function VerificaFiltriFiltroEstOpostos(ByVal ConcN As Integer, ByVal ColSorteio As Byte()) As String
        Dim MyStr As String = ""

        If FiltroEstOpostos.Ativa Then
            ' A draw inside the start..end range used to build the statistics gets this message at
            ' once and skips the key check.
            If ConcN >= FiltroEstOpostos.SorteioInicio And ConcN <= FiltroEstOpostos.SorteioFim Then
                MyStr = "Filtro Estatísticas Opostos: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
                Return MyStr
            End If

            Dim T As String = ""
            For I As Byte = 0 To Opostos.Grupos.Op15
                T &= Format(ColSorteio(I) + ColSorteio(ColSorteio.Length - 1 - I))
                If I < Opostos.Grupos.Grupos.Length - 1 Then T &= "-"
            Next

            ' Every matching unselected entry writes MyStr, so the last such entry gives the
            ' message.
            For I As Integer = 0 To FiltroEstOpostos.ListaFiltro.Count - 1
                If FiltroEstOpostos.ListaFiltro(I).StringaEst = T Then
                    If FiltroEstOpostos.ListaFiltro(I).Selecionado = 0 Then
                        ' Cites the first draw stored for that combination.
                        Dim ST As String = Format(FiltroEstOpostos.ListaFiltro(I).ListaSorteios(0))
                        MyStr = "Filtro Estatísticas Opostos: Combinação " & T & ", saiu no sorteio " & ST & " - Combinação não selecionada." & vbCrLf
                    End If
                End If
            Next
        End If

        Return MyStr
    End Function

    ''' <summary>
    ''' The statistics filter on opposite sums is offered only for 15-number games. Other sizes
    ''' switch it off but keep its list.
    ''' </summary>
    Sub AssegnaDaDezJogoGbFiltroEstOpostos()
        If DezJogo = 15 Then
            Lotofacil.GbFiltroEstOpostos.Enabled = True
        Else
            Lotofacil.GbFiltroEstOpostos.Enabled = False
            Lotofacil.CbAtivarFiltroEstOpostos.Checked = False
            FiltroEstOpostos.Ativa = False
        End If
    End Sub

    ''' <summary>
    ''' An empty list leaves the checkbox unchecked and disabled, while the button that opens the
    ''' dialog is enabled in every case.
    ''' </summary>
    Sub AssegnaDaEstatisticaCarregadaEstOpostos()
        If FiltroEstOpostos.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstOpostos.Checked = False
            Lotofacil.CbAtivarFiltroEstOpostos.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstOpostos.Enabled = True
    End Sub

End Module
