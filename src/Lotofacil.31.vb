Imports Microsoft.Win32

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni Filtri Estatisticas"
    ' Each statistics filter starts off and empty, with no draw range (-1), the same state that
    ' the Carica/Button routines reset it to.
    Friend FiltroEstAlgarismos As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    ''' <summary>
    ''' FiltroEstRegrasC and FiltroEstRegrasL take their keys from ChiaveRegras over the board's
    ''' columns and rows. NovoFechamento empties the ListaFiltro of all six filters and turns their
    ''' Ativa off.
    ''' </summary>
    Friend FiltroEstRegrasC As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Friend FiltroEstRegrasL As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    ''' <summary>
    ''' FiltroEstPuloPosicao, FiltroEstDistancia and FiltroEstConsecutivos hold the keys built by
    ''' ChiavePuloPosicao, ChiaveDistancia and ChiaveConsecutivos. CreaFiltroEstDa fills them from
    ''' the draws, and the ElaboraFiltroEstatisticas* functions compare each bet's key against them.
    ''' </summary>
    Friend FiltroEstPuloPosicao As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Friend FiltroEstDistancia As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    Friend FiltroEstConsecutivos As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    ''' <summary>Tab "Grupos 3x8": the list of filters, each with three groups of eight numbers.</summary>
    Friend Grupos3x8 As TipoGrupos3x8

    ''' <summary>Expiry date of the program, shown in About ("" shows "teste").</summary>
    Public DataDaFilePubblica As String = ""
    ''' <summary>Files below version 74 hold the Conjuntos section only when this is "paramim".</summary>
    Public SalvaParaUsuario As String = ""

#End Region

#Region "Griglie (helpers)"
    ' The statistic grids of this part are built on demand: row r, column c is the label named
    ' Prefisso & r & "_" & c, AccessibleName "r_c". The hover handlers are attached once and read
    ' AccessibleDescription, which AssegnaValori* rewrites.

    Private Sub DisegnaGrigliaLF(P As Panel, Prefisso As String, Righe As Integer, Colonne As Integer,
                                 TitoliRighe() As String, LarghezzaTitolo As Integer,
                                 Click As EventHandler, Descr As Label, NomeFreccia As String,
                                 Optional Intestazioni() As String = Nothing, Optional W As Integer = 32)
        ' Clearing the panel first means that calling this again rebuilds the grid in place
        ' instead of stacking a second set of labels. Every cell, title and arrow is created new,
        ' with its handlers.
        P.Controls.Clear()
        ' H is the cell height and S the gap between cells. Every size and position below is
        ' computed in these layout units and then multiplied by FW or FH.
        Dim H As Integer = 20, S As Integer = 2
        ' Columns start five units to the right of the row-title column, so a wider
        ' LarghezzaTitolo shifts the whole grid.
        Dim X0 As Integer = LarghezzaTitolo + 5
        For c As Integer = 0 To Colonne - 1
            Dim LN As New Label
            ' Without Intestazioni the header shows the column index, which is the value the
            ' column counts. When Intestazioni is given, it must have at least Colonne entries.
            If IsNothing(Intestazioni) Then LN.Text = c Else LN.Text = Intestazioni(c)
            LN.AutoSize = False
            LN.TextAlign = ContentAlignment.MiddleCenter
            LN.Size = New Size(W * FW, H * FH)
            ' Column c sits at X0 + c*(W+S). For example, with LarghezzaTitolo 120, W 32 and S 2,
            ' X0 is 125 and column 3 starts at 125 + 3*34 = 227 units.
            LN.Location = New Point((X0 + c * (W + S)) * FW, 1 * FH)
            P.Controls.Add(LN)
        Next
        For r As Integer = 0 To Righe - 1
            ' The header takes the first band, so row r is placed at 1 + (r+1)*(H+S): row 0 at 23
            ' units, row 1 at 45.
            Dim Y As Integer = 1 + (r + 1) * (H + S)
            Dim LT As New Label
            ' Title names contain "T" and no underscore, so they never match the Prefisso & r &
            ' "_" & c lookups of ColoraGrigliaLF and RiempiGrigliaLF.
            LT.Name = Prefisso & "T" & r
            ' TitoliRighe must have at least Righe entries. One title per row is read here.
            LT.Text = TitoliRighe(r)
            LT.AutoSize = False
            LT.TextAlign = ContentAlignment.MiddleLeft
            LT.BorderStyle = BorderStyle.FixedSingle
            LT.BackColor = Color.LightGray
            LT.Size = New Size(LarghezzaTitolo * FW, H * FH)
            LT.Location = New Point(1 * FW, Y * FH)
            P.Controls.Add(LT)
            For c As Integer = 0 To Colonne - 1
                Dim L As New Label
                ' The name is how the colouring and filling routines find the cell again.
                ' AccessibleName "r_c" is what RigaColonnaDaNome parses back in the click
                ' handlers, so both formats must stay in step.
                L.Name = Prefisso & r & "_" & c
                L.AccessibleName = r & "_" & c
                L.AutoSize = False
                L.TextAlign = ContentAlignment.MiddleCenter
                L.BorderStyle = BorderStyle.FixedSingle
                L.BackColor = Color.Bisque
                L.Cursor = Cursors.Hand
                L.Size = New Size(W * FW, H * FH)
                L.Location = New Point((X0 + c * (W + S)) * FW, Y * FH)
                ' All cells share one Click handler. The handler tells the cells apart only
                ' through their AccessibleName.
                AddHandler L.Click, Click
                If Not IsNothing(Descr) Then
                    ' The lambda reads AccessibleDescription when the mouse enters, not when the
                    ' cell is built. RiempiGrigliaLF can therefore rewrite the hover text on every
                    ' refresh without attaching new handlers.
                    AddHandler L.MouseEnter, Sub(sender As Object, e As EventArgs) Descr.Text = sender.AccessibleDescription
                    AddHandler L.MouseLeave, Sub(sender As Object, e As EventArgs) Descr.Text = ""
                End If
                P.Controls.Add(L)
            Next
        Next
        ' The arrow sits under the last row, in the title column, and stays hidden until
        ' RiempiGrigliaLF gives it text. An empty NomeFreccia, as the Regras grids pass, means no
        ' arrow at all.
        If NomeFreccia <> "" Then
            Dim PbFreccia As New PictureBox
            PbFreccia.Name = NomeFreccia
            PbFreccia.Image = My.Resources.freccia
            PbFreccia.SizeMode = PictureBoxSizeMode.CenterImage
            PbFreccia.Size = New Size(W * FW, 16 * FH)
            PbFreccia.Cursor = Cursors.Hand
            PbFreccia.Location = New Point(1 * FW, (1 + (Righe + 1) * (H + S)) * FH)
            PbFreccia.Visible = False
            ' Pb_Click opens a window showing the arrow's AccessibleDescription, which is the list
            ' of recent draws built by RiempiGrigliaLF.
            AddHandler PbFreccia.Click, AddressOf Pb_Click
            P.Controls.Add(PbFreccia)
        End If
    End Sub

    ''' <summary>Colours the cells from the selection: Tomato = 1, Bisque = 0.</summary>
    Private Sub ColoraGrigliaLF(P As Panel, Prefisso As String, Righe As Integer, Colonne As Integer, Sel As Func(Of Integer, Integer, Byte))
        ' Sel is called once for every cell. Any value above zero paints the cell as selected.
        For r As Integer = 0 To Righe - 1
            For c As Integer = 0 To Colonne - 1
                ' Looking a control up by a name the panel does not hold yields Nothing. A grid
                ' that is not drawn yet, or is smaller than Righe x Colonne, is skipped cell by
                ' cell instead of failing.
                Dim L As Label = P.Controls(Prefisso & r & "_" & c)
                If IsNothing(L) Then Continue For
                If Sel(r, c) > 0 Then L.BackColor = Color.Tomato Else L.BackColor = Color.Bisque
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills the grid with the number of draws whose value for row r is c. Valori gives one value
    ''' per row (-1 = row not counted). With UsaBenete the draws refused by
    ''' AssegnaNumeroSorteioBenete are left out. The last draw is marked red, and the arrow lists
    ''' the last UltimosConc draws.
    ''' </summary>
    Private Sub RiempiGrigliaLF(P As Panel, Prefisso As String, Righe As Integer, Colonne As Integer,
                                SorT() As TipoSorteios, Inizio As Integer, Fine As Integer, UsaBenete As Boolean,
                                Valori As Func(Of Byte(), Integer()), Testo As Func(Of Integer, Integer, Integer, String),
                                TitoloFreccia As String, NomeFreccia As String)
        ' Q(r, c) ends as the number of counted draws whose value for row r is c.
        Dim Q(Righe - 1, Colonne - 1) As Integer
        Dim Ultimo() As Integer = Nothing
        Dim Stringa As String = ""
        ' Inizio and Fine are zero-based indexes into SorT and are clamped to the array. When Fine
        ' is below Inizio the loop does nothing and every cell ends blank.
        If Inizio < 0 Then Inizio = 0
        If Fine > SorT.Length - 1 Then Fine = SorT.Length - 1
        For i As Integer = Inizio To Fine
            ' A draw refused by AssegnaNumeroSorteioBenete is left out completely: it is not
            ' counted, not marked as last and not listed under the arrow.
            If UsaBenete AndAlso AssegnaNumeroSorteioBenete(SorT(i).Numero) = False Then Continue For
            Dim V() As Integer = Valori(SorT(i).Colonna)
            ' Only the first Min(Righe, V.Length) values are used. A value outside 0..Colonne-1,
            ' such as the -1 of a missing Pulo3x5 group, counts nowhere.
            For r As Integer = 0 To Math.Min(Righe, V.Length) - 1
                If V(r) >= 0 And V(r) < Colonne Then Q(r, V(r)) += 1
            Next
            ' After the loop, Ultimo holds the values of the last draw counted, and those are the
            ' cells painted red below.
            Ultimo = V
            ' A draw is listed when its index is within the last UltimosConc of the range. For
            ' example, with Fine 99 and UltimosConc 10, indexes 90 to 99 are listed, less any
            ' draws skipped above.
            If i + UltimosConc > Fine Then
                Dim SV As String = ""
                ' Negative values are left out of the listing, so a row without a value adds no
                ' column to that draw's line.
                For r As Integer = 0 To V.Length - 1
                    If V(r) >= 0 Then SV &= Format(V(r), "").PadLeft(3, " ")
                Next
                ' Each entry is the draw number padded to four characters, a separator and the
                ' values padded to three, ended by "|". The padding lines up under the fixed-width
                ' font of Pb_Click.
                Stringa &= Format(SorT(i).Numero, "").PadLeft(4, " ") & " -   " & SV & "|"
            End If
        Next
        For r As Integer = 0 To Righe - 1
            For c As Integer = 0 To Colonne - 1
                Dim L As Label = P.Controls(Prefisso & r & "_" & c)
                If IsNothing(L) Then Continue For
                ' A count of zero is shown as a blank cell rather than "0".
                If Q(r, c) = 0 Then L.Text = "" Else L.Text = Q(r, c)
                L.ForeColor = Color.Black
                ' The Ultimo.Length test keeps the red mark from reading past the values when a
                ' Valori function returns fewer values than there are rows.
                If Not IsNothing(Ultimo) AndAlso r < Ultimo.Length AndAlso Ultimo(r) = c Then L.ForeColor = Color.Red
                ' The hover text is rebuilt with the new count, and the MouseEnter lambda set up
                ' by DisegnaGrigliaLF shows it.
                L.AccessibleDescription = Testo(r, c, Q(r, c))
            Next
        Next
        If NomeFreccia <> "" Then
            Dim PbFreccia As PictureBox = P.Controls(NomeFreccia)
            If Not IsNothing(PbFreccia) Then
                Dim TT As String = TitoloFreccia & " dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                ' The entries were gathered oldest first. Walking the split parts backwards puts
                ' the newest draw at the top of the text.
                Dim Strings As String() = Stringa.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                For N As Integer = Strings.Length - 1 To 0 Step -1
                    TT &= Strings(N) & vbCrLf
                Next
                PbFreccia.AccessibleDescription = TT
                ' The arrow is made visible whenever the panel holds it, even when the range
                ' produced no entries.
                PbFreccia.Visible = True
            End If
        End If
    End Sub

    Private Shared Function ConcursosTesto(Q As Integer) As String
        ' The leading three spaces and the singular and plural forms are shared by every hover
        ' text. For example, 0 gives "   Em nenhum concurso" and 7 gives "   Em 7 concursos".
        If Q = 0 Then Return "   Em nenhum concurso"
        If Q = 1 Then Return "   Em 1 concurso"
        Return "   Em " & Q & " concursos"
    End Function

    Private Shared Function RigaColonnaDaNome(sender As Object, ByRef r As Integer, ByRef c As Integer) As Boolean
        ' This parses the "r_c" AccessibleName that DisegnaGrigliaLF writes, so "3_7" gives r = 3
        ' and c = 7. A name without exactly one underscore, such as the plain index of a totals
        ' box, returns False and leaves r and c as they were.
        Dim S() As String = Format(sender.AccessibleName).Split("_")
        If S.Length <> 2 Then Return False
        r = Val(S(0)) : c = Val(S(1))
        Return True
    End Function
#End Region

#Region "Duplas (grade)"
    ''' <summary>
    ''' The Duplas grid of the Consecutivos tab, laid out like DisegnaConsecutivosSequencias: label
    ''' Lduplas&amp;T for T adjacent pairs, its title LduplaT&amp;T and the statistics arrow FrecciaDuplas.
    ''' </summary>
    Public Sub DisegnaConsecutivosDuplas()
        ' The grid is built only once. When Lduplas0 already exists the routine leaves at once,
        ' and the cell colours are not refreshed here.
        If Not IsNothing(PanelConsecDuplas.Controls("Lduplas0")) Then Exit Sub
        Dim Dx As Integer = 40, DY As Integer = 25, x As Integer = 1, y As Integer = 1
        ' The arrow sits below the row of cells. BoxEst_Click recognises its name "FrecciaDuplas"
        ' and builds its statistic with CreaBoxEstatisticaDuplas.
        Dim Fr As New PictureBox With {.Name = "FrecciaDuplas", .Image = My.Resources.freccia, .Size = New Size(Dx * FW, 16 * FH),
            .SizeMode = PictureBoxSizeMode.CenterImage, .Cursor = Cursors.Hand, .Location = New Point(x * FW, (y + DY + DY + 3) * FH), .Visible = False}
        AddHandler Fr.Click, AddressOf BoxEst_Click
        PanelConsecDuplas.Controls.Add(Fr)
        ' Each entry of Duplas.Duplas gets a column: a title label above and a clickable cell
        ' below.
        For T As Byte = 0 To Duplas.Duplas.Length - 1
            PanelConsecDuplas.Controls.Add(New Label With {.Name = "LduplaT" & T, .Text = T, .AutoSize = False, .TextAlign = ContentAlignment.MiddleCenter,
                .Size = New Size(Dx * FW, DY * FH), .Location = New Point(x * FW, y * FH)})
            ' The cell's colour is taken from Duplas.Duplas(T): 0 gives Bisque and any other value
            ' Tomato. The AccessibleName T is how LDuplas_Click finds the entry.
            Dim L As New Label With {.Name = "Lduplas" & T, .AccessibleName = T, .AutoSize = False, .TextAlign = ContentAlignment.MiddleCenter,
                .Size = New Size(Dx * FW, DY * FH), .Location = New Point(x * FW, (y + DY) * FH), .BorderStyle = BorderStyle.FixedSingle,
                .Cursor = Cursors.Hand, .BackColor = If(Duplas.Duplas(T) = 0, Color.Bisque, Color.Tomato)}
            AddHandler L.Click, AddressOf LDuplas_Click
            PanelConsecDuplas.Controls.Add(L)
            ' Each column is Dx units wide, and 2 more units leave a gap before the next one.
            x += Dx + 2
        Next
    End Sub
#End Region

