''' <summary>
''' Shows one draw from Sorteios at a time, chosen by the NUD spinner, as a five-by-five board of
''' the numbers 1 to 25, and counts each row's internal gaps. A gap is a blank cell after the row's
''' first drawn number, counted until UltimoUmExiste stops the scan. Load builds two panels of named
''' labels, then AssegnaNud sets the spinner, whose ValueChanged fills both panels and repaints
''' PbDezenas. The per-row panel marks how many rows had each gap count, and the totals panel marks
''' the sum of gaps over all rows. Hovering a marked label sets Qpulos or QpulosTotais, which
''' PbDezenas_Paint reads to outline matching cells; 99 in either means nothing is hovered.
''' </summary>
Public Class ExemploPulosInternosLinhas

    ''' <summary>
    ''' Centring format, configured in Load and used by Paint to place each number in the middle of
    ''' its cell.
    ''' </summary>
    Private StringFormat As New StringFormat
    ''' <summary>
    ''' Pen for the hover outlines drawn in Paint; disposed in FormClosing.
    ''' </summary>
    Private Penna As New Pen(Color.Tomato, 2)
    ''' <summary>
    ''' Gap count of the hovered per-row label, 99 when none is hovered; QpulosTotais plays the same
    ''' role for the totals panel.
    ''' </summary>
    Private Qpulos As Byte = 99
    Private QpulosTotais As Byte = 99

    Private Sub ExemploPulosInternosLinhas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Penna.Dispose()
        Dispose()
    End Sub

    ''' <summary>
    ''' The two Disegna calls must come before AssegnaNud, because the Assegna methods find their
    ''' labels by the names those builders create.
    ''' </summary>
    Private Sub ExemploPulosInternosLinhas_Load(sender As Object, e As EventArgs) Handles Me.Load

        StringFormat.LineAlignment = StringAlignment.Center
        StringFormat.Alignment = StringAlignment.Center

        Call DisegnaPulosInternosLinhas()
        Call DisegnaPulosInternosLinhasTotais()
        Call AssegnaNud()

    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Value is a one-based index into Sorteios. Setting it to the last draw raises ValueChanged
    ''' when it differs from the current value, which fills both panels for the latest draw.
    ''' </summary>
    Public Sub AssegnaNud()

        NUD.Minimum = 1
        NUD.Maximum = Sorteios.Length
        NUD.Value = Sorteios.Length

    End Sub

    Private Sub NUD_Click(sender As Object, e As EventArgs) Handles NUD.Click
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Both panels are recomputed before the repaint so that hover state and board stay on the same
    ''' draw.
    ''' </summary>
    Private Sub NUD_ValueChanged(sender As Object, e As EventArgs) Handles NUD.ValueChanged
        Call AssegnaValoriPulosInternosLinhas()
        Call AssegnaValoriPulosInternosLinhasTotais()
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Draws five rows of five cells, row Linea holding numbers Linea*5+1 to Linea*5+5, with drawn
    ''' numbers in SkyBlue. It rescans each row for gaps the same way the Assegna methods do, then
    ''' draws outlines according to Qpulos and QpulosTotais.
    ''' </summary>
    Private Sub PbDezenas_Paint(sender As Object, e As PaintEventArgs) Handles PbDezenas.Paint

        Dim X As Integer
        Dim Y As Integer = 5 '' START senza margini Y 
        Dim W As Integer = 35 ''   LARGHEZZA della Y da stampare
        Dim H As Integer = 25 ''   ALTEZZA della X da stampare
        Dim B As Integer = 6 ''    BORDO tra parentesi 
        Dim v As Integer = 2

        Dim Linea As Byte
        Dim Gruppo(3) As Byte

        For Linea = 0 To 4

            Dim SaveLinea(4) As Byte
            Dim Isave As Byte = 0
            Dim Pulos As Byte = 0
            Dim Uno As Boolean = False

            X = 5

            For Colonna = CByte(Linea * 5 + 1) To CByte(Linea * 5 + 1 + 4)

                Dim Q As New Rectangle(X, Y, W, H)

                ' A number counts as drawn when it appears in the selected draw's Colonna array;
                ' SaveLinea records 1 or 0 for each of the five positions.
                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, Colonna) = -1 Then
                    SaveLinea(Isave) = 0

                    e.Graphics.FillRectangle(Brushes.Lavender, Q)
                Else
                    SaveLinea(Isave) = 1

                    e.Graphics.FillRectangle(Brushes.SkyBlue, Q)
                End If

                Isave = Isave + 1

                e.Graphics.DrawRectangle(Pens.Black, Q)
                ' A new font is created and disposed for every cell.
                Using Carattere As New Font("arial", 10, FontStyle.Regular)
                    e.Graphics.DrawString(Colonna, Carattere, Brushes.Black, Q, StringFormat)
                End Using

                X = X + (W + B)

            Next

            ' app starts with all ones; each cell counted as a gap is set to 0 so the outline pass
            ' below can find it.
            Dim app(4) As Byte

            app(0) = 1
            app(1) = 1
            app(2) = 1
            app(3) = 1
            app(4) = 1

            ' Zeros before the first 1 are skipped because Uno is still False. For example, in row
            ' 1,0,1,0,1 both zeros count when UltimoUmExiste returns True at them, giving Pulos =
            ' 2.
            For k = 0 To SaveLinea.Length - 1

                If SaveLinea(k) = 1 Then Uno = True

                If Uno = True And SaveLinea(k) = 0 Then

                    ' The scan ends at the first zero where UltimoUmExiste returns False, so that
                    ' zero and everything after it stay uncounted.
                    If UltimoUmExiste(SaveLinea, k) = False Then Exit For

                    app(k) = 0
                    Pulos += 1

                End If

            Next

            X = 5

            ' Hovering the 0-gap label outlines whole rows with no gaps. The outline is 5*35 + 4*6
            ' + 2*2 = 203 px wide and sits 2 px outside the cells.
            If Qpulos = 0 And Pulos = 0 And QpulosTotais = 99 Then

                Dim RQ As New Rectangle(X - v, Y - v, W * 5 + (B * 4) + (v * 2), H + (v * 2))

                e.Graphics.DrawRectangle(Penna, RQ)
            Else
                ' Otherwise gap cells are outlined in rows whose count equals the hovered one, or
                ' in every row while a totals label is hovered. With both values at 99 nothing is
                ' drawn, since Pulos cannot reach 99.
                If (Qpulos = Pulos) Or (QpulosTotais <> 99) Then

                    For K = 0 To app.Length - 1
                        If app(K) = 0 Then
                            Dim QQ As New Rectangle(X - v, Y - v, W + (v * 2), H + (v * 2))
                            e.Graphics.DrawRectangle(Penna, QQ)
                        End If
                        ' X advances for every cell, outlined or not, so each outline lines up
                        ' with its cell.
                        X += W + B
                    Next

                End If
            End If

            Y = Y + H + B

        Next

    End Sub

    ''' <summary>
    ''' Clears the panel and builds a header row of line counts 0 to n-1, then one row per gap count
    ''' J. Each row gets a caption and Bisque cells named "LpulosI" &amp; J &amp; K, where K is a
    ''' number of lines.
    ''' </summary>
    Public Sub DisegnaPulosInternosLinhas()

        PanelPulosInternosLinhas.Controls.Clear()

        Dim WButtonSon As Integer = 40
        Dim HButtonSon As Integer = 20
        Dim VlabelSon As Integer = 2
        Dim WLabelFather As Integer = 215
        Dim Xlabel As Integer = 0
        ' Cells start 220 px from the left. Data rows start at y = 23 below the header and step
        ' down 22 px each.
        Dim Xbutton As Integer = Xlabel + WLabelFather + 5
        Dim Ybutton As Integer = 1 + HButtonSon + VlabelSon

        Dim CanaleConNumero As Byte

        For K = 0 To PulosInternosLinhas.Grupos(0).QuantidadeDeGrupos.Length - 1

            Dim label As New Label
            label.Text = K
            label.TextAlign = ContentAlignment.MiddleCenter
            label.Size = New Size(WButtonSon, HButtonSon)
            label.Location = New Point(Xbutton, 1)
            label.AutoSize = False
            label.BorderStyle = BorderStyle.FixedSingle
            label.BackColor = Color.LightGray

            PanelPulosInternosLinhas.Controls.Add(label)

            Xbutton += WButtonSon + VlabelSon

        Next

        CanaleConNumero = 1

        For J = 0 To PulosInternosLinhas.Grupos.Length - 1

            Dim Slabel As New Label
            Dim PZ As String

            If J = 1 Then PZ = " pulo" Else PZ = " pulos"

            Slabel.Text = "Quantidade de linhas com " & J & PZ
            CanaleConNumero += 3
            Slabel.TextAlign = ContentAlignment.MiddleLeft
            Slabel.Padding = New Padding(10, 0, 0, 0)
            Slabel.Size = New Size(WLabelFather, HButtonSon)
            Slabel.Location = New Point(Xlabel, Ybutton)
            Slabel.AutoSize = False
            Slabel.BorderStyle = BorderStyle.FixedSingle
            Slabel.BackColor = Color.LightGray

            PanelPulosInternosLinhas.Controls.Add(Slabel)

            Xbutton = Xlabel + WLabelFather + 5

            For K = 0 To PulosInternosLinhas.Grupos(J).QuantidadeDeGrupos.Length - 1

                Dim Sbutton As New Label

                ' The name is what the Assegna method looks up. AccessibleName "JK" is read by the
                ' MouseEnter handler.
                Sbutton.Name = "LpulosI" & J & K
                Sbutton.AccessibleName = (J & K).ToString
                Sbutton.TextAlign = ContentAlignment.MiddleCenter
                Sbutton.Size = New Size(WButtonSon, HButtonSon)
                Sbutton.Location = New Point(Xbutton, Ybutton)
                Sbutton.AutoSize = False
                Sbutton.BorderStyle = BorderStyle.FixedSingle
                Sbutton.BackColor = Color.Bisque
                Sbutton.Cursor = Cursors.Hand

                PanelPulosInternosLinhas.Controls.Add(Sbutton)

                Xbutton += WButtonSon + VlabelSon

            Next

            Ybutton += HButtonSon + VlabelSon

        Next

    End Sub

    ''' <summary>
    ''' Blanks every cell, then counts how many of the five rows have each gap count, but only when
    ''' AssegnaNumeroSorteioBenete accepts the draw number. It marks one cell per gap count and
    ''' attaches hover handlers to those cells alone.
    ''' </summary>
    Public Sub AssegnaValoriPulosInternosLinhas()

        Try

            If IsNothing(Sorteios) Then Exit Sub

            For J = 0 To PulosInternosLinhas.Grupos.Length - 1
                For K = 0 To PulosInternosLinhas.Grupos(J).QuantidadeDeGrupos.Length - 1

                    Dim LL As New Label
                    LL = PanelPulosInternosLinhas.Controls("LpulosI" & J & K)
                    ' Handlers are removed from every cell before re-marking, so a cell marked in
                    ' an earlier draw stops reacting and no cell collects duplicate subscriptions.
                    RemoveHandler LL.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhas_MouseEnter
                    RemoveHandler LL.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhas_MouseLeave
                    LL.Text = ""
                    LL.Cursor = Cursors.Default
                    LL.ForeColor = Color.Black

                Next
            Next

            ' When this returns False, the grid stays blank and nothing reacts to hover.
            If AssegnaNumeroSorteioBenete(Sorteios(NUD.Value - 1).Numero) Then

                ' arrayLatest(P) is the number of rows with P gaps, for P from 0 to 3; its entries
                ' add up to 5.
                Dim arrayLatest(3) As Byte
                Dim Pulos As Byte
                Dim Isave As Byte

                For Linea = 0 To 4

                    Dim SaveLinea(4) As Byte '' 0 To 4 Qta 5 saveLinea array che salva i valori di ogni linea

                    Pulos = 0
                    Isave = 0

                    Dim Uno As Boolean = False

                    For Colonna = CByte(Linea * 5 + 1) To CByte(Linea * 5 + 1 + 4)

                        If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, Colonna) = -1 Then
                            SaveLinea(Isave) = 0
                        Else
                            SaveLinea(Isave) = 1
                        End If

                        Isave = Isave + 1

                    Next

                    Dim App(4) As Byte

                    App(0) = 1
                    App(1) = 1
                    App(2) = 1
                    App(3) = 1
                    App(4) = 1

                    For K = 0 To SaveLinea.Length - 1

                        If SaveLinea(K) = 1 Then Uno = True

                        If Uno = True And SaveLinea(K) = 0 Then

                            If UltimoUmExiste(SaveLinea, K) = False Then Exit For

                            App(K) = 0
                            Pulos += 1

                        End If

                    Next

                    ' Example: rows with 0, 0, 1, 2 and 0 gaps give arrayLatest = {3, 1, 1, 0}.
                    arrayLatest(Pulos) += 1

                Next

                For K = 0 To arrayLatest.Length - 1

                    Dim LPulosInterni As New Label

                    ' Every gap count gets an X, including a count of zero rows. With {3, 1, 1, 0}
                    ' the marked cells are LpulosI03, LpulosI11, LpulosI21 and LpulosI30.
                    LPulosInterni = PanelPulosInternosLinhas.Controls("LpulosI" & K & arrayLatest(K))

                    LPulosInterni.Text = "X"
                    LPulosInterni.Cursor = Cursors.Hand
                    ' Text is set to "X" first because ScriveToolTipTextPulosInternosLinhas
                    ' returns an empty string for a blank label.
                    LPulosInterni.AccessibleDescription = ScriveToolTipTextPulosInternosLinhas(LPulosInterni, K, arrayLatest(K))

                    AddHandler LPulosInterni.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhas_MouseEnter
                    AddHandler LPulosInterni.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhas_MouseLeave

                Next

            End If

        Catch ex As Exception
            ' Any exception is passed to InviaEmailErrori instead of propagating.
            Call InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    Public Sub MouseEsceDaLabelPulosInternosLinhas_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        LabelDescrizionePulosInternosLinhas.Text = ""
        ' Restoring 99 makes Paint draw no outlines.
        Qpulos = 99
        PbDezenas.Refresh()
    End Sub

    Public Sub MouseSopraLabelPulosInternosLinhas_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        LabelDescrizionePulosInternosLinhas.Text = sender.AccessibleDescription
        ' Only the first character of AccessibleName is read, which gives J as long as J is a
        ' single digit. For example, "21" gives Qpulos = 2.
        Qpulos = Val(sender.AccessibleName(0))
        PbDezenas.Refresh()
    End Sub

    ''' <summary>
    ''' Builds the Portuguese description for P gaps in C lines, using singular forms when P or C is
    ''' 1. It has separate wording for zero gaps and for zero lines, and returns an empty string
    ''' when the label is blank.
    ''' </summary>
    Public Function ScriveToolTipTextPulosInternosLinhas(ByVal L As Label, ByVal P As Byte, ByVal C As Byte) As String

        Dim S As String = ""

        Dim PZ As String
        Dim LZ As String

        If P = 1 Then PZ = " pulo" Else PZ = " pulos"

        If C = 1 Then LZ = " linha" Else LZ = " linhas"

        If Trim(L.Text) <> "" Then

            If P = 0 Then
                S = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & C & LZ & " sem pulos internos"
            Else
                If C = 0 Then
                    S = "No concurso " & Sorteios(NUD.Value - 1).Numero & " não teve nem uma linha onde a quantidade de pulos internos foi de " & P & PZ
                Else
                    S = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & C & LZ & " onde a quantidade de pulos internos foi de " & P & PZ
                End If
            End If

        End If

        Return S

    End Function

    ''' <summary>
    ''' Adds, for each possible total K, a caption showing K above a Bisque cell named "LPulosIT"
    ''' &amp; K. Each column is 45 px wide with a 2 px gap.
    ''' </summary>
    Public Sub DisegnaPulosInternosLinhasTotais()

        Dim WB As Integer = 45
        Dim HB As Integer = 30
        Dim V As Integer = 2
        Dim X As Integer = 1
        Dim Y As Integer = 1

        For K = 0 To PulosInternosLinhas.Totais.Totais.Length - 1

            Dim labelP As New Label
            labelP.Text = K
            labelP.AutoSize = False
            labelP.TextAlign = ContentAlignment.MiddleCenter
            labelP.Size = New Size(WB, HB)
            labelP.Location = New Point(X, Y)
            labelP.BorderStyle = BorderStyle.None

            PanelPulosInternosLinhasTotais.Controls.Add(labelP)

            Dim Q As New Label

            Q.Name = "LPulosIT" & K
            Q.AccessibleName = (K).ToString
            Q.AutoSize = False
            Q.TextAlign = ContentAlignment.MiddleCenter
            Q.Size = New Size(WB, HB)
            Q.Location = New Point(X, Y + HB)
            Q.BorderStyle = BorderStyle.FixedSingle
            Q.BackColor = Color.Bisque
            Q.Cursor = Cursors.Hand

            PanelPulosInternosLinhasTotais.Controls.Add(Q)

            X += WB + V

        Next

    End Sub

    ''' <summary>
    ''' Blanks every totals cell and removes its handlers, then adds up the gaps of all five rows.
    ''' It marks the single cell whose index equals that sum.
    ''' </summary>
    Public Sub AssegnaValoriPulosInternosLinhasTotais()

        If IsNothing(Sorteios) Then Exit Sub

        For K = 0 To PulosInternosLinhas.Totais.Totais.Length - 1

            Dim QQ As New Label
            QQ = PanelPulosInternosLinhasTotais.Controls("LPulosIT" & K)
            QQ.Text = ""
            QQ.ForeColor = Color.Black
            RemoveHandler QQ.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhasTotais_MouseEnter
            RemoveHandler QQ.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhasTotais_MouseLeave

        Next

        Dim SCHIERAMAXLINE As Byte = 0

        Dim Linea As Byte

        For Linea = 0 To 4 '' 5 Linee di Colonne

            Dim SaveLinea(4) As Byte '' 0 To 4 Qta 5 saveLinea array che salva i ogni linea
            Dim Isave As Byte = 0

            Dim Uno As Boolean = False


            For Colonna = CByte(Linea * 5 + 1) To CByte(Linea * 5 + 1 + 4)

                If Array.IndexOf(Sorteios(NUD.Value - 1).Colonna, Colonna) = -1 Then
                    SaveLinea(Isave) = 0
                Else
                    SaveLinea(Isave) = 1
                End If
                Isave += 1

            Next

            For K = 0 To SaveLinea.Length - 1

                If SaveLinea(K) = 1 Then Uno = True

                If Uno = True And SaveLinea(K) = 0 Then
                    If UltimoUmExiste(SaveLinea, K) = False Then Exit For
                    ' The gaps of all rows accumulate here. Rows with 0, 0, 1, 2 and 0 gaps give
                    ' 3, which marks LPulosIT3.
                    SCHIERAMAXLINE += 1
                End If

            Next

        Next

        Dim LPulosTotali As New Label
        ' The key lookup in the WinForms control collection ignores case, so "LpulosIT" finds the
        ' "LPulosIT" labels.
        LPulosTotali = PanelPulosInternosLinhasTotais.Controls("LpulosIT" & SCHIERAMAXLINE)

        ' "X" must be set before the description is built, since
        ' ScriveToolTipTextPulosInternosLinhasTotais returns an empty string for a blank label.
        LPulosTotali.Text = "X"
        LPulosTotali.AccessibleDescription = ScriveToolTipTextPulosInternosLinhasTotais(SCHIERAMAXLINE)

        AddHandler LPulosTotali.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhasTotais_MouseEnter
        AddHandler LPulosTotali.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhasTotais_MouseLeave

    End Sub

    Public Sub MouseEsceDaLabelPulosInternosLinhasTotais_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        LabelDescrizionePulosInternosLinhas.Text = ""
        ' Restoring 99 stops Paint from outlining every gap cell.
        QpulosTotais = 99
        PbDezenas.Refresh()
    End Sub

    Public Sub MouseSopraLabelPulosInternosLinhasTotais_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' AccessibleName holds K as set by the builder, so the lookup returns the hovered
            ' label itself and shows its stored description.
            Dim Quanto As Byte = Val(sender.AccessibleName)

            Dim M As New Label
            M = PanelPulosInternosLinhasTotais.Controls("LPulosIT" & Format(Quanto))

            LabelDescrizionePulosInternosLinhas.Text = M.AccessibleDescription

            ' Any value other than 99 makes Paint outline the gap cells of all rows.
            QpulosTotais = Val(sender.AccessibleName)

            PbDezenas.Refresh()

        Catch ex As Exception
            Call InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the text of cell LPulosIT P and returns a sentence about P total gaps, or an empty
    ''' string when that cell is blank.
    ''' </summary>
    Public Function ScriveToolTipTextPulosInternosLinhasTotais(ByVal P As Byte) As String

        Dim S As String = ""

        Dim M As Label = PanelPulosInternosLinhasTotais.Controls("LPulosIT" & P)
        Dim PZ As String

        If P = 1 Then PZ = " pulo total" Else PZ = " pulos totais"

        If Trim(M.Text) <> "" Then S = "No concurso " & Sorteios(NUD.Value - 1).Numero & " teve " & P & PZ

        Return S

    End Function

End Class
