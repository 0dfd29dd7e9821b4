''' <summary>
''' Shows how a selected draw in Sorteios falls on 25 numbers laid out as five columns, where column
''' N holds N, N+5, N+10, N+15 and N+20. For each column it counts the empty cells above the topmost
''' drawn number and below the bottommost one. On load the form builds two label grids and then
''' points NUD at the last draw. NUD's ValueChanged fills the grids with an X for each per-column
''' tally and for the summed total, then repaints PbDezenas. Hovering a marked label moves Qpulos or
''' QpulosTotais off the 99 "nothing hovered" value, so Paint frames the matching gap cells; leaving
''' the label resets it.
''' </summary>
Public Class ExemploPulosExternosColunas

    Private StringFormat As New StringFormat
    Private Penna As New Pen(Color.Tomato, 2)
    ''' <summary>
    ''' Qpulos holds the skip count of the hovered row. 99 means no row label is hovered; Q in Paint
    ''' never exceeds 5, so no frames are drawn then. QpulosTotais plays the same role for the
    ''' totals strip.
    ''' </summary>
    Dim Qpulos As Byte = 99
    Dim QpulosTotais As Byte = 99


    Private Sub ExemploPulosExternosColunas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Penna.Dispose()
        Dispose()
    End Sub

    ''' <summary>
    ''' Order matters here. Both label grids must exist before AssegnaNud, because setting NUD.Value
    ''' raises ValueChanged when the value changes, and the fill methods look labels up by name.
    ''' </summary>
    Private Sub ExemploPulosExternosColunas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StringFormat.LineAlignment = StringAlignment.Center
        StringFormat.Alignment = StringAlignment.Center
        DisegnaPulosExternos()
        DisegnaPulosExternosTotais()
        AssegnaNud()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A Minimum of 1 keeps NUD.Value - 1 a valid zero-based index into Sorteios. Starting at
    ''' Sorteios.Length selects the last draw, and Maximum is set first so that assignment is in
    ''' range.
    ''' </summary>
    Sub AssegnaNud()
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length
    End Sub

    Private Sub NUD_Click(sender As Object, e As EventArgs) Handles NUD.Click
        PbDezenas.Refresh()
    End Sub


    ''' <summary>
    ''' Recomputes both grids for the newly selected draw, then repaints so any frames drawn match
    ''' it.
    ''' </summary>
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        AssegnaValoriPulosExternos()
        AssegnaValoriPulosExternosTotais()
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Paints the five columns side by side as 35×25 cells, 6 px apart. A cell is filled blue when
    ''' its number is in the selected draw's Colonna, lavender otherwise.
    ''' </summary>
    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint
        Dim x As Integer = 5
        Dim y As Integer
        Dim W As Integer = 35
        Dim H As Integer = 25
        Dim SpazioVerticale As Integer = 6
        Dim Differnza As Integer = 2
        ' N is the column number. The inner loop walks N, N+5, …, N+20 from top to bottom and
        ' records hits in NumeriTrovato by row position p.
        For N As Byte = 1 To 5
            Dim NumeriTrovato(4) As Byte
            Dim p As Byte = 0
            y = 5
            For G As Byte = N To N + 20 Step 5
                Dim rect As New Rectangle(x, y, W, H)
                ' NUD.Value - 1 turns the one-based selector into the zero-based draw index.
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, G) = -1 Then
                    e.Graphics.FillRectangle(Brushes.Lavender, rect)
                Else
                    NumeriTrovato(p) = 1
                    e.Graphics.FillRectangle(Brushes.SkyBlue, rect)
                End If
                p = p + 1
                e.Graphics.DrawRectangle(Pens.Black, rect)
                Using FonteNumero As New Font("arial", 10, FontStyle.Regular)
                    e.Graphics.DrawString(G, FonteNumero, Brushes.Black, rect, StringFormat)
                End Using
                y = y + H + SpazioVerticale
            Next
            ' Spazi starts as all 1 and gets 0 on each outer gap cell, while Q counts those cells.
            ' Example: hits only in rows 2 and 3 (flags 0,0,1,1,0) give Spazi 0,0,1,1,0 and Q = 3.
            Dim Spazi() As Byte = {1, 1, 1, 1, 1}
            Dim Q As Byte = 0
            For g As Byte = 0 To NumeriTrovato.Length - 1
                If NumeriTrovato(g) <> 0 Then Exit For
                Spazi(g) = 0
                Q = Q + 1
            Next
            ' For an empty column the forward scan has already zeroed all five cells and Q is 5.
            ' The backward scan is therefore skipped so those cells are not counted twice.
            If Q < 5 Then
                For t As Integer = NumeriTrovato.Length - 1 To 0 Step -1
                    If NumeriTrovato(t) <> 0 Then Exit For
                    Spazi(t) = 0
                    Q = Q + 1
                Next
            End If
            y = 5
            ' When row 0 is hovered, columns with no outer gap are framed whole, since they have
            ' no gap cells to outline.
            If Qpulos = 0 And Q = 0 And QpulosTotais = 99 Then
                Dim rectI As New Rectangle(x - Differnza, y - Differnza, W + (Differnza * 2), (H * 5) + (SpazioVerticale * 4) + (Differnza * 2))
                e.Graphics.DrawRectangle(Penna, rectI)
            Else
                ' Otherwise each gap cell of this column is framed when the hovered row's count
                ' equals this column's Q. While any totals label is hovered, gap cells in every
                ' column are framed.
                If Qpulos = Q Or QpulosTotais <> 99 Then
                    For g As Byte = 0 To Spazi.Length - 1
                        If Spazi(g) = 0 Then
                            Dim rectV As New Rectangle(x - Differnza, y - Differnza, W + (Differnza * 2), H + (Differnza * 2))
                            e.Graphics.DrawRectangle(Penna, rectV)
                        End If
                        y = y + H + SpazioVerticale
                    Next
                End If
            End If

            x = x + W + SpazioVerticale
        Next
    End Sub

    ''' <summary>
    ''' Builds the table. A header row of column indices (0 to Grupos(0).QuantidadeDeGrupos.Length -
    ''' 1) starts at x = 220. Below it comes one row per group P, with a 215 px caption and one
    ''' empty cell per V, rows 22 px apart starting at y = 23.
    ''' </summary>
    Sub DisegnaPulosExternos()
        ' Clearing first lets the grid be rebuilt without duplicate control names.
        PanelPulosExternos.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim Diff As Integer = 2
        Dim Wpn As Integer = 215

        Dim x As Integer = 0
        Dim xd As Integer = x + Wpn + 5
        Dim y As Integer = 1 + H + Diff
        Dim Spostamento As Byte
        For AP As Byte = 0 To PulosExternosColunas.Grupos(0).QuantidadeDeGrupos.Length - 1
            Dim L As New Label
            L.Text = AP
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Size = New Size(W, H)
            L.Location = New Point(xd, 1)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            PanelPulosExternos.Controls.Add(L)
            xd = xd + W + Diff
        Next
        Spostamento = 1
        For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
            Dim L As New Label
            Dim ssd As String
            If P = 1 Then ssd = " pulo" Else ssd = " pulos"
            L.Text = "Quantidade de colunas com " & P & ssd
            Spostamento = Spostamento + 3
            L.TextAlign = ContentAlignment.MiddleLeft
            L.Padding = New Padding(10, 0, 0, 0)
            L.Size = New Size(Wpn, H)
            L.Location = New Point(x, y)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            PanelPulosExternos.Controls.Add(L)

            xd = x + Wpn + 5
            For V As Byte = 0 To PulosExternosColunas.Grupos(P).QuantidadeDeGrupos.Length - 1
                Dim LN As New Label
                ' Fill methods find a cell by the name "LpulosE" & P & V. AccessibleName keeps P
                ' as its first character, which mouse enter reads back.
                LN.Name = "LpulosE" & P & V
                LN.AccessibleName = P & V
                LN.TextAlign = ContentAlignment.MiddleCenter
                LN.Size = New Size(W, H)
                LN.Location = New Point(xd, y)
                LN.AutoSize = False
                LN.BorderStyle = BorderStyle.FixedSingle
                LN.BackColor = Color.Bisque
                LN.Cursor = Cursors.Hand

                PanelPulosExternos.Controls.Add(LN)
                xd = xd + W + Diff
            Next
            y = y + H + Diff
        Next
    End Sub


    ''' <summary>
    ''' Does the same computation as AssegnaValoriPulosExternos, except the backward scan also runs
    ''' when the forward scan has already counted all five cells.
    ''' </summary>
    Sub AssegnaValoriPulosExternos_2()
        Try
            If IsNothing(Sorteios) Then Exit Sub
            For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
                For V As Byte = 0 To PulosExternosColunas.Grupos(P).QuantidadeDeGrupos.Length - 1
                    Dim LN As New Label

                    LN = PanelPulosExternos.Controls("LpulosE" & P & V)
                    RemoveHandler LN.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                    RemoveHandler LN.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
                    LN.Text = ""
                    LN.Cursor = Cursors.Default
                    LN.ForeColor = Color.Black
                Next

            Next
            Dim Valori() As Byte = {0, 0, 0, 0, 0, 0}
            Dim U As Byte = 1
            Do While U <= 5
                Dim VetoreDiColonne(4) As Byte, B As Byte = 0
                For I As Byte = U To U + 20 Step 5
                    If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, I) = -1 Then
                        VetoreDiColonne(B) = 0
                    Else
                        VetoreDiColonne(B) = 1
                    End If
                    B = B + 1
                Next

                Dim o As Byte = 0

                For g As Byte = 0 To VetoreDiColonne.Length - 1
                    If VetoreDiColonne(g) <> 0 Then Exit For
                    o = o + 1
                Next

                For t As Integer = VetoreDiColonne.Length - 1 To 0 Step -1
                    If VetoreDiColonne(t) <> 0 Then Exit For
                    o = o + 1
                Next

                Valori(o) = Valori(o) + 1
                U = U + 1
            Loop
            For o As Byte = 0 To Valori.Length - 1
                Dim LN As New Label
                LN = PanelPulosExternos.Controls("LpulosE" & o & Valori(o))
                LN.Text = "X"
                LN.Cursor = Cursors.Hand
                LN.AccessibleDescription = ScriveToolTipTextPulosExternos(LN, o, Valori(o))
                AddHandler LN.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                AddHandler LN.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' First clears every cell and removes its hover handlers. It then counts the outer gap cells o
    ''' of each of the five columns, tallies them in Valori(o), and marks row o at column Valori(o)
    ''' with X.
    ''' </summary>
    Sub AssegnaValoriPulosExternos()
        Try
            If IsNothing(Sorteios) Then Exit Sub
            For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
                For V As Byte = 0 To PulosExternosColunas.Grupos(P).QuantidadeDeGrupos.Length - 1
                    Dim LN As New Label

                    LN = PanelPulosExternos.Controls("LpulosE" & P & V)
                    ' Removing handlers before re-adding them keeps them from piling up across NUD
                    ' changes; removing one that is not attached does nothing. In the end, only
                    ' marked cells respond to hovering.
                    RemoveHandler LN.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                    RemoveHandler LN.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
                    LN.Text = ""
                    LN.Cursor = Cursors.Default
                    LN.ForeColor = Color.Black
                Next

            Next
            Dim Valori() As Byte = {0, 0, 0, 0, 0, 0}
            Dim U As Byte = 1
            Do While U <= 5
                Dim VetoreDiColonne(4) As Byte, B As Byte = 0
                For I As Byte = U To U + 20 Step 5
                    If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, I) = -1 Then
                        VetoreDiColonne(B) = 0
                    Else
                        VetoreDiColonne(B) = 1
                    End If
                    B = B + 1
                Next

                Dim o As Byte = 0

                ' o first counts empty cells from the top, then empty cells from the bottom.
                ' Example: flags 1,0,0,1,0 give 0 + 1 = 1.
                For g As Byte = 0 To VetoreDiColonne.Length - 1
                    If VetoreDiColonne(g) <> 0 Then Exit For
                    o = o + 1
                Next

                If o < 5 Then
                    For t As Integer = VetoreDiColonne.Length - 1 To 0 Step -1
                        If VetoreDiColonne(t) <> 0 Then Exit For
                        o = o + 1
                    Next
                End If

                Valori(o) = Valori(o) + 1
                U = U + 1
            Loop
            ' Every row from 0 to 5 gets exactly one X, including at column 0 when no column had
            ' that count. Example: Valori {1,0,2,1,1,0} marks LpulosE01, LpulosE10, LpulosE22,
            ' LpulosE31, LpulosE41 and LpulosE50.
            For o As Byte = 0 To Valori.Length - 1
                Dim LN As New Label
                LN = PanelPulosExternos.Controls("LpulosE" & o & Valori(o))
                LN.Text = "X"
                LN.Cursor = Cursors.Hand
                ' The label text is already X at this point, so the tooltip builder returns a
                ' sentence rather than an empty string.
                LN.AccessibleDescription = ScriveToolTipTextPulosExternos(LN, o, Valori(o))
                AddHandler LN.MouseEnter, AddressOf MouseSopraLabelPulosExternos_MouseEnter
                AddHandler LN.MouseLeave, AddressOf MouseEsceDaLabelPulosExternos_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the description and restores the 99 value, so the next paint draws no frames.
    ''' </summary>
    Sub MouseEsceDaLabelPulosExternos_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePulosExternos.Text = ""
        Qpulos = 99
        PbDezenas.Refresh()
    End Sub

    Public Sub MouseSopraLabelPulosExternos_MouseEnter(sender As Object, e As EventArgs)
        LabelDescrizionePulosExternos.Text = sender.AccessibleDescription
        ' The first character of AccessibleName is the row digit P, which is the skip count Paint
        ' should frame.
        Qpulos = CByte(Val(sender.AccessibleName(0)))
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Returns empty text for a label with no text. Otherwise it picks wording for a count of 0,
    ''' for C = 0, or for the general case, using singular or plural forms by P and C.
    ''' </summary>
    Function ScriveToolTipTextPulosExternos(L As Label, P As Byte, C As Byte) As String
        Dim ttx As String = ""
        Dim ss_p, ss_c As String
        If P = 1 Then ss_p = " pulo" Else ss_p = " pulos"
        If C = 1 Then ss_c = " coluna" Else ss_c = " colunas"

        If Trim(L.Text) <> "" Then
            If P = 0 Then
                ttx = "No concurso " & Sorteios(NUD.Value - 1).Numero & "  teve " & C & ss_c & " sem pulos Externos"
            Else
                If C = 0 Then
                    ttx = "No concurso " & Sorteios(NUD.Value - 1).Numero & "  não teve nem uma coluna onde a quantidade de pulos Externos foi de " & P & ss_p
                Else
                    ttx = "No concurso " & Sorteios(NUD.Value - 1).Numero & "  teve " & C & ss_c & " onde a quantidade de pulos Externos foi de " & P & ss_p
                End If
            End If
        End If
        Return ttx
    End Function


