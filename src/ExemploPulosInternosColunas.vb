''' <summary>
''' Shows, for one draw picked with NUD, a grid of the numbers 1 to 25 in five columns (column c
''' holds c, c+5, c+10, c+15 and c+20) and counts each column's pulos internos: unmarked cells met
''' after the first marked one. Two label panels are built once at load and refilled on every NUD
''' change: one marks how many columns have each gap count, the other marks the total over all five
''' columns. Hovering a marked label stores its value in Qpulos or QpulosTotais and repaints
''' PbDezenas, which recomputes the gaps and outlines the matching cells. Leaving the label resets
''' the field to 99.
''' </summary>
Public Class ExemploPulosInternosColunas
    Dim StringFormat As New StringFormat
    Dim Penna As New Pen(Color.Tomato, 2)
    ''' <summary>
    ''' 99 means no grid label is hovered; PbDezenas_Paint compares this field with each column's
    ''' gap count to choose which cells to outline.
    ''' </summary>
    Dim Qpulos As Byte = 99 'Qundo mouse esce il valore trovato, legge da Sorteio o esce' da Pulosinterni(default)
    ''' <summary>
    ''' Any value other than 99 makes Paint outline the gap cells of every column, whatever their
    ''' count.
    ''' </summary>
    Dim QpulosTotais As Byte = 99 'Quando mouse esce da pulosTotali

    Private Sub ExemploPulosInternosColunas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Penna.Dispose()
        Dispose()
    End Sub
    ''' <summary>
    ''' The panels are built before AssegnaNud because setting the NUD value raises ValueChanged,
    ''' which fills labels that it finds by name inside those panels.
    ''' </summary>
    Private Sub ExemploPulosInternosColunas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StringFormat.LineAlignment = StringAlignment.Center
        StringFormat.Alignment = StringAlignment.Center
        DisegnaPulosInternosColunas()
        DisegnaPulosInternosColunasTotais()
        AssegnaNud()
    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' NUD is 1-based while Sorteios is 0-based, so every lookup uses NUD.Value - 1; starting at
    ''' Sorteios.Length selects the last draw.
    ''' </summary>
    Public Sub AssegnaNud()
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length
    End Sub
    Private Sub NUD_Click(sender As Object, e As EventArgs) Handles NUD.Click
        ' ValueChanged refills the two panels and repaints the number grid, which is repainted here too.
        PbDezenas.Refresh()
    End Sub
    ''' <summary>
    ''' Every change of the selected draw recomputes both panels from scratch before the grid is
    ''' redrawn.
    ''' </summary>
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        AssegnaValoriPulosInternosColunas()
        AssegnaValoriPulosInternosColunasTotais()
        PbDezenas.Refresh()
    End Sub
    ''' <summary>
    ''' Draws five columns of five 35×25 cells, 6 pixels apart, and recomputes each column's gaps
    ''' with the same scan as AssegnaValoriPulosInternosColunas, so the outlines agree with the
    ''' marked labels.
    ''' </summary>
    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint
        Dim X As Integer = 5
        Dim Y As Integer = 5 + 30
        Dim AW As Integer = 35
        Dim AH As Integer = 25
        Dim V1 As Integer = 6
        Dim EW As Integer = 2
        For Colonna As Byte = 1 To 5
            ' Trova i num uguali per ogni Colonna
            Dim Sorteio(4) As Byte
            Dim C As Byte = 0
            Dim inizio As Boolean = False
            Y = 5
            ' For Colonna = 2 this gives 2, 7, 12, 17, 22 from top to bottom; Sorteio records 1
            ' where the number is in the draw's Colonna array.
            For NCorrispondente As Byte = Colonna To Colonna + 20 Step 5
                Dim RC As New Rectangle(X, Y, AW, AH)
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, NCorrispondente) = -1 Then
                    Sorteio(C) = 0
                    e.Graphics.FillRectangle(Brushes.Lavender, RC)
                Else
                    Sorteio(C) = 1
                    e.Graphics.FillRectangle(Brushes.SkyBlue, RC)
                End If
                C += 1
                e.Graphics.DrawRectangle(Pens.Black, RC)
                Using Fnt As New Font("arial", 10, FontStyle.Regular)
                    e.Graphics.DrawString(NCorrispondente, Fnt, Brushes.Black, RC, StringFormat)
                End Using
                'Prossimo rettangolo sotto
                Y = Y + AH + V1
            Next

            ' PulosInterni starts all 1 and gets 0 at each gap index. A zero before the first 1 is
            ' never a gap because inizio is still False, and the scan stops at the first zero for
            ' which UltimoUmExiste returns False.
            Dim PulosInterni() As Byte = {1, 1, 1, 1, 1}
            Dim QPuliCorrenti As Byte = 0
            For j As Byte = 0 To Sorteio.Length - 1
                If Sorteio(j) = 1 Then
                    inizio = True
                End If
                If inizio And Sorteio(j) = 0 Then
                    If Not UltimoUmExiste(Sorteio, j) Then
                        'se non esiste un 'uno' allora siamo all'ultima cifra o alle cifre sucessive quindi esce dal ciclo.
                        Exit For
                    End If
                    PulosInterni(j) = 0
                    QPuliCorrenti += 1
                End If
            Next
            Y = 5
            ' Hovering the 0-gaps row outlines whole columns that have no gaps, since such columns
            ' have no gap cell to frame individually.
            If Qpulos = 0 And QPuliCorrenti = 0 And QpulosTotais = 99 Then
                ' The frame covers five cells and four spacings plus a 2-pixel margin on each
                ' side: 5*25 + 4*6 + 4 = 153 pixels high.
                Dim RC As New Rectangle(X - EW, Y - EW, AW + (EW * 2), (AH * 5) + (V1 * 4) + (EW * 2))
                e.Graphics.DrawRectangle(Penna, RC)
            ElseIf Qpulos = QPuliCorrenti Or QpulosTotais <> 99 Then
                ' Y advances one cell per index so each frame lands on the cell at position k.
                For k As Byte = 0 To PulosInterni.Length - 1
                    If PulosInterni(k) = 0 Then
                        Dim RC As New Rectangle(X - EW, Y - EW, AW + (EW * 2), AH + (EW * 2))
                        e.Graphics.DrawRectangle(Penna, RC)
                    End If
                    Y = Y + AH + V1
                Next
            End If
            ' The next column starts 41 pixels to the right (35 + 6).
            X = X + AW + V1
        Next
    End Sub
    ''' <summary>
    ''' Builds the grid once: a header row numbering the QuantidadeDeGrupos columns, then one row
    ''' per Grupos entry with a caption and empty cells named LpulosI + row + column. AccessibleName
    ''' holds the same two indices, whose first character MouseEnter reads back as the gap count.
    ''' </summary>
    Public Sub DisegnaPulosInternosColunas()
        Me.PanelPulosInternosColunas.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim MX As Integer = 215 'Margine sinistro Testo QuantitaSorteggi
        Dim X As Integer = 0
        Dim Y As Integer = 1
        ' Cells start 5 pixels past the 215-pixel caption column, and the first data row sits just
        ' under the header row, at 1 + 20 + 2 = 23.
        X = X + MX + 5
        Y = 1 + H + EW
        'Crea label testate colonne
        For t As Byte = 0 To PulosInternosColunas.Grupos(0).QuantidadeDeGrupos.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(W, H)
            Lc.Location = New Point(X, 1)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            PanelPulosInternosColunas.Controls.Add(Lc)
            X = X + W + EW
        Next

        'Crea le label delle righe per ogni quantita' di pulos
        Dim N As Byte = 1
        For i As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
            Dim Lc As New Label
            Dim Testo As String
            ' Singular noun only for row 1.
            If i = 1 Then Testo = " pulo" Else Testo = " pulos"
            Lc.Text = "Quantidade de colunas com " & i & Testo
            N = N + 3
            Lc.TextAlign = ContentAlignment.MiddleLeft
            Lc.Padding = New Padding(10, 0, 0, 0)
            Lc.Size = New Size(MX, H)
            Lc.Location = New Point(0, Y)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            PanelPulosInternosColunas.Controls.Add(Lc)

            ' X is reset for each row so every row's cells line up under the header labels.
            X = 0 + MX + 5
            For j As Byte = 0 To PulosInternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lq As New Label

                Lq.Name = "LpulosI" & i & j
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W, H)
                Lq.Location = New Point(X, Y)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.BackColor = Color.Bisque
                Lq.Cursor = Cursors.Hand
                PanelPulosInternosColunas.Controls.Add(Lq)
                X = X + W + EW
            Next
            Y = Y + H + EW
        Next
    End Sub
    ''' <summary>
    ''' Clears the whole grid, then counts gaps per column for the selected draw; Tot(g) ends as the
    ''' number of columns with g gaps, and in each row g the cell at column Tot(g) is marked.
    ''' </summary>
    Public Sub AssegnaValoriPulosInternosColunas()
        Try
            If Not IsNothing(Sorteios) Then
                'Svuota e disattiva la proprieta' MouseEnter/MouseLeave nell'intera griglia (Giusto per fare pulizia)
                For r As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
                    For c As Byte = 0 To PulosInternosColunas.Grupos(r).QuantidadeDeGrupos.Length - 1
                        Dim Llc As New Label
                        Llc = CType(Me.PanelPulosInternosColunas.Controls("LpulosI" & r & c), Label)
                        ' Handlers are removed on every refill because AddHandler below runs again
                        ' each time, so a label keeps at most one pair.
                        RemoveHandler Llc.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunas_MouseEnter
                        RemoveHandler Llc.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunas_MouseLeave
                        Llc.Text = ""
                        Llc.Cursor = Cursors.Default
                        Llc.ForeColor = Color.Black
                    Next
                Next

                ' When AssegnaNumeroSorteioWelsavio returns False nothing is marked and the grid
                ' stays blank.
                If AssegnaNumeroSorteioWelsavio(Sorteios(NUD.Value - 1).Numero) Then
                    ' Tot is indexed by a column's gap count, so it has slots for counts 0 to 3.
                    Dim Tot(3) As Byte
                    'ricerca dei Pulos internos
                    Dim n As Byte = 1
                    For n = 1 To 5
                        'Trova i num uguali per ogni Colonna
                        Dim Sorteio(4) As Byte
                        Dim Z As Byte = 0
                        For NCorrispondente As Byte = n To n + 20 Step 5
                            If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, NCorrispondente) = -1 Then
                                Sorteio(Z) = 0
                            Else
                                Sorteio(Z) = 1
                            End If
                            Z += 1
                        Next

                        Dim PulosInterni() As Byte = {1, 1, 1, 1, 1}
                        Dim QPuliCorrenti As Byte = 0
                        Dim inizio As Boolean = False
                        For j As Byte = 0 To Sorteio.Length - 1
                            If Sorteio(j) = 1 Then
                                inizio = True
                            End If
                            If inizio And Sorteio(j) = 0 Then
                                If Not UltimoUmExiste(Sorteio, j) Then
                                    'se non esiste un 'uno' allora siamo all'ultima cifra o alle cifre sucessive quindi esce dal ciclo.
                                    Exit For
                                End If
                                PulosInterni(j) = 0
                                QPuliCorrenti += 1
                            End If
                        Next
                        ' One increment per column, so the Tot values always add up to 5.
                        Tot(QPuliCorrenti) += 1
                    Next
                    'Assegna ad ogni label Il valore della quantita' di pulos nella specifica colonna 
                    For j As Byte = 0 To Tot.Length - 1
                        Dim L As New Label
                        L = CType(Me.PanelPulosInternosColunas.Controls("LpulosI" & j & Tot(j)), Label)
                        L.Text = "X"
                        L.Cursor = Cursors.Hand
                        ' The description is built after Text is set to X, because
                        ' ScriveToolTipTextPulosInternosColunas returns an empty string for a
                        ' label with blank text.
                        L.AccessibleDescription = ScriveToolTipTextPulosInternosColunas(L, j, Tot(j))
                        'Disattiva prima di riassegnare, cosi' non genera mouse enter/leave multiplo dopo la riassegnazione
                        AddHandler L.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunas_MouseEnter
                        AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunas_MouseLeave
                    Next
                End If
            End If
        Catch ex As Exception
            ' An exception here is passed to InviaEmailErrori and the rest of the refill is
            ' skipped.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Resetting Qpulos to 99 makes the next paint draw no outlines driven by this grid.
    ''' </summary>
    Public Sub MouseEsceDaLabelPulosInternosColunas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePulosInternosColunas.Text = ""
        Qpulos = 99
        PbDezenas.Refresh()
    End Sub
    Public Sub MouseSopraLabelPulosInternosColunas_MouseEnter(sender As Object, e As EventArgs)
        LabelDescrizionePulosInternosColunas.Text = sender.AccessibleDescription
        'Assegno A Qpulos Il Pulosinterni Che Corrisponde a questa label
        Qpulos = Val(sender.AccessibleName(0))
        PbDezenas.Refresh()
    End Sub
    ''' <summary>
    ''' Returns an empty string when the label is blank; otherwise picks one of three sentences by P
    ''' and C. The C = 0 sentence is used when a row's marked cell is column 0, meaning no column
    ''' had P gaps.
    ''' </summary>
    Public Function ScriveToolTipTextPulosInternosColunas(L As Label, P As Byte, C As Byte) As String
        'P e' il numero di pulos corrente.
        'C e' il numero di colonne che hanno un determinato numero di pulo.
        Dim Testo As String = ""
        Dim Plurale1 As String
        Dim Plurale2 As String
        If P = 1 Then
            Plurale1 = " pulo"
        Else
            Plurale1 = " pulos"
        End If
        If C = 1 Then
            Plurale2 = " coluna"
        Else
            Plurale2 = " colunas"
        End If

        If Trim(L.Text) <> "" Then
            If P = 0 Then
                Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & C & Plurale2 & " sem pulos internos"
            Else
                If C = 0 Then
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma coluna onde a quantidade de pulos internos foi de " & P & Plurale1
                Else
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & C & Plurale2 & " onde a quantidade de pulos internos foi de " & P & Plurale1
                End If
            End If
        End If
        Return Testo
    End Function
    ''' <summary>
    ''' Builds two rows of 45×30 labels, 47 pixels apart: a borderless header showing index t and
    ''' below it an empty cell named LPulosIT + t with AccessibleName t, one pair per entry of
    ''' Totais.Totais.
    ''' </summary>
    Public Sub DisegnaPulosInternosColunasTotais()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        Dim MY As Integer = 1
        For t As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.AutoSize = False
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(X, Y)
            Lc.Location = New Point(MX, MY)
            Lc.BorderStyle = BorderStyle.None
            PanelPulosInternosColunasTotais.Controls.Add(Lc)

            Dim Lq As New Label
            Lq.Name = "LPulosIT" & t
            Lq.AccessibleName = t
            Lq.AutoSize = False
            Lq.TextAlign = ContentAlignment.MiddleCenter
            Lq.Size = New Size(X, Y)
            Lq.Location = New Point(MX, MY + Y)
            Lq.BorderStyle = BorderStyle.FixedSingle
            Lq.BackColor = Color.Bisque
            Lq.Cursor = Cursors.Hand
            PanelPulosInternosColunasTotais.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
    End Sub
    ''' <summary>
    ''' Unlike the per-column panel, Tot here sums gaps over all five columns, so a single label is
    ''' marked, the one whose index equals that sum; gap counts 0, 1, 2, 1, 0 mark LPulosIT4.
    ''' </summary>
    Public Sub AssegnaValoriPulosInternosColunasTotais()
        If Not IsNothing(Sorteios) Then
            'Svuota e disattiva la proprieta' MouseEnter/MouseLeave sulle label 
            For Tt As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
                Dim Lc As New Label
                Lc = CType(Me.PanelPulosInternosColunasTotais.Controls("LPulosIT" & Tt), Label)
                Lc.Text = ""
                Lc.ForeColor = Color.Black
                RemoveHandler Lc.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunasTotais_MouseEnter
                RemoveHandler Lc.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunasTotais_MouseLeave
            Next
            'Assegno il valore (X).
            Dim Tot As Byte = 0
            For n As Byte = 1 To 5
                'Trova i num uguali per ogni Colonna
                Dim Sorteio(4) As Byte
                Dim Z As Byte = 0
                Dim Inizio As Boolean = False
                For NCorrispondente As Byte = n To n + 20 Step 5
                    If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, NCorrispondente) = -1 Then
                        Sorteio(Z) = 0
                    Else
                        Sorteio(Z) = 1
                    End If
                    Z += 1
                Next

                For j As Byte = 0 To Sorteio.Length - 1
                    If Sorteio(j) = 1 Then
                        Inizio = True
                    End If
                    If Inizio And Sorteio(j) = 0 Then
                        If Not UltimoUmExiste(Sorteio, j) Then
                            'se non esiste un 'uno' allora siamo all'ultima cifra o alle cifre sucessive quindi esce dal ciclo.
                            Exit For
                        End If
                        Tot += 1
                    End If
                Next
            Next
            Dim L As New Label
            ' Key lookup in a ControlCollection ignores case, so this name finds the label created
            ' as LPulosIT.
            L = CType(Me.PanelPulosInternosColunasTotais.Controls("LpulosIT" & (Tot)), Label)
            L.Text = "X"
            ' Text is set to X first because the description function reads the label's text and
            ' returns an empty string when it is blank.
            L.AccessibleDescription = ScriveToolTipTextPulosInternosColunasTotais(Tot)
            'Disattiva prima di riassegnare, cosi' non genera mouse enter/leave multiplo dopo la riassegnazione
            AddHandler L.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunasTotais_MouseEnter
            AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunasTotais_MouseLeave
        End If
    End Sub
    ''' <summary>
    ''' Resetting QpulosTotais to 99 turns off the all-columns outlining in Paint.
    ''' </summary>
    Public Sub MouseEsceDaLabelPulosInternosColunasTotais_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePulosInternosColunas.Text = ""
        QpulosTotais = 99
        PbDezenas.Refresh()
    End Sub
    Public Sub MouseSopraLabelPulosInternosColunasTotais_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' AccessibleName holds the same index as the label's name, so the lookup below returns
            ' the hovered label itself.
            Dim P As Byte = Val(sender.AccessibleName)
            Dim LabelPi As New Label
            LabelPi = CType(Me.PanelPulosInternosColunasTotais.Controls("LPulosIT" & Format(P)), Label)
            LabelDescrizionePulosInternosColunas.Text = LabelPi.AccessibleDescription
            ' Any value other than 99 makes Paint outline every column's gaps.
            QpulosTotais = Val(sender.AccessibleName)
            PbDezenas.Refresh()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string unless the label at index P already has text, so it must be called
    ''' after that label is marked.
    ''' </summary>
    Public Function ScriveToolTipTextPulosInternosColunasTotais(P As Byte) As String
        Dim Testo As String = ""
        Dim LabelPi As Label = CType(Me.PanelPulosInternosColunasTotais.Controls("LPulosIT" & P), Label)
        Dim Plurale1 As String
        If P = 1 Then
            Plurale1 = " pulo total"
        Else
            Plurale1 = " pulos totais"
        End If

        If Trim(LabelPi.Text) <> "" Then
            Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & P & Plurale1
        End If
        Return Testo
    End Function
End Class
