' Shows one draw from Sorteios, picked with NUD, as a 5×5 grid of the numbers 1 to 25 painted on
' PbDezenas. Beside the grid, a table of labels marks how many of the five grid rows hold each
' count of drawn numbers. On load the table is built once and then NUD's range is set, and each
' value change clears and refills the table's marks and repaints the grid. Hovering a marked cell
' stores its count in Qdezenas, which the paint handler uses to frame the matching grid rows, and
' leaving the cell resets it to 99.
Imports System.Drawing.Drawing2D

Public Class ExemploDezenasXLinhas
    ''' <summary>
    ''' Centred in both directions on load, so each number sits in the middle of its grid cell.
    ''' </summary>
    Private StringFormat As New StringFormat     'variavile per contenere la formattazione delle stringhe

#Region "FORM LOAD - CLOSING"
    Private Sub ExemploDezenasXLinhas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Penna is the form's own pen for the row frames, and it is released here when the form
        ' closes.
        Penna.Dispose()
        Me.Dispose()
    End Sub

    Private Sub ExemploDezenasXLinhas_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Stringformat initializzare
        StringFormat.LineAlignment = StringAlignment.Center
        StringFormat.Alignment = StringAlignment.Center
        ' The table labels must exist before AssegnaNud sets NUD's value, because the value-change
        ' handler looks them up by name.
        DisegnaDezenasXLinhas()

        AssegnaNud()
    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
#End Region 'FORM LOAD - CLOSING

#Region "NUD"
    ''' <summary>
    ''' NUD picks a draw by its 1-based position, since the painting and filling code read
    ''' Sorteios(NUD.Value - 1); starting at Sorteios.Length opens on the last draw.
    ''' </summary>
    Public Sub AssegnaNud()
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length
    End Sub
    Private Sub NUD_Click(sender As Object, e As EventArgs) Handles NUD.Click
        ' This repaint makes the grid follow the chosen draw, as the value change handler also
        ' does.
        PbDezenas.Refresh()
    End Sub
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        AssegnaValoriDezenasXLinhas()
        PbDezenas.Refresh()
    End Sub
    ''' <summary>
    ''' Qdezenas holds the per-row count now hovered in the table; 99 means none, because a row of
    ''' five holds at most 5 drawn numbers, so no frame matches it.
    ''' </summary>
    Dim Qdezenas As Byte = 99
    Dim Penna As New Pen(Color.Tomato, 2)
#End Region 'NUD

#Region "PbDezenas"
    ''' <summary>
    ''' With these sizes the columns sit at X 5, 46, 87, 128 and 169 (a step of W + Ds = 41) and the
    ''' rows at Y 5, 36, 67, 98 and 129 (a step of 31).
    ''' </summary>
    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint
        Dim X As Integer
        Dim Y As Integer = 5
        Dim W As Integer = 35
        Dim H As Integer = 25
        Dim Ds As Integer = 6
        Dim Dp As Integer = 2
        Dim Cont As Byte
        ' Largura = 35*5 + 6*4 + 2*2 = 203, the row's width plus Dp on each side, so a frame
        ' starting at X = 3 clears the cells by Dp.
        Dim Largura As Integer = W * 5 + Ds * 4 + Dp * 2
        For i As Byte = 0 To 4  'ciclo per le 25 dezenas per 5 righe
            X = 5
            Cont = 0
            ' Row i holds the numbers i*5+1 through i*5+5; for example, row 2 shows 11 to 15.
            For k As Byte = i * 5 + 1 To i * 5 + 1 + 4  'ciclo per le dezenas 5 volte in colonna
                Dim R As New Rectangle(X, Y, W, H)
                ' A number absent from the draw's Colonna is filled Lavender, while a drawn one is
                ' filled SkyBlue and adds to Cont, this row's hit count.
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, k) = -1 Then
                    e.Graphics.FillRectangle(Brushes.Lavender, R)

                Else
                    Cont += 1
                    e.Graphics.FillRectangle(Brushes.SkyBlue, R)
                End If
                e.Graphics.DrawRectangle(Pens.Black, R)
                Using Fnt As New Drawing.Font("arial", 10, FontStyle.Regular)
                    e.Graphics.DrawString(k, Fnt, Brushes.Black, R, StringFormat)
                End Using
                X += W + Ds

            Next
            ' The row gets a Tomato frame only when its hit count equals the hovered count.
            If Cont = Qdezenas Then
                Dim R As New Rectangle(5 - Dp, Y - Dp, Largura + 1, H + Dp * 2)
                e.Graphics.DrawRectangle(Penna, R)
            End If

            Y += H + Ds
        Next

    End Sub
    ''' <summary>
    ''' Builds the table: a header row numbered from 0 up to the length of the first group's
    ''' Quantidade minus one, then, for each group G, a caption and one empty cell per count.
    ''' </summary>
    Public Sub DisegnaDezenasXLinhas()
        PanelDezenasXLinhas.Controls.Clear()

        ''''titoli colonne
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim Dp As Integer = 2
        Dim Label1Width As Integer = 150
        Dim Label1Top As Integer = 0

        Dim X As Integer = 0 + Label1Width + 5
        Dim Y As Integer = 1 + H + Dp

        ' Header cells start to the right of the 150-wide captions and are spaced W + Dp = 42
        ' apart.
        For Q As Byte = 0 To DezenasXLinhas.Grupos(0).Quantidade.Length - 1
            Dim L As New Label
            L.Text = Q
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Size = New Size(W, H)
            L.Location = New Point(X, 1)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            PanelDezenasXLinhas.Controls.Add(L)
            X += W + Dp


        Next


        ' ''righe Dezenas
        Dim Q_Y As Byte = 1

        For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
            Dim Linha As New Label
            Dim Txt As String
            If G = 1 Then
                Txt = " dezena"
            Else
                Txt = " dezenas"
            End If

            Linha.Text = "Linhas com " & G & Txt
            Q_Y += 3
            Linha.TextAlign = ContentAlignment.MiddleLeft
            Linha.Padding = New Padding(10, 0, 0, 0)
            Linha.Size = New Size(Label1Width, H)
            Linha.Location = New Point(Label1Top, Y)
            Linha.AutoSize = False
            Linha.BorderStyle = BorderStyle.FixedSingle
            Linha.BackColor = Color.LightGray
            PanelDezenasXLinhas.Controls.Add(Linha)

            X = 0 + Label1Width + 5

            For Q As Byte = 0 To DezenasXLinhas.Grupos(G).Quantidade.Length - 1
                Dim L As New Label
                ' The name joins G and Q, so the fill routine finds the cell for row G and column
                ' Q by name; AccessibleName puts G as its first character for the hover handler.
                L.Name = "DezenasXLinhas" & G & Q
                L.AccessibleName = G & Q

                L.TextAlign = ContentAlignment.MiddleCenter
                L.Size = New Size(W, H)
                L.Location = New Point(X, Y)
                L.AutoSize = False
                L.BorderStyle = BorderStyle.FixedSingle
                L.BackColor = Color.Bisque
                L.Cursor = Cursors.Hand
                PanelDezenasXLinhas.Controls.Add(L)

                X += W + Dp

            Next

            Y += H + Dp
        Next

    End Sub
    ''' <summary>
    ''' Clears every cell and detaches its hover handlers, then counts the drawn numbers in each
    ''' grid row and tallies how many rows reached each count; each count's cell is marked with X,
    ''' given a description and hooked to the mouse, so only marked cells react to hovering.
    ''' </summary>
    Public Sub AssegnaValoriDezenasXLinhas()

        Try
            If IsNothing(Sorteios) = False Then

                For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
                    For Q As Byte = 0 To DezenasXLinhas.Grupos(G).Quantidade.Length - 1
                        Dim L As New Label
                        L = PanelDezenasXLinhas.Controls("DezenasXLinhas" & G & Q)
                        ' Detaching first keeps a cell that stays marked across draws from
                        ' collecting repeated handlers.
                        RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelDezenasXLinhas_MouseEnter
                        RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelDezenasXLinhas_MouseLeave
                        L.Text = ""
                        L.Cursor = Cursors.Default
                        L.ForeColor = Color.Black
                    Next
                Next

                'controlla quante dezenas sppn nelle singole linhe
                Dim Dezenas(5) As Byte
                ' Dezenas has slots 0 to 5 because a row can hold 0 to 5 drawn numbers; for
                ' example, 15 numbers spread 3 per row give Dezenas(3) = 5 and 0 elsewhere, so the
                ' cells 00, 10, 20, 35, 40 and 50 get marked.
                For D As Byte = 0 To 4
                    Dim Contatore As Byte = 0
                    'dezenas per coluna
                    For K As Byte = (D * 5) + 1 To (D * 5) + 1 + 4
                        If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, K) <> -1 Then
                            Contatore += 1
                        End If
                    Next
                    Dezenas(Contatore) += 1
                Next

                For D As Byte = 0 To Dezenas.Length - 1
                    Dim L As New Label
                    ' A count that no row reached is still marked, in column 0 of its group.
                    L = PanelDezenasXLinhas.Controls("DezenasXLinhas" & D & Dezenas(D))
                    L.Text = "X"
                    L.Cursor = Cursors.Hand
                    L.AccessibleDescription = ScriveToolTipTextDezenasXLinhas(L, D, Dezenas(D))
                    AddHandler L.MouseEnter, AddressOf MouseSopraLabelDezenasXLinhas_MouseEnter
                    AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelDezenasXLinhas_MouseLeave
                Next


            End If
        Catch ex As Exception
            ' Any failure is handed to InviaEmailErrori rather than raised to the caller.
            InviaEmailErrori(ex, "", False)

        End Try

    End Sub
    Public Sub MouseEsceDaLabelDezenasXLinhas_MouseLeave(sender As Object, e As EventArgs)
        Me.LabelDescrizioneDezenasXLinhas.Text = ""
        ' Resetting to 99 and repainting removes the row frames.
        Qdezenas = 99

        PbDezenas.Refresh()

    End Sub
    Public Sub MouseSopraLabelDezenasXLinhas_MouseEnter(sender As Object, e As EventArgs)
        Me.LabelDescrizioneDezenasXLinhas.Text = sender.AccessibleDescription
        ' AccessibleName(0) is the first character of G & Q, that is, the group digit, so hovering
        ' in the "3 dezenas" row frames the grid rows that hold exactly three drawn numbers.
        Qdezenas = Val(sender.AccessibleName(0))
        PbDezenas.Refresh()
    End Sub
    ''' <summary>
    ''' Builds a Portuguese sentence about the draw's Numero saying how many lines (Q) had G
    ''' numbers; for example, G = 2 and Q = 3 give "teve 3 linhas com 2 dezenas cada". It returns
    ''' empty when L has no text, but the fill routine calls it after setting the text to "X".
    ''' </summary>
    Public Function ScriveToolTipTextDezenasXLinhas(ByVal L As Label, ByVal G As Byte, Q As Byte) As String
        Dim Txt As String = ""
        Dim Qd As Integer = 0
        If Trim(L.Text) <> "" Then
            Qd = Val(L.Text)
        Else
            Qd = 0
        End If
        Dim S, R As String

        If G = 1 Then
            S = " dezena"
        Else
            S = " dezenas"
        End If
        If Q = 1 Then
            R = " linha"
        Else
            R = " linhas"
        End If
        If Q > 1 Then
            S &= " cada"
        End If
        If Trim(L.Text) <> "" Then
            If G = 0 Then
                If Q = 0 Then
                    Txt = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma linha sem dezenas "
                Else
                    Txt = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & Q & R & " sem dezenas "
                End If

            Else

                If Q = 0 Then
                    Txt = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma linha com " & G & S
                Else
                    Txt = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & Q & R & " com " & G & S

                End If
            End If

        End If

        Return Txt
    End Function

#End Region 'PbDezenas
End Class
