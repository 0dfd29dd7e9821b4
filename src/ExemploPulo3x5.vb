' Shows, for one chosen draw, how many unused numbers lie between its drawn numbers when the
' sorted numbers are split into five consecutive triples, and paints the 1–25 strip with those
' gaps. DisegnaPulo3x5 and DisegnaPulo3x5Totais build label grids whose names encode row and
' column. AssegnaValoriPulo3x5 later looks up those labels by name and marks an X at each triple's
' gap count and at the column of their sum. NUD picks the draw, and its change handler re-marks
' the grids and repaints. Hovering a marked X sets VediGruppo, which the Paint handler reads to
' highlight one triple or all of them.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Public Class ExemploPulo3x5
    ''' <summary>
    ''' Holds the three numbers of one triple; the Paint handler fills five of these from the chosen
    ''' draw.
    ''' </summary>
    Public Structure TipoArS
        Dim Numeri() As Byte
    End Structure
    ''' <summary>
    ''' -1 means nothing is highlighted, 0 to 4 is the row index of one triple, and 99 means all
    ''' triples; the hover handlers set it and only Paint reads it.
    ''' </summary>
    Dim VediGruppo As Integer = -1
    Private Sub ExemploPulo3x5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing the form also disposes its child controls, including the labels added at
        ' runtime.
        Me.Dispose()
    End Sub
    Private Sub ExemploPulo3x5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order matters: the grids must exist before AssegnaNUD sets NUD.Value, because the
        ' resulting ValueChanged looks up labels by name.
        DisegnaPulo3x5()
        DisegnaPulo3x5Totais()
        AssegnaNUD()
    End Sub
    Public Sub DisegnaPulo3x5()
        PanelPulo3x5.Controls.Clear()
        Dim ll, cc, spll, sppc As Integer
        Dim contalabel As Byte
        Dim ls As Label
        Dim lIdX As Integer
        Dim X, MX, Y, Difx, Dify As Integer
        Dim LXX, LYY As Integer
        Dim FontSize As Single
        Dim spl, spc As Integer
        ll = 40
        cc = 20
        spll = 2
        spc = 2

        LXX = 215
        LYY = 20
        X = 0
        Y = 0
        Difx = X + LXX + 5
        ' The first data row sits under the header row: 1 + 20 + 2 = 23, and each following row is
        ' 22 lower.
        Dify = 1 + cc + spll
        ' Header row with one label per possible gap count, 0 to Matrice.Length-1. It starts right
        ' of the 215-wide caption column plus 5, with columns 42 apart (40 + 2); sizes and
        ' positions are multiplied by FW and FH.
        For contalabel = 0 To Pulo3x5.Pulo(0).Matrice.Length - 1
            ls = New Label
            ls.Text = contalabel
            ls.TextAlign = ContentAlignment.MiddleCenter
            ls.Size = New Size(ll * FW, cc * FH)
            ls.Location = New Point(Difx * FW, 1)
            ls.AutoSize = False
            ls.BorderStyle = BorderStyle.FixedSingle
            ls.BackColor = Color.LightGray
            PanelPulo3x5.Controls.Add(ls)
            Difx = Difx + (ll + spll)
        Next
        LXX = 215
        LYY = 20
        X = 0
        Y = 0
        Dim NN As Byte = 1
        For contalabel = 0 To 4
            ls = New Label
            ' Row captions name positions in the sorted draw: row 0 is positions 1 2 3, row 1 is 4
            ' 5 6, up to row 4 with 13 14 15, as NN steps by 3.
            ls.Text = Format(contalabel + 1, "").PadLeft(2, " ") & " - Espaços entre as posições " & Format(NN, "").PadLeft(2, " ") & " " & Format(NN + 1, "").PadLeft(2, " ") & " " & Format(NN + 2, "").PadLeft(2, " ")
            NN = NN + 3
            ls.Name = "Tpulo3x5" & contalabel
            ls.TextAlign = ContentAlignment.MiddleLeft
            ls.Padding = New Padding(10, 0, 0, 0)
            ls.Size = New Size(LXX * FW, cc * FH)
            ls.Location = New Point(X * FW, Dify * FH)
            ls.AutoSize = False
            ls.BorderStyle = BorderStyle.FixedSingle
            ls.BackColor = Color.LightGray
            PanelPulo3x5.Controls.Add(ls)

            Difx = X + LXX + 5
            For sppc = 0 To Pulo3x5.Pulo(0).Matrice.Length - 1
                ls = New Label
                ' The name lets AssegnaValoriPulo3x5 fetch this cell with Controls(name);
                ' AccessibleName keeps the row index, which the hover handler turns into
                ' VediGruppo.
                ls.Name = "Lpulo3x5" & contalabel & "_" & sppc
                ls.AccessibleName = contalabel
                ls.TextAlign = ContentAlignment.MiddleCenter
                ls.Size = New Size(ll * FW, cc * FH)
                ls.Location = New Point(Difx * FW, Dify * FH)
                ls.AutoSize = False
                ls.BorderStyle = BorderStyle.FixedSingle
                ls.Cursor = Cursors.Hand
                ls.BackColor = Color.Bisque
                PanelPulo3x5.Controls.Add(ls)

                Difx = Difx + (ll + spll)
            Next
            Dify = Dify + (cc + spll)
        Next
    End Sub
    Private Sub PbSorteios_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbSorteios.Paint
        Dim X, MX, Y, Difx As Integer
        Dim ll, cc, spl, spc As Integer
        Dim AltezzaLabelNumero As Integer
        Dim Brush1, BrushSfondo As Brush
        Dim FormatoStringa As New StringFormat
        Dim FontSize As Single
        Dim Colonne() As Byte
        Dim N, Cn, Nn, spn As Byte
        Dim ql, qs As Byte
        Dim Rett As Rectangle
        Dim Testo, sTi As String
        Dim X1, X2 As Single
        Dim Nnn, rl, rs As Byte
        ' Y is the top of the arrow band, and X is the vertical position of the number boxes (5 +
        ' 20 + 10 = 35). Difx is the horizontal cursor: it starts at 5 and advances 30 per box (25
        ' + 5).
        Y = 5
        ll = 25
        cc = 25
        spl = 5
        spc = 2
        AltezzaLabelNumero = 20
        Difx = 5
        X = Y + AltezzaLabelNumero + 10

        Brush1 = Brushes.DeepSkyBlue
        BrushSfondo = Brushes.Azure
        FormatoStringa.LineAlignment = StringAlignment.Center
        FormatoStringa.Alignment = StringAlignment.Center

        Dim RettaR As New Pen(Color.Red, 3)
        Dim Retta As New Pen(Color.Red, 3)
        Retta.EndCap = Drawing2D.LineCap.ArrowAnchor

        ' Splits the chosen draw into five triples; this expects 15 numbers in ascending order, so
        ' triple N holds positions 3N+1 to 3N+3.
        Dim TipoAr(4) As TipoArS
        For Nnn = 0 To TipoAr.Length - 1
            ReDim TipoAr(Nnn).Numeri(2)
        Next
        N = 0
        For Cn = 0 To Sorteios(NUD.Value - 1).Colonna.Length - 1 Step 3
            TipoAr(N).Numeri(0) = Sorteios(NUD.Value - 1).Colonna(Cn)
            TipoAr(N).Numeri(1) = Sorteios(NUD.Value - 1).Colonna(Cn + 1)
            TipoAr(N).Numeri(2) = Sorteios(NUD.Value - 1).Colonna(Cn + 2)
            N = N + 1
        Next
        LabelDescrizione.Text = ""
        If VediGruppo <> -1 Then
            spn = 0
            Dim sp1 As Byte
            Dim pula As Byte
            Dim Testo1 As String
            If VediGruppo = 99 Then
                For Nn = 0 To TipoAr.Length - 1
                    For ql = 0 To TipoAr(Nn).Numeri.Length - 2
                        ' The gap between consecutive numbers a < b is b-1-a, the count of skipped
                        ' numbers; for example, 2 and 5 give 2, because 3 and 4 are skipped.
                        spn = spn + (TipoAr(Nn).Numeri(ql + 1) - 1 - TipoAr(Nn).Numeri(ql))
                        sp1 = TipoAr(Nn).Numeri(ql)
                        ' In all-groups mode, adjacent numbers (gap zero) get no mark; only pairs
                        ' with skipped numbers are drawn.
                        If TipoAr(Nn).Numeri(ql + 1) - 1 - TipoAr(Nn).Numeri(ql) <> 0 Then
                            pula = (TipoAr(Nn).Numeri(ql + 1) - 1 - TipoAr(Nn).Numeri(ql))
                            ' Box n spans x from 30n-25 to 30n, so X1 = 30*sp1+2.5 falls in the
                            ' space right of box sp1, and X2 falls right of the last skipped
                            ' number. For 2 and 5, X1 is 62.5 and X2 is 122.5, bracketing boxes 3
                            ' and 4.
                            X1 = Difx + (ll * sp1 + (spl * (sp1 - 1))) + spl / 2
                            X2 = Difx + (ll * (sp1 + pula) + (spl * ((sp1 + pula) - 1))) + spl / 2
                            ' The two vertical arrows point down toward the boxes, and a red bar
                            ' at y=5 joins them, reaching 1 unit past each arrow to meet the
                            ' 3-wide lines.
                            e.Graphics.DrawLine(Retta, X1, Y - 1, X1, Y + AltezzaLabelNumero)
                            e.Graphics.DrawLine(Retta, X2, Y - 1, X2, Y + AltezzaLabelNumero)
                            e.Graphics.DrawLine(RettaR, X1 - 1, Y, X2 + 1, Y)
                        End If
                    Next
                Next
                If spn = 1 Then
                    Testo1 = " espaço"
                Else

                    Testo1 = " espaços"
                End If

                If spn = 1 Then
                    sTi = " total"
                Else
                    sTi = " totais"
                End If

                ' spn here is the sum over all five triples, the same value that
                ' AssegnaValoriPulo3x5 marks in the totals grid.
                LabelDescrizione.Text = "No concurso " & NUD.Value & ", entre as dezenas dos cinco grupos, teve " & spn & Testo1 & sTi
            Else
                For rl = 0 To TipoAr(VediGruppo).Numeri.Length - 2
                    spn = spn + (TipoAr(VediGruppo).Numeri(rl + 1) - 1 - TipoAr(VediGruppo).Numeri(rl))
                    sp1 = TipoAr(VediGruppo).Numeri(rl)
                    If TipoAr(VediGruppo).Numeri(rl + 1) - 1 - TipoAr(VediGruppo).Numeri(rl) = 0 Then
                        ' In single-group mode, a zero gap gets one arrow in the space between the
                        ' two adjacent boxes, using the same 30*sp1+2.5 position.
                        X1 = Difx + (ll * sp1 + spl * sp1) - spl / 2
                        e.Graphics.DrawLine(Retta, X1, Y, X1, Y + AltezzaLabelNumero)
                    Else
                        pula = (TipoAr(VediGruppo).Numeri(rl + 1) - 1 - TipoAr(VediGruppo).Numeri(rl))
                        X1 = Difx + (ll * sp1 + (spl * (sp1 - 1))) + spl / 2
                        X2 = Difx + (ll * (sp1 + pula) + (spl * ((sp1 + pula) - 1))) + spl / 2

                        e.Graphics.DrawLine(Retta, X1, Y - 1, X1, Y + AltezzaLabelNumero)
                        e.Graphics.DrawLine(Retta, X2, Y - 1, X2, Y + AltezzaLabelNumero)
                        e.Graphics.DrawLine(RettaR, X1 - 1, Y, X2 + 1, Y)
                    End If
                Next
                If spn = 1 Then
                    Testo1 = " espaço"
                Else
                    Testo1 = " espaços"
                End If
                ' The triple's positions are VediGruppo*3+1 to VediGruppo*3+3; for example, group
                ' 1 gives 4, 5 and 6.
                LabelDescrizione.Text = "No concurso " & NUD.Value & ", entre as dezenas nas posições " & VediGruppo * 3 + 1 & ", " & VediGruppo * 3 + 2 & " e " & VediGruppo * 3 + 3 & ", teve " & spn & Testo1
            End If
        End If
        qs = 0
        Dim FontNumero As New Font("arial", 8.0F, FontStyle.Regular)
        Dim PennaSottile As New System.Drawing.Pen(Color.Black, 1)
        Dim PennaSpessa As New System.Drawing.Pen(Color.Black, 3)
        ' qs counts the drawn numbers met so far while walking 1 to 25. The ordinal printed under
        ' each filled box is therefore its position in the sorted draw, matching the row captions.
        For qr As Byte = 1 To 25
            Rett = New Rectangle(Difx, X, ll, cc)

            If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, qr) <> -1 Then
                qs = qs + 1
                e.Graphics.FillRectangle(Brush1, Rett)
                Dim RettNumero As Rectangle = New Rectangle(Difx, X + cc, ll, cc)
                e.Graphics.DrawString(Format(qs, ""), FontNumero, Brushes.Black, RettNumero, FormatoStringa)
            Else
                e.Graphics.FillRectangle(BrushSfondo, Rett)
            End If
            If VediGruppo = -1 Then
                e.Graphics.DrawRectangle(PennaSottile, Rett)
            Else
                If VediGruppo = 99 Then
                    e.Graphics.DrawRectangle(PennaSottile, Rett)
                Else

                    ' Gives a thick border to the three numbers of the hovered triple.
                    If Array.IndexOf(TipoAr(VediGruppo).Numeri, qr) <> -1 Then
                        e.Graphics.DrawRectangle(PennaSpessa, Rett)
                    Else
                        e.Graphics.DrawRectangle(PennaSottile, Rett)
                    End If
                End If
            End If

            Difx = Difx + ll + spl
            ' The number is drawn after the fill and border so it stays visible on top.
            e.Graphics.DrawString(qr, FontNumero, Brushes.Black, Rett, FormatoStringa)
        Next
        FontNumero.Dispose()
        PennaSottile.Dispose()
        PennaSpessa.Dispose()
        RettaR.Dispose()
        Retta.Dispose()
        FormatoStringa.Dispose()
    End Sub
    Sub DisegnaPulo3x5Totais()
        Dim ll, cc, spl, spc As Integer
        Dim contalabel, sppc As Integer
        Dim ls As Label
        Dim lIdX As Integer
        Dim X, MX, Y, Difx, Dify As Integer
        Dim LXX, LYY As Integer
        Dim FontSize As Single

        LXX = 45
        LYY = 30
        spl = 1 + 1
        spc = 2

        X = 1
        Y = 1
        Difx = X
        Dify = Y
        ' One column per index of Totais: a caption label with the index, then a clickable cell
        ' LYY lower, named by its index; columns are 47 apart (45 + 2).
        For contalabel = 0 To Pulo3x5.Totais.Length - 1
            ls = New Label
            ls.Text = contalabel
            ls.AutoSize = False
            ls.TextAlign = ContentAlignment.MiddleCenter
            ls.Size = New Size(LXX * FW, LYY * FH)
            ls.Location = New Point(Difx * FW, Dify * FH)
            ls.BorderStyle = BorderStyle.None
            PanelPulo3x5Totais.Controls.Add(ls)

            ls = New Label
            ls.Name = "LPulo3x5T" & contalabel
            ls.AccessibleName = contalabel
            ls.AutoSize = False
            ls.TextAlign = ContentAlignment.MiddleCenter
            ls.Size = New Size(LXX * FW, LYY * FH)
            ls.Location = New Point(Difx * FW, (Dify + LYY) * FH)
            ls.BorderStyle = BorderStyle.FixedSingle
            ls.Cursor = Cursors.Hand
            ls.BackColor = Color.Bisque
            PanelPulo3x5Totais.Controls.Add(ls)

            Difx = Difx + LXX + spc
        Next

    End Sub
    Public Sub AssegnaValoriPulo3x5()
        Dim indice As Integer
        If Not IsNothing(Sorteios) Then
            For sppa As Byte = 0 To 4
                For sppc As Byte = 0 To Pulo3x5.Pulo(0).Matrice.Length - 1
                    Dim ls As New Label
                    ls = PanelPulo3x5.Controls("Lpulo3x5" & sppa & "_" & sppc)
                    ' Handlers are removed before the reset so that repeated calls on each NUD
                    ' change don't stack subscriptions; a new delegate for the same method on the
                    ' same instance matches the one added. Each cell goes back to blank with the
                    ' default cursor.
                    RemoveHandler ls.MouseEnter, New EventHandler(AddressOf MouseSopraLabelPulo3x5_MouseEnter)
                    RemoveHandler ls.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelPulo3x5_MouseLeave)
                    ls.Text = ""
                    ls.ForeColor = Color.Black
                    ls.Cursor = Cursors.Default
                Next
            Next
            Dim NX As Byte = 0

            Dim Totale As Byte = 0
            Dim Riga As Byte = 0
            For NubCo As Byte = 0 To Sorteios(NUD.Value - 1).Colonna.Length - 1 Step 3

                indice = NUD.Value - 1


                ' NX is the total gap inside the triple, (c3-1-c2)+(c2-1-c1) = c3-c1-2. For
                ' example, 4, 7, 8 gives 2 + 0 = 2, so column 2 of this row is marked.
                NX = Sorteios(indice).Colonna(NubCo + 2) - 1 - Sorteios(indice).Colonna(NubCo + 1) + (Sorteios(indice).Colonna(NubCo + 1) - 1 - Sorteios(indice).Colonna(NubCo))
                Totale = Totale + NX
                Dim li As New Label
                ' Riga equals NubCo/3, so each triple marks its own row. Only marked cells get
                ' hover handlers, so hovering a blank cell changes nothing.
                li = PanelPulo3x5.Controls("Lpulo3x5" & Riga & "_" & NX)
                li.Text = "X"
                li.Cursor = Cursors.Hand
                AddHandler li.MouseEnter, New EventHandler(AddressOf MouseSopraLabelPulo3x5_MouseEnter)
                AddHandler li.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelPulo3x5_MouseLeave)
                Riga = Riga + 1
            Next

            For NubCo As Byte = 0 To Pulo3x5.Totais.Length - 1
                Dim lbll As New Label
                lbll = PanelPulo3x5Totais.Controls("LPulo3x5T" & NubCo)
                lbll.Cursor = Cursors.Default
                lbll.Text = ""
                RemoveHandler lbll.MouseEnter, New EventHandler(AddressOf MouseSopraLabelPulo3x5Totais_MouseEnter)
                RemoveHandler lbll.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelPulo3x5Totais_MouseLeave)

                ' The totals cell whose index equals the sum of the five gap counts gets the X and
                ' the hover handlers.
                If NubCo = Totale Then
                    lbll.Text = "X"
                    AddHandler lbll.MouseEnter, New EventHandler(AddressOf MouseSopraLabelPulo3x5Totais_MouseEnter)
                    AddHandler lbll.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelPulo3x5Totais_MouseLeave)
                    lbll.Cursor = Cursors.Hand
                End If
            Next

        End If
    End Sub

    Sub MouseEsceDaLabelPulo3x5Totais_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Leaving the totals cell clears the highlight.
        VediGruppo = -1
        PbSorteios.Refresh()
    End Sub
    Sub MouseSopraLabelPulo3x5Totais_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' 99 selects the all-triples mode in Paint.
        VediGruppo = 99
        PbSorteios.Refresh()
    End Sub
    Public Sub AssegnaNUD()
        ' The range covers draws 1 to Sorteios.Length, matching the Sorteios(NUD.Value - 1)
        ' lookups. It starts at the last draw, and setting Value raises ValueChanged, which marks
        ' the grids.
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length
    End Sub
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        ' The grids are marked before the repaint, so both show the same draw.
        AssegnaValoriPulo3x5()
        PbSorteios.Refresh()
    End Sub
    Public Sub MouseEsceDaLabelPulo3x5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VediGruppo = -1
        PbSorteios.Refresh()
    End Sub
    Public Sub MouseSopraLabelPulo3x5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' sender is late-bound; marked cells carry the text X, and Val turns their
            ' AccessibleName into a row index of 0 to 4. Any failure falls back to no highlight.
            If Trim(sender.text) <> "" Then
                VediGruppo = Val(sender.AccessibleName)
            Else
                VediGruppo = -1
            End If
        Catch ex As Exception
            VediGruppo = -1
        End Try
        PbSorteios.Refresh()
    End Sub
    ''' <summary>
    ''' Builds tooltip text: A is the zero-based first position of the triple, M the gap count, and
    ''' V the number of draws as text. For example, A=3, M=2, V="5" yields "Em 5 concursos teve 2
    ''' espaços" for positions 4, 5 and 6.
    ''' </summary>
    Public Function ScriveToolTipTextPulo3x5(ByVal A As Byte, ByVal M As Byte, ByVal V As String) As String
        Dim Stringa As String = ""
        Dim Text As String
        'A = Elemento nel Array dei Pulo 3x5
        'M = Valore del numero nel Array dei Pulo 3x5

        Dim RR As Integer
        ' An empty V, or one Val reads as 0, makes RR zero, which selects the "nenhum concurso"
        ' wording.
        If V = "" Then
            RR = 0
        Else
            RR = Val(V)
        End If
        ' The singular form is used only for exactly one draw.
        If RR = 1 Then
            Text = "concurso"

        Else
            Text = "concursos"
        End If
        Dim spa As String
        If M = 1 Then
            spa = " espaço "

        Else
            spa = " espaços "
        End If

        If RR > 0 Then
            Stringa = "   Em " & V & " " & Text & " teve " & M & spa & " entre as dezenas, nas posições " & A + 1 & ", " & A + 2 & " e " & A + 3
        Else
            Stringa = "   Em nenhum concurso teve " & M & spa & " entre as dezenas, nas posições " & A + 1 & ", " & A + 2 & " e " & A + 3
        End If

        ScriveToolTipTextPulo3x5 = Stringa
    End Function

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        ' Close raises FormClosing, whose handler disposes the form.
        Me.Close()
    End Sub
End Class
