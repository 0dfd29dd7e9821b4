#Region "IMPORTS"

#End Region

Public Class ExemploQuadRepMP

#Region "EVENTI FORM"

    Private Sub ExemploQuadRepMP_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The spinner bounds must be set before AssegnaLabelQuadrante runs, because every later
        ' lookup indexes Sorteios with the spinner value.
        Call AssegnaSorteios()

        ' The labels must exist before AssegnaLabelQuadrante, which finds them by name and stops
        ' at the first one it cannot find.
        Call DisegnaRiquadriQuadrantes()

        Call AssegnaLabelQuadrante()

    End Sub

#End Region


#Region "ASSEGNA SORTEIO"

    Public Sub AssegnaSorteios()

        ' A minimum of 2 keeps Value - 2 at index 0 or higher, so the previous concurso can always
        ' be read.
        NudConcursoQuadrantes_Q.Minimum = 2

        NudConcursoQuadrantes_Q.Maximum = Sorteios.Length

        ' Starting at Sorteios.Length selects the last element, since concurso N is read from
        ' index N - 1.
        NudConcursoQuadrantes_Q.Value = Sorteios.Length

    End Sub

#End Region


#Region "DISEGNA LABEL NUMERI QUADRANTI"

    ''' <summary>
    ''' Joins the numbers as two-digit text, each followed by a space, so {1, 2, 6, 7} becomes "01
    ''' 02 06 07 " with a trailing space.
    ''' </summary>
    Public Function CrealabelNum(ByVal N() As Byte) As String

        Dim S As String = ""

        For H As Byte = 0 To N.Length - 1
            S &= Format(N(H), "0#") & " "
        Next

        Return S

    End Function

#End Region

#Region "MOUSE SOPRA E FUORI LABEL"

    ''' <summary>
    ''' Holds the first number of the hovered group label; 0 means no hover, and since the grids
    ''' number from 1, the paint handlers then draw no outline.
    ''' </summary>
    Dim QuadNum As Byte

    Public Sub MouseEsceDaLabelQuadrantesNumeros_MouseLeave(sender As Object, e As EventArgs)

        QuadNum = 0

        PbQuadrantesNumeroMaior.Refresh()

        PbQuadrantesNumeroMinor.Refresh()

    End Sub

    Public Sub MouseSopraLabelQuadrantesNumeros_MouseEnter(sender As Object, e As EventArgs)

        ' The label's AccessibleName holds the first number of its group, set in
        ' DisegnaRiquadriQuadrantes; Val turns it back into a number.
        QuadNum = Val(sender.AccessibleName())

        ' Refresh forces both Paint handlers to run again at once, so the outline follows the
        ' pointer.
        PbQuadrantesNumeroMaior.Refresh()

        PbQuadrantesNumeroMinor.Refresh()

    End Sub

#End Region


