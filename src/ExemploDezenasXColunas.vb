''' <summary>
''' Shows one draw, picked with the NUD spinner, as a 5x5 grid of the numbers 1 to 25 painted in
''' PbDezenas. Beside it, a table of labels in PanelDezenasXColunas tallies how many of the five
''' grid columns hold each count of drawn numbers. Load builds the label table first and then sets
''' the spinner, whose ValueChanged fills the table and repaints; the table has to exist by then
''' because cells are found by name. Hovering a marked cell copies its row count into Qdezenas,
''' which Paint uses to outline the matching grid columns; leaving resets it to 99, which no column
''' of five numbers can reach.
''' </summary>
Public Class ExemploDezenasXColunas


    ''' <summary>
    ''' Used by every DrawString in the Paint handler; Load centres it on both axes so each number
    ''' sits in the middle of its square.
    ''' </summary>
    Dim StringFormat As New StringFormat
    Private Sub ExemploDezenasXColunas_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Penna is the outline pen kept for the form's lifetime, so it is released only here.
        Penna.Dispose()
        Me.Dispose()


    End Sub


    Private Sub ExemploDezenasXColunas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StringFormat.LineAlignment = StringAlignment.Center
        StringFormat.Alignment = StringAlignment.Center

        ' The order matters: AssegnaNud changes NUD.Value, which fires ValueChanged, and that
        ' handler looks up the cells created by this call.
        Call DisegnaDezenasXColunas()
        Call AssegnaNud()

    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The spinner is 1-based over Sorteios, so entry k is read at index k-1; starting at
    ''' Sorteios.Length shows the last entry.
    ''' </summary>
    Sub AssegnaNud()
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length

    End Sub

    Private Sub NUD_Click(sender As Object, e As EventArgs) Handles NUD.Click
        ' The grid is repainted here, in ValueChanged and on hover.
        PbDezenas.Refresh()

    End Sub


    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged

        ' The table is refilled for the new draw before the grid repaints.
        Call AssegnaValoriDezenasXColunas()
        PbDezenas.Refresh()

    End Sub


    Dim Penna As Pen = New Pen(Color.Tomato, 2)
    ''' <summary>
    ''' Per-column count of drawn numbers that Paint outlines; 99 means no outline, because a column
    ''' holds only five numbers.
    ''' </summary>
    Dim Qdezenas As Byte = 99

    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint

        Dim W As Integer = 5
        Dim H As Integer
        Dim LarghezzaQuadratino As Integer = 35
        Dim AltezzaQuadratino As Integer = 25
        Dim SpazioH As Integer = 6
        Dim SpazioW As Integer = 2
        Dim Contatore As Byte
        ' Height of a column outline: 5 squares of 25, plus 4 gaps of 6, plus 2 pixels of margin
        ' at top and bottom, so 125 + 24 + 4 = 153.
        Dim TotalH As Integer = AltezzaQuadratino * 5 + SpazioH * 4 + SpazioW * 2

        ' Grid column i holds i, i+5, ..., i+20, so column 2 is 2, 7, 12, 17, 22; squares step
        ' down by 31 pixels (25 + 6) and right by 41 (35 + 6).
        For i As Byte = 1 To 5
            H = 5
            Contatore = 0
            For j As Byte = i To i + 20 Step 5

                Dim RettLabel As New Rectangle(W, H, LarghezzaQuadratino, AltezzaQuadratino)
                ' A number counts as drawn when it appears in the selected entry's Colonna array;
                ' Contatore tallies those per column for the outline test.
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, j) = -1 Then
                    e.Graphics.FillRectangle(Brushes.Lavender, RettLabel)
                Else
                    Contatore += 1
                    e.Graphics.FillRectangle(Brushes.SkyBlue, RettLabel)
                End If
                e.Graphics.DrawRectangle(Pens.Black, RettLabel)
                Using FontNumero As New Font("arial", 10)
                    e.Graphics.DrawString(j, FontNumero, Brushes.Black, RettLabel, Me.StringFormat)
                End Using
                H = H + (AltezzaQuadratino + SpazioH)
            Next
            If Contatore = Qdezenas Then
                ' The outline reaches SpazioW beyond the squares on every side; for the first
                ' column (W = 5) it starts at (3, 3) and is 40 by 154.
                Dim rect As New Rectangle(W - SpazioW, 5 - SpazioW, LarghezzaQuadratino + SpazioW * 2 + 1, TotalH + 1)
                e.Graphics.DrawRectangle(Penna, rect)
            End If
            W = W + (LarghezzaQuadratino + SpazioH)
        Next


    End Sub

    Sub DisegnaDezenasXColunas()

        ' Clearing first lets the table be rebuilt without stacking duplicate labels.
        PanelDezenasXColunas.Controls.Clear()

        Dim LarghezzaDezene = 40
        Dim AltezzaDezene = 20
        Dim SpazioHDezene As Integer = 2
        Dim SpazioWDezene As Integer = 2


        Dim LarghezzaPanel = 150
        Dim PosizioneOrizzontaleOriginePanel As Integer = 0
        Dim PosizioneOrizzontaleNumeri As Integer = PosizioneOrizzontaleOriginePanel + LarghezzaPanel + 5
        Dim PosizioneVerticaleNumeri As Integer = 1 + AltezzaDezene + SpazioHDezene
        Dim Aggiuntivo As Byte

        ' Header row: one label per quantity index, with the width taken from group 0 only.
        For i As Byte = 0 To DezenasXColunas.Grupos(0).Quantidade.Length - 1

            Dim Num As New Label
            Num.Text = i
            Num.TextAlign = ContentAlignment.MiddleCenter
            Num.Size = New Size(LarghezzaDezene, AltezzaDezene)
            Num.Location = New Point(PosizioneOrizzontaleNumeri, 1)
            Num.AutoSize = False
            Num.BorderStyle = BorderStyle.FixedSingle
            Num.BackColor = Color.LightGray
            PanelDezenasXColunas.Controls.Add(Num)

            PosizioneOrizzontaleNumeri += LarghezzaDezene + SpazioHDezene

        Next
        Aggiuntivo = 1

        ' One row per group, made of a caption followed by one cell per quantity. The cell at row
        ' i, column j is named "DezenasXColunas" & i & j and gets i & j as its AccessibleName;
        ' later code finds cells by that name and the hover handler reads the row back from it.
        For i As Byte = 0 To DezenasXColunas.Grupos.Length - 1
            Dim LabelDezena = New Label
            LabelDezena.Text = "Colunas com " & i & If(i = 1, " dezena", " dezenas")
            Aggiuntivo += 3
            LabelDezena.TextAlign = ContentAlignment.MiddleLeft
            LabelDezena.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
            LabelDezena.Size = New Size(LarghezzaPanel, AltezzaDezene)

            LabelDezena.Location = New Point(PosizioneOrizzontaleOriginePanel, PosizioneVerticaleNumeri)
            LabelDezena.AutoSize = False
            LabelDezena.BorderStyle = BorderStyle.FixedSingle
            LabelDezena.BackColor = Color.LightGray
            PanelDezenasXColunas.Controls.Add(LabelDezena)
            PosizioneOrizzontaleNumeri = PosizioneOrizzontaleOriginePanel + LarghezzaPanel + 5

            For j As Byte = 0 To DezenasXColunas.Grupos(i).Quantidade.Length - 1
                Dim Dezena = New Label
                Dezena.Name = "DezenasXColunas" & i & j
                Dezena.AccessibleName = i & j
                Dezena.TextAlign = ContentAlignment.MiddleCenter
                Dezena.Size = New Size(LarghezzaDezene, AltezzaDezene)
                Dezena.Location = New Point(PosizioneOrizzontaleNumeri, PosizioneVerticaleNumeri)
                Dezena.AutoSize = False
                Dezena.BorderStyle = BorderStyle.FixedSingle
                Dezena.BackColor = Color.Bisque
                Dezena.Cursor = Cursors.Hand

                PanelDezenasXColunas.Controls.Add(Dezena)
                PosizioneOrizzontaleNumeri += LarghezzaDezene + SpazioHDezene

            Next
            PosizioneVerticaleNumeri += AltezzaDezene + SpazioHDezene
        Next


    End Sub
    Sub AssegnaValoriDezenasXColunas()
        Try
            If IsNothing(Sorteios) = False Then
                Dim Vett() As Byte

                For i As Byte = 0 To DezenasXColunas.Grupos.Length - 1
                    For j As Byte = 0 To DezenasXColunas.Grupos(i).Quantidade.Length - 1
                        Dim Dezena = New Label
                        Dezena = PanelDezenasXColunas.Controls.Item("DezenasXColunas" & i & j)
                        ' Every cell is blanked and unhooked first, so only the current draw's
                        ' cells respond to hover and a cell marked again is not subscribed twice.
                        RemoveHandler Dezena.MouseEnter, AddressOf MouseSopraLabelDezenasXColunas_MouseEnter
                        RemoveHandler Dezena.MouseLeave, AddressOf MouseEsceDaLabelDezenasXColunas_MouseLeave
                        Dezena.Text = ""
                        Dezena.Cursor = Cursors.Default
                        Dezena.ForeColor = Color.Black
                    Next
                Next

                ' Vett(c) counts the grid columns holding exactly c drawn numbers, for c from 0 to
                ' 5, so its entries add up to 5.
                ReDim Vett(5)
                For i As Byte = 1 To 5
                    Dim Conta As Byte = 0
                    For j As Byte = i To i + 20 Step 5

                        If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, j) <> -1 Then Conta += 1

                    Next
                    ' Example: if the five columns hold 3, 3, 4, 2 and 3 drawn numbers, Vett
                    ' becomes {0, 0, 1, 3, 1, 0}.
                    Vett(Conta) += 1
                Next
                ' Each count c marks the cell at row c, column Vett(c); in the example row 3 gets
                ' its X under 3, and rows 0, 1 and 5 get theirs under 0. The table therefore needs
                ' rows and columns 0 to 5, or the lookup yields Nothing and the resulting
                ' exception reaches the Catch.
                For i As Byte = 0 To Vett.Length - 1
                    Dim Dezena As New Label
                    Dezena = PanelDezenasXColunas.Controls.Item("DezenasXColunas" & i & Vett(i))
                    Dezena.Text = "X"
                    Dezena.Cursor = Cursors.Hand
                    ' Called after Text is set to "X", so the function takes its non-empty branch
                    ' and returns a sentence for the cell.
                    Dezena.AccessibleDescription = ScriveToolTipTextDezenasXColunas(Dezena, i, Vett(i))

                    AddHandler Dezena.MouseEnter, AddressOf MouseSopraLabelDezenasXColunas_MouseEnter
                    AddHandler Dezena.MouseLeave, AddressOf MouseEsceDaLabelDezenasXColunas_MouseLeave
                Next
            End If
        Catch ex As Exception
            Call InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Sub MouseEsceDaLabelDezenasXColunas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneDezenasXColunas.Text = ""
        Qdezenas = 99
        PbDezenas.Refresh()

    End Sub

    Sub MouseSopraLabelDezenasXColunas_MouseEnter(sender As Object, e As EventArgs)
        ' The hovered cell's AccessibleDescription was filled with its sentence when the cell was
        ' marked.
        LabelDescrizioneDezenasXColunas.Text = sender.AccessibleDescription
        ' Only the first character of AccessibleName is read, which is the row index, i.e. the
        ' per-column count whose columns Paint then outlines.
        Qdezenas = Val(sender.AccessibleName(0))
        PbDezenas.Refresh()
    End Sub


    ''' <summary>
    ''' Builds the Portuguese sentence for a cell, where G is the number of drawn numbers per column
    ''' (the cell's row) and Q is how many columns have that many (the cell's column); it returns an
    ''' empty string when the label has no text.
    ''' </summary>
    Function ScriveToolTipTextDezenasXColunas(L As Label, G As Byte, Q As Byte) As String
        Dim Testo As String = ""
        Dim N As Integer = 0

        If Trim(L.Text) <> "" Then
            N = Val(L.Text)
        Else
            N = 0
        End If

        Dim D As String = If(G = 1, " dezena", " dezenas")
        Dim C As String = If(Q = 1, " coluna", " colunas")

        ' "cada" is added only when more than one column is described.
        If Q > 1 Then D += " cada"


        If Trim(L.Text) <> "" Then
            ' Row 0 has its own wording for columns without drawn numbers, and Q = 0 in any row
            ' gives a negative sentence.
            If G = 0 Then
                If Q = 0 Then
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma coluna sem dezenas "
                Else
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & Q & C & " sem dezenas "
                End If
            Else
                If Q = 0 Then
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma coluna com " & G & D
                Else
                    Testo = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & Q & C & " com " & G & D

                End If
            End If
        End If

        Return Testo
    End Function
End Class
