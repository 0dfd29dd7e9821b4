' Shows, for the draw picked in NUD, a 5×5 grid of the numbers 1 to 25 and two tables of label
' cells derived from it. A row's external skips are its undrawn cells before the first drawn cell
' plus those after the last drawn cell. The first table marks how many rows have each skip count;
' the second marks the sum over all five rows. Load builds both tables and then sets NUD, whose
' ValueChanged fills them and repaints the grid. Hovering a marked cell sets Qpulos or
' QpulosTotais, which the grid's Paint reads to outline matching cells; leaving the cell resets
' them to 99, meaning none.
Imports System.Windows.Forms

Public Class ExemploPulosExternosLinhas
    ''' <summary>
    ''' Centred both ways in Load and used to draw each number in the middle of its grid cell.
    ''' </summary>
    Dim StringFormat As New Drawing.StringFormat
    ''' <summary>
    ''' Outline pen for the highlighted cells and rows; it lives as long as the form and is disposed
    ''' on closing.
    ''' </summary>
    Dim Penna As New Drawing.Pen(Color.Tomato, 2)
    ''' <summary>
    ''' Skip count of the hovered cell in the first table, or 99 when none is hovered, so no row's
    ''' count can match it.
    ''' </summary>
    Dim Qpulos As Byte = 99
    ''' <summary>
    ''' Total of the hovered cell in the totals table, or 99 when none; any other value makes Paint
    ''' outline the external cells of every row.
    ''' </summary>
    Dim QpulosTotais As Byte = 99

    Private Sub ExemploPulosExternosLinhas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Released here because every Paint that outlines cells draws with it.
        Me.Penna.Dispose()
        MyBase.Dispose()
    End Sub

    Private Sub ExemploPulosExternosLinhas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StringFormat.LineAlignment = Drawing.StringAlignment.Center
        Me.StringFormat.Alignment = Drawing.StringAlignment.Center
        ' The label tables are created before AssegnaNud, because setting NUD.Value can raise
        ' ValueChanged, which looks the labels up by name.
        Call Me.DisegnaPulosExternos()
        Call Me.DisegnaPulosExternosTotais()
        Call Me.AssegnaNud()
    End Sub

    Private Sub ButtonFechar_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    Public Sub AssegnaNud()
        ' NUD.Value - 1 indexes Sorteios, so the range is 1 to its length. Maximum is set before
        ' Value so that the value is accepted. The form opens on the last draw.
        Me.NUD.Minimum = 1
        Me.NUD.Maximum = Sorteios.Length
        Me.NUD.Value = Sorteios.Length
    End Sub

    Private Sub NUD_Click(sender As System.Object, e As System.EventArgs) Handles NUD.Click
        Me.PbDezenas.Refresh()
    End Sub

    Private Sub NUD_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD.ValueChanged
        ' Both tables are cleared and re-marked for the new draw before the grid repaints, so the
        ' hover descriptions match what is drawn.
        Call Me.AssegnaValoriPulosExternos()
        Call Me.AssegnaValoriPulosExternosTotais()
        Me.PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Repaints the grid from scratch on each Refresh, recomputing per row which cells are external
    ''' skips so the outlines follow the current hover state.
    ''' </summary>
    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint
        Dim asc As Integer

        Dim top As Integer = 5
        Dim width As Integer = 35
        Dim height As Integer = 25
        Dim SpazioVerticale As Integer = 6
        Dim gap As Integer = 2

        ' Each pass draws one row of five cells; top then moves down by 31 pixels (25 high plus 6
        ' spacing).
        For row As Byte = 0 To 4
            Dim pulo(0 To 4) As Byte
            Dim c As Byte = 0
            asc = 5

            ' Row r holds the numbers 5r+1 to 5r+5; for example, row 2 is 11 to 15. Each cell
            ' starts 41 pixels to the right of the previous one.
            For nrCasella As Byte = (row * 5) + 1 To (row * 5) + 1 + 4
                Dim rect As New Rectangle(asc, top, width, height)
                ' A number is drawn if it appears in the chosen draw's Colonna; pulo records this
                ' per column as 1 or 0.
                If Array.IndexOf(Sorteios(Me.NUD.Value - 1).Colonna, nrCasella) = -1 Then
                    e.Graphics.FillRectangle(Brushes.Lavender, rect)
                Else
                    pulo(c) = 1
                    e.Graphics.FillRectangle(Brushes.SkyBlue, rect)
                End If
                c += 1
                e.Graphics.DrawRectangle(Pens.Black, rect)
                Using fonte As New Font("arial", 10, FontStyle.Regular)
                    e.Graphics.DrawString(nrCasella, fonte, Brushes.Black, rect, Me.StringFormat)
                End Using
                asc += width + SpazioVerticale
            Next

            Dim esterno() As Byte
            ' Starts with every cell marked internal (1); the two loops below set the external
            ' cells to 0 so the border loop knows which to outline.
            esterno = New Byte() {1, 1, 1, 1, 1}

            'PER ELEMINARE GLI ZERI INIZIALI
            Dim pulos As Byte = 0
            ' Example: drawn 7 and 9 in row 6–10 gives pulo 0,1,0,1,0. One leading zero plus one
            ' trailing zero makes pulos 2 and esterno 0,1,1,1,0; the middle zero is internal and
            ' not counted.
            For i As Byte = 0 To pulo.Length - 1
                If pulo(i) <> 0 Then
                    Exit For
                Else
                    esterno(i) = 0
                    pulos += 1
                End If
            Next
            ' A row with nothing drawn already counts 5 leading zeros with esterno all 0, so the
            ' trailing pass is skipped to avoid counting those cells twice.
            If pulos < 5 Then
                'PER ELEMINARE GLI ZERI FINALI
                For p As Integer = pulo.Length - 1 To 0 Step -1
                    If pulo(p) <> 0 Then
                        Exit For
                    Else
                        esterno(p) = 0
                        pulos += 1
                    End If
                Next
            End If

            'DISEGNO IL BORDO QUANDO OPPORTUNO
            asc = 5
            ' Hovering the zero-skip row of the first table outlines each whole row that has no
            ' external skips, as one rectangle around all five cells.
            If Qpulos = 0 And pulos = 0 And QpulosTotais = 99 Then
                Dim rect As New Rectangle(asc - gap, top - gap, width * 5 + SpazioVerticale * 4 + gap * 2, height + gap * 2)
                e.Graphics.DrawRectangle(Me.Penna, rect)
            ElseIf Qpulos = pulos Or QpulosTotais <> 99 Then
                For q As Byte = 0 To esterno.Length - 1
                    If esterno(q) = 0 Then
                        Dim rect As New Rectangle(asc - gap, top - gap, width + gap * 2, height + gap * 2)
                        e.Graphics.DrawRectangle(Me.Penna, rect)
                    End If
                    asc += width + SpazioVerticale
                Next
            End If

            top += height + SpazioVerticale
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the first table: a header of column numbers, then one row per group with a title
    ''' and one cell per column. Row i and column c are encoded in each cell's Name and
    ''' AccessibleName, so other methods can find cells by name.
    ''' </summary>
    Sub DisegnaPulosExternos()
        Me.PanelPulosExternos.Controls.Clear()
        Dim Lwidth As Integer = 40
        Dim Lheight As Integer = 20
        Dim LgapV As Integer = 2
        Dim LwidthNomeColonna = 215
        Dim LgapO As Integer = 0

        Dim LascissaE As Integer = LgapO + LwidthNomeColonna + 5
        Dim LquotaE As Integer = 1 + Lheight + LgapV

        Dim Lnumero As Byte

        ' Header labels sit at y 1, starting at x 220 (title width 215 plus 5), each 42 pixels
        ' apart.
        For g As Byte = 0 To PulosExternosColunas.Grupos(0).QuantidadeDeGrupos.Length - 1
            Dim Laccumulato As New Label
            Laccumulato.Text = g
            Laccumulato.TextAlign = ContentAlignment.MiddleCenter
            Laccumulato.Size = New System.Drawing.Size(Lwidth, Lheight)
            Laccumulato.Location = New System.Drawing.Point(LascissaE, 1)
            Laccumulato.AutoSize = False
            Laccumulato.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Laccumulato.BackColor = Color.LightGray
            Me.PanelPulosExternos.Controls.Add(Laccumulato)

            LascissaE += Lwidth + LgapV
        Next

        Lnumero = 1
        Dim puloName As String
        ' Data rows start at y 23 and step down 22 pixels; the title reads with row index i in
        ' singular or plural.
        For i As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
            Dim Lnumero2 As New Label
            If i = 1 Then
                puloName = " pulo"
            Else
                puloName = " pulos"
            End If
            Lnumero2.Text = "Quantidade de linhas com " & i & puloName
            Lnumero += 3
            Lnumero2.TextAlign = ContentAlignment.MiddleLeft
            Lnumero2.Padding = New Padding(10, 0, 0, 0)
            Lnumero2.Size = New System.Drawing.Size(LwidthNomeColonna, Lheight)
            Lnumero2.Location = New System.Drawing.Point(LgapO, LquotaE)
            Lnumero2.AutoSize = False
            Lnumero2.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Lnumero2.BackColor = Color.LightGray
            Me.PanelPulosExternos.Controls.Add(Lnumero2)

            LascissaE = LgapO + LwidthNomeColonna + 5

            For c As Byte = 0 To PulosExternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lnumero3 As New Label
                ' For example, row 2 and column 3 give the name LpulosE23 and the AccessibleName
                ' "23". The lookups and the hover handler rely on this format.
                Lnumero3.Name = "LpulosE" & i & c
                Lnumero3.AccessibleName = i & c
                Lnumero3.TextAlign = ContentAlignment.MiddleCenter
                Lnumero3.Size = New System.Drawing.Size(Lwidth, Lheight)
                Lnumero3.Location = New System.Drawing.Point(LascissaE, LquotaE)
                Lnumero3.AutoSize = False
                Lnumero3.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                Lnumero3.BackColor = Color.Bisque
                Lnumero3.Cursor = Cursors.Hand
                Me.PanelPulosExternos.Controls.Add(Lnumero3)
                LascissaE += Lwidth + LgapV
            Next
            LquotaE += Lheight + LgapV
        Next
    End Sub

    ''' <summary>
    ''' Clears every cell of the first table and then marks one cell per skip count, at the column
    ''' equal to the number of rows that have that count. Any exception is handed to
    ''' InviaEmailErrori.
    ''' </summary>
    Public Sub AssegnaValoriPulosExternos()
        Try
            If IsNothing(Sorteios) = False Then
                For p As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
                    For c As Byte = 0 To PulosExternosColunas.Grupos(p).QuantidadeDeGrupos.Length - 1
                        Dim Lnumero3 As New Label
                        Lnumero3 = Me.PanelPulosExternos.Controls("LpulosE" & p & c)
                        ' Handlers are removed from every cell before some are added back below,
                        ' so a cell marked again for a later draw does not receive duplicate
                        ' handlers.
                        RemoveHandler Lnumero3.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                        RemoveHandler Lnumero3.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
                        Lnumero3.Text = ""
                        Lnumero3.Cursor = Cursors.Default
                        Lnumero3.ForeColor = Color.Black
                    Next
                Next

                ' Histogram indexed by a row's skip count, 0 to 5, where 5 is a row with nothing
                ' drawn; it holds how many of the five rows have each count.
                Dim esterno(0 To 5) As Byte
                For row As Byte = 0 To 4
                    Dim pulo(0 To 4) As Byte
                    Dim c As Byte = 0

                    For nrCasella As Byte = (row * 5) + 1 To (row * 5) + 1 + 4
                        If Array.IndexOf(Sorteios(Me.NUD.Value - 1).Colonna, nrCasella) = -1 Then
                            pulo(c) = 0
                        Else
                            pulo(c) = 1
                        End If
                        c += 1
                    Next

                    'PER ELEMINARE GLI ZERI INIZIALI
                    Dim pulos As Byte = 0
                    ' Counts cells up to the first drawn one; an all-undrawn row runs the full
                    ' loop and ends at 5.
                    For i As Byte = 0 To pulo.Length - 1
                        If pulo(i) <> 0 Then
                            Exit For
                        End If
                        pulos += 1
                    Next
                    If pulos < 5 Then
                        'PER ELEMINARE GLI ZERI FINALI
                        For p As Integer = pulo.Length - 1 To 0 Step -1
                            If pulo(p) <> 0 Then
                                Exit For
                            End If
                            pulos += 1
                        Next
                    End If
                    ' Example: rows with counts 0,2,2,1,0 give esterno 2,1,2,0,0,0.
                    esterno(pulos) += 1
                Next
                ' Every count is marked, including those with zero rows. The example above marks
                ' LpulosE02, LpulosE11, LpulosE22, LpulosE30, LpulosE40 and LpulosE50.
                For E As Byte = 0 To esterno.Length - 1
                    Dim Lnumero3 As New Label
                    Lnumero3 = Me.PanelPulosExternos.Controls("LpulosE" & E & esterno(E))
                    Lnumero3.Text = "X"
                    Lnumero3.Cursor = Cursors.Hand
                    Lnumero3.AccessibleDescription = ScriveToolTipTextPulosExternos(Lnumero3, E, esterno(E))
                    AddHandler Lnumero3.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                    AddHandler Lnumero3.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
                Next

            End If
        Catch ex As Exception
            Call InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelPulosExternos_MouseLeave(sender As Object, e As System.EventArgs)
        Me.LabelDescrizionePulosExternos.Text = ""
        Qpulos = 99
        Me.PbDezenas.Refresh()
    End Sub

    Public Sub MouseSopraLabelPulosExternos_MouseEnter(sender As Object, e As System.EventArgs)
        ' Shows the sentence built for this cell when it was marked.
        Me.LabelDescrizionePulosExternos.Text = sender.AccessibleDescription
        ' The first character of AccessibleName is the row index, which is the skip count Paint
        ' compares each row against.
        Qpulos = Val(sender.AccessibleName(0))
        Me.PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Builds the hover sentence for skip count P occurring in C rows, choosing singular or plural
    ''' words. It returns an empty string unless L already shows its mark.
    ''' </summary>
    Public Function ScriveToolTipTextPulosExternos(L As Label, P As Byte, C As Byte) As String
        Dim T As String = ""
        Dim puloName, linha As String

        If P = 1 Then
            puloName = " pulo"
        Else
            puloName = " pulos"
        End If

        If C = 1 Then
            linha = " linha"
        Else
            linha = " linhas"
        End If

        If Trim(L.Text) <> "" Then
            ' Three phrasings are used: rows with no skips, no row with P skips, and the general
            ' case.
            If P = 0 Then
                T = "No concurso " & Sorteios(Me.NUD.Value - 1).Numero & " teve " & C & linha & " sem pulos"
            ElseIf C = 0 Then
                T = "No concurso " & Sorteios(Me.NUD.Value - 1).Numero & " não teve nem uma linha onde a quantidade de pulos externos foi de " & P & puloName
            Else
                T = "No concurso " & Sorteios(Me.NUD.Value - 1).Numero & " teve " & C & linha & " onde a quantidade de pulos externos foi de " & P & puloName
            End If
        End If

        ScriveToolTipTextPulosExternos = T

    End Function

    ''' <summary>
    ''' Builds the totals table: one caption label per possible total at y 1, with its named cell
    ''' directly below at y 31, columns 47 pixels apart.
    ''' </summary>
    Public Sub DisegnaPulosExternosTotais()
        Dim Lwidth As Integer = 45
        Dim Lheight As Integer = 30
        Dim LgapV As Integer = 2
        Dim Lxi As Integer = 1
        Dim Lqy As Integer = 1


        For c As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1

            Dim Lnumero2 As New Label
            Lnumero2.Text = c
            Lnumero2.AutoSize = False
            Lnumero2.TextAlign = ContentAlignment.MiddleCenter
            Lnumero2.Size = New System.Drawing.Size(Lwidth, Lheight)
            Lnumero2.Location = New System.Drawing.Point(Lxi, Lqy)
            Lnumero2.BorderStyle = Windows.Forms.BorderStyle.None
            Me.PanelPulosExternosTotais.Controls.Add(Lnumero2)

            Dim Lnumero3 As New Label
            ' For example, total 7 is found as LpulosET7; its AccessibleName "7" is read back on
            ' hover.
            Lnumero3.Name = "LpulosET" & c
            Lnumero3.AccessibleName = c
            Lnumero3.AutoSize = False
            Lnumero3.TextAlign = ContentAlignment.MiddleCenter
            Lnumero3.Size = New System.Drawing.Size(Lwidth, Lheight)
            Lnumero3.Location = New System.Drawing.Point(Lxi, Lqy + Lheight)
            Lnumero3.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Lnumero3.BackColor = Color.Bisque
            Lnumero3.Cursor = Cursors.Hand
            Me.PanelPulosExternosTotais.Controls.Add(Lnumero3)

            Lxi += Lwidth + LgapV
        Next
    End Sub


    ''' <summary>
    ''' Clears the totals table and marks the single cell equal to the sum of external skips over
    ''' the five rows, computed the same way as in the first table.
    ''' </summary>
    Public Sub AssegnaValoriPulosExternosTotais()
        If IsNothing(Sorteios) = False Then
            For c As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
                Dim LnumeroET As New Label
                LnumeroET = Me.PanelPulosExternosTotais.Controls("LpulosET" & c)
                LnumeroET.Text = ""
                LnumeroET.ForeColor = Color.Black
                RemoveHandler LnumeroET.MouseEnter, AddressOf MouseSopraLabelPulosExternosTotais_MouseEnter
                RemoveHandler LnumeroET.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosTotais_MouseLeave
            Next

            Dim contaPulosTotais As Byte = 0
            For row As Byte = 0 To 4
                Dim pulo(0 To 4) As Byte
                Dim c As Byte = 0

                For nrCasella As Byte = (row * 5) + 1 To (row * 5) + 1 + 4
                    If Array.IndexOf(Sorteios(Me.NUD.Value - 1).Colonna, nrCasella) = -1 Then
                        pulo(c) = 0
                    Else
                        pulo(c) = 1
                    End If
                    c += 1
                Next

                'PER ELEMINARE GLI ZERI INIZIALI
                Dim pulos As Byte = 0
                For i As Byte = 0 To pulo.Length - 1
                    If pulo(i) <> 0 Then
                        Exit For
                    End If
                    pulos += 1
                Next
                If pulos < 5 Then
                    'PER ELEMINARE GLI ZERI FINALI
                    For p As Integer = pulo.Length - 1 To 0 Step -1
                        If pulo(p) <> 0 Then
                            Exit For
                        End If
                        pulos += 1
                    Next
                End If

                ' Each row adds 0 to 5, so the sum lies between 0 and 25; the totals table must
                ' have a cell for the sum reached.
                contaPulosTotais += pulos
            Next

            Dim Lnumero3 As New Label
            ' The mark and the handlers go only on this cell, so hovering is active on that one
            ' total.
            Lnumero3 = Me.PanelPulosExternosTotais.Controls("LpulosET" & contaPulosTotais)
            Lnumero3.Text = "X"
            Lnumero3.AccessibleDescription = ScriveToolTipTextPulosInternosTotais(contaPulosTotais)
            AddHandler Lnumero3.MouseEnter, AddressOf MouseSopraLabelPulosExternosTotais_MouseEnter
            AddHandler Lnumero3.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosTotais_MouseLeave

        End If
    End Sub

    Public Sub MouseEsceDaLabelPulosExternosTotais_MouseLeave(sender As Object, e As System.EventArgs)
        Me.LabelDescrizionePulosExternos.Text = ""
        QpulosTotais = 99
        Me.PbDezenas.Refresh()
    End Sub

    Public Sub MouseSopraLabelPulosExternosTotais_MouseEnter(sender As Object, e As System.EventArgs)
        Try
            ' The hovered cell's AccessibleName holds its total, which is used to find the same
            ' label by name for its stored sentence.
            Dim P As Byte = Val(sender.AccessibleName)
            Dim Lnumero3 As New Label
            Lnumero3 = Me.PanelPulosExternosTotais.Controls("LpulosET" & Format(P))
            Me.LabelDescrizionePulosExternos.Text = Lnumero3.AccessibleDescription
            ' Any value other than 99 makes Paint outline the external cells of every row.
            QpulosTotais = Val(sender.AccessibleName)
            Me.PbDezenas.Refresh()
        Catch ex As Exception
            ' Exceptions are handed to InviaEmailErrori instead of propagating out of the hover
            ' event.
            Call InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the totals hover sentence for total P, choosing singular or plural words. It is empty
    ''' unless P's cell already shows its mark, which is why the caller sets Text first.
    ''' </summary>
    Public Function ScriveToolTipTextPulosInternosTotais(P As Byte) As String
        Dim T As String = ""

        Dim L As Label = Me.PanelPulosExternosTotais.Controls("LpulosET" & P)
        Dim puloName As String
        If P = 1 Then
            puloName = " pulo total"
        Else
            puloName = " pulos totais"
        End If

        If Trim(L.Text) <> "" Then
            T = "No concurso " & Sorteios(Me.NUD.Value - 1).Numero & " teve " & P & puloName
        End If
        ScriveToolTipTextPulosInternosTotais = T
    End Function
End Class