#Region "Pulo (espaços por posição)"
    ' Pulo.Pulo(n) is the gap between drawn positions n+1 and n+2 (numbers skipped between them),
    ' 0 to 10; Matrice(gap) = 1 selects the gap.

    Private Sub InizializzaPulo()
        ' The 14 rows (indexes 0 to 13) are the adjacent pairs of 15 drawn positions, as the
        ' titles of DisegnaPulo show. Each row's Matrice has 11 entries, for gaps 0 to 10.
        If IsNothing(Pulo.Pulo) Then
            ReDim Pulo.Pulo(13)
        End If
        For n As Integer = 0 To Pulo.Pulo.Length - 1
            ' Only arrays that are missing are created, so loaded selections survive. A fresh
            ' array is all zeros, meaning nothing is selected.
            If IsNothing(Pulo.Pulo(n).Matrice) Then ReDim Pulo.Pulo(n).Matrice(10)
        Next
        If IsNothing(Pulo.Totais) Then ReDim Pulo.Totais(10)
    End Sub

    ''' <summary>
    ''' A row of Righe is active when at least one of its values is selected; True when any row is.
    ''' Pulo and Pulo3x5 share it.
    ''' </summary>
    Private Shared Function ControllaRigheMatrice(Righe() As TipoPuloMatrice) As Boolean
        ' The array itself is passed, so setting Attivo on its elements changes the caller's rows.
        ' Each row is reset first, so a row cleared since the last check becomes inactive.
        Dim OK As Boolean = False
        For n As Integer = 0 To Righe.Length - 1
            Righe(n).Attivo = False
            For v As Integer = 0 To Righe(n).Matrice.Length - 1
                If Righe(n).Matrice(v) = 1 Then
                    Righe(n).Attivo = True
                    OK = True
                    ' Only whether some value is selected matters, so the scan of a row stops at
                    ' the first 1.
                    Exit For
                End If
            Next
        Next
        Return OK
    End Function

    ''' <summary>
    ''' Turns over the selection of the clicked cell of Righe (Tomato selected, Bisque not); False,
    ''' with nothing changed, when the sender is not a cell.
    ''' </summary>
    Private Function CambiaCellaMatrice(sender As Object, Righe() As TipoPuloMatrice) As Boolean
        Dim r, c As Integer
        ' Clicks on anything but an "r_c" cell leave the matrix untouched and return False, so the
        ' caller does not re-check.
        If Not RigaColonnaDaNome(sender, r, c) Then Return False
        ' Any value above zero counts as selected. The clicked label is recoloured directly
        ' instead of repainting the whole grid.
        If Righe(r).Matrice(c) > 0 Then
            Righe(r).Matrice(c) = 0
            sender.BackColor = Color.Bisque
        Else
            Righe(r).Matrice(c) = 1
            sender.BackColor = Color.Tomato
        End If
        ' Marking the system as changed makes ChiedeSeSalvareSistemaModificato ask before the user
        ' leaves it.
        SistemaModificatoLF = True
        Return True
    End Function

    Public Sub DisegnaPulo()
        InizializzaPulo()
        Dim Titoli(Pulo.Pulo.Length - 1) As String
        For n As Integer = 0 To Titoli.Length - 1
            ' For example, n = 0 gives " Posições  1 e  2". Padding to two characters keeps the
            ' titles aligned up to " Posições 14 e 15".
            Titoli(n) = " Posições " & Format(n + 1, "").PadLeft(2, " ") & " e " & Format(n + 2, "").PadLeft(2, " ")
        Next
        ' This builds 14 rows with one column per gap value and a 120-unit title column. The arrow
        ' is named FrecciaPulo, the name RiempiGrigliaLF looks up.
        DisegnaGrigliaLF(PanelPulo, "LPulo", Pulo.Pulo.Length, Pulo.Pulo(0).Matrice.Length, Titoli, 120, AddressOf LabPulo_Click, LabelDescrizionePulo, "FrecciaPulo")
        ' The grid is built blank, so the current selection is painted right after.
        AssegnaPulo()
    End Sub

    Public Sub AssegnaPulo()
        InizializzaPulo()
        ' InizializzaPulo runs first so that Pulo.Pulo(0).Matrice exists when its length sets the
        ' column count.
        ColoraGrigliaLF(PanelPulo, "LPulo", Pulo.Pulo.Length, Pulo.Pulo(0).Matrice.Length, Function(r, c) Pulo.Pulo(r).Matrice(c))
    End Sub

    Public Sub LabPulo_Click(sender As Object, e As EventArgs)
        ' The position check runs only when a cell was really toggled.
        If CambiaCellaMatrice(sender, Pulo.Pulo) Then M_ControllaPulosPosicoes()
    End Sub

    Private Shared Function PuliPosizione(Col() As Byte) As Integer()
        ' The result is one value shorter than Col, so 15 numbers give 14 gaps, one per row of the
        ' grid.
        Dim V(Col.Length - 2) As Integer
        For n As Integer = 0 To Col.Length - 2
            ' The gap is the count of numbers skipped between neighbours. For example, 3 and 7
            ' skip 4, 5 and 6, giving 7 - 1 - 3 = 3. Col is taken as sorted ascending.
            V(n) = CInt(Col(n + 1)) - 1 - Col(n)
        Next
        Return V
    End Function

    Private Function TestoPulo(r As Integer, c As Integer, q As Integer) As String
        ' For example, r 0, c 2 and q 5 give "   Em 5 concursos teve 2 espaços entre as posições 1
        ' e 2".
        Dim E As String = If(c = 1, " espaço", " espaços")
        Return ConcursosTesto(q) & " teve " & c & E & " entre as posições " & (r + 1) & " e " & (r + 2)
    End Function

    Public Sub AssegnaValoriPulo()
        Try
            If IsNothing(Sorteios) = False Then
                ' The grid is drawn on first use, since RiempiGrigliaLF needs the named cells and
                ' the arrow.
                If PanelPulo.Controls.Count = 0 Then DisegnaPulo()
                RiempiGrigliaLF(PanelPulo, "LPulo", Pulo.Pulo.Length, Pulo.Pulo(0).Matrice.Length, Sorteios, 0, Sorteios.Length - 1, True,
                                AddressOf PuliPosizione, AddressOf TestoPulo, "Pulos por posição", "FrecciaPulo")
                ' Set only after the whole statistic has been built.
                Pulo.EstatisticaBaixada = True
            End If
        Catch ex As Exception
            ' Any error is passed to InviaEmailErrori and not rethrown, so the caller carries on
            ' with whatever part of the grid was filled.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriPulo_Jalrania()
        Try
            If IsNothing(SorteiosJalrania) = False Then
                If PanelPulo.Controls.Count = 0 Then DisegnaPulo()
                ' This works like AssegnaValoriPulo over SorteiosJalrania, but no draw is filtered
                ' out and EstatisticaBaixada is left as it was.
                RiempiGrigliaLF(PanelPulo, "LPulo", Pulo.Pulo.Length, Pulo.Pulo(0).Matrice.Length, SorteiosJalrania, 0, SorteiosJalrania.Length - 1, False,
                                AddressOf PuliPosizione, AddressOf TestoPulo, "Pulos por posição", "FrecciaPulo")
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' A position is active when at least one of its gaps is selected; Pulo.Attivo when any
    ''' position is.
    ''' </summary>
    Public Function ControllaPulo() As Boolean
        ' The result is stored in Pulo.Attivo, which ElaboraPulo reads. This must run after the
        ' selection changes and before bets are checked.
        InizializzaPulo()
        Pulo.Attivo = ControllaRigheMatrice(Pulo.Pulo)
        Return Pulo.Attivo
    End Function

    ''' <summary>
    ''' Same rule as VerificaFiltriPuloPosicoes: without rules, an active position with a
    ''' deselected gap rejects; with RegrasPulo the number of such positions must be selected.
    ''' </summary>
    Public Function ElaboraPulo(Col As Byte()) As Boolean
        ' With no position active, every bet passes.
        If Pulo.Attivo = False Then Return True
        Dim Eccezioni As Integer = 0
        ' The loop stops at the shorter of the bet's gaps and the rows, so a short bet is checked
        ' only on the positions it has.
        For n As Integer = 0 To Math.Min(Col.Length - 2, Pulo.Pulo.Length - 1)
            If Pulo.Pulo(n).Attivo Then
                ' This is the same gap formula as PuliPosizione, so the filter judges the same
                ' value the grid counts.
                Dim ValorePulo As Integer = CInt(Col(n + 1)) - 1 - Col(n)
                If Pulo.Pulo(n).Matrice(ValorePulo) = 0 Then
                    ' Without RegrasPulo, the first active position whose gap is not selected
                    ' rejects the bet.
                    If RegrasPulo.Attivo = False Then Return False
                    ' With RegrasPulo, misses are only counted. For example, two active positions
                    ' with unselected gaps give 2, and the bet passes only if
                    ' RegrasPulo.Quantita(2) is nonzero.
                    Eccezioni += 1
                End If
            End If
        Next
        If RegrasPulo.Attivo Then
            ' Quantita(0) also matters: when it is 0, a bet with no exception at all is rejected.
            If RegrasPulo.Quantita(Eccezioni) = 0 Then Return False
        End If
        Return True
    End Function
#End Region