#Region "Pulos externos - Totais"

    ''' <summary>
    ''' Lays out a horizontal strip, 47 px per step. For each total N there is a plain number label
    ''' at y = 1 and, below it, a cell named LpulosET &amp; N.
    ''' </summary>
    Sub DisegnaPulosExternosTotais()
        Dim W As Integer = 45
        Dim H As Integer = 30
        Dim SpazioVerticale As Integer = 2
        Dim x As Integer = 1
        Dim y As Integer = 1
        For N As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
            Dim L As New Label
            L.Text = N
            L.AutoSize = False
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Size = New Size(W, H)
            L.Location = New Point(x, y)
            L.BorderStyle = BorderStyle.None
            PanelPulosExternosTotais.Controls.Add(L)

            Dim LN As New Label
            LN.Name = "LpulosET" & N
            LN.AccessibleName = N
            LN.AutoSize = False
            LN.TextAlign = ContentAlignment.MiddleCenter
            LN.Size = New Size(W, H)
            LN.Location = New Point(x, y + H)
            LN.BorderStyle = BorderStyle.FixedSingle
            LN.BackColor = Color.Bisque
            LN.Cursor = Cursors.Hand
            PanelPulosExternosTotais.Controls.Add(LN)
            x = x + W + SpazioVerticale
        Next
    End Sub


    ''' <summary>
    ''' Clears all totals cells and their handlers, sums the outer gap counts of all five columns
    ''' into i (0 to 25), and marks the single cell LpulosET &amp; i. Example: column counts
    ''' 1,0,3,2,0 give i = 6.
    ''' </summary>
    Sub AssegnaValoriPulosExternosTotais()
        If IsNothing(Sorteios) Then Exit Sub

        For N As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
            Dim L As New Label
            L = PanelPulosExternosTotais.Controls("LpulosET" & N)
            L.Text = ""
            L.ForeColor = Color.Black
            RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelPulosExternosTotais_MouseEnter
            RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosTotais_MouseLeave
        Next
        Dim i As Byte = 0
        Dim U As Byte = 1
        Do While U <= 5
            Dim VetoreDiCol(4) As Byte, B As Byte = 0
            For K As Byte = U To U + 20 Step 5
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, K) = -1 Then
                    VetoreDiCol(B) = 0
                Else
                    VetoreDiCol(B) = 1
                End If
                B = B + 1
            Next

            Dim r As Byte = 0

            For g As Byte = 0 To VetoreDiCol.Length - 1
                If VetoreDiCol(g) <> 0 Then Exit For
                r = r + 1
            Next

            ' As in the per-column tally, an empty column counts 5 and is not scanned backwards.
            If r < 5 Then
                For t As Integer = VetoreDiCol.Length - 1 To 0 Step -1
                    If VetoreDiCol(t) <> 0 Then Exit For
                    r = r + 1
                Next
            End If
            i = i + r
            U = U + 1
        Loop

        Dim LB As New Label
        ' The strip needs at least i + 1 cells for this lookup to find a label.
        LB = PanelPulosExternosTotais.Controls("LpulosET" & i)
        LB.Text = "X"
        LB.AccessibleDescription = ScriveToolTipTextPulosInternosTotais(i)
        AddHandler LB.MouseEnter, AddressOf MouseSopraLabelPulosExternosTotais_MouseEnter
        AddHandler LB.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosTotais_MouseLeave
    End Sub

    ''' <summary>
    ''' Clears the description and restores QpulosTotais to 99, which stops Paint from framing gaps
    ''' in every column.
    ''' </summary>
    Sub MouseEsceDaLabelPulosExternosTotais_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizionePulosExternos.Text = ""
        QpulosTotais = 99
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Looks up the cell through its own AccessibleName to show its tooltip. It then sets
    ''' QpulosTotais to that total, which makes Paint frame every outer gap cell in all columns.
    ''' </summary>
    Public Sub MouseSopraLabelPulosExternosTotais_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim ind As Byte = CByte(Val(sender.AccessibleName))
            Dim L As New Label
            L = PanelPulosExternosTotais.Controls("LpulosET" & Format(ind, ""))
            LabelDescrizionePulosExternos.Text = L.AccessibleDescription
            QpulosTotais = CByte(Val(sender.AccessibleName))
            PbDezenas.Refresh()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the totals tooltip only for a marked cell, which has the text X. A total of 1 uses
    ''' singular wording.
    ''' </summary>
    Function ScriveToolTipTextPulosInternosTotais(P As Byte) As String
        Dim TTX As String = ""
        Dim L As Label = PanelPulosExternosTotais.Controls("LpulosET" & P)
        Dim ss_p As String
        If P = 1 Then ss_p = " pulo total" Else ss_p = " pulos totais"
        If Trim(L.Text) <> "" Then
            TTX = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & P & ss_p
        End If
        Return TTX
    End Function
#End Region

End Class
