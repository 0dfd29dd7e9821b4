''' <summary>
''' Builds and runs a panel of 59 clickable labels, one per way of splitting a game's numbers across
''' three groups (DezCol1, DezCol2, DezCol3), shown as titles such as "6.5.4". DisegnaNaipesColunas
''' creates the labels once, then AssegnaTitoloNaipesColunas fills NaipesColunas.Filtro titles, and
''' AssegnaValoriNaipesColunas counts how often past draws hit each title. Clicking a label toggles
''' its Filtro01 selection, and ControllaNaipesColunas keeps NaipesColunas.Attivo in step with those
''' selections. ElaboraNaipesColunas and VerificaFiltriNaipesColunas then test a combination against
''' the selected titles. SalvaNaipesColunas and CaricaNaipesColunas persist the selections as one
''' string of digits.
''' </summary>
Module M_NaipesColunas
    Public Sub DisegnaNaipesColunas()
        ' Pixel sizes for the count label (50x20) and its title label (60 wide, placed 3 px after
        ' the count label).
        Dim NaipeColW As Integer = 50
        Dim NaipeColH As Integer = 20
        Dim NaipeColTW As Integer = 60
        Dim NaipeColTH As Integer = 3

        ' Horizontal step between columns is label width plus WTot, so 50 + 63 = 113 px; HTot is
        ' the vertical gap between rows.
        Dim WTot As Integer = NaipeColTW + NaipeColTH
        Dim HTot As Integer = 7
        Dim NaipeX As Integer = 20
        Dim NaipeY As Integer = 1
        Dim yOrg As Integer = 1

        Dim Freccia As New PictureBox

        With Freccia
            .Name = "FrecciaNaCo"
            .Image = My.Resources.freccia
            .Size = New Size(16 * FW, 20 * FH)
            .SizeMode = PictureBoxSizeMode.CenterImage
            .BorderStyle = BorderStyle.None
            .Cursor = Cursors.Hand
            .Location = New Point(1 * FW, NaipeY * FH)
            ' The arrow shares its click handler with the statistics box and stays hidden until
            ' AssegnaValoriNaipesColunas positions it next to a label.
            AddHandler Freccia.Click, AddressOf Lotofacil.BoxEst_Click

            .Visible = False
            Lotofacil.PanelNaipesColunas.Controls.Add(Freccia)
        End With


        ' Creates 59 label pairs, matching the 0 To 58 loops used by every other method here,
        ' which find them again by the names "NaipeCo" & index and "NaipeTCo" & index.
        For l As Byte = 0 To 58

            Dim NaipeCol As New Label
            NaipeCol.Name = "NaipeCo" & l
            ' AccessibleName holds the index, so click and hover handlers can read it back with
            ' Val and get the Filtro entry.
            NaipeCol.AccessibleName = l
            NaipeCol.Size = New Size(NaipeColW, NaipeColH)
            NaipeCol.Location = New Point(NaipeX, NaipeY)
            NaipeCol.TextAlign = ContentAlignment.MiddleCenter
            NaipeCol.AutoSize = False
            NaipeCol.BorderStyle = BorderStyle.FixedSingle
            NaipeCol.Cursor = Cursors.Hand

            AddHandler NaipeCol.Click, AddressOf NaipesColunas_Click

            Lotofacil.PanelNaipesColunas.Controls.Add(NaipeCol)

            Dim NaipeColT As New Label
            NaipeColT.Name = "NaipeTCo" & l
            NaipeColT.AccessibleName = l
            NaipeColT.Size = New Size(NaipeColTW, NaipeColH)
            ' The title sits just right of its count label, e.g. for X = 20 at 20 + 50 + 3 = 73.
            NaipeColT.Location = New Point(NaipeX + NaipeColW + NaipeColTH, NaipeY)
            NaipeColT.TextAlign = ContentAlignment.MiddleLeft
            NaipeColT.AutoSize = False
            Lotofacil.PanelNaipesColunas.Controls.Add(NaipeColT)

            ' Each row moves down by 20 + 7 = 27 px.
            NaipeY = NaipeY + (NaipeColH + HTot)
            ' After every tenth label a new column starts: label 10 goes to X = 133, Y = 1 and
            ' label 20 to X = 246, Y = 1.
            If (l + 1) Mod 10 = 0 Then
                NaipeX = NaipeX + (NaipeColW + WTot)
                NaipeY = yOrg
            End If

        Next
        ' Titles must be assigned before colours, since the titles also decide which labels stay
        ' visible.
        AssegnaTitoloNaipesColunas()

        AssegnaNaipesColunas()

    End Sub
    Public Sub NaipesColunas_Click(sender As Object, e As EventArgs)

        ' The label's index into NaipesColunas.Filtro, taken from its AccessibleName.
        Dim j As Byte = Val(sender.AccessibleName)

        ' While a statistics box is open, a click lists the draws for that title instead of
        ' changing the selection.
        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            Dim Filtro As String = Format(NaipesColunas.Filtro(j).Titolo, "")

            Dim StrSorteio As String = ""
            ' Collects every draw in BoxEstatisticas.Lista whose Estatistica string equals the
            ' clicked title, one per line.
            For i = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(i).Estatistica = Filtro Then
                    StrSorteio += BoxEstatisticas.Lista(i).Sorteio & vbNewLine
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = StrSorteio
            BoxEstatisticasSorteios.Show()
        Else
            ' Guards against label indexes past the end of the Filtro array.
            If j < NaipesColunas.Filtro.Length Then

                ' Filtro01 flips between 0 (Bisque, not selected) and 1 (Tomato, selected).
                If NaipesColunas.Filtro(j).Filtro01 = 0 Then
                    NaipesColunas.Filtro(j).Filtro01 = 1
                    sender.BackColor = Color.Tomato
                Else
                    NaipesColunas.Filtro(j).Filtro01 = 0
                    sender.BackColor = Color.Bisque
                End If
            End If

            ' Flags the system as changed so the new selection is known to need saving.
            SistemaModificatoLF = True
        End If
        ' Runs in both branches, after the selection has been updated.
        M_ControllaNaipesColunas()

    End Sub
    Public Sub AssegnaValoriNaipesColunas()

        Dim TestoBoxNaipes As String
        Dim StringaSplit As String
        Dim JMax As Byte

        ' Needs both the draws and the group arrays loaded; otherwise the labels are left as they
        ' were.
        If IsNothing(Sorteios) = False AndAlso Not IsNothing(NaipesColunas.DezCol1) Then

            Dim NaipeLab As Label
            For j As Byte = 0 To 58
                NaipeLab = New Label
                NaipeLab = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & j)
                NaipeLab.Text = ""
                NaipeLab.ForeColor = Color.Black
                ' Handlers are removed before being re-added further down, so repeated refreshes
                ' do not attach them twice to the same label.
                RemoveHandler NaipeLab.MouseEnter, AddressOf MouseSopraLabelNaipesColunas_MouseEnter
                RemoveHandler NaipeLab.MouseLeave, AddressOf MouseEsceDaLabelNaipesColunas_MouseLeave

                NaipesColunas.Filtro(j).Estat = 0
            Next

            ' Counts are only computed for 15-number games; for other sizes the labels stay blank
            ' and the arrow is hidden.
            If DezJogo <> 15 Then
                Dim Freccia As New PictureBox
                Freccia = Lotofacil.PanelNaipesColunas.Controls("FrecciaNaCo")
                Freccia.Visible = False

                Exit Sub
            End If

            TestoBoxNaipes = "Naipes dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbNewLine & vbNewLine
            StringaSplit = ""


            For i = 0 To Sorteios.Length - 1

                ' Only draws accepted by AssegnaNumeroSorteioBenete are counted.
                If AssegnaNumeroSorteioBenete(Sorteios(i).Numero) = True Then

                    Dim Naipe1 As Byte = 0
                    ' Counts how many of the draw's numbers fall in each group; e.g. 6 in DezCol1,
                    ' 5 in DezCol2 and 4 in DezCol3 give the pattern "6.5.4".
                    For k As Byte = 0 To NaipesColunas.DezCol1.Length - 1
                        Dim Pos As Integer = Array.IndexOf(Sorteios(i).Colonna, NaipesColunas.DezCol1(k))

                        If Pos <> -1 Then
                            Naipe1 += 1
                        End If
                    Next

                    Dim Naipe2 As Byte = 0
                    For k As Byte = 0 To NaipesColunas.DezCol2.Length - 1
                        Dim Pos As Integer = Array.IndexOf(Sorteios(i).Colonna, NaipesColunas.DezCol2(k))

                        If Pos <> -1 Then
                            Naipe2 += 1
                        End If
                    Next

                    Dim Naipe3 As Byte = 0
                    For k As Byte = 0 To NaipesColunas.DezCol3.Length - 1
                        Dim Pos As Integer = Array.IndexOf(Sorteios(i).Colonna, NaipesColunas.DezCol3(k))

                        If Pos <> -1 Then
                            Naipe3 += 1
                        End If
                    Next

                    Dim StrNaipe As String = Format(Naipe1, "") & "." & Format(Naipe2, "") & "." & Format(Naipe3, "")

                    ' Adds one to the first Filtro entry whose title equals the pattern; JMax
                    ' keeps the index of the last draw that matched.
                    For jNaipe As Byte = 0 To NaipesColunas.Filtro.Length - 1
                        If StrNaipe = NaipesColunas.Filtro(jNaipe).Titolo Then
                            NaipesColunas.Filtro(jNaipe).Estat += 1
                            JMax = jNaipe
                            Exit For
                        End If
                    Next

                    ' The label of the final draw's pattern is coloured red.
                    If i = Sorteios.Length - 1 Then

                        Dim Naipe As New Label

                        Naipe = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & JMax)
                        Naipe.ForeColor = Color.Red
                    End If


                    ' Only the last UltimosConc draws are recorded, e.g. draw 7 with "6.5.4"
                    ' becomes "   7 -   6.5.4|".
                    If i + Lotofacil.UltimosConc >= Sorteios.Length Then
                        StringaSplit = StringaSplit & Format(Sorteios(i).Numero, "").PadLeft(4) & " -   " & Format(StrNaipe, "").PadLeft(2) & "|"
                    End If
                End If


            Next

            Dim Separatore1 As String() = New String() {"|"}

            Dim Stringhe As String() = StringaSplit.Split(Separatore1, StringSplitOptions.RemoveEmptyEntries)

            ' Walks the entries backwards so the newest draw comes first.
            For k = Stringhe.Length - 1 To 0 Step -1
                TestoBoxNaipes = TestoBoxNaipes & Stringhe(k) & vbNewLine
            Next


            Dim NaipeLabEx As New Label
            NaipeLabEx = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & JMax)

            Dim FrecciaEx As New PictureBox
            FrecciaEx = Lotofacil.PanelNaipesColunas.Controls("FrecciaNaCo")

            FrecciaEx.AccessibleDescription = "Naipes Colunas"
            ' Places the arrow 19 px left of the label for the last counted pattern, on the same
            ' row.
            FrecciaEx.Location = New Point(NaipeLabEx.Location.X - 19, NaipeLabEx.Location.Y)


            FrecciaEx.Visible = True

            For j As Byte = 0 To NaipesColunas.Filtro.Length - 1
                NaipeLab = New Label
                NaipeLab = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & j)
                ' Entries with no title get an empty label instead of a zero count.
                If NaipesColunas.Filtro(j).Titolo = "" Then
                    NaipeLab.Text = ""
                Else
                    NaipeLab.Text = NaipesColunas.Filtro(j).Estat
                End If

                ' Must run after Text is set, because the tooltip text is built from the label's
                ' current count.
                NaipeLab.AccessibleDescription = ScriveToolTipTextNaipesColunas(j)

                AddHandler NaipeLab.MouseEnter, AddressOf MouseSopraLabelNaipesColunas_MouseEnter
                AddHandler NaipeLab.MouseLeave, AddressOf MouseEsceDaLabelNaipesColunas_MouseLeave
            Next
            Lotofacil.LLExemploNaipesColunas.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' Returns "Naipes Colunas@" followed by one "Numero*a.b.c|" entry per draw, e.g. "Naipes
    ''' Colunas@101*6.5.4|102*5.5.5|". Unlike AssegnaValoriNaipesColunas, it skips the
    ''' AssegnaNumeroSorteioBenete check and does not depend on the game size.
    ''' </summary>
    Public Function CreaBoxEstatisticaNaipesColunas() As String
        Dim Titolo As String = "Naipes Colunas"
        Dim TestoBox As String = ""

        Dim NaipesColunasEx As String
        Dim ColSorteio() As TipoSorteios

        ' When EstatisticaJalraniaAttiva is set, the draws are taken from SorteiosJalrania.
        If EstatisticaJalraniaAttiva = True Then
            ColSorteio = SorteiosJalrania
        Else
            ColSorteio = Sorteios
        End If

        For i = 0 To ColSorteio.Length - 1
            Dim Naipe1 As Byte = 0
            For k As Byte = 0 To NaipesColunas.DezCol1.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio(i).Colonna, NaipesColunas.DezCol1(k))

                If Pos <> -1 Then
                    Naipe1 += 1
                End If
            Next

            Dim Naipe2 As Byte = 0
            For k As Byte = 0 To NaipesColunas.DezCol2.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio(i).Colonna, NaipesColunas.DezCol2(k))

                If Pos <> -1 Then
                    Naipe2 += 1
                End If
            Next

            Dim Naipe3 As Byte = 0
            For k As Byte = 0 To NaipesColunas.DezCol3.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio(i).Colonna, NaipesColunas.DezCol3(k))

                If Pos <> -1 Then
                    Naipe3 += 1
                End If
            Next

            NaipesColunasEx = Format(Naipe1, "") & "." & Format(Naipe2, "") & "." & Format(Naipe3, "")
            TestoBox = TestoBox & Format(ColSorteio(i).Numero, "") & "*" & Format(NaipesColunasEx, "") & "|"
        Next

        Return Titolo & "@" & TestoBox
    End Function

    Public Sub MouseEsceDaLabelNaipesColunas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneNaipesColunas.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the description stored by AssegnaValoriNaipesColunas for the label under the mouse;
    ''' any exception is passed to InviaEmailErrori rather than thrown.
    ''' </summary>
    Public Sub MouseSopraLabelNaipesColunas_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim j As Byte = Val(sender.AccessibleName)

            Dim Naipe As New Label
            Naipe = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & j)
            Lotofacil.LabelDescrizioneNaipesColunas.Text = Naipe.AccessibleDescription

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the hover text for label C from its count and its title label; a blank count gives an
    ''' empty string.
    ''' </summary>
    Public Function ScriveToolTipTextNaipesColunas(C As Byte) As String
        Dim TestoTooltip As String = ""
        Dim Naipe As New Label
        Naipe = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & C)

        If Trim(Naipe.Text) <> "" Then
            Dim Num As Integer = Val(Naipe.Text)
            Dim Testo As String

            Dim NaipeT As New Label
            NaipeT = Lotofacil.PanelNaipesColunas.Controls("NaipeTCo" & C)

            ' A count of 1 uses the singular "concurso" and any other count uses "concursos"; zero
            ' gets its own wording.
            If Num = 1 Then
                Testo = "concurso"
            Else
                Testo = "concursos"
            End If

            If Num = 0 Then
                TestoTooltip = "   Em nenhum concurso a combinação de quantidade de dezenas nos três naipes foi " & NaipeT.Text
            Else
                TestoTooltip = "   Em " & Naipe.Text & " " & Testo & " a combinação de quantidades de dezenas nos três naipes foi " & NaipeT.Text
            End If
        End If

        Return TestoTooltip
    End Function
    ''' <summary>
    ''' Paints every label from its Filtro01 state: Tomato for 1, Bisque for anything else.
    ''' </summary>
    Public Sub AssegnaNaipesColunas()

        For l As Byte = 0 To 58
            Dim Naipe As New Label
            Naipe = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & l)
            If NaipesColunas.Filtro(l).Filtro01 = 0 Then
                Naipe.BackColor = Color.Bisque
            Else
                Naipe.BackColor = Color.Tomato
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the titles for the current DezJogo; any exception is silently ignored.
    ''' </summary>
    Public Sub AssegnaTitoloNaipesColunas()
        Try
            For l As Byte = 0 To 58
                Dim NaipeT As New Label
                NaipeT = Lotofacil.PanelNaipesColunas.Controls("NaipeTCo" & l)
                ' A missing title label means the panel has not been built yet, so nothing is
                ' changed.
                If IsNothing(NaipeT) Then

                    Exit Sub
                End If

                NaipeT.Text = ""
                NaipesColunas.Filtro(l).Titolo = ""
            Next

            Dim ConteggioFiltri As Integer = 0
            ' Loop bounds include each array's length, since a group can hold from zero up to all
            ' of its numbers.
            For i As Byte = 0 To NaipesColunas.DezCol1.Length
                For j As Byte = 0 To NaipesColunas.DezCol2.Length
                    For k As Byte = 0 To NaipesColunas.DezCol3.Length
                        ' Titles are written in ascending i, then j, then k order; e.g. with
                        ' DezJogo = 3 and each group holding at least 3 numbers, the order is
                        ' 0.0.3, 0.1.2, 0.2.1, 0.3.0, 1.0.2 and so on, 10 titles in all.
                        If i + j + k = DezJogo Then
                            NaipesColunas.Filtro(ConteggioFiltri).Titolo = Format(i, "") & "." & Format(j, "") & "." & Format(k, "")
                            Dim NaipeT As New Label
                            NaipeT = Lotofacil.PanelNaipesColunas.Controls("NaipeTCo" & ConteggioFiltri)
                            NaipeT.Text = Format(i, "") & "." & Format(j, "") & "." & Format(k, "")
                            ConteggioFiltri += 1
                        End If

                    Next
                Next
            Next

            ' Labels past the last valid title are hidden and cleared.
            For N As Byte = 0 To 58
                Dim Naipe As New Label
                Naipe = Lotofacil.PanelNaipesColunas.Controls("NaipeCo" & N)
                If N < ConteggioFiltri Then
                    Naipe.Visible = True
                Else
                    Naipe.Visible = False
                    Naipe.Text = ""
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets NaipesColunas.Attivo to True when at least one entry is selected, and returns that same
    ''' value.
    ''' </summary>
    Public Function ControllaNaipesColunas() As Boolean
        Dim Attivo As Boolean = False
        NaipesColunas.Attivo = False

        For i As Byte = 0 To NaipesColunas.Filtro.Length - 1
            If NaipesColunas.Filtro(i).Filtro01 = 1 Then
                NaipesColunas.Attivo = True
                Attivo = True

                Exit For
            End If
        Next

        Return Attivo
    End Function
    ''' <summary>
    ''' Returns False only when the filter is active and the pattern of Col2 matches a title whose
    ''' entry is not selected. A pattern with no matching title passes, and so does an inactive
    ''' filter.
    ''' </summary>
    Public Function ElaboraNaipesColunas(Col2() As Byte) As Boolean
        Dim ValoreritornoTrue = True 'Inizializzo la variabile che mi resituisce il TRUE o il FALSE 

        ' Depends on Attivo being current, so ControllaNaipesColunas must have run after the last
        ' change to the selection.
        If NaipesColunas.Attivo = True Then
            Dim Naipe1 As Byte = 0
            Dim Naipe2 As Byte = 0
            Dim Naipe3 As Byte = 0
            For i As Byte = 0 To NaipesColunas.DezCol1.Length - 1
                Dim Pos As Integer = Array.IndexOf(Col2, NaipesColunas.DezCol1(i))

                If Pos <> -1 Then
                    Naipe1 += 1
                End If
            Next

            For i As Byte = 0 To NaipesColunas.DezCol2.Length - 1
                Dim Pos As Integer = Array.IndexOf(Col2, NaipesColunas.DezCol2(i))

                If Pos <> -1 Then
                    Naipe2 += 1
                End If
            Next

            For i As Byte = 0 To NaipesColunas.DezCol3.Length - 1
                Dim Pos As Integer = Array.IndexOf(Col2, NaipesColunas.DezCol3(i))

                If Pos <> -1 Then
                    Naipe3 += 1
                End If
            Next

            Dim StrNaipesFilter As String = Format(Naipe1, "") & "." & Format(Naipe2, "") & "." & Format(Naipe3, "")

            ' Only the first title matching the pattern is checked; e.g. "5.5.5" with Filtro01 = 0
            ' gives False.
            For j As Byte = 0 To NaipesColunas.Filtro.Length - 1
                If StrNaipesFilter = NaipesColunas.Filtro(j).Titolo Then
                    If NaipesColunas.Filtro(j).Filtro01 = 1 Then
                        ValoreritornoTrue = True
                        Exit For
                    Else
                        ValoreritornoTrue = False
                        Exit For
                    End If
                End If
            Next

        End If

        Return ValoreritornoTrue
    End Function

    ''' <summary>
    ''' Files of version 63 or later hold the header line written by SalvaNaipesColunas, then one
    ''' digit per entry; older files clear every selection.
    ''' </summary>
    Public Sub CaricaNaipesColunas(ByRef SR As System.IO.StreamReader, verFile As Integer, ByRef SS1 As String)
        If verFile >= 63 Then
            Dim Filtro As String

            ' The first read skips the header line, and the second read gets the digit string.
            Filtro = SR.ReadLine
            Filtro = SR.ReadLine

            ' Character i sets entry i, so "0010" selects only entry 2.
            For i As Byte = 0 To Filtro.Length - 1
                NaipesColunas.Filtro(i).Filtro01 = Val(Filtro(i))
            Next
        Else
            For i As Byte = 0 To NaipesColunas.Filtro.Length - 1
                NaipesColunas.Filtro(i).Filtro01 = 0
            Next
        End If
        ' Titles come first because the counts match on Titolo, and colours are applied last from
        ' the loaded selections.
        AssegnaTitoloNaipesColunas()
        AssegnaValoriNaipesColunas()
        AssegnaNaipesColunas()
    End Sub
    ''' <summary>
    ''' Writes a header line and then one Filtro01 digit per entry, the layout that
    ''' CaricaNaipesColunas reads back.
    ''' </summary>
    Public Sub SalvaNaipesColunas(SW As System.IO.StreamWriter)
        Dim Filtro As String

        SW.WriteLine("Naipes Colunas")

        Filtro = ""

        For i As Byte = 0 To NaipesColunas.Filtro.Length - 1
            Filtro = Filtro & Format(NaipesColunas.Filtro(i).Filtro01, "")
        Next

        SW.WriteLine(Filtro)

    End Sub
    ''' <summary>
    ''' Returns one message line when the draw's pattern matches an unselected title, and an empty
    ''' string otherwise or when the filter is inactive.
    ''' </summary>
    Public Function VerificaFiltriNaipesColunas(ColSorteio() As Byte) As String
        Dim TestoFiltroEx As String = ""

        If NaipesColunas.Attivo = True Then

            '----------NAIPES COLUNAS------------------------------------------
            Dim Naipe1 As Byte = 0
            Dim Naipe2 As Byte = 0
            Dim Naipe3 As Byte = 0
            For i As Byte = 0 To NaipesColunas.DezCol1.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio, NaipesColunas.DezCol1(i))

                If Pos <> -1 Then
                    Naipe1 += 1
                End If
            Next

            For i As Byte = 0 To NaipesColunas.DezCol2.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio, NaipesColunas.DezCol2(i))

                If Pos <> -1 Then
                    Naipe2 += 1
                End If
            Next

            For i As Byte = 0 To NaipesColunas.DezCol3.Length - 1
                Dim Pos As Integer = Array.IndexOf(ColSorteio, NaipesColunas.DezCol3(i))

                If Pos <> -1 Then
                    Naipe3 += 1
                End If
            Next

            Dim StrNaipeSorteio As String = Format(Naipe1, "") & "." & Format(Naipe2, "") & "." & Format(Naipe3, "")

            For i As Byte = 0 To NaipesColunas.Filtro.Length - 1
                If StrNaipeSorteio = NaipesColunas.Filtro(i).Titolo Then
                    If NaipesColunas.Filtro(i).Filtro01 = 0 Then

                        ' The message includes the number of selected entries, taken from
                        ' VerificaFiltri.QuantidadeNaipesColunas, and the pattern the draw
                        ' actually produced.
                        TestoFiltroEx += "Naipes Colunas - Selecionados " & VerificaFiltri.QuantidadeNaipesColunas() & " - No sorteio saiu " & StrNaipeSorteio & vbNewLine
                    End If
                End If
            Next
        End If
        '----------------------------------------------------------------------------

        Return TestoFiltroEx
    End Function
End Module