#Region "Pulo 3x5"
    ' Five groups of three drawn positions (1-3, 4-6, 7-9, 10-12, 13-15). The value of a group is
    ' the sum of its two gaps, last - first - 2; Totais is the sum of the five values.

    Private Sub InizializzaPulo3x5()
        ' There are five groups, each with 11 entries for the values 0 to 10. Totais also has 11
        ' entries, for sums 0 to 10.
        If IsNothing(Pulo3x5.Pulo) Then ReDim Pulo3x5.Pulo(4)
        For g As Integer = 0 To Pulo3x5.Pulo.Length - 1
            If IsNothing(Pulo3x5.Pulo(g).Matrice) Then ReDim Pulo3x5.Pulo(g).Matrice(10)
        Next
        If IsNothing(Pulo3x5.Totais) Then ReDim Pulo3x5.Totais(10)
    End Sub

    Public Sub DisegnaPulo3x5()
        InizializzaPulo3x5()
        Dim Titoli(4) As String
        Dim NN As Integer = 1
        For g As Integer = 0 To 4
            ' For example, g = 1 gives " 2 - Espaços entre as posições  4  5  6". NN moves three
            ' positions per group.
            Titoli(g) = Format(g + 1, "").PadLeft(2, " ") & " - Espaços entre as posições " & Format(NN, "").PadLeft(2, " ") & " " & Format(NN + 1, "").PadLeft(2, " ") & " " & Format(NN + 2, "").PadLeft(2, " ")
            NN += 3
        Next
        ' The cells use the prefix "Lpulo3x5", with a lowercase p, while the totals boxes are
        ' "LPulo3x5T". They live in different panels, so the two never meet in a lookup.
        DisegnaGrigliaLF(PanelPulo3x5, "Lpulo3x5", 5, Pulo3x5.Pulo(0).Matrice.Length, Titoli, 215, AddressOf LabPulo3x5_Click, LabelDescrizionePulo3x5, "FrecciaPulo3x5")
        ' The totals are one row of boxes "LPulo3x5T" & n under their indexes.
        PanelPulo3x5Totais.Controls.Clear()
        Dim Xa As Integer = 1
        ' Each total n gets an index label on top and a clickable box 30 units below it. Columns
        ' are 47 units apart: 45 wide plus 2 of gap.
        For n As Integer = 0 To Pulo3x5.Totais.Length - 1
            Dim LN As New Label
            LN.Text = n
            LN.AutoSize = False
            LN.TextAlign = ContentAlignment.MiddleCenter
            LN.Size = New Size(45 * FW, 30 * FH)
            LN.Location = New Point(Xa * FW, 1 * FH)
            PanelPulo3x5Totais.Controls.Add(LN)
            Dim LV As New Label
            LV.Name = "LPulo3x5T" & n
            ' The plain index is parsed with Val by LabPulo3x5Totais_Click. It holds no
            ' underscore, so RigaColonnaDaNome would refuse it.
            LV.AccessibleName = n
            LV.AutoSize = False
            LV.TextAlign = ContentAlignment.MiddleCenter
            LV.BorderStyle = BorderStyle.FixedSingle
            LV.Cursor = Cursors.Hand
            LV.Size = New Size(45 * FW, 30 * FH)
            LV.Location = New Point(Xa * FW, 31 * FH)
            AddHandler LV.Click, AddressOf LabPulo3x5Totais_Click
            AddHandler LV.MouseEnter, Sub(sender As Object, e As EventArgs) LabelDescrizionePulo3x5.Text = sender.AccessibleDescription
            AddHandler LV.MouseLeave, Sub(sender As Object, e As EventArgs) LabelDescrizionePulo3x5.Text = ""
            PanelPulo3x5Totais.Controls.Add(LV)
            Xa += 47
        Next
        AssegnaPulo3x5()
    End Sub

    Public Sub AssegnaPulo3x5()
        InizializzaPulo3x5()
        ColoraGrigliaLF(PanelPulo3x5, "Lpulo3x5", 5, Pulo3x5.Pulo(0).Matrice.Length, Function(r, c) Pulo3x5.Pulo(r).Matrice(c))
        ' The totals boxes follow the grid's rule: a value above zero is Tomato, otherwise Bisque.
        For n As Integer = 0 To Pulo3x5.Totais.Length - 1
            Dim L As Label = PanelPulo3x5Totais.Controls("LPulo3x5T" & n)
            If IsNothing(L) Then Continue For
            If Pulo3x5.Totais(n) > 0 Then L.BackColor = Color.Tomato Else L.BackColor = Color.Bisque
        Next
    End Sub

    Public Sub LabPulo3x5_Click(sender As Object, e As EventArgs)
        If CambiaCellaMatrice(sender, Pulo3x5.Pulo) Then M_ControllaPulo3x5()
    End Sub

    Public Sub LabPulo3x5Totais_Click(sender As Object, e As EventArgs)
        ' The AccessibleName holds the total the box stands for, written by DisegnaPulo3x5.
        Dim n As Integer = Val(sender.AccessibleName)
        If Pulo3x5.Totais(n) > 0 Then
            Pulo3x5.Totais(n) = 0
            sender.BackColor = Color.Bisque
        Else
            Pulo3x5.Totais(n) = 1
            sender.BackColor = Color.Tomato
        End If
        ' The box toggles like a cell, marks the system as changed, and then re-checks the Pulo
        ' 3x5 filter.
        SistemaModificatoLF = True
        M_ControllaPulo3x5()
    End Sub

    Private Shared Function Pulo3x5Gruppi(Col() As Byte) As Integer()
        Dim V(4) As Integer
        For g As Integer = 0 To 4
            ' A group exists only when the bet has its third position. Otherwise its value is -1,
            ' which RiempiGrigliaLF, Pulo3x5Totale and ElaboraPulo3x5 all skip.
            If g * 3 + 2 <= Col.Length - 1 Then
                ' The two gaps inside the group add up to last - first - 2. For example, 4, 5, 9
                ' gives 0 + 3 = 9 - 4 - 2 = 3.
                V(g) = CInt(Col(g * 3 + 2)) - Col(g * 3) - 2
            Else
                V(g) = -1
            End If
        Next
        Return V
    End Function

    Private Shared Function Pulo3x5Totale(Col() As Byte) As Integer
        Dim T As Integer = 0
        For Each V As Integer In Pulo3x5Gruppi(Col)
            ' The test V > 0 leaves out the -1 of missing groups, and zeros add nothing anyway.
            ' For example, groups 3, 0, 1, 2, 0 give a total of 6.
            If V > 0 Then T += V
        Next
        Return T
    End Function

    Private Function TestoPulo3x5(r As Integer, c As Integer, q As Integer) As String
        Dim E As String = If(c = 1, " espaço", " espaços")
        ' For example, q 4, r 1 and c 0 give "   Em 4 concursos o grupo 2 teve 0 espaços".
        Return ConcursosTesto(q) & " o grupo " & (r + 1) & " teve " & c & E
    End Function

    Private Sub AssegnaValoriPulo3x5Da(SorT() As TipoSorteios, UsaBenete As Boolean)
        ' The grid is drawn on first use so that the named cells and arrow exist for
        ' RiempiGrigliaLF.
        If PanelPulo3x5.Controls.Count = 0 Then DisegnaPulo3x5()
        RiempiGrigliaLF(PanelPulo3x5, "Lpulo3x5", 5, Pulo3x5.Pulo(0).Matrice.Length, SorT, 0, SorT.Length - 1, UsaBenete,
                        AddressOf Pulo3x5Gruppi, AddressOf TestoPulo3x5, "Pulos 3x5", "FrecciaPulo3x5")
    End Sub

    Private Sub AssegnaValoriPulo3x5TotaisDa(SorT() As TipoSorteios, UsaBenete As Boolean)
        ' DisegnaPulo3x5 builds both panels, so an empty totals panel is enough reason to draw
        ' everything.
        If PanelPulo3x5Totais.Controls.Count = 0 Then DisegnaPulo3x5()
        Dim Q(Pulo3x5.Totais.Length - 1) As Integer
        Dim Ultimo As Integer = -1
        For i As Integer = 0 To SorT.Length - 1
            ' This uses the same draw filter as the grid, so grid and totals count the same draws.
            If UsaBenete AndAlso AssegnaNumeroSorteioBenete(SorT(i).Numero) = False Then Continue For
            Dim T As Integer = Pulo3x5Totale(SorT(i).Colonna)
            ' A total past the last box is not counted, but it still becomes Ultimo, so then no
            ' box turns red.
            If T < Q.Length Then Q(T) += 1
            Ultimo = T
        Next
        For n As Integer = 0 To Q.Length - 1
            Dim L As Label = PanelPulo3x5Totais.Controls("LPulo3x5T" & n)
            If IsNothing(L) Then Continue For
            ' Unlike the grid, a zero count is shown as "0" rather than blank.
            L.Text = Q(n)
            ' The box of the last counted draw's total is painted red.
            L.ForeColor = If(n = Ultimo, Color.Red, Color.Black)
            L.AccessibleDescription = ConcursosTesto(Q(n)) & " a soma dos espaços dos 5 grupos foi " & n
        Next
    End Sub

    Public Sub AssegnaValoriPulo3x5()
        Try
            If IsNothing(Sorteios) = False Then
                AssegnaValoriPulo3x5Da(Sorteios, True)
                ' The flag and the example link are set only for the Sorteios statistic, after the
                ' grid is filled.
                Pulo3x5.EstatisticaBaixada = True
                LLexemploPulo3x5.Enabled = True
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriPulo3x5Totais()
        Try
            If IsNothing(Sorteios) = False Then AssegnaValoriPulo3x5TotaisDa(Sorteios, True)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriPulo3x5_Jalrania()
        Try
            ' SorteiosJalrania is counted whole, with no draw filter.
            If IsNothing(SorteiosJalrania) = False Then AssegnaValoriPulo3x5Da(SorteiosJalrania, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriPulo3x5Totais_Jalrania()
        Try
            If IsNothing(SorteiosJalrania) = False Then AssegnaValoriPulo3x5TotaisDa(SorteiosJalrania, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Function ControllaPulo3x5() As Boolean
        ' Pulo3x5.Attivo caches whether any group has a selected value, for ElaboraPulo3x5.
        InizializzaPulo3x5()
        Pulo3x5.Attivo = ControllaRigheMatrice(Pulo3x5.Pulo)
        Return Pulo3x5.Attivo
    End Function

    Public Function ControllaPulo3x5Totais() As Boolean
        InizializzaPulo3x5()
        ' Totals are active when any box holds 1. ElaboraPulo3x5Totais reads this flag.
        Pulo3x5.AttivoTotais = False
        For n As Integer = 0 To Pulo3x5.Totais.Length - 1
            If Pulo3x5.Totais(n) = 1 Then
                Pulo3x5.AttivoTotais = True
                Exit For
            End If
        Next
        Return Pulo3x5.AttivoTotais
    End Function

    ''' <summary>False when an active group's value is not selected.</summary>
    Public Function ElaboraPulo3x5(Col As Byte()) As Boolean
        ' With no group active, every bet passes.
        If Pulo3x5.Attivo = False Then Return True
        Dim V() As Integer = Pulo3x5Gruppi(Col)
        For g As Integer = 0 To 4
            ' An inactive group, or one the bet is too short to fill (value -1), is not judged.
            If Pulo3x5.Pulo(g).Attivo AndAlso V(g) >= 0 Then
                ' A value past the end of the group's Matrice cannot have been selected, so it
                ' rejects just like an unselected value.
                If V(g) > Pulo3x5.Pulo(g).Matrice.Length - 1 OrElse Pulo3x5.Pulo(g).Matrice(V(g)) = 0 Then Return False
            End If
        Next
        Return True
    End Function

    Public Function ElaboraPulo3x5Totais(Col As Byte()) As Boolean
        If Pulo3x5.AttivoTotais = False Then Return True
        Dim T As Integer = Pulo3x5Totale(Col)
        ' A total past the last box rejects. Otherwise the bet passes only when its total's box is
        ' selected.
        If T > Pulo3x5.Totais.Length - 1 OrElse Pulo3x5.Totais(T) = 0 Then Return False
        Return True
    End Function
#End Region

#Region "Pares / Ímpares consecutivos"
    ' A group is a run of drawn even (or odd) numbers that follow each other in their own series
    ' (2-4-6, 13-15). Grupos(k) counts the runs of k+1 numbers; Matrice(q) = 1 selects "q runs".
    ' 12 even numbers: runs of 1 to 12, at most 6 of them; 13 odd: runs of 1 to 13, at most 7.

    Private Shared Sub InizializzaConsecutivos(ByRef T As TipoParesImparesConsecutivos, Quanti As Integer)
        ' The groups and ElGrupos are set only when Grupos is missing, so loaded selections are
        ' kept.
        If IsNothing(T.Grupos) Then
            ReDim T.Grupos(Quanti - 1)
            T.ElGrupos = Quanti
        End If
        ' Each missing Matrice gets one entry per possible number of runs, from zero up to the
        ' bound in the next comment. For example, with Quanti 12: row 0 (single numbers) gets 13\2
        ' = 6, entries 0 to 6; row 11 gets 13\13 = 1, entries 0 to 1.
        For k As Integer = 0 To T.Grupos.Length - 1
            If IsNothing(T.Grupos(k).Matrice) Then
                ' Runs of k+1 numbers out of Quanti fit at most (Quanti+1)\(k+2) times.
                ReDim T.Grupos(k).Matrice((Quanti + 1) \ (k + 2))
            End If
        Next
    End Sub

    ''' <summary>Run counts for the even (Resto 0) or odd (Resto 1) numbers of Col, by length-1.</summary>
    Private Shared Function GruppiConsecutivi(Col() As Byte, Resto As Integer, Quanti As Integer) As Integer()
        ' V(k) ends as the number of runs of exactly k+1 numbers.
        Dim V(Quanti - 1) As Integer
        Dim Lungo As Integer = 0
        ' The loop walks 2, 4, ... 24 for even or 1, 3, ... 25 for odd. A run breaks at the first
        ' number of the series that is missing from Col.
        Dim Primo As Integer = If(Resto = 0, 2, 1)
        For d As Integer = Primo To 25 Step 2
            If Array.IndexOf(Col, CByte(d)) <> -1 Then
                Lungo += 1
            Else
                ' For example, with the even numbers 2, 4, 8, 10, 12 drawn, the run 2-4 ends at 6,
                ' giving V(1) += 1, and 8-12 ends at 14, giving V(2) += 1.
                If Lungo > 0 Then V(Lungo - 1) += 1
                Lungo = 0
            End If
        Next
        ' This closes a run that reaches the end of the series, such as one ending at 24 or 25.
        If Lungo > 0 Then V(Lungo - 1) += 1
        Return V
    End Function

    Private Function PanelConsecutivos(Pari As Boolean) As Panel
        Return If(Pari, PanelParesConsecutivos, PanelImparesConsecutivos)
    End Function

    Public Sub DisegnaParesImparesConsecutivos(Pari As Boolean)
        ' 1 to 25 holds 12 even and 13 odd numbers, and that sets the number of rows.
        Dim Quanti As Integer = If(Pari, 12, 13)
        If Pari Then InizializzaConsecutivos(ParesConsecutivos, Quanti) Else InizializzaConsecutivos(ImparesConsecutivos, Quanti)
        ' The column count matches the longest Matrice, that of row 0: 13\2 + 1 = 7 columns (0 to
        ' 6 runs) for even, 14\2 + 1 = 8 (0 to 7) for odd.
        Dim Colonne As Integer = (Quanti + 1) \ 2 + 1
        Dim Titoli(Quanti - 1) As String
        Dim Nome As String = If(Pari, " pares", " ímpares")
        For k As Integer = 0 To Quanti - 1
            Titoli(k) = " Grupos de " & Format(k + 1, "").PadLeft(2, " ") & Nome
        Next
        Dim Prefisso As String = If(Pari, "LParC", "LImpC")
        Dim Descr As Label = If(Pari, LabelDescrizioneParesConsecutivas, LabelDescrizioneImparesConsecutivas)
        ' One EventHandler is built for whichever click routine matches the parity, and all cells
        ' of the grid share it.
        DisegnaGrigliaLF(PanelConsecutivos(Pari), Prefisso, Quanti, Colonne, Titoli, 140,
                         If(Pari, New EventHandler(AddressOf LabParesConsecutivos_Click), New EventHandler(AddressOf LabImparesConsecutivos_Click)),
                         Descr, If(Pari, "FrecciaParC", "FrecciaImpC"))
        AssegnaParesImparesConsecutivos(Pari)
    End Sub

    ''' <summary>Colours the selection; the cells beyond Matrice of a row stay grey.</summary>
    Public Sub AssegnaParesImparesConsecutivos(Pari As Boolean)
        ' Only the Grupos arrays are read here, so a copy of the structure is enough.
        Dim T As TipoParesImparesConsecutivos = If(Pari, ParesConsecutivos, ImparesConsecutivos)
        Dim Prefisso As String = If(Pari, "LParC", "LImpC")
        Dim P As Panel = PanelConsecutivos(Pari)
        If IsNothing(T.Grupos) Then Exit Sub
        ' Row 0 has the longest Matrice, so its length covers every column the grid has.
        Dim Colonne As Integer = T.Grupos(0).Matrice.Length
        For k As Integer = 0 To T.Grupos.Length - 1
            For q As Integer = 0 To Colonne - 1
                Dim L As Label = P.Controls(Prefisso & k & "_" & q)
                If IsNothing(L) Then Continue For
                ' Cells past the end of this row's Matrice are counts that cannot occur. They are
                ' greyed with the default cursor, and CambiaParesImparesConsecutivos ignores
                ' clicks on them.
                If q > T.Grupos(k).Matrice.Length - 1 Then
                    L.BackColor = Color.LightGray
                    L.Cursor = Cursors.Default
                ElseIf T.Grupos(k).Matrice(q) > 0 Then
                    L.BackColor = Color.Tomato
                    L.Cursor = Cursors.Hand
                Else
                    L.BackColor = Color.Bisque
                    L.Cursor = Cursors.Hand
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' T is passed ByRef, so the toggle lands in ParesConsecutivos or ImparesConsecutivos itself.
    ''' </summary>
    Private Sub CambiaParesImparesConsecutivos(ByRef T As TipoParesImparesConsecutivos, sender As Object)
        Dim k, q As Integer
        If Not RigaColonnaDaNome(sender, k, q) Then Exit Sub
        ' This leaves clicks on the greyed cells, past the row's last possible count, without
        ' effect.
        If q > T.Grupos(k).Matrice.Length - 1 Then Exit Sub
        If T.Grupos(k).Matrice(q) > 0 Then
            T.Grupos(k).Matrice(q) = 0
            sender.BackColor = Color.Bisque
        Else
            T.Grupos(k).Matrice(q) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    Public Sub LabParesConsecutivos_Click(sender As Object, e As EventArgs)
        CambiaParesImparesConsecutivos(ParesConsecutivos, sender)
        M_ControllaParesConsecutivos()
    End Sub

    Public Sub LabImparesConsecutivos_Click(sender As Object, e As EventArgs)
        CambiaParesImparesConsecutivos(ImparesConsecutivos, sender)
        M_ControllaImparesConsecutivos()
    End Sub

    Private Sub AssegnaValoriConsecutivosDa(Pari As Boolean, SorT() As TipoSorteios, UsaBenete As Boolean)
        Dim Quanti As Integer = If(Pari, 12, 13)
        If PanelConsecutivos(Pari).Controls.Count = 0 Then DisegnaParesImparesConsecutivos(Pari)
        Dim Colonne As Integer = (Quanti + 1) \ 2 + 1
        Dim Nome As String = If(Pari, " pares", " ímpares")
        ' The lambdas capture Pari, Quanti and Nome. For example, r 1, c 2 and q 3 give "   Em 3
        ' concursos teve 2 grupos de 2 pares consecutivos".
        RiempiGrigliaLF(PanelConsecutivos(Pari), If(Pari, "LParC", "LImpC"), Quanti, Colonne, SorT, 0, SorT.Length - 1, UsaBenete,
                        Function(Col) GruppiConsecutivi(Col, If(Pari, 0, 1), Quanti),
                        Function(r, c, q) ConcursosTesto(q) & " teve " & c & If(c = 1, " grupo", " grupos") & " de " & (r + 1) & Nome & " consecutivos",
                        "Grupos de" & Nome & " consecutivos", If(Pari, "FrecciaParC", "FrecciaImpC"))
        ' ElMin/ElMax keep, per run length, the lowest and highest number of runs seen.
        Dim T As TipoParesImparesConsecutivos = If(Pari, ParesConsecutivos, ImparesConsecutivos)
        ' Starting from Byte.MaxValue and 0 lets the first counted draw set both limits.
        For k As Integer = 0 To T.Grupos.Length - 1
            T.Grupos(k).ElMin = Byte.MaxValue : T.Grupos(k).ElMax = 0
        Next
        For i As Integer = 0 To SorT.Length - 1
            ' This applies the same draw filter as the grid, so the limits cover the draws that
            ' were counted.
            If UsaBenete AndAlso AssegnaNumeroSorteioBenete(SorT(i).Numero) = False Then Continue For
            Dim V() As Integer = GruppiConsecutivi(SorT(i).Colonna, If(Pari, 0, 1), Quanti)
            For k As Integer = 0 To T.Grupos.Length - 1
                ' Each row keeps the smallest and largest number of runs of its length seen over
                ' the draws.
                T.Grupos(k).ElMin = Math.Min(T.Grupos(k).ElMin, V(k))
                T.Grupos(k).ElMax = Math.Max(T.Grupos(k).ElMax, V(k))
            Next
        Next
        ' T is a copy of the structure, so it is stored back into the field it came from.
        If Pari Then ParesConsecutivos = T Else ImparesConsecutivos = T
    End Sub

    Public Sub AssegnaValoriParesConsecutivos()
        Try
            If IsNothing(Sorteios) = False Then
                AssegnaValoriConsecutivosDa(True, Sorteios, True)
                ParesConsecutivos.EstatisticaBaixada = True
                LLexemploParesConsecutivos.Enabled = True
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriImparesConsecutivos()
        Try
            If IsNothing(Sorteios) = False Then
                AssegnaValoriConsecutivosDa(False, Sorteios, True)
                ImparesConsecutivos.EstatisticaBaixada = True
                LLexemploImparesConsecutivos.Enabled = True
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriParesConsecutivos_Jalrania()
        Try
            If IsNothing(SorteiosJalrania) = False Then AssegnaValoriConsecutivosDa(True, SorteiosJalrania, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriImparesConsecutivos_Jalrania()
        Try
            If IsNothing(SorteiosJalrania) = False Then AssegnaValoriConsecutivosDa(False, SorteiosJalrania, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Shared Function ControllaConsecutivosDa(ByRef T As TipoParesImparesConsecutivos, Quanti As Integer) As Boolean
        ' The arrays are made sure to exist before the scan. Because T is ByRef, the Attivo flags
        ' land in the caller's structure.
        InizializzaConsecutivos(T, Quanti)
        T.Attivo = False
        ' Each row's Attivo is reset and then set when any value in it is 1. T.Attivo becomes True
        ' as soon as one row is active.
        For k As Integer = 0 To T.Grupos.Length - 1
            T.Grupos(k).Attivo = False
            For q As Integer = 0 To T.Grupos(k).Matrice.Length - 1
                If T.Grupos(k).Matrice(q) = 1 Then
                    T.Grupos(k).Attivo = True
                    T.Attivo = True
                    Exit For
                End If
            Next
        Next
        Return T.Attivo
    End Function

    Public Function ControllaParesConsecutivos() As Boolean
        Return ControllaConsecutivosDa(ParesConsecutivos, 12)
    End Function

    Public Function ControllaImparesConsecutivos() As Boolean
        Return ControllaConsecutivosDa(ImparesConsecutivos, 13)
    End Function

    Private Shared Function ElaboraConsecutivosDa(ByRef T As TipoParesImparesConsecutivos, Col() As Byte, Resto As Integer, Quanti As Integer) As Boolean
        ' With no row active, every bet passes.
        If T.Attivo = False Then Return True
        Dim V() As Integer = GruppiConsecutivi(Col, Resto, Quanti)
        For k As Integer = 0 To T.Grupos.Length - 1
            If T.Grupos(k).Attivo Then
                ' A number of runs past the row's Matrice cannot have been selected, so it rejects
                ' just like an unselected one.
                If V(k) > T.Grupos(k).Matrice.Length - 1 OrElse T.Grupos(k).Matrice(V(k)) = 0 Then Return False
            End If
        Next
        Return True
    End Function

    Public Function ElaboraParesConsecutivos(Col As Byte()) As Boolean
        Return ElaboraConsecutivosDa(ParesConsecutivos, Col, 0, 12)
    End Function

    Public Function ElaboraImparesConsecutivos(Col As Byte()) As Boolean
        Return ElaboraConsecutivosDa(ImparesConsecutivos, Col, 1, 13)
    End Function
#End Region

#Region "Regras Linhas / Colunas"
    ' Regra(y) belongs to row (or column) y of the 5x5 board; Pares/Impares/Igual = 1 allow the
    ' outcomes "more even", "more odd" and "as many even as odd" there. QuebraRegra(k) = 1 keeps a
    ' bet that breaks the rule in exactly k active rows (columns).

    Private Shared ReadOnly NumeriLinhe(,) As Byte = {{1, 2, 3, 4, 5}, {6, 7, 8, 9, 10}, {11, 12, 13, 14, 15}, {16, 17, 18, 19, 20}, {21, 22, 23, 24, 25}}
    ''' <summary>
    ''' Row y of NumeriLinhe is board row y (1-5, 6-10, ...). Row y of NumeriColonneRegra is board
    ''' column y (1, 6, 11, 16, 21, ...). EsitiRegra reads both the same way.
    ''' </summary>
    Private Shared ReadOnly NumeriColonneRegra(,) As Byte = {{1, 6, 11, 16, 21}, {2, 7, 12, 17, 22}, {3, 8, 13, 18, 23}, {4, 9, 14, 19, 24}, {5, 10, 15, 20, 25}}

    Private Shared Sub InizializzaRegra(ByRef R As TipoRegraLinhasColunas)
        ' There are five rules, one per row or column. QuebraRegra gets Regra.Length + 1 = 6
        ' entries, for 0 to 5 broken rows.
        If IsNothing(R.Regra) Then ReDim R.Regra(4)
        If IsNothing(R.QuebraRegra) Then ReDim R.QuebraRegra(R.Regra.Length)
    End Sub

    ''' <summary>0 = more even numbers, 1 = more odd, 2 = as many, for each row of Numeri.</summary>
    Private Shared Function EsitiRegra(Col() As Byte, Numeri(,) As Byte) As Integer()
        Dim V(4) As Integer
        For y As Integer = 0 To 4
            Dim par As Integer = 0, ind As Integer = 0
            For x As Integer = 0 To 4
                ' Only drawn numbers of the row are counted, split by parity. For example, with 1,
                ' 2 and 4 drawn from row {1..5}, par is 2 and ind is 1, giving outcome 0.
                If Array.IndexOf(Col, Numeri(y, x)) <> -1 Then
                    If Numeri(y, x) Mod 2 = 0 Then par += 1 Else ind += 1
                End If
            Next
            If par > ind Then
                V(y) = 0
            ElseIf par < ind Then
                V(y) = 1
            Else
                ' An equal count, including a row with nothing drawn (0 = 0), gives outcome 2.
                V(y) = 2
            End If
        Next
        Return V
    End Function

    ''' <summary>Number of active rows whose outcome is not allowed.</summary>
    Private Shared Function QuebreRegra(Col() As Byte, Numeri(,) As Byte, R As TipoRegraLinhasColunas) As Integer
        Dim V() As Integer = EsitiRegra(Col, Numeri)
        Dim Q As Integer = 0
        For y As Integer = 0 To Math.Min(R.Regra.Length, 5) - 1
            ' Only rows with at least one allowed outcome count. A row with no option set can
            ' never be broken.
            If R.Regra(y).Pares = 1 Or R.Regra(y).Impares = 1 Or R.Regra(y).Igual = 1 Then
                ' Q ranges from 0 to 5 and is used directly as an index into QuebraRegra.
                If (V(y) = 0 And R.Regra(y).Pares = 0) Or (V(y) = 1 And R.Regra(y).Impares = 0) Or (V(y) = 2 And R.Regra(y).Igual = 0) Then Q += 1
            End If
        Next
        Return Q
    End Function

    Private Shared Function ValoreRegra(R As TipoRegraLinhasColunasRegra, c As Integer) As Byte
        ' Column c of the grid maps to Pares (0), Impares (1) or Igual (any other value), in the
        ' order of the headings in DisegnaRegra.
        Select Case c
            Case 0 : Return R.Pares
            Case 1 : Return R.Impares
            Case Else : Return R.Igual
        End Select
    End Function

    Public Sub AssegnaNudRegra()
        If IsNothing(Sorteios) = False Then
            ' The range is kept when it still fits the loaded draws; otherwise it covers them all.
            Dim Ini As Decimal = NUDregraInicio.Value, Fim As Decimal = NUDregraFim.Value
            NUDregraInicio.Minimum = 1
            NUDregraInicio.Maximum = Sorteios.Length
            NUDregraFim.Minimum = 1
            NUDregraFim.Maximum = Sorteios.Length
            ' The range is reset to every draw when it starts below 1, ends past the draws, does
            ' not end after it starts, or ends at 0. For example, 1 to 0 becomes 1 to
            ' Sorteios.Length.
            If Ini < 1 Or Fim > Sorteios.Length Or Fim <= Ini Or Fim = 0 Then
                Ini = 1 : Fim = Sorteios.Length
            End If
            ' The limits were set just above, so both values fall within them.
            NUDregraInicio.Value = Ini
            NUDregraFim.Value = Fim
            NUDregraInicio.Enabled = True
            NUDregraFim.Enabled = True
        End If
    End Sub

    Private Sub DisegnaRegra(Linhas As Boolean)
        Dim Titoli(4) As String
        For y As Integer = 0 To 4
            Titoli(y) = If(Linhas, " Linha ", " Coluna ") & (y + 1)
        Next
        ' The three headings follow the order ValoreRegra reads: Pares, Impares, Igual.
        Dim Intest() As String = {"Pares > Ímpares", "Pares < Ímpares", "Pares = Ímpares"}
        ' Both panels pass LabelDescrizioneRegraLinhas as their hover label, and none gets an
        ' arrow.
        DisegnaGrigliaLF(If(Linhas, PanelRegraLinhas, PanelRegraColunas), If(Linhas, "LRegL", "LRegC"), 5, 3, Titoli, 80,
                         AddressOf LabRegra_Click, LabelDescrizioneRegraLinhas, "", Intest, 100)
        AssegnaRegra(Linhas)
    End Sub

    Private Sub AssegnaRegra(Linhas As Boolean)
        If Linhas Then InizializzaRegra(RegraLinhas) Else InizializzaRegra(RegraColunas)
        Dim R As TipoRegraLinhasColunas = If(Linhas, RegraLinhas, RegraColunas)
        ' R is captured by the lambda, which reads the rule of row y through ValoreRegra.
        ColoraGrigliaLF(If(Linhas, PanelRegraLinhas, PanelRegraColunas), If(Linhas, "LRegL", "LRegC"), 5, 3, Function(y, c) ValoreRegra(R.Regra(y), c))
    End Sub

    Public Sub LabRegra_Click(sender As Object, e As EventArgs)
        Dim y, c As Integer
        If Not RigaColonnaDaNome(sender, y, c) Then Exit Sub
        ' The panel is told apart by the name prefix, "LRegL" for rows and "LRegC" for columns.
        Dim Linhas As Boolean = sender.Name.StartsWith("LRegL")
        Dim R As TipoRegraLinhasColunas = If(Linhas, RegraLinhas, RegraColunas)
        ' The new value flips the current one, so a click toggles that outcome for the row.
        Dim Nuovo As Byte = If(ValoreRegra(R.Regra(y), c) > 0, CByte(0), CByte(1))
        Select Case c
            Case 0 : R.Regra(y).Pares = Nuovo
            Case 1 : R.Regra(y).Impares = Nuovo
            Case Else : R.Regra(y).Igual = Nuovo
        End Select
        sender.BackColor = If(Nuovo = 1, Color.Tomato, Color.Bisque)
        If Linhas Then
            ' R is a copy of the structure. It is stored back into its field before the rule is
            ' re-checked.
            RegraLinhas = R
            ControllaRegraLinha()
            ' The active row count changes which Quebra boxes are enabled, so they are repainted
            ' and recounted too.
            AssegnaQuebraLinhas()
        Else
            RegraColunas = R
            ControllaRegraColunas()
            AssegnaQuebraColunas()
        End If
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaRegraLC()
    End Sub

    Private Sub AssegnaValoriRegraDa(Linhas As Boolean, SorT() As TipoSorteios, Inizio As Integer, Fine As Integer, UsaBenete As Boolean)
        Dim P As Panel = If(Linhas, PanelRegraLinhas, PanelRegraColunas)
        If P.Controls.Count = 0 Then DisegnaRegra(Linhas)
        Dim Numeri(,) As Byte = If(Linhas, NumeriLinhe, NumeriColonneRegra)
        Dim Nome As String = If(Linhas, " na linha ", " na coluna ")
        Dim Esito() As String = {" teve mais pares que ímpares", " teve mais ímpares que pares", " teve tantos pares quanto ímpares"}
        ' Inizio and Fine are zero-based here. EsitiRegra gives every row a value from 0 to 2, one
        ' per column.
        RiempiGrigliaLF(P, If(Linhas, "LRegL", "LRegC"), 5, 3, SorT, Inizio, Fine, UsaBenete,
                        Function(Col) EsitiRegra(Col, Numeri),
                        Function(y, c, q) ConcursosTesto(q) & Nome & (y + 1) & Esito(c), "", "")
    End Sub

    Public Sub AssegnaValoriRegraLinhas()
        Try
            If IsNothing(Sorteios) = False Then
                ' The NumericUpDowns hold 1-based draw numbers, hence the -1 on both ends.
                AssegnaValoriRegraDa(True, Sorteios, CInt(NUDregraInicio.Value - 1), CInt(NUDregraFim.Value - 1), True)
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriRegraColunas()
        Try
            If IsNothing(Sorteios) = False Then
                AssegnaValoriRegraDa(False, Sorteios, CInt(NUDregraInicio.Value - 1), CInt(NUDregraFim.Value - 1), True)
                ' AssegnaValoriQuebraColunas reads the boxes drawn here and greyed by AssegnaQuebraColunas.
                If PanelQuebraColunas.Controls.Count = 0 Then
                    ' RegraColunas is made sure to have its arrays before the Quebra boxes are
                    ' sized from QuebraRegra.
                    InizializzaRegra(RegraColunas)
                    DisegnaQuebraColunas()
                    AssegnaQuebraColunas()
                End If
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriRegraLinhas_Jalrania()
        Try
            ' The whole list is counted with no draw filter, ignoring the NumericUpDown range.
            If IsNothing(SorteiosJalrania) = False Then AssegnaValoriRegraDa(True, SorteiosJalrania, 0, SorteiosJalrania.Length - 1, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaValoriRegraColunas_Jalrania()
        Try
            If IsNothing(SorteiosJalrania) = False Then
                AssegnaValoriRegraDa(False, SorteiosJalrania, 0, SorteiosJalrania.Length - 1, False)
                If PanelQuebraColunas.Controls.Count = 0 Then
                    InizializzaRegra(RegraColunas)
                    DisegnaQuebraColunas()
                    AssegnaQuebraColunas()
                End If
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ' Quebra Linhas: the row twin of the Quebra Colunas routines (Lotofacil.11.vb).
    Sub DisegnaQuebraLinhas()
        InizializzaRegra(RegraLinhas)
        Dim X As Integer = 1
        Dim Y As Integer = 1
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim IX As Integer = 20
        PanelQuebraLinhas.Controls.Clear()
        ' There is one column per entry of QuebraRegra, so 6 columns for 0 to 5 broken rows. An
        ' index label sits on top and the box "Lqll" & z below it, 60 units apart.
        For z As Byte = 0 To RegraLinhas.QuebraRegra.Length - 1
            Dim Lab As New Label
            Lab.Text = z
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.AutoSize = False
            Lab.Size = New Size(W * FW, H * FH)
            Lab.Location = New Point(X * FW, Y * FH)
            PanelQuebraLinhas.Controls.Add(Lab)
            Dim Lab2 As New Label
            Lab2.Name = "Lqll" & Format(z)
            ' The AccessibleName holds z, which LabQuebraLinhas_Click and the MouseEnter handler
            ' read back.
            Lab2.AccessibleName = Format(z)
            Lab2.TextAlign = ContentAlignment.MiddleCenter
            Lab2.BorderStyle = BorderStyle.FixedSingle
            Lab2.AutoSize = False
            Lab2.Size = New Size(W * FW, H * FH)
            Lab2.Location = New Point(X * FW, (Y + H) * FH)
            PanelQuebraLinhas.Controls.Add(Lab2)
            X += (W + IX)
        Next
    End Sub

    Sub AssegnaQuebraLinhas()
        If PanelQuebraLinhas.Controls.Count = 0 Then DisegnaQuebraLinhas()
        ' Q is the number of active rows. A bet cannot break more rows than are active, so boxes
        ' above Q, and every box when Q is 0, are greyed.
        Dim Q As Byte = AttivaLabelQuebraLinhas()
        For z As Byte = 0 To RegraLinhas.QuebraRegra.Length - 1
            Dim Lab As Label = PanelQuebraLinhas.Controls("Lqll" & Format(z))
            ' The handler is removed before it may be added again, so however often this runs,
            ' each box has at most one Click handler, and greyed boxes have none.
            RemoveHandler Lab.Click, AddressOf LabQuebraLinhas_Click
            If Q = 0 Or z > Q Then
                Lab.BackColor = Color.LightGray
                Lab.Cursor = Cursors.Default
            Else
                If RegraLinhas.QuebraRegra(z) = 0 Then
                    Lab.BackColor = Color.Bisque
                Else
                    Lab.BackColor = Color.Tomato
                End If
                AddHandler Lab.Click, AddressOf LabQuebraLinhas_Click
                Lab.Cursor = Cursors.Hand
            End If
        Next
        ' The counts are filled last. AssegnaValoriQuebraLinhas* tells enabled boxes apart by the
        ' grey colour set above.
        AssegnaValoriQuebraLinhas()
    End Sub

    Public Function AttivaLabelQuebraLinhas() As Byte
        ' This counts the rows with at least one allowed outcome, the same test
        ' ControllaRegraLinha and QuebreRegra use.
        InizializzaRegra(RegraLinhas)
        Dim Quanti As Byte = 0
        For y As Byte = 0 To RegraLinhas.Regra.Length - 1
            If RegraLinhas.Regra(y).Pares = 1 Or RegraLinhas.Regra(y).Impares = 1 Or RegraLinhas.Regra(y).Igual = 1 Then
                Quanti += 1
            End If
        Next
        Return Quanti
    End Function

    Public Function ControllaRegraLinha() As Boolean
        InizializzaRegra(RegraLinhas)
        Dim ok As Boolean = False
        ' Every row flag and the overall flag are reset first, so clearing a row's last option
        ' deactivates it. ElaboraRegraLinhas reads RegraLinhas.Ativo.
        RegraLinhas.Ativo = False
        For y As Byte = 0 To RegraLinhas.Regra.Length - 1
            RegraLinhas.Regra(y).Ativo = False
            If RegraLinhas.Regra(y).Pares = 1 Or RegraLinhas.Regra(y).Impares = 1 Or RegraLinhas.Regra(y).Igual = 1 Then
                RegraLinhas.Regra(y).Ativo = True
                RegraLinhas.Ativo = True
                ok = True
            End If
        Next
        Return ok
    End Function

    Private Sub AssegnaValoriQuebraLinhasDa(SorT() As TipoSorteios, Inizio As Integer, Fine As Integer, UsaBenete As Boolean)
        ' When the boxes are missing they are drawn and coloured. AssegnaQuebraLinhas then calls
        ' AssegnaValoriQuebraLinhas, which counts. Leaving here keeps the count from running
        ' twice.
        If PanelQuebraLinhas.Controls.Count = 0 Then
            DisegnaQuebraLinhas()
            AssegnaQuebraLinhas()
            Exit Sub
        End If
        ' NumeroSorteio(z) ends as the number of draws in the range that break the rule in exactly
        ' z active rows.
        Dim NumeroSorteio(RegraLinhas.QuebraRegra.Length - 1) As Integer
        ' With no active rows, the counts stay at zero.
        If AttivaLabelQuebraLinhas() <> 0 Then
            If Inizio < 0 Then Inizio = 0
            If Fine > SorT.Length - 1 Then Fine = SorT.Length - 1
            For i As Integer = Inizio To Fine
                If UsaBenete AndAlso AssegnaNumeroSorteioBenete(SorT(i).Numero) = False Then Continue For
                ' QuebreRegra returns at most 5, which stays within the six entries.
                NumeroSorteio(QuebreRegra(SorT(i).Colonna, NumeriLinhe, RegraLinhas)) += 1
            Next
        End If
        For z As Byte = 0 To RegraLinhas.QuebraRegra.Length - 1
            Dim Lab As Label = PanelQuebraLinhas.Controls("Lqll" & Format(z))
            ' The hover handlers are taken off every box and put back only on enabled ones, so
            ' greyed boxes show no hint and none collect duplicate handlers.
            RemoveHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasLinhas_MouseEnter
            RemoveHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraLinhas_MouseLeave
            If Lab.BackColor = Color.LightGray Then
                Lab.Text = ""
            Else
                Lab.Text = NumeroSorteio(z)
                ' The hint is built from the text just written, so it reports the count now on the
                ' box.
                Lab.AccessibleDescription = ScriveToolTipTextQuebraRegraLinhas(Lab, z)
                AddHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasLinhas_MouseEnter
                AddHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraLinhas_MouseLeave
            End If
        Next
    End Sub

    Public Sub AssegnaValoriQuebraLinhas()
        If IsNothing(Sorteios) = False Then
            AssegnaValoriQuebraLinhasDa(Sorteios, CInt(NUDregraInicio.Value - 1), CInt(NUDregraFim.Value - 1), True)
        End If
    End Sub

    Public Sub AssegnaValoriQuebraLinhas_Jalrania()
        If IsNothing(SorteiosJalrania) = False Then
            AssegnaValoriQuebraLinhasDa(SorteiosJalrania, 0, SorteiosJalrania.Length - 1, False)
        End If
    End Sub

    Public Function ScriveToolTipTextQuebraRegraLinhas(L As Label, x As Byte) As String
        Dim Va1 As Integer
        ' An empty box or "0" reads as zero. For example, text "12" and x 2 give "Em 12 concursos
        ' a regra não foi respeitada em 2 linhas".
        If Trim(L.Text) = "" Or L.Text = "0" Then
            Va1 = 0
        Else
            Va1 = Val(L.Text)
        End If
        Dim s1, s2 As String
        If Va1 = 1 Then s1 = " concurso" Else s1 = " concursos"
        If x = 1 Then s2 = " linha" Else s2 = " linhas"
        Return "Em " & Va1 & s1 & " a regra não foi respeitada em " & Format(x) & s2
    End Function

    Public Sub MouseEsceDaLabelQuebraRegraLinhas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneRegraLinhas.Text = ""
        ' Both description labels are cleared, matching the MouseEnter handler, which fills both.
        LabelDescrizioneRegraLinhas2.Text = ""
    End Sub

    Public Sub MouseSopraLabelQuebraRegrasLinhas_MouseEnter(sender As Object, e As EventArgs)
        ' The box is found again by its index, so it is the same control as the sender, and its
        ' hint is shown in both labels.
        Dim Lab As Label = PanelQuebraLinhas.Controls("Lqll" & Format(Val(sender.AccessibleName)))
        LabelDescrizioneRegraLinhas.Text = Lab.AccessibleDescription
        LabelDescrizioneRegraLinhas2.Text = Lab.AccessibleDescription
    End Sub

    Public Sub LabQuebraLinhas_Click(sender As Object, e As EventArgs)
        ' No flag is recomputed here, because ElaboraRegraLinhas reads QuebraRegra directly.
        Dim n As Byte = sender.AccessibleName
        If RegraLinhas.QuebraRegra(n) > 0 Then
            RegraLinhas.QuebraRegra(n) = 0
            sender.BackColor = Color.Bisque
        Else
            RegraLinhas.QuebraRegra(n) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    Public Function ElaboraRegraLinhas(Colonna As Byte()) As Boolean
        If RegraLinhas.Ativo = True Then
            ' Same count as ElaboraRegraColunas over the rows {1-5}, {6-10}, ... of the board.
            Return RegraLinhas.QuebraRegra(QuebreRegra(Colonna, NumeriLinhe, RegraLinhas)) = 1
        End If
        Return True
    End Function
#End Region

#Region "Filtro Estatísticas: Distância, Pulos Posição, Regras, Consecutivos"
    ' The keys are built the same way by Crea* (over the draws SorI..SorF, newest first, as in
    ' CreaFiltroEstAlgarismos) and by ElaboraFiltroEstatisticas* (over the bet).

    Private Function SorteiosFiltroEst() As TipoSorteios()
        ' The statistics filters are built from SorteiosJalrania when that mode is on, and from
        ' Sorteios otherwise.
        If EstatisticaJalraniaAttiva = True Then Return SorteiosJalrania
        Return Sorteios
    End Function

    Private Sub CreaFiltroEstDa(SorI As Integer, SorF As Integer, Chiave As Func(Of Byte(), String))
        Dim SorT() As TipoSorteios = SorteiosFiltroEst()
        Dim i1 As Integer = 0
        ' SorI and SorF are inclusive zero-based indexes, walked from SorF down. i1 counts the
        ' draws done, and the progress bar is set every tenth index, capped at its Maximum.
        For i As Integer = SorF To SorI Step -1
            If i Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = Math.Min(i1, BoxFiltroEstatisticas.Barra.Maximum)
            End If
            i1 += 1
            ' Each draw's key and draw number go to BoxFiltroEstatisticas.VerificaFiltroEstGeral.
            ' The key comes from the same function the matching ElaboraFiltroEstatisticas* applies
            ' to a bet.
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(Chiave(SorT(i).Colonna), SorT(i).Numero)
        Next
    End Sub

    ''' <summary>True unless the filter is checked and the bet's key is listed and not selected.</summary>
    Private Shared Function ElaboraFiltroEstDa(Attivo As Boolean, F As TipoFiltroEstGeral, Chiave As String) As Boolean
        ' OrElse means ChiaveScartata is not called at all while the filter's check box is
        ' unticked.
        Return Attivo = False OrElse Not M_Trios.ChiaveScartata(F, Chiave)
    End Function

    ''' <summary>Largest gap of the bet: "3" when at most three numbers are skipped in a row.</summary>
    Public Shared Function ChiaveDistancia(Col() As Byte) As String
        ' MaxP starts at 0, so a bet with no skipped numbers, or with a single number, gives "0".
        ' For example, 1, 2, 3, 7 skips 4, 5 and 6, giving "3".
        Dim MaxP As Integer = 0
        For J As Integer = 0 To Col.Length - 2
            MaxP = Math.Max(MaxP, CInt(Col(J + 1)) - 1 - Col(J))
        Next
        Return Format(MaxP, "")
    End Function

    ''' <summary>Gaps per position joined by "-", as in VerificaFiltriFiltroEstPuloPosicao.</summary>
    Public Shared Function ChiavePuloPosicao(Col() As Byte) As String
        Dim S As String = ""
        For N As Integer = 0 To Col.Length - 2
            ' For example, 1, 2, 4, 8 gives gaps 0, 1 and 3, so the key is "0-1-3". No "-" follows
            ' the last gap.
            S &= Format(CInt(Col(N + 1)) - 1 - Col(N), "")
            If N < Col.Length - 2 Then S &= "-"
        Next
        Return S
    End Function

    ''' <summary>"P", "I" or "=" per row (or column) joined by "-", e.g. "P-I-=-P-I".</summary>
    Public Shared Function ChiaveRegras(Col() As Byte, Linhas As Boolean) As String
        Dim V() As Integer = EsitiRegra(Col, If(Linhas, NumeriLinhe, NumeriColonneRegra))
        Dim Lettere() As String = {"P", "I", "="}
        Dim S As String = ""
        For y As Integer = 0 To V.Length - 1
            ' The outcome of EsitiRegra picks the letter: 0 gives "P", 1 gives "I", 2 gives "=".
            S &= Lettere(V(y))
            If y < V.Length - 1 Then S &= "-"
        Next
        Return S
    End Function

    ''' <summary>Runs of consecutive numbers: Colonne(j) = runs of j+1 numbers (as AssegnaValoriConsecutivi2).</summary>
    Public Shared Function RunConsecutivi(Col() As Byte) As Integer()
        ' A run is never longer than the bet, so Col.Length entries are enough. The Max keeps one
        ' entry for an empty Col, which returns a single 0.
        Dim Colonne(Math.Max(Col.Length, 1) - 1) As Integer
        If Col.Length = 0 Then Return Colonne
        Dim Lungo As Integer = 1
        For J As Integer = 1 To Col.Length - 1
            ' A run goes on while each number is the previous one plus 1, which needs Col in
            ' ascending order. For example, 1, 2, 3, 5, 7, 8 has runs of 3, 1 and 2, so
            ' Colonne(0), (1) and (2) are each 1.
            If CInt(Col(J)) - 1 = Col(J - 1) Then
                Lungo += 1
            Else
                Colonne(Lungo - 1) += 1
                Lungo = 1
            End If
        Next
        ' The run still open at the end of the bet is counted here.
        Colonne(Lungo - 1) += 1
        Return Colonne
    End Function

    ''' <summary>Run counts for the lengths 1, 2, ... joined by "-", without the trailing zeros.</summary>
    Public Shared Function ChiaveConsecutivos(Col() As Byte) As String
        Dim C() As Integer = RunConsecutivi(Col)
        Dim Ultimo As Integer = 0
        For J As Integer = 0 To C.Length - 1
            ' Ultimo ends at the longest run present. Only counts up to it go into the key, so the
            ' example 1, 2, 3, 5, 7, 8 gives "1-1-1", and an empty bet gives "0".
            If C(J) > 0 Then Ultimo = J
        Next
        Dim S As String = ""
        For J As Integer = 0 To Ultimo
            S &= C(J)
            If J < Ultimo Then S &= "-"
        Next
        Return S
    End Function

    Public Sub CreaFiltroEstDistancia(SorI As Integer, SorF As Integer)
        ' Each Crea* passes the key function its ElaboraFiltroEstatisticas* twin uses, so the
        ' draws' keys and the bets' keys can be compared.
        CreaFiltroEstDa(SorI, SorF, AddressOf ChiaveDistancia)
    End Sub

    Public Sub CreaFiltroEstPupoPosicao(SorI As Integer, SorF As Integer)
        CreaFiltroEstDa(SorI, SorF, AddressOf ChiavePuloPosicao)
    End Sub

    Public Sub CreaFiltroEstRegrasL(SorI As Integer, SorF As Integer)
        CreaFiltroEstDa(SorI, SorF, Function(Col) ChiaveRegras(Col, True))
    End Sub

    Public Sub CreaFiltroEstRegrasC(SorI As Integer, SorF As Integer)
        CreaFiltroEstDa(SorI, SorF, Function(Col) ChiaveRegras(Col, False))
    End Sub

    Public Sub CreaFiltroEstConsecutivos(SorI As Integer, SorF As Integer)
        CreaFiltroEstDa(SorI, SorF, AddressOf ChiaveConsecutivos)
    End Sub

    Public Function ElaboraFiltroEstatisticasDistancia(Col As Byte()) As Boolean
        ' Whether the filter applies comes from the check box on the form, not from
        ' FiltroEstDistancia.Ativa.
        Return ElaboraFiltroEstDa(CbAtivarFiltroEstDistancia.Checked, FiltroEstDistancia, ChiaveDistancia(Col))
    End Function

    Public Function ElaboraFiltroEstatisticasPuloPosicao(Col As Byte()) As Boolean
        Return ElaboraFiltroEstDa(CbAtivarFiltroEstPuloPosicao.Checked, FiltroEstPuloPosicao, ChiavePuloPosicao(Col))
    End Function

    Public Function ElaboraFiltroEstatisticasRegrasL(Col As Byte()) As Boolean
        Return ElaboraFiltroEstDa(CbAtivarFiltroEstRegrasL.Checked, FiltroEstRegrasL, ChiaveRegras(Col, True))
    End Function

    Public Function ElaboraFiltroEstatisticasRegrasC(Col As Byte()) As Boolean
        Return ElaboraFiltroEstDa(CbAtivarFiltroEstRegrasC.Checked, FiltroEstRegrasC, ChiaveRegras(Col, False))
    End Function

    Public Function ElaboraFiltroEstatisticasConsecutivos(Col As Byte()) As Boolean
        Return ElaboraFiltroEstDa(CbAtivarFiltroEstConsecutivos.Checked, FiltroEstConsecutivos, ChiaveConsecutivos(Col))
    End Function

    Sub AssegnaDaEstatisticaCarregadaEstDistancia()
        M_Trios.AssegnaDaEstatisticaCarregada(FiltroEstDistancia, CbAtivarFiltroEstDistancia, ButtonFiltroEstDistancia)
    End Sub

    Sub AssegnaDaEstatisticaCarregadaEstRegrasL()
        M_Trios.AssegnaDaEstatisticaCarregada(FiltroEstRegrasL, CbAtivarFiltroEstRegrasL, ButtonFiltroEstRegrasL)
    End Sub

    Sub AssegnaDaEstatisticaCarregadaEstConsecutivos()
        M_Trios.AssegnaDaEstatisticaCarregada(FiltroEstConsecutivos, CbAtivarFiltroEstConsecutivos, ButtonFiltroEstConsecutivos)
    End Sub
#End Region

#Region "Consecutivos 2 (helpers)"
    ''' <summary>Highest column index of row i of Consecutivos2 (0 when not set up).</summary>
    Public Function GamaMaxConsec(i As Integer) As Byte
        ' The result is 0 when Consecutivos2 is missing, i is past its end, or the row has no
        ' Quantita, so callers can size a range without first checking setup.
        If IsNothing(Consecutivos2) OrElse i > Consecutivos2.Length - 1 OrElse IsNothing(Consecutivos2(i).Quantita) Then Return 0
        Return Consecutivos2(i).Quantita.Length - 1
    End Function

    ''' <summary>Row title: row 1 holds the numbers consecutive with no other, the rest the runs of N.</summary>
    Public Function DezenaPluraleNuovo(N As Byte) As String
        ' Rows 0 and 1 both give "Dezenas isoladas ". From 2 up, the title names the run length,
        ' for example "Grupos de 3 dezenas ".
        If N <= 1 Then Return "Dezenas isoladas "
        Return "Grupos de " & N & " dezenas "
    End Function

    Public Function DezenaPlurale(Q As Integer) As String
        ' One number gives the singular form, and any other count, including 0, the plural.
        If Q = 1 Then Return " dezena não consecutiva"
        Return " dezenas não consecutivas"
    End Function

    ''' <summary>
    ''' Row i of Consecutivos2 counts the runs of i+1 numbers; an active row rejects the bet when
    ''' its number of runs is not selected.
    ''' </summary>
    Public Function ElaboraConsecutivos2(Col As Byte()) As Boolean
        ' Without Consecutivos2 set up, every bet passes.
        If IsNothing(Consecutivos2) Then Return True
        Dim C() As Integer = RunConsecutivi(Col)
        For i As Integer = 0 To Consecutivos2.Length - 1
            If Consecutivos2(i).Attivo Then
                ' A row past the lengths RunConsecutivi returned means no run of that length, so
                ' its count is 0.
                Dim Q As Integer = If(i < C.Length, C(i), 0)
                ' For example, if row 1 is active and the bet has 3 runs of two numbers, the bet
                ' is rejected unless Quantita(3) is 1. A count past Quantita rejects too.
                If Q > Consecutivos2(i).Quantita.Length - 1 OrElse Consecutivos2(i).Quantita(Q) = 0 Then Return False
            End If
        Next
        Return True
    End Function
#End Region

#Region "Combinadas (grupos B) / Afinidade: refresh of the two boxes"
    ' Box K shows group ElFiltroB - K (ElFiltroAf - K); the bar's Value is the number of the group
    ' in box 0, counted from 1 (ImpostaBarraFiltroB, ButtonNovoFiltroB_Click).
    Public ElFiltroAf As Integer
    ''' <summary>
    ''' These colours are set by AssegnaColoriFondoAf at the start of every Afinidade refresh.
    ''' </summary>
    Private CorFundoSelAf As Color
    Private CorFundoNonSelAf As Color
    Private CorFundoBaseAf As Color
    Private CorFundoSelQuaAf As Color
    Private CorFundoNonSelQuaAf As Color

    ''' <summary>Count of a group B in a draw: its present numbers drawn plus its absent numbers not drawn.</summary>
    Private Shared Function ContaGruppoB(G As TipoGruppoCondB, Col() As Byte) As Integer
        Dim CountDez As Integer = 0
        For d As Integer = 0 To G.NumeriPresenti.Length - 1
            ' Index d stands for the number d+1. For example, with 1, 2 and 3 present and 20
            ' absent, a draw holding 1 and 3 but not 20 counts 3.
            If G.NumeriPresenti(d) > 0 AndAlso Array.IndexOf(Col, CByte(d + 1)) <> -1 Then CountDez += 1
        Next
        For d As Integer = 0 To G.NumeriAssenti.Length - 1
            If G.NumeriAssenti(d) > 0 AndAlso Array.IndexOf(Col, CByte(d + 1)) = -1 Then CountDez += 1
        Next
        Return CountDez
    End Function

    ''' <summary>How many affinity numbers of G came out with its base number (-1: base not drawn).</summary>
    Private Shared Function ContaAfinidade(G As TipoAfinidade, Col() As Byte) As Integer
        ' A NumeroBase of 0 means no base is chosen. The -1 lets AssegnaFiltroAfDa leave out draws
        ' where the base did not come out.
        If G.NumeroBase = 0 OrElse Array.IndexOf(Col, G.NumeroBase) = -1 Then Return -1
        Dim C As Integer = 0
        For d As Integer = 0 To G.NumeriAf.Length - 1
            ' Only affinity numbers drawn in the same draw as the base are counted. The base
            ' itself is never an affinity number, because BoxDezenaBase_Click clears it.
            If G.NumeriAf(d) = 1 AndAlso Array.IndexOf(Col, CByte(d + 1)) <> -1 Then C += 1
        Next
        Return C
    End Function

    Private Shared Sub ImpostaNudConcurso(N As NumericUpDown, Valore As Integer, Massimo As Integer, Gestore As EventHandler)
        ' The handler is taken off while the limits and value change, so setting them does not
        ' call back into the refresh. It is attached again at the end.
        RemoveHandler N.ValueChanged, Gestore
        ' With no draws, Minimum and Maximum are both 0. Otherwise the value is clamped into
        ' 1..Massimo: for example, Valore 0 with 3000 draws shows 1.
        N.Minimum = If(Massimo > 0, 1, 0)
        N.Maximum = Massimo
        N.Value = Math.Max(N.Minimum, Math.Min(Valore, Massimo))
        AddHandler N.ValueChanged, Gestore
    End Sub

    Private Sub AssegnaFiltroBDa(SorT() As TipoSorteios, TuttiSorteios As Boolean)
        ' The two boxes are built once. After that, only their contents change.
        If IsNothing(PanelCondizionamentoB.Controls("boxB0")) Then DisegnaGruppiCondizionamentoB()
        AssegnaColoriFondoB()
        ' The delete button follows whether any group exists.
        ButtonEliminarGruposCombinadas.Enabled = Not IsNothing(GruppoCondB)
        If IsNothing(GruppoCondB) Then
            For K As Integer = 0 To 1
                PanelCondizionamentoB.Controls("boxB" & K).Visible = False
            Next
            Exit Sub
        End If
        ' The bar's value, counted from 1, is the group shown in box 0, kept within the groups
        ' that exist. For example, Value 5 with 10 groups gives ElFiltroB 4: box 0 shows group 5
        ' and box 1 group 4.
        ElFiltroB = Math.Max(0, Math.Min(BarraFiltroB.Value - 1, GruppoCondB.Length - 1))
        For K As Integer = 0 To 1
            Dim Box As GroupBox = PanelCondizionamentoB.Controls("boxB" & K)
            Dim G As Integer = ElFiltroB - K
            ' With a single group, box 1 would point at group -1, so it is hidden.
            If G < 0 Then
                Box.Visible = False
                Continue For
            End If
            Box.Text = "Grupo " & (G + 1)
            Box.Visible = True
            For d As Integer = 0 To 24
                Dim L As Label = Box.Controls("LcondB" & d)
                ' Present is checked first for the colour. LabCondB_Click keeps a number from
                ' being both present and absent anyway.
                If GruppoCondB(G).NumeriPresenti(d) = 1 Then
                    L.BackColor = CorFundoSelPresentiB
                ElseIf GruppoCondB(G).NumeriAssenti(d) = 1 Then
                    L.BackColor = CorFundoSelAssentiB
                Else
                    L.BackColor = CorFundoNonSelCondB
                End If
                L.Cursor = Cursors.Hand
            Next
            ' Massimo is the number of draws, or 0 when there are none. The stored 1-based range
            ' is kept within it.
            Dim Massimo As Integer = If(IsNothing(SorT), 0, SorT.Length)
            ' With TuttiSorteios, the path AssegnaFiltroB_Jalrania takes, the stored range and the
            ' NumericUpDowns are left alone and every draw is counted.
            If Not TuttiSorteios Then
                ' An end of 0, or one past the draws, becomes the last draw, and a start of 0
                ' becomes 1. The group therefore keeps a usable range even before the user sets
                ' one.
                If GruppoCondB(G).NUDf = 0 Or GruppoCondB(G).NUDf > Massimo Then GruppoCondB(G).NUDf = Massimo
                If GruppoCondB(G).NUDi = 0 Then GruppoCondB(G).NUDi = 1
                ImpostaNudConcurso(Box.Controls("NUDiB" & K), GruppoCondB(G).NUDi, Massimo, AddressOf NUDinizioB_ValueChanged)
                ImpostaNudConcurso(Box.Controls("NUDfB" & K), GruppoCondB(G).NUDf, Massimo, AddressOf NUDfineB_ValueChanged)
            End If
            ' Statistic: number of draws for each count of the group.
            Dim Q(GruppoCondB(G).Quantita.Length - 1) As Integer
            Dim Ultimo As Integer = -1
            Dim Stringa As String = ""
            If Not IsNothing(SorT) AndAlso SorT.Length > 0 Then
                ' The 1-based range is turned into zero-based indexes and clamped to the draws.
                Dim Ini As Integer = If(TuttiSorteios, 0, Math.Max(0, GruppoCondB(G).NUDi - 1))
                Dim Fin As Integer = If(TuttiSorteios, SorT.Length - 1, Math.Min(SorT.Length - 1, GruppoCondB(G).NUDf - 1))
                For i As Integer = Ini To Fin
                    Dim C As Integer = ContaGruppoB(GruppoCondB(G), SorT(i).Colonna)
                    If C < Q.Length Then Q(C) += 1
                    Ultimo = C
                    ' Draws within the last UltimosConc indexes of the range are listed for the
                    ' arrow. The count here is not padded, unlike in RiempiGrigliaLF.
                    If i + UltimosConc > Fin Then Stringa &= Format(SorT(i).Numero, "").PadLeft(4, " ") & " -   " & C & "|"
                Next
            End If
            For c As Integer = 0 To Q.Length - 1
                Dim L As Label = Box.Controls("LquantB" & c)
                If IsNothing(L) Then Continue For
                ' A count of zero is shown blank, and the last draw's count is painted red.
                L.Text = If(Q(c) = 0, "", Format(Q(c)))
                L.ForeColor = If(c = Ultimo, Color.Red, Color.Black)
            Next
            Dim Pb As PictureBox = Box.Controls("FrB" & K)
            If Not IsNothing(Pb) Then
                Dim TT As String = "Combinadas - grupo " & (G + 1) & " dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
                ' The listing is split and reversed so the newest draw comes first. The arrow is
                ' shown only when there is at least one entry.
                Dim Strings As String() = Stringa.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                For N As Integer = Strings.Length - 1 To 0 Step -1
                    TT &= Strings(N) & vbCrLf
                Next
                Pb.AccessibleDescription = TT
                Pb.Visible = Strings.Length > 0
            End If
            AssegnaQuantSecondoCondB(G)
        Next
    End Sub

    Public Sub AssegnaFiltroB()
        Try
            AssegnaFiltroBDa(Sorteios, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaFiltroB_Jalrania()
        Try
            AssegnaFiltroBDa(SorteiosJalrania, True)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Number cell of a group B: with "Dezenas que tem que comparecer" checked it toggles the number
    ''' as present, otherwise as absent; a number is never both.
    ''' </summary>
    Sub LabCondB_Click(sender As Object, e As EventArgs)
        If IsNothing(GruppoCondB) Then Exit Sub
        ' The box's index comes from the parent's AccessibleName, so the group is ElFiltroB minus
        ' that index, the same mapping the refresh uses.
        Dim Indexbox As Integer = Val(sender.Parent.AccessibleName)
        Dim G As Integer = ElFiltroB - Indexbox
        If G < 0 Then Exit Sub
        Dim d As Integer = Val(sender.AccessibleName)
        ' The radio button is looked up inside the panel "PanB" & index. When it is missing, the
        ' click is treated as a present-number click.
        Dim RbP As RadioButton = sender.Parent.Controls("PanB" & Indexbox).Controls("RbP" & Indexbox)
        If IsNothing(RbP) OrElse RbP.Checked Then
            ' Clearing the number from the other list first is what keeps it from being both
            ' present and absent.
            GruppoCondB(G).NumeriAssenti(d) = 0
            GruppoCondB(G).NumeriPresenti(d) = If(GruppoCondB(G).NumeriPresenti(d) = 1, CByte(0), CByte(1))
        Else
            GruppoCondB(G).NumeriPresenti(d) = 0
            GruppoCondB(G).NumeriAssenti(d) = If(GruppoCondB(G).NumeriAssenti(d) = 1, CByte(0), CByte(1))
        End If
        ' The refresh uses the draw list currently in use, so the counts match what the box showed
        ' before.
        If EstatisticaJalraniaAttiva = True Then
            AssegnaFiltroB_Jalrania()
        Else
            AssegnaFiltroB()
        End If
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaCombinadas()
    End Sub

    Public Sub AssegnaColoriFondoAf()
        CorFundoSelAf = Color.Tomato
        CorFundoNonSelAf = Color.Bisque
        CorFundoBaseAf = Color.DodgerBlue
        CorFundoSelQuaAf = Color.DodgerBlue
        CorFundoNonSelQuaAf = Color.LightCyan
        CorFundoNonAttivoAf = Color.LightGray
        ' The font is set only once: it falls back to FontFiltriB, or else to a new Arial 8.25
        ' scaled by FW.
        If IsNothing(FontFiltriAf) Then FontFiltriAf = If(IsNothing(FontFiltriB), New Font("Arial", 8.25 * FW), FontFiltriB)
    End Sub

    Private Function NumeriAfSelezionati(G As Integer) As Integer
        Dim N As Integer = 0
        For d As Integer = 0 To Afinidade(G).NumeriAf.Length - 1
            If Afinidade(G).NumeriAf(d) = 1 Then N += 1
        Next
        Return N
    End Function

    ''' <summary>Colours the count boxes: only the counts 0..number of affinity numbers can be chosen.</summary>
    Private Sub AssegnaQuantSecondoCondAf(G As Integer, Box As GroupBox)
        Dim NG As Integer = NumeriAfSelezionati(G)
        For I As Integer = 0 To Afinidade(G).Quantita.Length - 1
            Dim L As Label = If(IsNothing(Box), Nothing, Box.Controls("LquantAf" & I))
            If I <= NG And NG > 0 And Afinidade(G).NumeroBase > 0 Then
                If Not IsNothing(L) Then
                    L.BackColor = If(Afinidade(G).Quantita(I) = 1, CorFundoSelQuaAf, CorFundoNonSelQuaAf)
                    L.Cursor = Cursors.Hand
                End If
            Else
                ' Counts that can no longer occur are cleared in the data, not only greyed.
                ' Removing an affinity number therefore drops a selection that could never match.
                ' This happens even when Box is Nothing.
                Afinidade(G).Quantita(I) = 0
                If Not IsNothing(L) Then
                    L.BackColor = CorFundoNonAttivoAf
                    L.Cursor = Cursors.Default
                End If
            End If
        Next
    End Sub

    Private Sub AssegnaFiltroAfDa(SorT() As TipoSorteios, TuttiSorteios As Boolean)
        If IsNothing(PanelCondizionamentoAf.Controls("boxAf0")) Then DisegnaGruppiCondizionamentoAf()
        AssegnaColoriFondoAf()
        If IsNothing(Afinidade) Then
            For K As Integer = 0 To 1
                PanelCondizionamentoAf.Controls("boxAf" & K).Visible = False
            Next
            Exit Sub
        End If
        ' This is the same mapping as the Combinadas boxes: the bar's value, from 1, is the group
        ' in box 0.
        ElFiltroAf = Math.Max(0, Math.Min(BarraFiltroAfi.Value - 1, Afinidade.Length - 1))
        For K As Integer = 0 To 1
            Dim Box As GroupBox = PanelCondizionamentoAf.Controls("boxAf" & K)
            Dim G As Integer = ElFiltroAf - K
            If G < 0 Then
                Box.Visible = False
                Continue For
            End If
            Box.Text = "Grupo " & (G + 1)
            Box.Visible = True
            Dim LB As Label = Box.Controls("Ldb" & K)
            ' The base label shows the base as two digits, or "Selecionar" when none is chosen.
            If Not IsNothing(LB) Then LB.Text = If(Afinidade(G).NumeroBase = 0, "Selecionar", Format(Afinidade(G).NumeroBase, "00"))
            For d As Integer = 0 To 24
                Dim L As Label = Box.Controls("LcondAf" & d)
                ' Without a base, every number is grey and not clickable. Once a base is set, its
                ' own cell turns blue and stays unclickable.
                If Afinidade(G).NumeroBase = 0 Then
                    L.BackColor = CorFundoNonAttivoAf
                    L.Cursor = Cursors.Default
                ElseIf Afinidade(G).NumeroBase = d + 1 Then
                    L.BackColor = CorFundoBaseAf
                    L.Cursor = Cursors.Default
                Else
                    L.BackColor = If(Afinidade(G).NumeriAf(d) = 1, CorFundoSelAf, CorFundoNonSelAf)
                    L.Cursor = Cursors.Hand
                End If
            Next
            Dim Massimo As Integer = If(IsNothing(SorT), 0, SorT.Length)
            If Not TuttiSorteios Then
                If Afinidade(G).NUDf = 0 Or Afinidade(G).NUDf > Massimo Then Afinidade(G).NUDf = Massimo
                If Afinidade(G).NUDi = 0 Then Afinidade(G).NUDi = 1
                ImpostaNudConcurso(Box.Controls("NUDiAf" & K), Afinidade(G).NUDi, Massimo, AddressOf NUDinizio_ValueChanged)
                ImpostaNudConcurso(Box.Controls("NUDfAf" & K), Afinidade(G).NUDf, Massimo, AddressOf NUDfine_ValueChanged)
            End If
            Dim Q(Afinidade(G).Quantita.Length - 1) As Integer
            Dim Ultimo As Integer = -1
            Dim Stringa As String = ""
            ' Counting runs only when a base is set, since ContaAfinidade returns -1 for every
            ' draw without one.
            If Not IsNothing(SorT) AndAlso SorT.Length > 0 AndAlso Afinidade(G).NumeroBase > 0 Then
                Dim Ini As Integer = If(TuttiSorteios, 0, Math.Max(0, Afinidade(G).NUDi - 1))
                Dim Fin As Integer = If(TuttiSorteios, SorT.Length - 1, Math.Min(SorT.Length - 1, Afinidade(G).NUDf - 1))
                For i As Integer = Ini To Fin
                    Dim C As Integer = ContaAfinidade(Afinidade(G), SorT(i).Colonna)
                    ' Draws without the base are skipped before anything is tallied, so the red
                    ' mark and the listing refer only to draws where the base came out.
                    If C < 0 Then Continue For
                    If C < Q.Length Then Q(C) += 1
                    Ultimo = C
                    If i + UltimosConc > Fin Then Stringa &= Format(SorT(i).Numero, "").PadLeft(4, " ") & " -   " & C & "|"
                Next
            End If
            For c As Integer = 0 To Q.Length - 1
                Dim L As Label = Box.Controls("LquantAf" & c)
                If IsNothing(L) Then Continue For
                L.Text = If(Q(c) = 0, "", Format(Q(c)))
                L.ForeColor = If(c = Ultimo, Color.Red, Color.Black)
            Next
            Dim Pb As PictureBox = Box.Controls("FrAf" & K)
            If Not IsNothing(Pb) Then
                Dim TT As String = "Afinidade - dezena base " & Afinidade(G).NumeroBase & " dos ultimos " & UltimosConc & " concursos em que saiu." & vbCrLf & vbCrLf
                Dim Strings As String() = Stringa.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                For N As Integer = Strings.Length - 1 To 0 Step -1
                    TT &= Strings(N) & vbCrLf
                Next
                Pb.AccessibleDescription = TT
                Pb.Visible = Strings.Length > 0
            End If
            ' This runs after the counts are shown and may clear chosen counts that are no longer
            ' possible. ControllaCondAf then sees the cleared data.
            AssegnaQuantSecondoCondAf(G, Box)
        Next
    End Sub

    Public Sub AssegnaFiltroAf()
        Try
            AssegnaFiltroAfDa(Sorteios, False)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub AssegnaFiltroAf_Jalrania()
        Try
            AssegnaFiltroAfDa(SorteiosJalrania, True)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub RiAssegnaFiltroAf()
        ' The refresh uses the draw list currently in use, like the one in LabCondB_Click.
        If EstatisticaJalraniaAttiva = True Then
            AssegnaFiltroAf_Jalrania()
        Else
            AssegnaFiltroAf()
        End If
    End Sub

    ''' <summary>
    ''' A group is active when it has a base number, at least one affinity number and at least one
    ''' chosen count (twin of ControllaCondB).
    ''' </summary>
    Public Function ControllaCondAf() As Boolean
        Dim Flag As Boolean = False
        If Not IsNothing(Afinidade) Then
            For v As Integer = 0 To Afinidade.Length - 1
                ' Each group's flag is reset. It is set again only when the group has a base, at
                ' least one affinity number and a chosen count.
                Afinidade(v).Attivo = False
                If Afinidade(v).NumeroBase > 0 AndAlso NumeriAfSelezionati(v) > 0 Then
                    For i As Integer = 0 To Afinidade(v).Quantita.Length - 1
                        If Afinidade(v).Quantita(i) = 1 Then
                            Afinidade(v).Attivo = True
                            Exit For
                        End If
                    Next
                End If
                If Afinidade(v).Attivo Then Flag = True
            Next
        End If
        Return Flag
    End Function

    Sub LimparAf_Click(sender As Object, e As EventArgs)
        ' The box's AccessibleName turns the clicked button into its group, as in the other
        ' handlers.
        Dim G As Integer = ElFiltroAf - Val(sender.AccessibleName)
        If IsNothing(Afinidade) OrElse G < 0 Then Exit Sub
        ' Affinity numbers and counts are cleared, while the base and the draw range stay.
        For I As Integer = 0 To Afinidade(G).NumeriAf.Length - 1
            Afinidade(G).NumeriAf(I) = 0
        Next
        For I As Integer = 0 To Afinidade(G).Quantita.Length - 1
            Afinidade(G).Quantita(I) = 0
        Next
        RiAssegnaFiltroAf()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaAfinidade()
    End Sub

    Sub DeleteBoxAf_Click(sender As Object, e As EventArgs)
        Dim G As Integer = ElFiltroAf - Val(sender.AccessibleName)
        If IsNothing(Afinidade) OrElse G < 0 Then Exit Sub
        If MsgBox("Eliminar o grupo " & G + 1 & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' Later groups move down one place. The last one then drops off, and removing the only
            ' group leaves Afinidade as Nothing.
            For k As Integer = G To Afinidade.Length - 2
                Afinidade(k) = Afinidade(k + 1)
            Next
            If Afinidade.Length = 1 Then
                Afinidade = Nothing
            Else
                ReDim Preserve Afinidade(Afinidade.Length - 2)
            End If
            ' Same bar rules as ImpostaBarraFiltroB: two groups fit in the boxes.
            If IsNothing(Afinidade) OrElse Afinidade.Length <= 2 Then
                ' With two groups or fewer the bar is fixed at 2, so ElFiltroAf becomes Min(1,
                ' groups - 1) and the refresh hides an empty second box.
                BarraFiltroAfi.Maximum = 2 : BarraFiltroAfi.Value = 2
                BarraFiltroAfi.Enabled = False : BarraFiltroAfi.LargeChange = 1
            Else
                ' A scroll bar reaches at most Maximum - LargeChange + 1, which here is
                ' Afinidade.Length. For example, with 5 groups the user can reach Value 5, showing
                ' group 5 in box 0.
                BarraFiltroAfi.Maximum = Afinidade.Length + 1
                BarraFiltroAfi.LargeChange = 2
                BarraFiltroAfi.Enabled = True
                ' The value is pulled back when it now points past the last group.
                If BarraFiltroAfi.Value > Afinidade.Length Then BarraFiltroAfi.Value = Afinidade.Length
            End If
            RiAssegnaFiltroAf()
            SistemaModificatoLF = True
            M_VerificaAsteriscoAbaAfinidade()
        End If
    End Sub

    Sub LabCondAf_Click(sender As Object, e As EventArgs)
        If IsNothing(Afinidade) Then Exit Sub
        Dim G As Integer = ElFiltroAf - Val(sender.Parent.AccessibleName)
        If G < 0 Then Exit Sub
        Dim d As Integer = Val(sender.AccessibleName)
        ' Nothing to choose before the base number, and the base is no affinity of itself.
        If Afinidade(G).NumeroBase = 0 Or Afinidade(G).NumeroBase = d + 1 Then Exit Sub
        ' This toggles the number as an affinity of the group's base, and the full refresh then
        ' recounts and re-greys the counts.
        Afinidade(G).NumeriAf(d) = If(Afinidade(G).NumeriAf(d) = 1, CByte(0), CByte(1))
        RiAssegnaFiltroAf()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaAfinidade()
    End Sub

    Sub LabQuantAf_Click(sender As Object, e As EventArgs)
        If IsNothing(Afinidade) Then Exit Sub
        Dim G As Integer = ElFiltroAf - Val(sender.Parent.AccessibleName)
        If G < 0 Then Exit Sub
        Dim q As Integer = Val(sender.AccessibleName)
        ' Counts that cannot occur have the default cursor, set by AssegnaQuantSecondoCondAf, so
        ' the cursor serves as the enabled mark.
        If Not sender.Cursor.Equals(Cursors.Hand) Then Exit Sub
        ' As with LabQuantB_Click, Ctrl + click sets or clears the count in every group.
        If My.Computer.Keyboard.CtrlKeyDown And Afinidade.Length > 1 Then
            ' The new value comes from the clicked group and is written into every group. The full
            ' refresh then greys and clears it wherever that count cannot occur.
            Dim Nuovo As Byte = If(Afinidade(G).Quantita(q) = 1, CByte(0), CByte(1))
            For k As Integer = 0 To Afinidade.Length - 1
                Afinidade(k).Quantita(q) = Nuovo
            Next
            RiAssegnaFiltroAf()
        Else
            ' A plain click changes only this group and recolours the sender without a full
            ' refresh.
            If Afinidade(G).Quantita(q) = 1 Then
                Afinidade(G).Quantita(q) = 0
                sender.BackColor = CorFundoNonSelQuaAf
            Else
                Afinidade(G).Quantita(q) = 1
                sender.BackColor = CorFundoSelQuaAf
            End If
        End If
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaAfinidade()
    End Sub

    Sub LabQuantAfi_MouseEnter(sender As Object, e As EventArgs)
        LabelMouseSopraQuantAfi.Text = "Control + click, seleciona a mesma etiqueta em todos os grupos abertos. Click simples, seleciona apenas uma determinada etiqueta."
    End Sub

    Sub LabQuantAfi_MouseLeave(sender As Object, e As EventArgs)
        LabelMouseSopraQuantAfi.Text = ""
    End Sub

    ''' <summary>Offers the numbers 01-25 as the base number of the group of this box.</summary>
    Sub BoxDezenaBase_Click(sender As Object, e As EventArgs)
        If IsNothing(Afinidade) Then Exit Sub
        Dim G As Integer = ElFiltroAf - Val(sender.AccessibleName)
        If G < 0 Then Exit Sub
        ' A new menu is built on every click, listing 01 to 25 with the current base ticked.
        Dim MenuBase As New ContextMenuStrip
        For d As Integer = 1 To 25
            Dim Voce As New ToolStripMenuItem(Format(d, "00"))
            Voce.Tag = d
            If Afinidade(G).NumeroBase = d Then Voce.Checked = True
            ' The lambda captures G as it is when the menu opens. Choosing a base also clears that
            ' number as an affinity, so a number is never its own affinity.
            AddHandler Voce.Click, Sub(s As Object, ea As EventArgs)
                                       Afinidade(G).NumeroBase = CByte(s.Tag)
                                       Afinidade(G).NumeriAf(CInt(s.Tag) - 1) = 0
                                       RiAssegnaFiltroAf()
                                       SistemaModificatoLF = True
                                       M_VerificaAsteriscoAbaAfinidade()
                                   End Sub
            MenuBase.Items.Add(Voce)
        Next
        ' The menu opens just under the clicked control.
        MenuBase.Show(sender, New Point(0, sender.Height))
    End Sub

    Sub NUDinizio_ValueChanged(sender As Object, e As EventArgs)
        If IsNothing(Afinidade) Then Exit Sub
        Dim Indexbox As Integer = Val(sender.AccessibleName)
        If ElFiltroAf - Indexbox < 0 Then Exit Sub
        ' The value is stored in the group as a 1-based draw number, and the refresh recounts.
        ' ImpostaNudConcurso detaches this handler while it sets values, so the refresh does not
        ' trigger it again.
        Afinidade(ElFiltroAf - Indexbox).NUDi = sender.Value
        RiAssegnaFiltroAf()
    End Sub

    Sub NUDfine_ValueChanged(sender As Object, e As EventArgs)
        If IsNothing(Afinidade) Then Exit Sub
        Dim Indexbox As Integer = Val(sender.AccessibleName)
        If ElFiltroAf - Indexbox < 0 Then Exit Sub
        Afinidade(ElFiltroAf - Indexbox).NUDf = sender.Value
        RiAssegnaFiltroAf()
    End Sub
#End Region

#Region "Grupos 3x8"
    ' Each filter of Grupos3x8.Grupos3x8 splits the numbers into three groups of eight
    ' (Dezenas(g).D); Grupos(g).QuantidadeDeGrupos(q) = 1 allows q numbers of group g in the bet.
    ' Barra3x8 chooses the filter shown in Panel3x8.

    ''' <summary>A new filter with the groups 1-8, 9-16 and 17-24.</summary>
    Friend Function NuovoFiltro3x8() As TipoChaves3x8
        Dim F As TipoChaves3x8
        ' A new filter is inactive and untitled. Each group gets QuantidadeDeGrupos with 9
        ' entries, for 0 to 8 of its numbers in a bet.
        F.Ativo = False
        F.Titolo = ""
        F.AtivarSequencia = False
        ReDim F.Grupos(2)
        ReDim F.Dezenas(2)
        For g As Integer = 0 To 2
            ReDim F.Grupos(g).QuantidadeDeGrupos(8)
            ReDim F.Dezenas(g).D(7)
            For n As Integer = 0 To 7
                ' Group g holds g*8+1 to g*8+8: 1-8, 9-16 and 17-24. Number 25 belongs to no
                ' group.
                F.Dezenas(g).D(n) = g * 8 + n + 1
            Next
        Next
        Return F
    End Function

    Private Shared Function ConteggiGrupos3x8(F As TipoChaves3x8, Col() As Byte) As Integer()
        Dim V(F.Dezenas.Length - 1) As Integer
        For g As Integer = 0 To F.Dezenas.Length - 1
            For Each d As Byte In F.Dezenas(g).D
                ' V(g) counts how many numbers of the bet lie in group g.
                If Array.IndexOf(Col, d) <> -1 Then V(g) += 1
            Next
        Next
        Return V
    End Function

    Public Sub AssegnaGrupos3x8()
        Try
            ' The panel is emptied on every call, so the grid is redrawn to fit the chosen filter,
            ' whose groups can hold any numbers.
            Panel3x8.Controls.Clear()
            ' With no filters, the bar is disabled and the count shows 0.
            If IsNothing(Grupos3x8.Grupos3x8) OrElse Grupos3x8.Grupos3x8.Length = 0 Then
                Barra3x8.Enabled = False
                LabelContaFiltro3x8.Text = "0"
                Exit Sub
            End If
            Dim N As Integer = Grupos3x8.Grupos3x8.Length
            Barra3x8.Minimum = 1
            Barra3x8.Maximum = N
            Barra3x8.LargeChange = 1
            Barra3x8.Enabled = N > 1
            ' The bar value is kept within the filters, and K is its zero-based index.
            If Barra3x8.Value > N Then Barra3x8.Value = N
            Dim K As Integer = Barra3x8.Value - 1
            LabelContaFiltro3x8.Text = Barra3x8.Value
            Dim F As TipoChaves3x8 = Grupos3x8.Grupos3x8(K)
            Dim Titoli(F.Dezenas.Length - 1) As String
            For g As Integer = 0 To F.Dezenas.Length - 1
                Dim T As String = ""
                For Each d As Byte In F.Dezenas(g).D
                    T &= Format(d, "00") & " "
                Next
                ' The row title lists the group's numbers as two digits each, for example " 01 02
                ' 03 04 05 06 07 08".
                Titoli(g) = " " & Trim(T)
            Next
            ' No description label is passed, so the cells get no hover handlers. The texts
            ' RiempiGrigliaLF builds are kept in AccessibleDescription.
            DisegnaGrigliaLF(Panel3x8, "L3x8", F.Dezenas.Length, F.Grupos(0).QuantidadeDeGrupos.Length, Titoli, 220, AddressOf Lab3x8_Click, Nothing, "Freccia3x8")
            ' F is a copy of the chosen filter, read by the lambda. The cells are coloured before
            ' the counts are written.
            ColoraGrigliaLF(Panel3x8, "L3x8", F.Dezenas.Length, F.Grupos(0).QuantidadeDeGrupos.Length, Function(g, q) F.Grupos(g).QuantidadeDeGrupos(q))
            Dim SorT() As TipoSorteios = If(EstatisticaJalraniaAttiva, SorteiosJalrania, Sorteios)
            If Not IsNothing(SorT) Then
                ' The draw filter applies only to Sorteios. SorteiosJalrania is counted whole.
                RiempiGrigliaLF(Panel3x8, "L3x8", F.Dezenas.Length, F.Grupos(0).QuantidadeDeGrupos.Length, SorT, 0, SorT.Length - 1, Not EstatisticaJalraniaAttiva,
                                Function(Col) ConteggiGrupos3x8(F, Col),
                                Function(g, q, c) ConcursosTesto(c) & " o grupo " & (g + 1) & " teve " & q & If(q = 1, " dezena", " dezenas"),
                                "Grupos 3x8", "Freccia3x8")
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub Lab3x8_Click(sender As Object, e As EventArgs)
        Dim g, q As Integer
        If Not RigaColonnaDaNome(sender, g, q) Then Exit Sub
        ' The click changes the filter shown by the bar. The guard leaves when there is none.
        Dim K As Integer = Barra3x8.Value - 1
        If IsNothing(Grupos3x8.Grupos3x8) OrElse K < 0 OrElse K > Grupos3x8.Grupos3x8.Length - 1 Then Exit Sub
        ' With works on the array element itself, so the change lands in Grupos3x8.
        With Grupos3x8.Grupos3x8(K).Grupos(g)
            If .QuantidadeDeGrupos(q) > 0 Then
                .QuantidadeDeGrupos(q) = 0
                sender.BackColor = Color.Bisque
            Else
                .QuantidadeDeGrupos(q) = 1
                sender.BackColor = Color.Tomato
            End If
        End With
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaGrupos3x8()
    End Sub

    Public Function ControllaGrupos3x8() As Boolean
        Grupos3x8.Ativo = False
        If IsNothing(Grupos3x8.Grupos3x8) Then Return False
        For k As Integer = 0 To Grupos3x8.Grupos3x8.Length - 1
            Grupos3x8.Grupos3x8(k).Ativo = False
            For g As Integer = 0 To Grupos3x8.Grupos3x8(k).Grupos.Length - 1
                ' A group is active when any of its counts holds 1. One active group makes its
                ' filter active, and one active filter makes the whole tab active.
                Grupos3x8.Grupos3x8(k).Grupos(g).Ativo = Array.IndexOf(Grupos3x8.Grupos3x8(k).Grupos(g).QuantidadeDeGrupos, CByte(1)) <> -1
                If Grupos3x8.Grupos3x8(k).Grupos(g).Ativo Then
                    Grupos3x8.Grupos3x8(k).Ativo = True
                    Grupos3x8.Ativo = True
                End If
            Next
        Next
        Return Grupos3x8.Ativo
    End Function

    ''' <summary>False when, in an active filter, an active group holds a count of numbers not selected.</summary>
    Public Function ElaboraGrupos3x8(Col As Byte()) As Boolean
        ' With the tab inactive, every bet passes.
        If Grupos3x8.Ativo = False OrElse IsNothing(Grupos3x8.Grupos3x8) Then Return True
        For Each F As TipoChaves3x8 In Grupos3x8.Grupos3x8
            If Not F.Ativo Then Continue For
            Dim V() As Integer = ConteggiGrupos3x8(F, Col)
            For g As Integer = 0 To F.Grupos.Length - 1
                ' Each active group of each active filter must allow the bet's count. A count past
                ' the array, or an unselected one, rejects.
                If F.Grupos(g).Ativo AndAlso (V(g) > F.Grupos(g).QuantidadeDeGrupos.Length - 1 OrElse F.Grupos(g).QuantidadeDeGrupos(V(g)) = 0) Then Return False
            Next
        Next
        Return True
    End Function
#End Region

#Region "Quadrantes repetições mesma posição (valori)"
    ''' <summary>
    ''' Twin of AssegnaValoriQuadrantesRep_QualquerP: for each pair of consecutive draws, the number
    ''' of quadrants full (4 numbers) in both draws.
    ''' </summary>
    Public Sub AssegnaValoriQuadrantesRep_MesmaP()
        Try
            ' Both the draws and the quadrant numbers are needed. When either is missing, the
            ' labels keep their old values.
            If IsNothing(Sorteios) Or IsNothing(Quadrantes.Numeros) Then Exit Sub
            If IsNothing(PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls("LquadRepMP0")) Then DisegnaQuadrantes_Repeticoes_MesmaP()
            Dim z As String = "Repetições na mesma posição dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim TipoCalcolo As String = ""
            Dim vet(QuadrantesRep_MesmaP.Repeticoes.Length - 1) As Integer
            Dim QuadrantesRep As Integer = 0
            ' Each draw is paired with the next one, so the last draw starts no pair.
            For aa As Integer = 0 To Sorteios.Length - 2
                ' A pair is counted only when its first draw passes AssegnaNumeroSorteioBenete.
                If AssegnaNumeroSorteioBenete(Sorteios(aa).Numero) = True Then
                    QuadrantesRep = 0
                    For I As Integer = 0 To Quadrantes.Numeros.Count - 1
                        Dim R1 As Integer = 0, R2 As Integer = 0
                        For Each d As Byte In Quadrantes.Numeros(I).Ar
                            If Array.IndexOf(Sorteios(aa).Colonna, d) <> -1 Then R1 += 1
                            If Array.IndexOf(Sorteios(aa + 1).Colonna, d) <> -1 Then R2 += 1
                        Next
                        If R1 = 4 And R2 = 4 Then QuadrantesRep += 1
                    Next
                    ' A result past the last label is not tallied.
                    If QuadrantesRep < vet.Length Then vet(QuadrantesRep) += 1
                    ' Pairs whose first draw is among the last UltimosConc indexes are listed for
                    ' the arrow.
                    If aa + UltimosConc >= Sorteios.Length Then
                        TipoCalcolo &= Format(Sorteios(aa).Numero, "").PadLeft(4, " "c) & " -   " & Format(QuadrantesRep, "").PadLeft(2, " "c) & "|"
                    End If
                End If
            Next
            Dim arrayStringa() As String = TipoCalcolo.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
            For ii As Integer = arrayStringa.Length - 1 To 0 Step -1
                z &= arrayStringa(ii) & vbCrLf
            Next
            Dim Freccia As PictureBox = PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls("FrecciaQuadRepMP")
            For I As Integer = 0 To vet.Length - 1
                Dim q As Label = PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls("LquadRepMP" & Format(I, ""))
                q.Text = vet(I)
                ' QuadrantesRep keeps the value of the last counted pair, and that label is
                ' painted red.
                q.ForeColor = If(I = QuadrantesRep, Color.Red, Color.Black)
                Dim S1 As String = If(vet(I) = 1, "concurso", "concursos")
                Dim S2 As String = If(I = 1, " quadrante", " quadrantes")
                q.AccessibleDescription = "   Em " & vet(I) & " " & S1 & " teve " & I & S2 & " repetidos na mesma posição"
                ' The handlers are removed before being added, so repeated refreshes do not stack
                ' them.
                RemoveHandler q.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter
                RemoveHandler q.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                AddHandler q.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter
                AddHandler q.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                ' The arrow moves sideways to sit under the red label and keeps its height.
                If I = QuadrantesRep AndAlso Not IsNothing(Freccia) Then Freccia.Location = New Point(q.Location.X, Freccia.Location.Y)
            Next
            If Not IsNothing(Freccia) Then
                Freccia.AccessibleDescription = z
                Freccia.Visible = True
            End If
            LinkLabelExemploQuadRewpMP.Enabled = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseSopraLabelQuadrantesRep_MesmaP_MouseEnter(sender As Object, e As EventArgs)
        LabelDescrizioneQuadrantes_Repeticoes.Text = sender.AccessibleDescription
    End Sub
#End Region

#Region "Soltaza"
    ''' <summary>
    ''' The combinations of the exclusion file are kept as keys, with its path and write time, so
    ''' CaricaExcluirSoltaza can tell when to read it again.
    ''' </summary>
    Private ListaExcluirSoltaza As HashSet(Of String)
    Private FileExcluirSoltaza As String = ""
    Private DataFileExcluirSoltaza As Date

    ''' <summary>
    ''' "Filtragem AND": with CbSoltaza checked the Pares/Ímpares, Interrupções and Somas filters
    ''' skip themselves in Condizionamento and are applied here together; the bet passes only when
    ''' every active one of them accepts it.
    ''' </summary>
    Public Function CondizionaFiltriSoltaza(Col As Byte()) As Boolean
        ' Each filter is tested only when active, and any refusal returns at once.
        If PariLF.Attivo = True Then
            Dim Pari As Integer = 0
            For j As Integer = 0 To Col.Length - 1
                ' PariLF.Pari is indexed by the number of even numbers in the bet.
                If Col(j) Mod 2 = 0 Then Pari += 1
            Next
            If PariLF.Pari(Pari) = 0 Then Return False
        End If
        If Interrupcoes.Ativo = True Then
            Dim Interv As Integer = 0
            ' PreSuc starts at 0, so a bet not starting at 1 opens a gap before its first number.
            ' Each later jump of more than one opens another gap. For example, 2 to 16 in a row
            ' gives one gap before 2 and one after 16, so Interv is 2.
            Dim PreSuc As Integer = 0
            For X As Integer = 0 To Col.Length - 1
                If Col(X) - 1 > PreSuc Then Interv += 1
                PreSuc = Col(X)
            Next
            ' A last number other than 25 leaves a gap at the end.
            If PreSuc <> 25 Then Interv += 1
            If Interrupcoes.Interrupcoes(Interv) = 0 Then Return False
        End If
        If Somas2.Ativo = True Then
            If M_Somas2.ElaboraSomas2(Col) = False Then Return False
        End If
        Return True
    End Function

    ''' <summary>Key of a combination: its numbers in ascending order, two digits each.</summary>
    Private Shared Function ChiaveCombinacao(Numeri As IEnumerable(Of Integer)) As String
        ' The numbers are sorted on a copy, so the key does not depend on their order. For
        ' example, {5, 1, 12} gives "010512".
        Dim L As New List(Of Integer)(Numeri)
        L.Sort()
        Dim S As New System.Text.StringBuilder
        For Each n As Integer In L
            S.Append(Format(n, "00"))
        Next
        Return S.ToString
    End Function

    ''' <summary>
    ''' Reads the file chosen with ButtonExcluirDaFileSoltaza (txt/csv, one combination per line,
    ''' numbers separated by anything that is not a digit). It is read again when it changes.
    ''' </summary>
    Private Sub CaricaExcluirSoltaza()
        Dim Path As String = Trim(LabelPathExcluirDaFileSoltaza.Text)
        ' With no path or no file, the list is empty and every bet passes. The path is still
        ' remembered.
        If Path = "" OrElse Not System.IO.File.Exists(Path) Then
            ListaExcluirSoltaza = New HashSet(Of String)
            FileExcluirSoltaza = Path
            Exit Sub
        End If
        Dim D As Date = System.IO.File.GetLastWriteTime(Path)
        ' The list is reused while the path and the file's last write time are unchanged. That
        ' makes the check run for every bet cheap.
        If Not IsNothing(ListaExcluirSoltaza) AndAlso Path = FileExcluirSoltaza AndAlso D = DataFileExcluirSoltaza Then Exit Sub
        Dim Lista As New HashSet(Of String)
        For Each Riga As String In System.IO.File.ReadAllLines(Path)
            Dim Numeri As New List(Of Integer)
            ' The line is split on anything that is not a digit. For example, "01;02 03" gives 1,
            ' 2, 3, and the empty pieces from leading separators are skipped.
            For Each Pezzo As String In System.Text.RegularExpressions.Regex.Split(Riga, "[^0-9]+")
                If Pezzo <> "" Then Numeri.Add(CInt(Pezzo))
            Next
            ' Equal combinations collapse into one key in the HashSet. Lines without numbers add
            ' nothing.
            If Numeri.Count > 0 Then Lista.Add(ChiaveCombinacao(Numeri))
        Next
        ListaExcluirSoltaza = Lista
        FileExcluirSoltaza = Path
        DataFileExcluirSoltaza = D
    End Sub

    ''' <summary>False when the bet is one of the combinations of the "Excluir da file" file.</summary>
    Public Function ElaboraExcluirSoltaza(Col As Byte()) As Boolean
        ' Each bet first makes sure the list matches the file as it is now.
        CaricaExcluirSoltaza()
        If ListaExcluirSoltaza.Count = 0 Then Return True
        Dim Numeri As New List(Of Integer)
        For Each d As Byte In Col
            Numeri.Add(d)
        Next
        Return Not ListaExcluirSoltaza.Contains(ChiaveCombinacao(Numeri))
    End Function

    ''' <summary>
    ''' The file chosen with ButtonExcluirDaFileSoltaza becomes the list that Gerar leaves out while
    ''' CbAtivarExcluirDaFileSoltaza is ticked, and the check box is enabled. Returns how many bets
    ''' were read; with none, the file chosen before stays.
    ''' </summary>
    Public Function ImportaExcluirSoltaza(NomeFile As String) As Integer
        ' The old path is kept so it can be put back if the new file holds no combinations.
        Dim Vecchio As String = LabelPathExcluirDaFileSoltaza.Text
        LabelPathExcluirDaFileSoltaza.Text = NomeFile
        CaricaExcluirSoltaza()
        Dim N As Integer = ListaExcluirSoltaza.Count
        If N = 0 Then
            ' The old file is read again, so the list matches the path shown once more.
            LabelPathExcluirDaFileSoltaza.Text = Vecchio
            CaricaExcluirSoltaza()
        Else
            CbAtivarExcluirDaFileSoltaza.Enabled = True
        End If
        Return N
    End Function

    ''' <summary>
    ''' Reads the draws of the file chosen with ButtonPathFileSoltaza into SorteiosN: lines as
    ''' ImportaFileTxt reads them (no words), of 15 different numbers from 01 to 25; other lines are skipped.
    ''' The two options are enabled and the statistics follow the chosen one. Returns how many draws
    ''' were read; with none, nothing changes.
    ''' </summary>
    Public Function ImportaFileSoltaza(NomeFile As String) As Integer
        Dim Lette As New List(Of TipoSorteiosSoltaza)
        For Each Riga As String In System.IO.File.ReadAllLines(NomeFile)
            ' Any line holding a letter, such as a header, is skipped.
            If Riga.Any(AddressOf Char.IsLetter) Then Continue For
            Dim Parti() As String = System.Text.RegularExpressions.Regex.Split(Riga, "[^0-9]+").Where(Function(s) s <> "").ToArray()
            ' A line must have exactly 15 numbers, or it is skipped.
            If Parti.Length <> 15 Then Continue For
            Dim C As TipoColonna = AddColonnaExeclListString(Parti)
            ' Lines with a number outside 1 to 25, or with a repeated number, are skipped.
            If C.Colonna.Any(Function(n) n < 1 Or n > 25) Then Continue For
            If C.Colonna.Distinct().Count() <> C.Colonna.Length Then Continue For
            Lette.Add(New TipoSorteiosSoltaza With {.Colonna = C.Colonna})
        Next
        ' When no line was read, SorteiosN and the label keep their old values.
        If Lette.Count = 0 Then Return 0
        SorteiosN = Lette.ToArray
        LabelPathFileSoltaza.Text = NomeFile
        RbEstSoltazaDaSorteios.Enabled = True
        RbEstSoltazaDaFile.Enabled = True
        AssegnaEstatisticheSoltaza()
        Return Lette.Count
    End Function

    ''' <summary>
    ''' Pares, Soma dos algarismos, Distância, Posições and Somas: over the file's draws (SorteiosN)
    ''' with "Da File txt/csv", over the downloaded draws with "Da Sorteios Caixa". The file's counts
    ''' stand as loaded, so opening those tabs does not count the downloaded draws over them.
    ''' </summary>
    Public Sub AssegnaEstatisticheSoltaza()
        If IsNothing(SorteiosN) Then Exit Sub
        ' The radio button picks the source. Tabs filled from the file get their
        ' EstatisticaBaixada flags set.
        If RbEstSoltazaDaFile.Checked Then
            M_Pares.AssegnaValoriParesSoltaza()
            AssegnaValoriAlgSomasSoltaza()
            AssegnaValoriMaxDistanzaSoltaza()
            M_PosicoesSorteios.AssegnaValoriPosizioneSoltaza()
            M_Somas2.AssegnaValoriSomas2Soltaza()
            PariLF.EstatisticaBaixada = True : MaxDistanza.EstatisticaBaixada = True : Posizione_EstatisticaBaixada = True
        Else
            M_Pares.AssegnaValoriPares()
            AssegnaValoriAlgSomas()
            AssegnaValoriMaxDistanza()
            M_PosicoesSorteios.AssegnaValoriPosizione()
            M_Somas2.AssegnaValoriSomas2()
        End If
    End Sub
#End Region

#Region "Varie"
    ''' <summary>Repaints the 25 number cells: unlocked numbers (ArrayDezLF > 0) are active.</summary>
    Public Sub AssegnaImageDezenas()
        For d As Integer = 1 To 25
            Dim L As Label = PanelDezenas.Controls("LabelDez" & d)
            If IsNothing(L) Then Continue For
            ' A nonzero entry of ArrayDezLF marks the number as unlocked, and each cell's image
            ' follows it.
            If ArrayDezLF(d - 1) > 0 Then
                L.Image = My.Resources.DezAttiva
            Else
                L.Image = My.Resources.DezNonAttiva
            End If
        Next
    End Sub

    ''' <summary>Shows the arrow's text (sender.AccessibleDescription) in a small tool window.</summary>
    Public Sub Pb_Click(sender As Object, e As EventArgs)
        ' The label sizes itself to the text inside padding, and the window grows to fit the
        ' label.
        Dim LblPosNum As New Label
        LblPosNum.BorderStyle = BorderStyle.None
        LblPosNum.BackColor = Color.WhiteSmoke
        LblPosNum.Padding = New Padding(15)
        LblPosNum.Text = sender.AccessibleDescription
        LblPosNum.Location = New Point(0, 0)
        LblPosNum.AutoSize = True
        ' A fixed-width font keeps the left-padded draw numbers aligned in columns.
        LblPosNum.Font = New Font("Courier New", 8.25 * ModuleGlobale.FW)

        Dim Finestra As New Form()
        Finestra.Size = New Size(10, 10)
        Finestra.AutoSize = True
        Finestra.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Finestra.Controls.Add(LblPosNum)
        Finestra.WindowState = FormWindowState.Normal
        Finestra.StartPosition = FormStartPosition.CenterScreen
        ' The window is modal. It is disposed after it closes, and so is the label's font.
        Finestra.ShowDialog()
        Finestra.Dispose()
        LblPosNum.Font.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the statistic of the clicked arrow ("title@draw*value|draw*value|", from the
    ''' CreaBoxEstatistica* functions), and shows it in BoxEstatisticas, whose Lista the labels of
    ''' the tab then filter. An arrow without such a statistic shows its text as Pb_Click does.
    ''' </summary>
    Public Sub BoxEst_Click(sender As Object, e As EventArgs)
        Dim Testo As String = ""
        Try
            ' The arrow's name picks the statistic to build. An unknown name leaves Testo empty
            ' and falls back to the text window.
            Select Case CStr(sender.Name)
                Case "FrecciaRepMP1" : Testo = CreaBoxEstatisticaMesmaP1()
                Case "FrecciaRepMP2" : Testo = CreaBoxEstatisticaMesmaP2()
                Case "FrecciaAlgSomas" : Testo = CreaBoxEstatisticaAlgSomas()
                Case "FrecciaSeq" : Testo = CreaBoxEstatisticaSequencias()
                Case "FrecciaDuplas" : Testo = CreaBoxEstatisticaDuplas()
                Case "FrecciaQuad" : Testo = CreaBoxEstatisticaQuadrantes()
                Case "FrecciaNa" : Testo = M_Naipes.CreaBoxEstatisticaNaipes()
                Case "FrecciaNaCo" : Testo = M_NaipesColunas.CreaBoxEstatisticaNaipesColunas()
                Case "FrecciaNoveFora" : Testo = M_NoveFora.CreaBoxEstatisticaNoveForas()
                Case "FrecciaPari" : Testo = M_Pares.CreaBoxEstatisticaPares()
                Case "FrecciaRep" : Testo = M_Repeticoes.CreaBoxEstatisticaRepeticoes()
                Case "FrecciaRepSD" : Testo = M_RepeticoesSomaDiff.CreaBoxEstatisticaRepeticoesSD()
                Case "FrecciaSomaPares" : Testo = M_SomaPares.CreaBoxEstatisticaSomaPares()
                Case "FrecciaSomasED" : Testo = M_Soma_ED.CreaBoxEstatisticaSomasED()
                Case "FrecciaSomas" : Testo = M_Somas2.CreaBoxEstatisticaSomas2()
            End Select
        Catch ex As Exception
            ' An error is reported with the arrow's name, and Testo is emptied so the text window
            ' is shown instead.
            InviaEmailErrori(ex, "Freccia=" & CStr(sender.Name), False)
            Testo = ""
        End Try
        If Testo = "" OrElse Testo.IndexOf("@") = -1 Then
            Pb_Click(sender, e)
            Exit Sub
        End If
        ' Splitting into at most two parts keeps any further "@" in the items. For example,
        ' "Somas@101*190|102*205|" gives the title "Somas" and the items (101, "190") and (102,
        ' "205").
        Dim Parti() As String = Testo.Split(New Char() {"@"c}, 2)
        Dim Lista As New List(Of TipoBoxEstatisticas)
        For Each Voce As String In Parti(1).Split(New Char() {"|"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim P() As String = Voce.Split("*"c)
            ' Items without a "*" are skipped.
            If P.Length < 2 Then Continue For
            Dim T As TipoBoxEstatisticas
            T.Sorteio = Val(P(0))
            T.Estatistica = P(1)
            Lista.Add(T)
        Next
        ' The statistics run oldest first; the box lists the newest draw first.
        Lista.Reverse()
        ' An open box is closed first, so it shows the new list and title when it opens again.
        If BoxEstatisticas.Created Then BoxEstatisticas.Close()
        BoxEstatisticas.Lista = Lista
        BoxEstatisticas.Text = Parti(0)
        BoxEstatisticas.Show()
    End Sub

    ''' <summary>Option "3 números" of "Ativar filtro números diferentes": the system has changed.</summary>
    Private Sub CbNd3_CheckedChanged(sender As Object, e As EventArgs)
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Reads the window layout of ConjuntosChaves from HKCU\Software\TelriLix (0 when never saved,
    ''' which leaves the form at its designer position).
    ''' </summary>
    Public Sub LeggeRegistroConjunto()
        Try
            ' OpenSubKey returns Nothing when the key does not exist, and then nothing is changed.
            Dim moduleKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TelriLix")
            If IsNothing(moduleKey) Then Exit Sub
            ' A missing value reads as 0 through the default of GetValue, and Val turns the stored
            ' value into a number.
            Conjuntos.FormX = Val(moduleKey.GetValue("ConjuntosFormX", 0))
            Conjuntos.FormY = Val(moduleKey.GetValue("ConjuntosFormY", 0))
            Conjuntos.FormW = Val(moduleKey.GetValue("ConjuntosFormW", 0))
            Conjuntos.FormH = Val(moduleKey.GetValue("ConjuntosFormH", 0))
            Conjuntos.ConjuntosPerPagina = Val(moduleKey.GetValue("ConjuntosPerPagina", 0))
            Conjuntos.GruposPerPanel = Val(moduleKey.GetValue("GruposPerPanel", 0))
            moduleKey.Close()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
#End Region

#Region "Elaborazione: dezenas, fixas, redução"
    ''' <summary>Accepts a bet: a copy goes into ListaColonne and the count is shown.</summary>
    Sub AssegnaColonnaCond(Col() As Byte)
        Dim T As TipoColonna
        ' The bet is cloned so that the caller can go on reusing its array without changing the
        ' stored bet.
        T.Colonna = CType(Col.Clone(), Byte())
        ListaColonne.Add(T)
        CombinazioniElaborateLF += 1
        ' The label is refreshed on the 1st, 101st, 201st bet and so on, which keeps screen
        ' updates rare while bets are generated.
        If CombinazioniElaborateLF Mod 100 = 1 Then
            LabelElaborate.Text = CombinazioniElaborateLF
            LabelElaborate.Refresh()
        End If
    End Sub

    ''' <summary>First stage of the two-stage modes: a copy goes into ListaColRid.</summary>
    Sub AssegnaColonnaRid(Col() As Byte)
        If IsNothing(ListaColRid) Then ListaColRid = New List(Of TipoColonna)
        Dim T As TipoColonna
        T.Colonna = CType(Col.Clone(), Byte())
        ListaColRid.Add(T)
    End Sub

    Private Shared Function NumeriComuni(A() As Byte, B() As Byte) As Integer
        Dim C As Integer = 0
        For Each n As Byte In A
            ' This counts how many numbers of A are also in B.
            If Array.IndexOf(B, n) <> -1 Then C += 1
        Next
        Return C
    End Function

    ''' <summary>
    ''' Reduction "Garantia N" (LivelloRiduzioneLF = N): a bet is kept only when it shares fewer
    ''' than N numbers with every bet already kept in Lista; a bet that shares N or more is covered
    ''' by that one.
    ''' </summary>
    Private Function RiduzioneDa(Col() As Byte, Lista As List(Of TipoColonna)) As Boolean
        ' A level of 0 or below, or a missing list, means no reduction.
        If LivelloRiduzioneLF <= 0 OrElse IsNothing(Lista) Then Return True
        For i As Integer = 0 To Lista.Count - 1
            ' For example, at level 14 a bet sharing 14 or more numbers with any kept bet is
            ' dropped. The list is scanned in full for every bet.
            If NumeriComuni(Col, Lista(i).Colonna) >= LivelloRiduzioneLF Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' "Filtro números diferentes": CbNdN checked allows a bet that differs in exactly N numbers
    ''' from a bet already kept; a bet differing in N numbers whose box is unchecked is dropped.
    ''' With no box checked nothing is dropped.
    ''' </summary>
    Private Function RiduzioneNDDa(Col() As Byte, Lista As List(Of TipoColonna)) As Boolean
        If IsNothing(Lista) Then Return True
        ' Permessi(n) follows CbNd1 to CbNd10. Entry 0 is never set, so a bet identical to a kept
        ' one is dropped whenever any box is checked.
        Dim Permessi(10) As Boolean
        Dim Qualcuno As Boolean = False
        For n As Integer = 1 To 10
            Dim Cb As CheckBox = PanelAtivarND.Controls("CbNd" & n)
            If Not IsNothing(Cb) AndAlso Cb.Checked Then
                Permessi(n) = True
                Qualcuno = True
            End If
        Next
        If Not Qualcuno Then Return True
        For i As Integer = 0 To Lista.Count - 1
            ' Diversi is the number of the bet's numbers missing from the kept bet. For example,
            ' two 15-number bets sharing 12 numbers differ in 3.
            Dim Diversi As Integer = Col.Length - NumeriComuni(Col, Lista(i).Colonna)
            ' Differences above 10 never drop a bet.
            If Diversi <= 10 AndAlso Not Permessi(Diversi) Then Return False
        Next
        Return True
    End Function

    ''' <summary>Reduction test against the bets already accepted (ListaColonne).</summary>
    Function RiduzioneRidCond(Col() As Byte) As Boolean
        Return RiduzioneDa(Col, ListaColonne)
    End Function

    Function RiduzioneRidCondND(Col() As Byte) As Boolean
        ' The numbers-different test runs first. AndAlso skips the Garantia test when it already
        ' fails.
        Return RiduzioneNDDa(Col, ListaColonne) AndAlso RiduzioneDa(Col, ListaColonne)
    End Function

    ''' <summary>First-stage reduction test (RadioButtonRidSeparato), against ListaColRid.</summary>
    Function Riduzione3(Col() As Byte) As Boolean
        Return RiduzioneDa(Col, ListaColRid)
    End Function

    Function Riduzione3ND(Col() As Byte) As Boolean
        Return RiduzioneNDDa(Col, ListaColRid) AndAlso RiduzioneDa(Col, ListaColRid)
    End Function

    ''' <summary>
    ''' Number of bets of DezJogo numbers from the unlocked numbers that hold every fixed number:
    ''' C(unlocked - fixed, DezJogo - fixed).
    ''' </summary>
    Function contacolfisse() As Integer
        ' This counts the unlocked numbers, where ArrayDezLF is nonzero.
        Dim Liberi As Integer = 0
        For Ind As Integer = 0 To ArrayDezLF.Length - 1
            If ArrayDezLF(Ind) > 0 Then Liberi += 1
        Next
        Dim Fisse As Integer = 0
        If Not IsNothing(FisseLF.Fisse) Then
            For Ind As Integer = 0 To FisseLF.Fisse.Length - 1
                ' A fixed number counts only when the same index is also unlocked.
                If FisseLF.Fisse(Ind) > 0 AndAlso ArrayDezLF(Ind) > 0 Then Fisse += 1
            Next
        End If
        Dim N As Integer = Liberi - Fisse
        Dim K As Integer = DezJogo - Fisse
        ' There are no bets when more numbers are fixed than a bet holds, or when too few free
        ' numbers are left to fill it.
        If K < 0 Or N < K Then Return 0
        Dim R As Double = 1
        For i As Integer = 1 To K
            ' This is C(N, K) built as a product, with each step's ratio kept small. For example,
            ' N 10 and K 3 give 8/1 * 9/2 * 10/3 = 120. Rounding absorbs floating-point error.
            R = R * (N - K + i) / i
        Next
        Return CInt(Math.Round(R))
    End Function

    ''' <summary>True when the bet holds every fixed number.</summary>
    Function ElaboraFisse(Col() As Byte) As Boolean
        If FisseLF.NumFisse = 0 OrElse IsNothing(FisseLF.Fisse) Then Return True
        For Ind As Integer = 0 To FisseLF.Fisse.Length - 1
            ' Each nonzero entry of Fisse is a number the bet must contain. Missing any one of
            ' them rejects the bet.
            If FisseLF.Fisse(Ind) > 0 AndAlso Array.IndexOf(Col, FisseLF.Fisse(Ind)) = -1 Then Return False
        Next
        Return True
    End Function

    ''' <summary>Recounts the fixed numbers and refreshes their count, the total and the tab mark.</summary>
    Sub ControllaFisse()
        Dim N As Byte = 0
        If Not IsNothing(FisseLF.Fisse) Then
            For Ind As Integer = 0 To FisseLF.Fisse.Length - 1
                If FisseLF.Fisse(Ind) > 0 Then N += 1
            Next
        End If
        FisseLF.NumFisse = N
        LabelFisse.Text = N
        ' The fixed count is stored before ContaDezenas and the tab mark are refreshed.
        ContaDezenas()
        M_VerificaAsteriscoAbaFisse()
    End Sub

    ''' <summary>Click on a number cell LabelDezN: unlocks or locks the number N.</summary>
    Sub L_Click(sender As Object, e As EventArgs)
        ' The number is read from the cell's text. Text outside 1 to the array's length is
        ' ignored.
        Dim N As Byte = Val(sender.Text)
        If N < 1 Or N > ArrayDezLF.Length Then Exit Sub
        If ArrayDezLF(N - 1) > 0 Then
            ArrayDezLF(N - 1) = 0
        Else
            ' An unlocked entry holds the number itself, as NovoFechamento also writes.
            ArrayDezLF(N - 1) = N
        End If
        ' The Chaves tab, and the ConjuntosChaves form when it exists, are told about the change
        ' before the images are repainted.
        M_Chaves.AssegnaCondSecondoDezenas(N - 1)
        If ConjuntosChaves.Created Then ConjuntosChaves.AssegnaCondSecondoDezenasConjuntos(N - 1)
        AssegnaImageDezenas()
        ' A locked number loses its fixed mark (AssegnaFisseExcel), which also recounts.
        If Not IsNothing(PanelFixas.Controls("Lfisse0")) Then
            AssegnaFisseExcel()
        Else
            ' When the fixed-number panel is not built, a locked number loses its fixed mark here,
            ' and the count is redone.
            If ArrayDezLF(N - 1) = 0 AndAlso Not IsNothing(FisseLF.Fisse) Then FisseLF.Fisse(N - 1) = 0
            ControllaFisse()
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>True when the current system may be left: not changed, or the user agrees to lose the changes.</summary>
    Function ChiedeSeSalvareSistemaModificato() As Boolean
        If SistemaModificatoLF = False Then Return True
        ' "Yes" means carrying on without saving.
        Return MsgBox("O sistema atual foi modificado e não foi salvo." & vbCr & "Continuar sem salvar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes
    End Function

    ''' <summary>Shows LivelloRiduzioneLF on the "Garantia 9..14" boxes (0 = no reduction).</summary>
    Sub AssegnaRiduzione()
        For N As Integer = 9 To 14
            ' The search covers every nested control of the form. A box that is not found is
            ' skipped.
            Dim Pb As PictureBox = CType(FindControlLF(Me, "PictureBox_" & N), PictureBox)
            If IsNothing(Pb) Then Continue For
            If LivelloRiduzioneLF = N Then
                Pb.Image = My.Resources.CheckBoxSelezionato
            Else
                Pb.Image = My.Resources.CheckBoxVuoto
            End If
        Next
        M_VerificaAsteriscoAbaReducao()
    End Sub

    Private Shared Function FindControlLF(Padre As Control, Nome As String) As Control
        ' Controls.Find with True searches all children. The first match is used.
        Dim Trovati() As Control = Padre.Controls.Find(Nome, True)
        If Trovati.Length = 0 Then Return Nothing
        Return Trovati(0)
    End Function

    ''' <summary>
    ''' New closing: clears the numbers, the fixed numbers, the bets and the selections of the
    ''' filters of this form, before a reduced system is loaded.
    ''' </summary>
    Sub NovoFechamento()
        If Not IsNothing(ArrayDezLF) Then
            For d As Integer = 0 To ArrayDezLF.Length - 1
                ' Every number is unlocked again: entry d holds d+1.
                ArrayDezLF(d) = d + 1
            Next
        End If
        If Not IsNothing(FisseLF.Fisse) Then
            For d As Integer = 0 To FisseLF.Fisse.Length - 1
                FisseLF.Fisse(d) = 0
            Next
        End If
        FisseLF.NumFisse = 0
        LivelloRiduzioneLF = 0
        ListaColonne.Clear()
        If Not IsNothing(ListaColRid) Then ListaColRid.Clear()
        CombinazioniElaborateLF = 0
        GruppoCondB = Nothing
        Afinidade = Nothing
        Grupos3x8.Grupos3x8 = Nothing
        ' Selections of Pulo, Pulo 3x5, Pares/Ímpares consecutivos and Regras go back to nothing chosen.
        Pulo.Pulo = Nothing : Pulo.Totais = Nothing : InizializzaPulo()
        Pulo3x5.Pulo = Nothing : Pulo3x5.Totais = Nothing : InizializzaPulo3x5()
        ParesConsecutivos.Grupos = Nothing : InizializzaConsecutivos(ParesConsecutivos, 12)
        ImparesConsecutivos.Grupos = Nothing : InizializzaConsecutivos(ImparesConsecutivos, 13)
        RegraLinhas.Regra = Nothing : RegraLinhas.QuebraRegra = Nothing : InizializzaRegra(RegraLinhas)
        RegraColunas.Regra = Nothing : RegraColunas.QuebraRegra = Nothing : InizializzaRegra(RegraColunas)
        ' The ListaFiltro of each statistics filter is cleared through the loop. Ativa is then set
        ' on the fields themselves.
        For Each F As TipoFiltroEstGeral In {FiltroEstAlgarismos, FiltroEstRegrasC, FiltroEstRegrasL, FiltroEstPuloPosicao, FiltroEstDistancia, FiltroEstConsecutivos}
            F.ListaFiltro.Clear()
        Next
        FiltroEstAlgarismos.Ativa = False : FiltroEstRegrasC.Ativa = False : FiltroEstRegrasL.Ativa = False
        FiltroEstPuloPosicao.Ativa = False : FiltroEstDistancia.Ativa = False : FiltroEstConsecutivos.Ativa = False
        ' The active flags are recomputed from the now empty selections, so no Elabora* routine
        ' filters anything.
        ControllaPulo() : ControllaPulo3x5() : ControllaPulo3x5Totais()
        ControllaParesConsecutivos() : ControllaImparesConsecutivos()
        ControllaRegraLinha() : ControllaRegraColunas() : ControllaGrupos3x8()
        AssegnaImageDezenas()
        ' Only panels already built are repainted. The others are drawn from the cleared data when
        ' first shown.
        If PanelPulo.Controls.Count > 0 Then AssegnaPulo()
        If PanelPulo3x5.Controls.Count > 0 Then AssegnaPulo3x5()
        If PanelParesConsecutivos.Controls.Count > 0 Then AssegnaParesImparesConsecutivos(True)
        If PanelImparesConsecutivos.Controls.Count > 0 Then AssegnaParesImparesConsecutivos(False)
        If PanelRegraLinhas.Controls.Count > 0 Then AssegnaRegra(True)
        If PanelRegraColunas.Controls.Count > 0 Then AssegnaRegra(False)
        If PanelQuebraLinhas.Controls.Count > 0 Then AssegnaQuebraLinhas()
        If PanelQuebraColunas.Controls.Count > 0 Then AssegnaQuebraColunas()
        AssegnaRiduzione()
        ControllaFisse()
        ' The reset itself does not count as a change. The tab marks are then refreshed for every
        ' tab.
        SistemaModificatoLF = False
        M_AsteriscoTabControls.M_VerificaAsteriscoParaTodos()
    End Sub
#End Region

End Class
