''' <summary>
''' Shows, for one draw picked with NUD, how far apart its consecutive numbers lie on a 1-to-25
''' board. On load DisegnaMassimaDistanza builds a grid of labels whose row index is a gap size.
''' AssegnaValoriMaxDistanza then writes X into the cells that match the selected draw, and each NUD
''' change reruns it and repaints. Hovering a marked cell stores that row's gap size in Vedi, and
''' the PbDistancia paint handler recomputes the draw's gaps and brackets every group of that size
''' above the board. Sorteios and MaxDistanza are read as shared data and must be filled before the
''' form loads.
''' </summary>
Public Class ExemploDistancia
    Dim MaxDP(,) As Byte = {{14, 10, 5, 3, 2, 2, 1, 1, 1, 1, 1}, {15, 9, 4, 3, 2, 1, 1, 1, 1, 1, 0}, {16, 8, 4, 2, 2, 1, 1, 1, 1, 0, 0}, {17, 7, 3, 2, 1, 1, 1, 1, 0, 0, 0}}
    ''' <summary>
    ''' Gap size the paint handler highlights. -1 means none, and it is also the value set on mouse
    ''' leave or on any failure while reading the hovered cell.
    ''' </summary>
    Dim Vedi As Integer = -1
    ''' <summary>
    ''' One entry per gap size, listing the lower number of each consecutive pair of drawn numbers
    ''' separated by that gap.
    ''' </summary>
    Structure TipoArS
        Dim ListaN As List(Of Byte)
    End Structure
    Private Sub ExemploDistancia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing here releases the labels created at runtime together with the form.
        ' ButtonFechar reaches this through Close.
        Me.Dispose()
    End Sub
    Private Sub ExemploDistancia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The labels must exist before NUD.Value is set, because a value change runs
        ' AssegnaValoriMaxDistanza, which finds them by name.
        DisegnaMassimaDistanza()
        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        ' Starts on the last draw. Setting Value raises ValueChanged only if the new value differs
        ' from the current one.
        NUD.Value = Sorteios.Length
    End Sub
    Private Sub PbDistancia_Paint(sender As Object, e As PaintEventArgs) Handles PbDistancia.Paint
        Dim y As Integer = 5
        Dim NumStartW As Integer = 25
        Dim NumStartH As Integer = 25
        Dim NumDistW As Integer = 5
        Dim RigaDistH As Integer = 20
        Dim DistX As Integer = 5
        Dim D As Integer = y + RigaDistH + 10
        Dim BrushSfondoEstratti As Brush = System.Drawing.Brushes.DeepSkyBlue
        Dim BrushSfondoNormale As Brush = System.Drawing.Brushes.Azure
        Dim StringFormatPiccola As New StringFormat
        StringFormatPiccola.LineAlignment = StringAlignment.Center
        StringFormatPiccola.Alignment = StringAlignment.Center
        Dim PenConStandard As New Pen(Color.Red, 3.0F)
        Dim PenConMassimo As New Pen(Color.Red, 3.0F)
        PenConMassimo.EndCap = Drawing.Drawing2D.LineCap.ArrowAnchor
        ' Eleven slots, indexed by gap size 0 to 10. A larger gap would index past the end.
        Dim NumeriPerSpazio(10) As TipoArS
        Dim Spazio As Byte
        For s As Byte = 0 To NumeriPerSpazio.Length - 1
            NumeriPerSpazio(s).ListaN = New List(Of Byte)
        Next
        ' Walks adjacent pairs from the top down and assumes Colonna is in ascending order. The
        ' gap is the count of undrawn numbers between a pair: 5 and 8 give 8-(5+1)=2, so 5 is
        ' filed under slot 2.
        For i As Integer = Sorteios(NUD.Value - 1).Colonna.Length - 1 To 1 Step -1
            Spazio = CByte(Sorteios(NUD.Value - 1).Colonna(i) - (Sorteios(NUD.Value - 1).Colonna(i - 1) + 1))
            NumeriPerSpazio(Spazio).ListaN.Add(Sorteios(NUD.Value - 1).Colonna(i - 1))
        Next
        LabelDescrizione.Text = ""
        If Vedi <> -1 Then
            Dim PosizioneDa As Single
            Dim PosizioneA As Single
            If NumeriPerSpazio(Vedi).ListaN.Count <> 0 Then
                Dim n As Byte
                Dim Grande As String
                If NumeriPerSpazio(Vedi).ListaN.Count = 1 Then
                    Grande = " grupo"
                Else
                    Grande = " grupos"
                End If
                Dim g As String
                If Vedi = 1 Then
                    g = " espaço"
                Else
                    g = " espaços"
                End If
                LabelDescrizione.Text = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & NumeriPerSpazio(Vedi).ListaN.Count & Grande & " de " & Vedi & g
                For k As Byte = 0 To NumeriPerSpazio(Vedi).ListaN.Count - 1
                    n = NumeriPerSpazio(Vedi).ListaN.Item(k)
                    ' Gap 0 means adjacent numbers, so a single tick is drawn in the 5-pixel space
                    ' after box n. Box k spans x=5+30(k-1) to 30k, so for n=3 the tick lands at
                    ' 5+75+15-2.5=92.5.
                    If Vedi = 0 Then
                        PosizioneDa = DistX + (NumStartW * n) + (NumDistW * n)
                        PosizioneDa = PosizioneDa - (NumDistW / 2)
                        e.Graphics.DrawLine(PenConMassimo, PosizioneDa, y, PosizioneDa, y + RigaDistH)
                    Else
                        ' Ticks go in the space after box n and in the space after box n+Vedi,
                        ' joined by a line, so the bracket covers exactly the skipped numbers. For
                        ' n=3 and Vedi=2 it runs from 92.5 to 152.5, around boxes 4 and 5.
                        PosizioneDa = DistX + (NumStartW * n) + (NumDistW * (n - 1))
                        PosizioneDa = PosizioneDa + (NumDistW / 2)
                        PosizioneA = DistX + (NumStartW * (n + Vedi)) + (NumDistW * ((n + Vedi) - 1))
                        PosizioneA = PosizioneA + (NumDistW / 2)
                        e.Graphics.DrawLine(PenConMassimo, PosizioneDa, y - 1, PosizioneDa, y + RigaDistH)
                        e.Graphics.DrawLine(PenConMassimo, PosizioneA, y - 1, PosizioneA, y + RigaDistH)
                        e.Graphics.DrawLine(PenConStandard, PosizioneDa - 1, y, PosizioneA + 1, y)
                    End If
                Next
            End If
        End If

        ' Boxes sit below the tick row at D=35. DistX advances 30 per box, which matches the tick
        ' formula above.
        Dim FontPiccola As New Font("arial", 8, FontStyle.Regular)
        For nPuls As Byte = 1 To 25
            Dim Rett As Rectangle = New Rectangle(DistX, D, NumStartW, NumStartH)
            DistX += NumStartW + NumDistW
            ' A drawn number gets the DeepSkyBlue fill; every other number gets Azure.
            If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, nPuls) <> -1 Then
                e.Graphics.FillRectangle(BrushSfondoEstratti, Rett)
            Else
                e.Graphics.FillRectangle(BrushSfondoNormale, Rett)
            End If
            e.Graphics.DrawRectangle(System.Drawing.Pens.Black, Rett)
            e.Graphics.DrawString(nPuls, FontPiccola, System.Drawing.Brushes.Black, Rett, StringFormatPiccola)
        Next
        FontPiccola.Dispose()
        PenConStandard.Dispose()
        PenConMassimo.Dispose()
        StringFormatPiccola.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the grid once. It creates header labels for column indices, then for each row of
    ''' MaxDistanza.MaxD a caption, a cell named LMax&lt;row&gt; in PanelMaxDistancia and cells
    ''' named LgPulo&lt;row&gt;_&lt;col&gt; in PanelPuloMassimoDx. Those names are the only link
    ''' AssegnaValoriMaxDistanza uses to find the cells again. All sizes and positions are
    ''' multiplied by FW and FH.
    ''' </summary>
    Public Sub DisegnaMassimaDistanza()
        Dim x As Integer = 1
        Dim y As Integer = 1
        Dim XLabMaxDist As Integer = 20
        Dim XInizio As Integer = 1
        Dim XGruppo As Integer = XInizio
        Dim AltezzaTitolo As Integer = 20
        Dim LarghezzaGruppoPulo As Integer = 35
        Dim LabelMaxPulsoLarghezza As Integer = 20
        Dim LabelMaxPulsoAltezza As Integer = 25
        Dim distanza As Integer = 2
        ' The column count is taken from row 0 only, so the headers assume no later row is longer.
        For numPulo As Byte = 0 To MaxDistanza.PulosM(0).GruposPulo.Length - 1
            Dim lbl As New Label
            lbl.Text = Format(numPulo, "")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.AutoSize = False
            lbl.Size = New Size(LarghezzaGruppoPulo * FW, AltezzaTitolo * FH)
            lbl.Location = New Point(XGruppo * FW, 1)
            PanelPuloMassimoDx.Controls.Add(lbl)
            XGruppo += (LarghezzaGruppoPulo + distanza)
        Next
        For nummaxPulo As Byte = 0 To MaxDistanza.MaxD.Length - 1
            Dim lbl As New Label
            lbl.Text = Format(nummaxPulo, "")
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.AutoSize = False
            lbl.Size = New Size(LabelMaxPulsoLarghezza * FW, LabelMaxPulsoAltezza * FH)
            lbl.Location = New Point((x + XLabMaxDist) * FW, y * FH)
            PanelMaxDistancia.Controls.Add(lbl)
            Dim lbl2 As New Label
            lbl2.TextAlign = ContentAlignment.MiddleCenter
            lbl2.AutoSize = False
            lbl2.Size = New Size(LarghezzaGruppoPulo * FW, LabelMaxPulsoAltezza * FH)
            lbl2.Location = New Point((x + XLabMaxDist + LabelMaxPulsoLarghezza) * FW, y * FH)
            lbl2.Cursor = Cursors.Hand
            lbl2.BorderStyle = BorderStyle.FixedSingle
            lbl2.Name = "LMax" & Format(nummaxPulo, "")
            lbl2.AccessibleName = Format(nummaxPulo, "")
            lbl2.BackColor = Color.Bisque

            PanelMaxDistancia.Controls.Add(lbl2)
            XGruppo = XInizio
            For nummaxPulo2 As Byte = 0 To MaxDistanza.PulosM(nummaxPulo).GruposPulo.Length - 1
                Dim lbl3 As New Label
                lbl3.TextAlign = ContentAlignment.MiddleCenter
                lbl3.AutoSize = False
                lbl3.Size = New Size(LarghezzaGruppoPulo * FW, LabelMaxPulsoAltezza * FH)
                ' Before scaling, row r of cells sits at y=1+27r, shifted down by one label height
                ' below the headers.
                lbl3.Location = New Point(XGruppo * FW, (y + LabelMaxPulsoAltezza) * FH)
                lbl3.Cursor = Cursors.Hand
                lbl3.BorderStyle = BorderStyle.FixedSingle
                lbl3.Name = "LgPulo" & nummaxPulo & "_" & nummaxPulo2
                ' AccessibleName carries the row index, which is the gap size the hover handler
                ' reads back.
                lbl3.AccessibleName = Format(nummaxPulo, "")
                lbl3.BackColor = Color.Bisque
                AddHandler lbl3.MouseEnter, AddressOf MouseSopraLabelMaxDistanzaPulo_MouseEnter
                AddHandler lbl3.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanzaPulo_MouseLeave
                PanelPuloMassimoDx.Controls.Add(lbl3)
                XGruppo += (LarghezzaGruppoPulo + distanza)
            Next
            y += (LabelMaxPulsoAltezza + distanza)
        Next
    End Sub
    Public Sub MouseEsceDaLabelMaxDistanzaPulo_MouseLeave(sender As Object, e As EventArgs)
        ' Clears the highlight and repaints at once.
        Vedi = -1
        PbDistancia.Refresh()
    End Sub
    Public Sub MouseSopraLabelMaxDistanzaPulo_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' Only cells marked X (non-blank text) set a highlight. Sender is late-bound, so any
            ' failure while reading it leaves -1.
            If Trim(sender.text) <> "" Then
                Vedi = Val(sender.AccessibleName)
            Else
                Vedi = -1
            End If
        Catch ex As Exception
            Vedi = -1
        End Try
        PbDistancia.Refresh()
    End Sub
    ''' <summary>
    ''' Resets every cell's text and colour, then marks the selected draw: LMax&lt;largest gap&gt;,
    ''' and for each gap size g the cell LgPulo&lt;g&gt;_&lt;count of gaps of size g&gt;. Any
    ''' exception, such as a name lookup that finds no control, is passed to InviaEmailErrori.
    ''' </summary>
    Public Sub AssegnaValoriMaxDistanza()
        Try
            If Not IsNothing(Sorteios) Then
                Dim PuloMassimo As Byte
                For numMax As Byte = 0 To MaxDistanza.MaxD.Length - 1
                    Dim lbl As New Label
                    lbl = PanelMaxDistancia.Controls("LMax" & Format(numMax, ""))
                    lbl.Text = ""
                    lbl.ForeColor = System.Drawing.Color.Black
                    For numPuloM As Byte = 0 To MaxDistanza.PulosM(numMax).GruposPulo.Length - 1
                        Dim lbl2 As New Label
                        lbl2 = PanelPuloMassimoDx.Controls("LgPulo" & numMax & "_" & numPuloM)
                        lbl2.Text = ""
                        lbl2.ForeColor = System.Drawing.Color.Black
                    Next
                Next
                Dim i As Integer = NUD.Value - 1
                ' Marks are written only when AssegnaNumeroSorteioBenete returns True for the
                ' draw's number. Otherwise the grid stays blank.
                If AssegnaNumeroSorteioBenete(Sorteios(i).Numero) Then
                    Dim NumPuloM(10) As Byte
                    PuloMassimo = 0
                    ' Needs at least two numbers, and NumPuloM only has slots for gaps 0 to 10.
                    ' Example: 2, 3, 7 give differences 1 and 4, hence gaps 0 and 3, PuloMassimo
                    ' 3, and NumPuloM(0)=NumPuloM(3)=1.
                    For PuloMax As Byte = 0 To CByte(Sorteios(i).Colonna.Length - 2)
                        PuloMassimo = CByte(Math.Max(PuloMassimo, Sorteios(i).Colonna(PuloMax + 1) - 1 - Sorteios(i).Colonna(PuloMax)))
                        NumPuloM(CByte(Sorteios(i).Colonna(PuloMax + 1) - Sorteios(i).Colonna(PuloMax)) - 1) += 1
                    Next
                    Dim lbl As New Label
                    lbl = PanelMaxDistancia.Controls("LMax" & Format(PuloMassimo, ""))
                    lbl.Text = "X"
                    ' Every gap size is marked, including those with count 0, so column 0 carries
                    ' an X in each row whose gap never occurs.
                    For PuloMx As Byte = 0 To NumPuloM.Length - 1
                        Dim lbl2 As New Label
                        lbl2 = PanelPuloMassimoDx.Controls("LgPulo" & PuloMx & "_" & NumPuloM(PuloMx))
                        lbl2.Text = "X"
                    Next
                End If
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        ' Refreshes the grid marks and redraws the board for the newly selected draw.
        AssegnaValoriMaxDistanza()
        PbDistancia.Refresh()
    End Sub
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
End Class