#Region "CREA PANEL QUADRANTI DA FILTRARE"

    ''' <summary>
    ''' Builds two sets of controls: one label per group, which the hover handlers and
    ''' AssegnaLabelQuadrante look up by the name "QuadN" plus the index, and one caption-and-box
    ''' pair per Quadrantes.Quad entry, with boxes named "Lquad" plus the index.
    ''' </summary>
    Public Sub DisegnaRiquadriQuadrantes()

        ' PosX is used only as the 4-unit gap between group labels, both vertically and
        ' horizontally.
        Dim PosX As Integer = 4

        Dim Px As Integer = 6

        Dim Py As Integer = 6

        Dim QuadW As Integer = 100

        Dim QuadH As Integer = 20


        For H As Byte = 0 To Quadrantes.Numeros.Count - 1

            Dim L As New Label

            L.Name = "QuadN" & H

            L.AccessibleName = Quadrantes.Numeros(H).Ar(0)

            L.Text = CrealabelNum(Quadrantes.Numeros(H).Ar)

            L.TextAlign = ContentAlignment.MiddleCenter

            L.AutoSize = False

            L.Size = New Size(QuadW * fw, QuadH * fh)

            L.Location = New Point(Px * fw, Py * fh)

            L.BackColor = Color.LightCyan

            AddHandler L.MouseEnter, AddressOf MouseSopraLabelQuadrantesNumeros_MouseEnter

            AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesNumeros_MouseLeave

            PanelQuadrantesNumeros.Controls.Add(L)

            ' Each label moves down by its height plus the gap, 24 units, so index 3 sits at 6 + 3
            ' * 24 = 78.
            Py += QuadH + PosX

            ' The column resets only after index 7, so indices 0 to 7 fill the first column and
            ' every later index continues down a second column at 6 + 104 = 110.
            If H = 7 Then

                Py = 6

                Px += QuadW + PosX

            End If

        Next

        With PanelQuadrantesNumeros

            ' Adds a small margin below the last label.
            .Height += 6

        End With

        '*******************************************************************************************************

        Px = 1

        Py = 1

        QuadW = 40

        QuadH = 25

        Dim BX As Integer = 2

        For H As Byte = 0 To Quadrantes.Quad.Length - 1

            Dim L As New Label

            ' The caption shows the plain index; the box beneath it, named "Lquad" plus the same
            ' index, receives the "X" mark later.
            L.Text = H

            L.TextAlign = ContentAlignment.MiddleCenter

            L.AutoSize = False

            L.Size = New Size(QuadW * fw, QuadH * fh)

            L.Location = New Point(Px * fw, Py * fh)

            PanelQuadrantesFiltro.Controls.Add(L)


            Dim Labbb As New Label

            Labbb.Name = "Lquad" & H

            ' AccessibleName keeps the index so the hover handler can find this box again by name.
            Labbb.AccessibleName = H

            Labbb.TextAlign = ContentAlignment.MiddleCenter

            Labbb.AutoSize = False

            Labbb.Size = New Size(QuadW * fw, QuadH * fh)

            ' The box sits one caption height, 25 units, below its caption, and each pair steps
            ' right by 40 + 2 = 42 units.
            Labbb.Location = New Point(Px * fw, (Py + QuadH) * fh)

            Labbb.BorderStyle = BorderStyle.FixedSingle

            Labbb.BackColor = Color.Bisque

            PanelQuadrantesFiltro.Controls.Add(Labbb)

            Px += QuadW + BX

        Next

    End Sub

#End Region


    ''' <summary>
    ''' Traces the outline clockwise from the top-left corner as four quarter arcs of 90 degrees;
    ''' CloseFigure joins them with straight edges. arcW and arcH are the size of each arc's
    ''' bounding ellipse, so each corner's radius is half of them.
    ''' </summary>
    Public Function RoundedRectPath(ByVal posX As Integer, ByVal posY As Integer, ByVal totalW As Integer, ByVal totalH As Integer,
                                    ByVal arcW As Integer, ByVal arcH As Integer) As System.Drawing.Drawing2D.GraphicsPath

        Dim gp As System.Drawing.Drawing2D.GraphicsPath

        gp = New System.Drawing.Drawing2D.GraphicsPath()

        gp.StartFigure()

        gp.AddArc(posX, posY, arcW, arcH, 180, 90)

        gp.AddArc(posX + totalW - arcW, posY, arcW, arcH, -90, 90)

        gp.AddArc(posX + totalW - arcW, posY + totalH - arcH, arcW, arcH, 0, 90)

        gp.AddArc(posX, posY + totalH - arcH, arcW, arcH, 90, 90)

        gp.CloseFigure()

        Return gp

    End Function


#Region "LABEL CONCORSO MAIOR E MINORI"

    ''' <summary>
    ''' Each spinner change recolours the group labels and moves the mark for the new pair of draws.
    ''' </summary>
    Private Sub NudConcursoQuadrantes_Q_ValueChanged(sender As Object, e As EventArgs) Handles NudConcursoQuadrantes_Q.ValueChanged

        Call AssegnaLabelQuadrante()

    End Sub

    Public Sub AssegnaLabelQuadrante()

        Try

            LabelConcursoMaior.Text = "Concurso " & NudConcursoQuadrantes_Q.Value

            ' The second caption names the concurso before, which the Value - 2 index below reads.
            LabelConcursoMinor.Text = "Concurso " & NudConcursoQuadrantes_Q.Value - 1

            Dim sc As Byte

            For H1 As Byte = 0 To Quadrantes.Numeros.Count - 1

                Dim L1 As New Label

                ' The label is found by the name given in DisegnaRiquadriQuadrantes; if it does
                ' not exist yet, the whole update stops here.
                L1 = DirectCast(PanelQuadrantesNumeros.Controls("QuadN" & H1), Label)

                If IsNothing(L1) Then Exit Sub

                ' Resetting to the default colour first keeps a colour from the previous spinner
                ' value from remaining.
                L1.BackColor = Color.LightCyan

                sc = 0

                For K As Byte = 0 To Quadrantes.Numeros(H1).Ar.Length - 1

                    ' sc counts how many of the group's numbers appear in the draw for the
                    ' selected concurso, which is stored at index Value - 1.
                    If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 1).Colonna, Quadrantes.Numeros(H1).Ar(K)) <> -1 Then sc += 1

                Next


                Dim sc2 As Byte = 0

                For K As Byte = 0 To Quadrantes.Numeros(H1).Ar.Length - 1

                    ' sc2 counts the same for the previous concurso, stored at index Value - 2.
                    If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 2).Colonna, Quadrantes.Numeros(H1).Ar(K)) <> -1 Then sc2 += 1

                Next

                ' SkyBlue means four hits in both draws, LightSalmon four only in the selected
                ' draw, and PaleGreen four only in the previous draw; any other count keeps
                ' LightCyan.
                If sc = 4 And sc2 = 4 Then

                    L1.BackColor = Color.SkyBlue

                ElseIf sc = 4 Then

                    L1.BackColor = Color.LightSalmon

                ElseIf sc2 = 4 Then

                    L1.BackColor = Color.PaleGreen

                End If

                PbQuadrantesNumeroMaior.Refresh()

                PbQuadrantesNumeroMinor.Refresh()

            Next H1

            ' Runs after the colouring so that the "X" count matches the number of SkyBlue labels.
            Call AssegnaSorteio()


        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Clears every box, then recounts the groups with four hits in both draws and marks the box
    ''' whose index equals that count. For example, with three such groups, "Lquad3" gets the "X".
    ''' </summary>
    Public Sub AssegnaSorteio()

        For T As Byte = 0 To Quadrantes.Quad.Length - 1

            Dim Lxx As New Label

            Dim M1 As Label = DirectCast(PanelQuadrantesFiltro.Controls("Lquad" & Format(T, "")), Label)

            ' Handlers are removed before they are added again below, so repeated calls do not
            ' stack more than one handler on the same box.
            RemoveHandler M1.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter

            RemoveHandler M1.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_MesmaP_MouseLeave

            M1.Text = ""

            M1.Cursor = Cursors.Default

        Next

        Dim Q As Byte = 0

        Dim sc As Byte

        Dim sc2 As Byte

        For H As Byte = 0 To Quadrantes.Numeros.Count - 1

            sc = 0

            sc2 = 0

            For K As Byte = 0 To Quadrantes.Numeros(H).Ar.Length - 1

                If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 1).Colonna, Quadrantes.Numeros(H).Ar(K)) <> -1 Then sc += 1

            Next

            For K As Byte = 0 To Quadrantes.Numeros(H).Ar.Length - 1

                If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 2).Colonna, Quadrantes.Numeros(H).Ar(K)) <> -1 Then sc2 += 1

            Next

            ' This is the same test that colours a label SkyBlue in AssegnaLabelQuadrante.
            If sc = 4 And sc2 = 4 Then

                Q += 1

            End If

        Next H

        Dim M2 As Label = DirectCast(PanelQuadrantesFiltro.Controls("Lquad" & Format(Q, "")), Label)

        M2.Text = "X"

        M2.Cursor = Cursors.Hand

        ' The sentence is stored on the box and shown by the mouse-enter handler.
        M2.AccessibleDescription = ScriveToolTipTextQuadrantesRep_MesmaP(Q)

        AddHandler M2.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter

        AddHandler M2.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_MesmaP_MouseLeave

    End Sub

#Region "LINEA DA COPRIRE"


    ''' <summary>
    ''' Undoes the mouse-enter handler: clears the sentence and removes the borders from all group
    ''' labels.
    ''' </summary>
    Public Sub MouseEsceDaLabelQuadrantesRep_MesmaP_MouseLeave(sender As Object, e As EventArgs)

        LabelDescrizioneQuadrantes_Repeticoes.Text = ""

        For H As Byte = 0 To Quadrantes.Numeros.Count - 1

            Dim L As New Label

            L = DirectCast(PanelQuadrantesNumeros.Controls("QuadN" & H), Label)

            L.BorderStyle = BorderStyle.None

        Next

    End Sub

    Public Sub MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter(sender As Object, e As EventArgs)

        Dim k As Byte

        Try

            ' The box's AccessibleName holds its index, so the box is found again by its name.
            k = Val(sender.AccessibleName())

            Dim Lab As New Label

            Lab = DirectCast(PanelQuadrantesFiltro.Controls("Lquad" & Format(k, "")), Label)

            ' Only the marked box, which is not blank, shows the sentence and borders the SkyBlue
            ' groups, which matched in both draws.
            If Trim(Lab.Text) <> "" Then

                LabelDescrizioneQuadrantes_Repeticoes.Text = Lab.AccessibleDescription

                For h As Byte = 0 To Quadrantes.Numeros.Count - 1

                    Dim L As New Label

                    L = DirectCast(PanelQuadrantesNumeros.Controls("QuadN" & h), Label)

                    If L.BackColor = Color.SkyBlue Then L.BorderStyle = BorderStyle.FixedSingle

                Next

            Else

                LabelDescrizioneQuadrantes_Repeticoes.Text = ""

            End If

        Catch ex As Exception

            InviaEmailErrori(ex, "", False)

        End Try

    End Sub

    ''' <summary>
    ''' Chooses singular, none, or plural wording from the count. For example, with concurso 100 and
    ''' x = 3 it returns "   Entre os concursos 100 e 99  teve 3 quadrantes repetidos".
    ''' </summary>
    Public Function ScriveToolTipTextQuadrantesRep_MesmaP(ByVal x As Byte) As String

        Dim Lb As New Label

        Lb = DirectCast(PanelQuadrantesFiltro.Controls("Lquad" & Format(x, "")), Label)

        Dim stringa As String

        If x = 1 Then

            stringa = "  teve 1 quadrante repetido"

        ElseIf x = 0 Then

            stringa = "  não teve nem um quadrante repetido"

        Else

            stringa = "  teve " & x & " quadrantes repetidos"

        End If

        Return "   Entre os concursos " & NudConcursoQuadrantes_Q.Value & " e " & NudConcursoQuadrantes_Q.Value - 1 & stringa

    End Function


#End Region


#Region "DISEGNA TABELLE"

    ''' <summary>
    ''' Draws numbers 1 to 25 in rows of five on a rounded yellow panel and fills in sky blue those
    ''' present in the selected concurso's draw.
    ''' </summary>
    Private Sub PbQuadrantesNumeroMaior_Paint(sender As Object, e As PaintEventArgs) Handles PbQuadrantesNumeroMaior.Paint

        Dim popsXRect, popsYRect As Single

        Dim px As Integer = 5

        Dim py As Integer = 18

        Dim x As Integer = 25

        Dim Y As Integer = 5

        Dim Ys As Integer = 25

        Dim XCap As Integer = 40

        Dim YCap As Integer = 25

        Dim YRect As Integer = XCap

        Dim XRect As Integer = px

        ' Panel width is 5 cells of 18 plus 6 gaps of 5, which is 120. The height is 5 rows of 25,
        ' 4 gaps of 25, and 40 + 25 for the top and bottom margins, which is 290.
        Dim WWidth As Integer = py * 5 + Y * 6

        Dim WHeigth As Integer = x * 5 + Ys * 4 + XCap + YCap

        Dim curv As Integer = 30

        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit

        Dim BrushColoreFondo As New SolidBrush(Color.FromArgb(255, 255, 128))

        Dim Cer As New Pen(Color.Red, 0.1)

        Dim formato As New StringFormat()

        formato.LineAlignment = StringAlignment.Center

        formato.Alignment = StringAlignment.Center

        Using gp As System.Drawing.Drawing2D.GraphicsPath = RoundedRectPath(1, 1, WWidth, WHeigth, curv, curv)

            e.Graphics.FillPath(BrushColoreFondo, gp)

            e.Graphics.DrawPath(Cer, gp)

        End Using


        For H As Byte = 1 To 25

            Dim R As New Rectangle(XRect, YRect, py, x)

            e.Graphics.FillRectangle(Brushes.White, R)

            If IsNothing(Sorteios) = False Then

                ' Index Value - 1 is the selected concurso, the same one used for sc in
                ' AssegnaLabelQuadrante.
                If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 1).Colonna, H) <> -1 Then

                    e.Graphics.FillRectangle(Brushes.SkyBlue, R)

                End If

            End If

            e.Graphics.DrawRectangle(Cer, R)

            Using f As New Font("arial", 8.25 * fw), b As Brush = Cer.Brush
                e.Graphics.DrawString(Format(H, "0#"), f, b, R, formato)
            End Using

            ' The position of the hovered group's first number is kept as the top-left corner of
            ' the outline.
            If H = QuadNum Then

                popsXRect = XRect

                popsYRect = YRect

            End If

            XRect += py + Y

            ' After every fifth number the row wraps: X returns to 5 and Y moves down 50. For
            ' example, 7 sits at X = 5 + 23 = 28 and Y = 40 + 50 = 90.
            Select Case H

                Case 5, 10, 15, 20

                    XRect = px

                    YRect += x + Ys

            End Select

        Next

        If QuadNum <> 0 Then

            ' The outline spans two cells across, 46 wide, and two rows down, 80 high, and is
            ' shifted up and left by 2.5, so it surrounds the 2-by-2 block that starts at QuadNum.
            Dim W As Integer = py * 2 + Y * 2

            Dim H As Integer = x * 2 + Ys + Y

            popsXRect = popsXRect - Y / 2

            popsYRect = popsYRect - Y / 2

            Using bp As New Pen(Color.Blue, 2)
                e.Graphics.DrawRectangle(bp, popsXRect, popsYRect, W, H)
            End Using

        End If

        BrushColoreFondo.Dispose()

        Cer.Dispose()

        formato.Dispose()

    End Sub

    ''' <summary>
    ''' Same drawing as the selected-concurso grid, but filled from the previous concurso's draw.
    ''' </summary>
    Private Sub PbQuadrantesNumeroMinor_Paint(sender As Object, e As PaintEventArgs) Handles PbQuadrantesNumeroMinor.Paint

        Dim popsXRect, popsYRect As Single

        Dim px As Integer = 5

        Dim py As Integer = 18

        Dim x As Integer = 25

        Dim Y As Integer = 5

        Dim Ys As Integer = 25

        Dim XCap As Integer = 40

        Dim YCap As Integer = 25

        Dim YRect As Integer = XCap

        Dim XRect As Integer = px

        Dim WWidth As Integer = py * 5 + Y * 6

        Dim WHeigth As Integer = x * 5 + Ys * 4 + XCap + YCap

        Dim curv As Integer = 30

        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit

        Dim BrushColoreFondo As New SolidBrush(Color.FromArgb(255, 255, 128))

        Dim Cer As New Pen(Color.Red, 0.1)

        Dim formato As New StringFormat()

        formato.LineAlignment = StringAlignment.Center

        formato.Alignment = StringAlignment.Center

        Using gp As System.Drawing.Drawing2D.GraphicsPath = RoundedRectPath(1, 1, WWidth, WHeigth, curv, curv)

            e.Graphics.FillPath(BrushColoreFondo, gp)

            e.Graphics.DrawPath(Cer, gp)

        End Using


        For H As Byte = 1 To 25

            Dim R As New Rectangle(XRect, YRect, py, x)

            e.Graphics.FillRectangle(Brushes.White, R)

            If IsNothing(Sorteios) = False Then

                ' Index Value - 2 is the previous concurso; the spinner minimum of 2 keeps this
                ' index at 0 or higher.
                If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 2).Colonna, H) <> -1 Then

                    e.Graphics.FillRectangle(Brushes.SkyBlue, R)

                End If

            End If

            e.Graphics.DrawRectangle(Cer, R)

            Using f As New Font("arial", 8.25 * fw), b As Brush = Cer.Brush
                e.Graphics.DrawString(Format(H, "0#"), f, b, R, formato)
            End Using

            If H = QuadNum Then

                popsXRect = XRect

                popsYRect = YRect

            End If

            XRect += py + Y

            Select Case H

                Case 5, 10, 15, 20

                    XRect = px

                    YRect += x + Ys

            End Select

        Next

        ' The outline uses the same QuadNum, so one hover marks the same block in both grids.
        If QuadNum <> 0 Then

            Dim W As Integer = py * 2 + Y * 2

            Dim H As Integer = x * 2 + Ys + Y

            popsXRect = popsXRect - Y / 2

            popsYRect = popsYRect - Y / 2

            Using bp As New Pen(Color.Blue, 2)
                e.Graphics.DrawRectangle(bp, popsXRect, popsYRect, W, H)
            End Using

        End If

        BrushColoreFondo.Dispose()

        Cer.Dispose()

        formato.Dispose()


    End Sub

#End Region

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click

        ' Closes the form.
        Me.Close()

    End Sub
End Class
