''' <summary>
''' Events of the filter tabs of the main form: Chaves, Afinidade, Grupos 3x8 and Grupos de pares
''' (groups, bars and buttons), the "Filtro Estatísticas" buttons and boxes, rules, limits, Naipes,
''' the "Limpar" links and the "Exemplo" links.
''' </summary>
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "Barras dos grupos"
    ' The group bars follow BarraFiltroB: a drag shows the value over the bar and refreshes on
    ' release; a change made by code or keyboard (no mouse button held) refreshes at once.

    Private Sub MostraContaBarra(Barra As ScrollBar, L As Label, e As ScrollEventArgs, Aggiorna As Action)
        ' The label takes e.NewValue, the value the thumb is moving to in this event, so the
        ' number shown follows the thumb while it is dragged.
        L.Text = e.NewValue
        ' The label's right edge sits at the bar's horizontal middle, 15 pixels above its top: for
        ' a bar at X 300 and 20 wide, a 30-wide label gets X = 300 - 30 + 10 = 280 and spans 280
        ' to 310.
        L.Location = New Point(Barra.Location.X - L.Width + Barra.Width \ 2, Barra.Location.Y - 15)
        ' The label shows only while the thumb is dragged. Other scroll types, such as arrow
        ' clicks or page steps, neither show nor hide it.
        If e.Type = ScrollEventType.ThumbTrack Then
            L.Visible = True
        ElseIf e.Type = ScrollEventType.EndScroll Then
            L.Visible = False
            Aggiorna()
        End If
    End Sub

    ''' <summary>
    ''' True when the bar has a window handle and no mouse button is held. The ValueChanged handlers
    ''' use it so that changes made by the mouse wait for EndScroll in the Scroll handlers. It also
    ''' keeps values set while the form is being built from refreshing. Any change made while a
    ''' mouse button is down anywhere, even one set by code, is left to the Scroll handler.
    ''' </summary>
    Private Shared Function BarraDaCodice(Barra As ScrollBar) As Boolean
        Return Barra.IsHandleCreated AndAlso Control.MouseButtons = MouseButtons.None
    End Function

    ''' <summary>
    ''' Focus goes to the bar under the pointer so the arrow keys then move it. Those changes reach
    ''' ValueChanged with no button held and refresh at once.
    ''' </summary>
    Private Sub BarraFiltroA_MouseHover(sender As Object, e As EventArgs) Handles BarraFiltroA.MouseHover
        BarraFiltroA.Focus()
    End Sub

    ''' <summary>
    ''' A drag or click on the Chaves bar refreshes the two group boxes only when the scroll ends.
    ''' </summary>
    Private Sub BarraFiltroA_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraFiltroA.Scroll
        MostraContaBarra(BarraFiltroA, LabelContaFiltroA, e, AddressOf RiAssegnaFiltroA)
    End Sub

    ''' <summary>
    ''' A keyboard or code change of the Chaves bar refreshes at once. This also happens when
    ''' ImpostaBarraFiltroA and NovoGrupoChaves assign Value.
    ''' </summary>
    Private Sub BarraFiltroA_ValueChanged(sender As Object, e As EventArgs) Handles BarraFiltroA.ValueChanged
        If BarraDaCodice(BarraFiltroA) Then RiAssegnaFiltroA()
    End Sub

    Private Sub BarraFiltroAfi_MouseHover(sender As Object, e As EventArgs) Handles BarraFiltroAfi.MouseHover
        BarraFiltroAfi.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as the Chaves bar, refreshing the Afinidade groups together with their buttons.
    ''' </summary>
    Private Sub BarraFiltroAfi_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraFiltroAfi.Scroll
        MostraContaBarra(BarraFiltroAfi, LabelContaFiltroAfi, e, AddressOf RiAssegnaFiltroAfTutto)
    End Sub

    Private Sub BarraFiltroAfi_ValueChanged(sender As Object, e As EventArgs) Handles BarraFiltroAfi.ValueChanged
        If BarraDaCodice(BarraFiltroAfi) Then RiAssegnaFiltroAfTutto()
    End Sub

    Private Sub Barra3x8_MouseHover(sender As Object, e As EventArgs) Handles Barra3x8.MouseHover
        Barra3x8.Focus()
    End Sub

    ''' <summary>
    ''' The 3x8 bar does not use MostraContaBarra. Its label is updated at every step and never
    ''' shown or hidden here, and the filter is reassigned at the end of each scroll.
    ''' </summary>
    Private Sub Barra3x8_Scroll(sender As Object, e As ScrollEventArgs) Handles Barra3x8.Scroll
        LabelContaFiltro3x8.Text = e.NewValue
        If e.Type = ScrollEventType.EndScroll Then AssegnaGrupos3x8()
    End Sub

    ''' <summary>
    ''' InAssegna3x8 is set around the call and cleared in Finally, so an exception inside
    ''' AssegnaGrupos3x8 cannot leave the bar unable to refresh.
    ''' </summary>
    Private Sub Barra3x8_ValueChanged(sender As Object, e As EventArgs) Handles Barra3x8.ValueChanged
        ' AssegnaGrupos3x8 sets the bar itself; it is not run again from inside.
        If BarraDaCodice(Barra3x8) AndAlso Not InAssegna3x8 Then
            InAssegna3x8 = True
            Try
                AssegnaGrupos3x8()
            Finally
                InAssegna3x8 = False
            End Try
        End If
    End Sub
    ''' <summary>
    ''' True only while ValueChanged is running AssegnaGrupos3x8. It turns the nested ValueChanged,
    ''' raised when that call moves Barra3x8, into a no-op.
    ''' </summary>
    Private InAssegna3x8 As Boolean

    Private Sub BarraGruposPares_MouseHover(sender As Object, e As EventArgs) Handles BarraGruposPares.MouseHover
        BarraGruposPares.Focus()
    End Sub

    Private Sub BarraGruposPares_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraGruposPares.Scroll
        ' The group-pairs bar follows the same drag and release rule, handing the refresh to
        ' M_GruposPorPosicao.
        MostraContaBarra(BarraGruposPares, LabelContaFiltroGruposPares, e, AddressOf M_GruposPorPosicao.AssegnaGruposPorPosicao)
    End Sub

    Private Sub BarraGruposPares_ValueChanged(sender As Object, e As EventArgs) Handles BarraGruposPares.ValueChanged
        If BarraDaCodice(BarraGruposPares) Then M_GruposPorPosicao.AssegnaGruposPorPosicao()
    End Sub

    Private Sub ButtonGruposParesNovo_Click(sender As Object, e As EventArgs) Handles ButtonGruposParesNovo.Click
        M_GruposPorPosicao.NovoGrupoPares()
    End Sub
#End Region

#Region "Chaves (filtro A)"
    ' Box i of PanelCondizionamento shows group BarraFiltroA.Value - 1 - i (M_Chaves). With one
    ' group the bar stands at 1, so the group is in box 0.

    Private ReadOnly CorSelCondA As Color = Color.Tomato
    ''' <summary>
    ''' Number cells are Tomato when marked and Bisque when not. Count cells are DodgerBlue when
    ''' allowed, LightCyan when not, and LightGray when the count is above the numbers marked, which
    ''' makes them unclickable.
    ''' </summary>
    Private ReadOnly CorNonSelCondA As Color = Color.Bisque
    Private ReadOnly CorSelQuaA As Color = Color.DodgerBlue
    Private ReadOnly CorNonSelQuaA As Color = Color.LightCyan
    Private ReadOnly CorNonAttivoA As Color = Color.LightGray

    ''' <summary>
    ''' Maps a box index to its group. With five groups and the bar at 4, box 0 shows group 3 and
    ''' box 1 shows group 2. It returns -1 when there are no groups or the index falls outside the
    ''' array. That hides the box and makes each click handler of the box return early.
    ''' </summary>
    Private Function GruppoBoxA(Indexbox As Integer) As Integer
        If IsNothing(GruppoCondLF) Then Return -1
        Dim G As Integer = BarraFiltroA.Value - 1 - Indexbox
        If G < 0 Or G > GruppoCondLF.Length - 1 Then Return -1
        Return G
    End Function

    ''' <summary>
    ''' Counts the marked numbers of group G, that is, the entries of NumeriCond above zero. The
    ''' result is the highest count that can be chosen for the group.
    ''' </summary>
    Private Shared Function NumeriMarcatiA(G As Integer) As Integer
        Dim N As Integer = 0
        For Each v As Byte In GruppoCondLF(G).NumeriCond
            If v > 0 Then N += 1
        Next
        Return N
    End Function

    ''' <summary>Builds the two group boxes "box0" and "box1" of PanelCondizionamento, hidden.</summary>
    Public Sub DisegnaGruppiCondizionamentoA()
        ' Clearing the panel lets a second call rebuild both boxes from scratch. Every size and
        ' position below is in base units multiplied by FW or FH.
        PanelCondizionamento.Controls.Clear()
        Dim Fonte As New Font("arial", 8.25 * FW, FontStyle.Regular, GraphicsUnit.Point)
        Dim Sottolineato As New Font("arial", 8.25 * FW, FontStyle.Underline, GraphicsUnit.Point)
        Dim Top As Integer = 5
        ' Two boxes are built, box0 at Top 5 and box1 at Top 180. Their height is 170, so they are
        ' 5 units apart.
        For comb As Integer = 0 To 1
            Dim Box As New GroupBox
            Box.Name = "box" & comb
            ' The box index is kept as text in AccessibleName. Number and count cells reach it
            ' through their Parent, and the links and NumericUpDowns read it on themselves.
            ' GruppoBoxA then turns it into a group index.
            Box.AccessibleName = comb
            Box.Location = New Point(5 * FW, Top * FH)
            Box.Size = New Size((PanelCondizionamento.Width - 15) * FW, 170 * FH)
            Box.Visible = False

            ' Builds a blue underlined label that acts as a link. Its name carries the box index
            ' (for example "MaisA1") so RiAssegnaFiltroA can find it, and its AccessibleName holds
            ' the same index for the click handler.
            Dim Link As Action(Of String, String, Integer, EventHandler) =
                Sub(Nome, Testo, X, Gestore)
                    Dim L As New Label
                    L.Name = Nome & comb
                    L.Text = Testo
                    L.AccessibleName = comb
                    L.AutoSize = True
                    L.Font = Sottolineato
                    L.ForeColor = Color.Blue
                    L.Cursor = Cursors.Hand
                    L.Location = New Point(X * FW, 15 * FH)
                    AddHandler L.Click, Gestore
                    Box.Controls.Add(L)
                End Sub
            Link("LimparA", "Limpar", 145, AddressOf LimparA_Click)
            Link("MaisA", "Mais filtros", 230, AddressOf MaisFiltrosA_Click)
            ' The delete link is placed from the box's right side. The width is turned back into
            ' base units (Box.Width / FW) and 90 is taken off, so with a 785-unit box it sits at
            ' 695.
            Link("DelA", "Excluir grupo", (Box.Width / FW) - 90, AddressOf DeleteBoxA_Click)

            ' There are 25 number cells in a 5 by 5 grid: column n Mod 5 and row n \ 5, at X = 10
            ' + column * 27 and Y = 37 + row * 22. For n = 12 (number 13) that gives X 64 and Y
            ' 81. AccessibleName holds the 0-based index and the text shows n + 1.
            For n As Integer = 0 To 24
                Dim L As New Label
                L.Name = "Lcond" & n
                L.AccessibleName = n
                L.Text = n + 1
                L.Font = Fonte
                L.BorderStyle = BorderStyle.FixedSingle
                L.TextAlign = ContentAlignment.MiddleCenter
                L.Cursor = Cursors.Hand
                L.Size = New Size(25 * FW, 20 * FH)
                L.Location = New Point((10 + (n Mod 5) * 27) * FW, (37 + (n \ 5) * 22) * FH)
                AddHandler L.Click, AddressOf LabCondA_Click
                Box.Controls.Add(L)
            Next

            Dim Titolo As New Label
            Titolo.AutoSize = True
            Titolo.Text = "Escolher a quantidade de dezenas do grupo"
            Titolo.Location = New Point(160 * FW, 70 * FH)
            Box.Controls.Add(Titolo)
            ' There are 26 count cells for counts 0 to 25, sixteen to a row: q = 20 goes to row 1,
            ' X = 160 + 4 * 37 = 308, Y = 123. Each has a caption Lt above and the clickable
            ' Lquant 16 units below it.
            For q As Integer = 0 To 25
                Dim X As Integer = 160 + (q Mod 16) * 37
                Dim Y As Integer = 85 + (q \ 16) * 38
                Dim Lt As New Label
                Lt.Name = "Lt" & q
                Lt.Text = q
                Lt.Font = Fonte
                Lt.TextAlign = ContentAlignment.MiddleCenter
                Lt.Size = New Size(35 * FW, 16 * FH)
                Lt.Location = New Point(X * FW, Y * FH)
                Box.Controls.Add(Lt)
                Dim Lq As New Label
                Lq.Name = "Lquant" & q
                Lq.AccessibleName = q
                Lq.Font = Fonte
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(35 * FW, 20 * FH)
                Lq.Location = New Point(X * FW, (Y + 16) * FH)
                AddHandler Lq.Click, AddressOf LabQuantA_Click
                AddHandler Lq.MouseEnter, AddressOf LabQuantA_MouseEnter
                AddHandler Lq.MouseLeave, AddressOf LabQuantA_MouseLeave
                Box.Controls.Add(Lq)
            Next

            ' These are the start and end draw pickers, each with its caption 85 units to the
            ' left. Both begin with the range 0 to 0. RiAssegnaFiltroA later passes the group's
            ' value and the draw count to ImpostaNudConcurso.
            For Each P In {New With {.Nome = "NUDi", .Testo = "Concurso inicio", .X = 490}, New With {.Nome = "NUDf", .Testo = "Concurso fim", .X = 630}}
                Dim Lb As New Label
                Lb.AutoSize = True
                Lb.Text = P.Testo
                Lb.Location = New Point((P.X - 85) * FW, 18 * FH)
                Box.Controls.Add(Lb)
                Dim Nud As New NumericUpDown
                Nud.Name = P.Nome & comb
                Nud.AccessibleName = comb
                Nud.Minimum = 0
                Nud.Maximum = 0
                Nud.Location = New Point(P.X * FW, 15 * FH)
                Nud.Size = New Size(55 * FW, Nud.Height * FH)
                ' The handler is chosen by name. Both handlers find their group through the
                ' AccessibleName set just above.
                AddHandler Nud.ValueChanged, If(P.Nome = "NUDi", New EventHandler(AddressOf NUDinizioA_ValueChanged), New EventHandler(AddressOf NUDfineA_ValueChanged))
                Box.Controls.Add(Nud)
            Next

            PanelCondizionamento.Controls.Add(Box)
            ' The step is the box height 170 plus a 5-unit gap.
            Top += 175
        Next
    End Sub

    ''' <summary>
    ''' Shows the groups of the two boxes (title, colours, concurso range) and refreshes their
    ''' statistics through M_Chaves.
    ''' </summary>
    Public Sub RiAssegnaFiltroA()
        ' Any exception while showing or counting goes to InviaEmailErrori instead of reaching the
        ' caller.
        Try
            ' The boxes are built on first use, so RiAssegnaFiltroA may be called before
            ' DisegnaGruppiCondizionamentoA.
            If IsNothing(PanelCondizionamento.Controls("box0")) Then DisegnaGruppiCondizionamentoA()
            ' The delete and refresh controls work only while at least one group exists.
            Dim Ci As Boolean = Not IsNothing(GruppoCondLF)
            ButtonEliminarGruposChaves.Enabled = Ci
            LLatualizarEstatisticasA.Enabled = Ci
            For K As Integer = 0 To 1
                Dim Box As GroupBox = PanelCondizionamento.Controls("box" & K)
                Dim G As Integer = GruppoBoxA(K)
                Box.Visible = G <> -1
                If G = -1 Then Continue For
                ' The box title is the group's custom name from MaisFiltrosForm, or "Grupo" with
                ' its 1-based number.
                Box.Text = If(String.IsNullOrEmpty(GruppoCondLF(G).FiltroPers), "Grupo " & (G + 1), GruppoCondLF(G).FiltroPers)
                Dim NG As Integer = NumeriMarcatiA(G)
                ' Each number cell is coloured from NumeriCond: any value above 0 counts as
                ' marked.
                For n As Integer = 0 To 24
                    Box.Controls("Lcond" & n).BackColor = If(GruppoCondLF(G).NumeriCond(n) > 0, CorSelCondA, CorNonSelCondA)
                Next
                For q As Integer = 0 To 25
                    Dim Lq As Control = Box.Controls("Lquant" & q)
                    ' A count cell shows only if the group's QuantitaCond array reaches that
                    ' count.
                    Dim Esiste As Boolean = q <= GruppoCondLF(G).QuantitaCond.Length - 1
                    Lq.Visible = Esiste
                    Box.Controls("Lt" & q).Visible = Esiste
                    If Not Esiste Then Continue For
                    ' Counts 0 to NG can be chosen, and only when some number is marked. With 4
                    ' numbers marked, counts 0 to 4 are live. Unmarking one clears the stored flag
                    ' for count 4 in the Else branch, so a count that can no longer occur never
                    ' stays chosen.
                    If q <= NG And NG > 0 Then
                        Lq.BackColor = If(GruppoCondLF(G).QuantitaCond(q) = 1, CorSelQuaA, CorNonSelQuaA)
                        ' The hand cursor is the sign LabQuantA_Click checks before it accepts a
                        ' click.
                        Lq.Cursor = Cursors.Hand
                    Else
                        GruppoCondLF(G).QuantitaCond(q) = 0
                        Lq.BackColor = CorNonAttivoA
                        Lq.Cursor = Cursors.Default
                        Lq.Text = ""
                    End If
                Next
                ' The "Mais filtros" link turns red while the group's extra filters are active.
                Box.Controls("MaisA" & K).ForeColor = If(GruppoCondLF(G).MaisFiltros.Attivo, Color.Red, Color.Blue)
                ' Massimo is the number of loaded draws, or 0 with none. A missing or too-large
                ' end becomes the last draw, and a missing start becomes 1. With 3000 draws a new
                ' group gets 1 to 3000. If the draws later fall to 2500, the end becomes 2500.
                Dim Massimo As Integer = If(IsNothing(Sorteios), 0, Sorteios.Length)
                If GruppoCondLF(G).NUDf = 0 Or GruppoCondLF(G).NUDf > Massimo Then GruppoCondLF(G).NUDf = Massimo
                If GruppoCondLF(G).NUDi = 0 And Massimo > 0 Then GruppoCondLF(G).NUDi = 1
                ' Each picker is set from the group's value and Massimo, passing the same handler
                ' it was wired to.
                ImpostaNudConcurso(Box.Controls("NUDi" & K), GruppoCondLF(G).NUDi, Massimo, AddressOf NUDinizioA_ValueChanged)
                ImpostaNudConcurso(Box.Controls("NUDf" & K), GruppoCondLF(G).NUDf, Massimo, AddressOf NUDfineA_ValueChanged)
            Next
            ' The group statistics are recounted on the Jalrania statistics when that mode is on,
            ' otherwise on the regular draws.
            If EstatisticaJalraniaAttiva Then
                M_Chaves.AssegnaFiltroA_Jalrania()
            Else
                M_Chaves.AssegnaFiltroA()
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>Bar for the Chaves groups: two groups fit in the boxes, more need the bar.</summary>
    Public Sub ImpostaBarraFiltroA()
        ' Two groups fit in the boxes. Above that the bar runs from 2 to N + 1 with LargeChange 2,
        ' and a WinForms scroll bar then reaches at most Maximum - LargeChange + 1 = N. With N = 5
        ' the values 2 to 5 show groups 1 and 0 up to groups 4 and 3.
        Dim N As Integer = If(IsNothing(GruppoCondLF), 0, GruppoCondLF.Length)
        ' Minimum drops to 1 first so the Else branch can assign Value 1. Assigning a value below
        ' the current Minimum would throw.
        BarraFiltroA.Minimum = 1
        If N > 2 Then
            BarraFiltroA.Maximum = N + 1
            BarraFiltroA.LargeChange = 2
            BarraFiltroA.Minimum = 2
            BarraFiltroA.Enabled = True
            ' Lowering Maximum can leave Value at N + 1, which the user cannot reach, so it is
            ' pulled back to N.
            If BarraFiltroA.Value > N Then BarraFiltroA.Value = N
        Else
            ' With 0 to 2 groups the bar is fixed. One group, or none, puts Value at 1, so box 0
            ' shows group 0. Two groups put it at 2, so box 0 shows group 1 and box 1 shows group
            ' 0.
            BarraFiltroA.LargeChange = 1
            BarraFiltroA.Maximum = 2
            BarraFiltroA.Value = Math.Max(1, N)
            BarraFiltroA.Enabled = False
        End If
    End Sub

    ''' <summary>Adds an empty Chaves group and shows it in box 0.</summary>
    Public Sub NovoGrupoChaves()
        If IsNothing(GruppoCondLF) Then
            ' The first group creates a one-element array. Later ReDim Preserve to the old Length
            ' adds exactly one slot and keeps the existing groups.
            ReDim GruppoCondLF(0)
        Else
            ReDim Preserve GruppoCondLF(GruppoCondLF.Length)
        End If
        Dim G As Integer = GruppoCondLF.Length - 1
        ' The new group is set up with its 1-based number as text.
        AssegnaCondInizioLF(G, Format(G + 1, ""))
        ImpostaBarraFiltroA()
        ' From the second group on, the bar moves to G + 1 so the new group appears in box 0 and
        ' the one before it in box 1. A third group (G = 2) sets the bar to 3.
        If G >= 1 Then BarraFiltroA.Value = G + 1
        RiAssegnaFiltroA()
        ' Each edit marks the LF system as changed and updates the tab's asterisk.
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    ''' <summary>Removes the groups Inizio..Fine (0-based) of GruppoCondLF.</summary>
    Public Sub EliminaGruppiChaves(Inizio As Integer, Fine As Integer)
        ' Nothing happens when there are no groups. Otherwise every group outside Inizio..Fine is
        ' kept in its order: removing 1..2 from five groups keeps 0, 3 and 4.
        If IsNothing(GruppoCondLF) Then Exit Sub
        Dim Resto As New List(Of TipoGruppoCond)
        For k As Integer = 0 To GruppoCondLF.Length - 1
            If k < Inizio Or k > Fine Then Resto.Add(GruppoCondLF(k))
        Next
        ' An empty result becomes Nothing, the state the rest of the code reads as no groups.
        GruppoCondLF = If(Resto.Count = 0, Nothing, Resto.ToArray)
        ' The bar is reset before the refresh because GruppoBoxA reads the bar value to map the
        ' boxes.
        ImpostaBarraFiltroA()
        RiAssegnaFiltroA()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    Private Sub ButtonNovoFiltro2_Click(sender As Object, e As EventArgs) Handles ButtonNovoFiltro2.Click
        NovoGrupoChaves()
    End Sub

    Private Sub ButtonNovoFiltro2_MouseHover(sender As Object, e As EventArgs) Handles ButtonNovoFiltro2.MouseHover
        LabelMouseSopraQuantA.Text = "Cria um novo grupo."
    End Sub

    Private Sub ButtonNovoFiltro2_MouseLeave(sender As Object, e As EventArgs) Handles ButtonNovoFiltro2.MouseLeave
        LabelMouseSopraQuantA.Text = ""
    End Sub

    Private Sub ButtonEliminarGruposChaves_Click(sender As Object, e As EventArgs) Handles ButtonEliminarGruposChaves.Click
        If IsNothing(GruppoCondLF) Then Exit Sub
        EliminarGruposDaForm("Chaves", GruppoCondLF.Length, AddressOf EliminaGruppiChaves)
    End Sub

    ''' <summary>
    ''' EliminarGrupos for a group filter: all groups, or the range chosen (counted from 1).
    ''' </summary>
    Private Sub EliminarGruposDaForm(Nome As String, Quanti As Integer, Elimina As Action(Of Integer, Integer))
        ' NomeFiltro and MaxNud must be set before ShowDialog so the dialog shows the right name
        ' and limits its pickers to the group count.
        EliminarGrupos.NomeFiltro = Nome
        EliminarGrupos.MaxNud = Quanti
        If EliminarGrupos.ShowDialog = DialogResult.OK Then
            If MsgBox("Eliminar os grupos selecionados?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                ' "Excluir" removes every group. Otherwise the 1-based range is turned 0-based: 2
                ' to 4 removes indices 1 to 3.
                If EliminarGrupos.RbExcluir = True Then
                    Elimina(0, Quanti - 1)
                ElseIf EliminarGrupos.NUDfine < EliminarGrupos.NUDinizio Then
                    MsgBox("O grupo início é maior que o grupo fim!", MsgBoxStyle.Exclamation)
                Else
                    Elimina(EliminarGrupos.NUDinizio - 1, EliminarGrupos.NUDfine - 1)
                End If
            End If
        End If
        ' Disposing the default instance means the next access builds a fresh dialog.
        EliminarGrupos.Dispose()
    End Sub

    Private Sub ButtonEliminarGruposChaves_MouseHover(sender As Object, e As EventArgs) Handles ButtonEliminarGruposChaves.MouseHover
        LabelMouseSopraQuantA.Text = "Abre formulario para excluir uma gama de grupos."
    End Sub

    Private Sub ButtonEliminarGruposChaves_MouseLeave(sender As Object, e As EventArgs) Handles ButtonEliminarGruposChaves.MouseLeave
        LabelMouseSopraQuantA.Text = ""
    End Sub

    ''' <summary>Number cell of a Chaves group: marks or unmarks the number (only numbers in play).</summary>
    Sub LabCondA_Click(sender As Object, e As EventArgs)
        ' The box index comes from the parent GroupBox and the number index from the cell itself.
        Dim G As Integer = GruppoBoxA(Val(sender.Parent.AccessibleName))
        If G = -1 Then Exit Sub
        Dim n As Integer = Val(sender.AccessibleName)
        ' Unmarking is always allowed. Marking is allowed when there is no selection array, the
        ' index is beyond it, or the number is among those selected. Otherwise a message names it
        ' with two digits (index 6 shows as "07") and nothing changes.
        If GruppoCondLF(G).NumeriCond(n) > 0 Then
            GruppoCondLF(G).NumeriCond(n) = 0
        ElseIf IsNothing(ArrayDezLF) OrElse n > ArrayDezLF.Length - 1 OrElse ArrayDezLF(n) > 0 Then
            GruppoCondLF(G).NumeriCond(n) = 1
        Else
            MsgBox("A dezena " & Format(n + 1, "00") & " não está entre as dezenas selecionadas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        RiAssegnaFiltroA()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    ''' <summary>Count cell: allows or forbids that many group numbers; Ctrl + click does it in every group.</summary>
    Sub LabQuantA_Click(sender As Object, e As EventArgs)
        Dim G As Integer = GruppoBoxA(Val(sender.Parent.AccessibleName))
        ' A LightGray count cell has the default cursor, so the click is ignored.
        If G = -1 OrElse Not sender.Cursor.Equals(Cursors.Hand) Then Exit Sub
        Dim q As Integer = Val(sender.AccessibleName)
        ' The new value is the opposite of this group's current flag. A Ctrl + click applies that
        ' same value everywhere, even where the flag already equals it.
        Dim Nuovo As Byte = If(GruppoCondLF(G).QuantitaCond(q) = 1, CByte(0), CByte(1))
        ' The Ctrl state is read at click time. Ctrl + click changes only groups that have that
        ' count cell and at least q numbers marked, so a group with 2 marked numbers is skipped
        ' for count 3.
        If My.Computer.Keyboard.CtrlKeyDown And GruppoCondLF.Length > 1 Then
            For k As Integer = 0 To GruppoCondLF.Length - 1
                If q <= GruppoCondLF(k).QuantitaCond.Length - 1 AndAlso q <= NumeriMarcatiA(k) Then GruppoCondLF(k).QuantitaCond(q) = Nuovo
            Next
        Else
            GruppoCondLF(G).QuantitaCond(q) = Nuovo
        End If
        RiAssegnaFiltroA()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    Sub LabQuantA_MouseEnter(sender As Object, e As EventArgs)
        LabelMouseSopraQuantA.Text = "Control + click, seleciona a mesma etiqueta em todos os grupos abertos. Click simples, seleciona apenas uma determinada etiqueta."
    End Sub

    Sub LabQuantA_MouseLeave(sender As Object, e As EventArgs)
        LabelMouseSopraQuantA.Text = ""
    End Sub

    Sub LimparA_Click(sender As Object, e As EventArgs)
        ' The link keeps the box index on itself, not on its parent.
        Dim G As Integer = GruppoBoxA(Val(sender.AccessibleName))
        If G = -1 Then Exit Sub
        ' Both the marked numbers and the chosen counts of the box's group are zeroed.
        Array.Clear(GruppoCondLF(G).NumeriCond, 0, GruppoCondLF(G).NumeriCond.Length)
        Array.Clear(GruppoCondLF(G).QuantitaCond, 0, GruppoCondLF(G).QuantitaCond.Length)
        RiAssegnaFiltroA()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    Sub DeleteBoxA_Click(sender As Object, e As EventArgs)
        Dim G As Integer = GruppoBoxA(Val(sender.AccessibleName))
        If G = -1 Then Exit Sub
        ' The message shows the 1-based group number. Confirming removes just that group.
        If MsgBox("Eliminar o grupo " & G + 1 & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            EliminaGruppiChaves(G, G)
        End If
    End Sub

    ''' <summary>Opens MaisFiltrosForm for the group of the box (Pares, Repetições, Sequências, Somas).</summary>
    Sub MaisFiltrosA_Click(sender As Object, e As EventArgs)
        Dim G As Integer = GruppoBoxA(Val(sender.AccessibleName))
        If G = -1 Then Exit Sub
        ' Extra filters need marked numbers, so the form is not opened for an empty group.
        If NumeriMarcatiA(G) = 0 Then
            MsgBox("Selecionar antes as dezenas do grupo.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MaisFiltrosForm.Elemento = G
        MaisFiltrosForm.NomePersonalizato = GruppoCondLF(G).FiltroPers
        ' After the dialog closes the group is redrawn and flagged as changed, whatever button
        ' closed it.
        MaisFiltrosForm.ShowDialog()
        RiAssegnaFiltroA()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaChaves()
    End Sub

    Sub NUDinizioA_ValueChanged(sender As Object, e As EventArgs)
        Dim G As Integer = GruppoBoxA(Val(sender.AccessibleName))
        If G = -1 Then Exit Sub
        ' The picker value is stored in the group. RiAssegnaFiltroA then checks the range against
        ' the draw count and recounts the statistics on it.
        GruppoCondLF(G).NUDi = sender.Value
        RiAssegnaFiltroA()
    End Sub

    Sub NUDfineA_ValueChanged(sender As Object, e As EventArgs)
        Dim G As Integer = GruppoBoxA(Val(sender.AccessibleName))
        If G = -1 Then Exit Sub
        GruppoCondLF(G).NUDf = sender.Value
        RiAssegnaFiltroA()
    End Sub

    Private Sub LLatualizarEstatisticasA_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLatualizarEstatisticasA.LinkClicked
        RiAssegnaFiltroA()
    End Sub

    Private Sub LLatualizarEstatisticasA_MouseEnter(sender As Object, e As EventArgs) Handles LLatualizarEstatisticasA.MouseEnter
        LabelMouseSopraQuantA.Text = "Recalcula as estatísticas dos grupos com os concursos escolhidos."
    End Sub

    Private Sub LLatualizarEstatisticasA_MouseLeave(sender As Object, e As EventArgs) Handles LLatualizarEstatisticasA.MouseLeave
        LabelMouseSopraQuantA.Text = ""
    End Sub

    ''' <summary>
    ''' "Alterar automaticamente o filtro ao selecionar ou desselecionar dezenas": when switched on,
    ''' the groups drop at once the numbers that are out of play.
    ''' </summary>
    Private Sub CbAlterarDezenasA_Click(sender As Object, e As EventArgs) Handles CbAlterarDezenasA.Click
        ' Only switching the box on has an effect. Each number index is passed to
        ' M_Chaves.AssegnaCondSecondoDezenas, and the boxes are redrawn once at the end.
        If CbAlterarDezenasA.Checked AndAlso Not IsNothing(ArrayDezLF) Then
            For N As Integer = 0 To ArrayDezLF.Length - 1
                M_Chaves.AssegnaCondSecondoDezenas(N)
            Next
            RiAssegnaFiltroA()
        End If
    End Sub

    ''' <summary>Statistics of the filters computed only on the draws that pass the Chaves groups.</summary>
    Private Sub ButtonEst_Click(sender As Object, e As EventArgs) Handles ButtonEst.Click
        EstatisticaDaFiltro.ShowDialog()
    End Sub
#End Region

#Region "Afinidade"
    ''' <summary>
    ''' Delete and refresh are enabled only while Afinidade groups exist, while the example link
    ''' always stays enabled.
    ''' </summary>
    Private Sub RiAssegnaFiltroAfTutto()
        Dim Ci As Boolean = Not IsNothing(Afinidade)
        ButtonEliminarGruposAfinidade.Enabled = Ci
        LLatualizarEstatisticasAf.Enabled = Ci
        LinkLabelExemploFiltrosAf.Enabled = True
        RiAssegnaFiltroAf()
    End Sub

    ''' <summary>Same bar rules as ImpostaBarraFiltroB.</summary>
    Public Sub ImpostaBarraFiltroAf()
        ' With two groups or fewer the bar stays disabled at 2, even with one group or none.
        If IsNothing(Afinidade) OrElse Afinidade.Length <= 2 Then
            BarraFiltroAfi.Maximum = 2 : BarraFiltroAfi.Value = 2
            BarraFiltroAfi.Enabled = False : BarraFiltroAfi.LargeChange = 1
        Else
            ' With LargeChange 2 the highest value a user can reach is Maximum - 1, the group
            ' count, which is also the clamp applied to Value.
            BarraFiltroAfi.Maximum = Afinidade.Length + 1
            BarraFiltroAfi.LargeChange = 2
            BarraFiltroAfi.Enabled = True
            If BarraFiltroAfi.Value > Afinidade.Length Then BarraFiltroAfi.Value = Afinidade.Length
        End If
    End Sub

    ''' <summary>Adds an empty Afinidade group and shows it in box 0.</summary>
    Public Sub NovoGrupoAfinidade()
        If IsNothing(Afinidade) Then
            ReDim Afinidade(0)
        Else
            ReDim Preserve Afinidade(Afinidade.Length)
        End If
        ' The new group is the last element. Its initial content comes from AssegnaCondInizioAf.
        AssegnaCondInizioAf(Afinidade.Length - 1)
        ImpostaBarraFiltroAf()
        ' From two groups on, the bar moves to the group count, its highest reachable value.
        If Afinidade.Length >= 2 Then BarraFiltroAfi.Value = Afinidade.Length
        RiAssegnaFiltroAfTutto()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaAfinidade()
    End Sub

    Public Sub EliminaGruppiAfinidade(Inizio As Integer, Fine As Integer)
        If IsNothing(Afinidade) Then Exit Sub
        Dim Resto As New List(Of TipoAfinidade)
        For k As Integer = 0 To Afinidade.Length - 1
            If k < Inizio Or k > Fine Then Resto.Add(Afinidade(k))
        Next
        ' As in the Chaves removal, an empty list becomes Nothing and the bar is reset before the
        ' redraw.
        Afinidade = If(Resto.Count = 0, Nothing, Resto.ToArray)
        ImpostaBarraFiltroAf()
        RiAssegnaFiltroAfTutto()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaAfinidade()
    End Sub

    Private Sub ButtonNovoFiltroAf_Click(sender As Object, e As EventArgs) Handles ButtonNovoFiltroAf.Click
        NovoGrupoAfinidade()
    End Sub

    Private Sub ButtonNovoFiltroAf_MouseHover(sender As Object, e As EventArgs) Handles ButtonNovoFiltroAf.MouseHover
        LabelMouseSopraQuantAfi.Text = "Cria um novo grupo: escolher a dezena base e as dezenas de afinidade."
    End Sub

    Private Sub ButtonNovoFiltroAf_MouseLeave(sender As Object, e As EventArgs) Handles ButtonNovoFiltroAf.MouseLeave
        LabelMouseSopraQuantAfi.Text = ""
    End Sub

    Private Sub ButtonEliminarGruposAfinidade_Click(sender As Object, e As EventArgs) Handles ButtonEliminarGruposAfinidade.Click
        If IsNothing(Afinidade) Then Exit Sub
        EliminarGruposDaForm("Afinidade", Afinidade.Length, AddressOf EliminaGruppiAfinidade)
    End Sub

    Private Sub ButtonEliminarGruposAfinidade_MouseHover(sender As Object, e As EventArgs) Handles ButtonEliminarGruposAfinidade.MouseHover
        LabelMouseSopraQuantAfi.Text = "Abre formulario para excluir uma gama de grupos."
    End Sub

    Private Sub ButtonEliminarGruposAfinidade_MouseLeave(sender As Object, e As EventArgs) Handles ButtonEliminarGruposAfinidade.MouseLeave
        LabelMouseSopraQuantAfi.Text = ""
    End Sub

    Private Sub LLatualizarEstatisticasAf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLatualizarEstatisticasAf.LinkClicked
        RiAssegnaFiltroAfTutto()
    End Sub

    ''' <summary>When switched on, the affinity numbers out of play are dropped from every group.</summary>
    Private Sub CbAlterarDezenasAf_Click(sender As Object, e As EventArgs) Handles CbAlterarDezenasAf.Click
        If CbAlterarDezenasAf.Checked AndAlso Not IsNothing(ArrayDezLF) AndAlso Not IsNothing(Afinidade) Then
            For G As Integer = 0 To Afinidade.Length - 1
                ' For every group, each affinity number whose index is out of play in ArrayDezLF
                ' is zeroed. If index 9 is unselected, number 10 leaves every group. The loop
                ' stops at the shorter of the two arrays, and the base number is not touched.
                For d As Integer = 0 To Math.Min(Afinidade(G).NumeriAf.Length, ArrayDezLF.Length) - 1
                    If ArrayDezLF(d) = 0 Then Afinidade(G).NumeriAf(d) = 0
                Next
            Next
            RiAssegnaFiltroAfTutto()
            M_VerificaAsteriscoAbaAfinidade()
        End If
    End Sub

    Private Sub LinkLabelExemploFiltrosAf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploFiltrosAf.LinkClicked
        MostraEsempio("Afinidade",
            "Cada grupo tem uma dezena base e as suas dezenas de afinidade. Nos concursos em que a dezena base saiu, conta-se quantas dezenas de afinidade sairam com ela; as quantidades escolhidas são as que a combinação pode ter, quando contém a dezena base.",
            Function(Col)
                ' The example group takes the first number of the draw as its base, so the base is
                ' always drawn.
                Dim T As TipoAfinidade
                T.NumeroBase = Col(0)
                ReDim T.NumeriAf(24)
                ' The five affinity numbers are 1 to 5, skipping the base. With base 03 the
                ' indices become 0, 1, 3, 4 and 5, giving 01 02 04 05 06. With a base of 06 or
                ' more they are simply 01 to 05.
                For d As Integer = 1 To 5
                    T.NumeriAf(d - 1 + If(d >= Col(0), 1, 0)) = 1
                Next
                Dim Af As New List(Of String)
                For d As Integer = 0 To 24
                    If T.NumeriAf(d) = 1 Then Af.Add(Format(d + 1, "00"))
                Next
                ' The count itself comes from ContaAfinidade on the sample group and the draw.
                Return "Com a dezena base " & Format(T.NumeroBase, "00") & " e as dezenas de afinidade " & String.Join(" ", Af) &
                       ", sairam " & ContaAfinidade(T, Col) & " dezenas de afinidade junto com a base."
            End Function)
    End Sub
#End Region

#Region "Grupos 3x8"
    ''' <summary>Adds a new 3x8 filter (groups 1-8, 9-16, 17-24) and shows it.</summary>
    Public Sub NovoGrupo3x8()
        ' The existing filters are copied into a list, the new one from NuovoFiltro3x8 is added,
        ' and the array is replaced by the list.
        Dim Lista As New List(Of TipoChaves3x8)
        If Not IsNothing(Grupos3x8.Grupos3x8) Then Lista.AddRange(Grupos3x8.Grupos3x8)
        Lista.Add(NuovoFiltro3x8())
        Grupos3x8.Grupos3x8 = Lista.ToArray
        ' Maximum is set before Value so the new last index is within range. The bar then points
        ' at the new filter.
        Barra3x8.Minimum = 1
        Barra3x8.Maximum = Lista.Count
        Barra3x8.Value = Lista.Count
        AssegnaGrupos3x8()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaGrupos3x8()
    End Sub

    ''' <summary>
    ''' Sets the numbers of the three groups of the filter shown: Testo holds three groups of
    ''' numbers split by ";" (e.g. "1 2 3 4 5 6 7 8; 9 10 ...; ..."). False, with a message, when
    ''' the text is not three groups of 1 to 25 without repeats.
    ''' </summary>
    Public Function PersonalizaGrupos3x8(Testo As String) As Boolean
        ' The filter shown is the one at the bar value minus 1. Nothing changes without filters or
        ' with the bar out of range.
        Dim K As Integer = Barra3x8.Value - 1
        If IsNothing(Grupos3x8.Grupos3x8) OrElse K < 0 OrElse K > Grupos3x8.Grupos3x8.Length - 1 Then Return False
        ' The text must split into exactly three parts on ";". Each part splits again on spaces,
        ' commas and dashes, so "1 2 3; 4,5; 6-7" gives 1 2 3 / 4 5 / 6 7, and a dash is never a
        ' range.
        Dim Parti() As String = Testo.Split(";"c)
        Dim Usati As New List(Of Byte)
        Dim Nuovi(2) As TipoDezenas3x8
        If Parti.Length <> 3 Then Return False
        For g As Integer = 0 To 2
            Dim L As New List(Of Byte)
            For Each s As String In Parti(g).Split(New Char() {" "c, ","c, "-"c}, StringSplitOptions.RemoveEmptyEntries)
                ' Val turns a non-number into 0, which is rejected. A number out of 1 to 25, or
                ' one already used in any of the three groups, ends the call with False before any
                ' data changes.
                Dim n As Integer = Val(s)
                If n < 1 Or n > 25 OrElse Usati.Contains(CByte(n)) Then Return False
                Usati.Add(CByte(n))
                L.Add(CByte(n))
            Next
            ' Each group needs 1 to 8 numbers. It is stored sorted.
            If L.Count = 0 Or L.Count > 8 Then Return False
            L.Sort()
            Nuovi(g).D = L.ToArray
        Next
        With Grupos3x8.Grupos3x8(K)
            .Dezenas = Nuovi
            For g As Integer = 0 To 2
                ' The count array of each group is widened to indices 0 to 8 if it is shorter.
                ' Entries above the group's size are zeroed, so a group of 5 keeps 0 to 5 and
                ' clears 6 to 8.
                If .Grupos(g).QuantidadeDeGrupos.Length < 9 Then ReDim Preserve .Grupos(g).QuantidadeDeGrupos(8)
                For q As Integer = Nuovi(g).D.Length + 1 To .Grupos(g).QuantidadeDeGrupos.Length - 1
                    .Grupos(g).QuantidadeDeGrupos(q) = 0
                Next
            Next
        End With
        AssegnaGrupos3x8()
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaGrupos3x8()
        Return True
    End Function

    Private Sub ButtonGrupos3x8Novo_Click(sender As Object, e As EventArgs) Handles ButtonGrupos3x8Novo.Click
        NovoGrupo3x8()
    End Sub

    Private Sub ButtonPersonalizados3x8_Click(sender As Object, e As EventArgs) Handles ButtonPersonalizados3x8.Click
        ' Without any 3x8 filter one is created first, so the bar points to a valid element.
        If IsNothing(Grupos3x8.Grupos3x8) Then NovoGrupo3x8()
        Dim F As TipoChaves3x8 = Grupos3x8.Grupos3x8(Barra3x8.Value - 1)
        Dim Attuale As New List(Of String)
        For Each D As TipoDezenas3x8 In F.Dezenas
            Attuale.Add(String.Join(" ", D.D))
        Next
        ' The box starts with the current groups joined by "; ". An empty answer, which is also
        ' what cancelling returns, leaves the filter unchanged.
        Dim Testo As String = InputBox("Dezenas dos três grupos, separados por "";"" (até 8 dezenas cada grupo):", "Grupos 3x8 personalizados", String.Join("; ", Attuale))
        If Trim(Testo) = "" Then Exit Sub
        ' The warning is shown here, by the caller, when PersonalizaGrupos3x8 rejects the text.
        If Not PersonalizaGrupos3x8(Testo) Then
            MsgBox("Escrever três grupos de dezenas de 1 a 25, sem repetições, separados por "";"".", MsgBoxStyle.Exclamation)
        End If
    End Sub
#End Region

#Region "Filtro Estatísticas"
    ' Each opens BoxFiltroEstatisticas through M_Trios.ApreBoxFiltroEst, as the Posição filters do.
    Public Sub ButtonFiltroEstConsecutivos_Click_Sub()
        ' The filter, its title and its activation box go to M_Trios.ApreBoxFiltroEst, and the
        ' field is overwritten with what the call returns. The Public *_Click_Sub routines can be
        ' run without the button.
        FiltroEstConsecutivos = M_Trios.ApreBoxFiltroEst(FiltroEstConsecutivos, "Consecutivos", CbAtivarFiltroEstConsecutivos)
    End Sub

    Public Sub ButtonFiltroEstDistancia_Click_Sub()
        FiltroEstDistancia = M_Trios.ApreBoxFiltroEst(FiltroEstDistancia, "Distância", CbAtivarFiltroEstDistancia)
    End Sub

    Public Sub ButtonFiltroEstPuloPosicao_Click_Sub()
        FiltroEstPuloPosicao = M_Trios.ApreBoxFiltroEst(FiltroEstPuloPosicao, "Pulos Posição", CbAtivarFiltroEstPuloPosicao)
    End Sub

    Public Sub ButtonFiltroEstRegrasC_Click_Sub()
        FiltroEstRegrasC = M_Trios.ApreBoxFiltroEst(FiltroEstRegrasC, "Regras Colunas", CbAtivarFiltroEstRegrasC)
    End Sub

    Public Sub ButtonFiltroEstRegrasL_Click_Sub()
        FiltroEstRegrasL = M_Trios.ApreBoxFiltroEst(FiltroEstRegrasL, "Regras Linhas", CbAtivarFiltroEstRegrasL)
    End Sub

    Private Sub ButtonFiltroEstConsecutivos_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstConsecutivos.Click
        ButtonFiltroEstConsecutivos_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstDistancia_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstDistancia.Click
        ButtonFiltroEstDistancia_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstLinhasColunas_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstLinhasColunas.Click
        ' These three filters open through their own modules instead of M_Trios.ApreBoxFiltroEst.
        M_LinhasColunas.ButtonFiltroEstLinhasColunas_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstOpostos_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstOpostos.Click
        M_SomaOpostos.Sub_ButtonFiltroEstOpostos_Click()
    End Sub

    Private Sub ButtonFiltroEstPares_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstPares.Click
        M_Pares.ButtonFiltroEstPares_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstPuloPosicao_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstPuloPosicao.Click
        ButtonFiltroEstPuloPosicao_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstRegrasC_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstRegrasC.Click
        ButtonFiltroEstRegrasC_Click_Sub()
    End Sub

    Private Sub ButtonFiltroEstRegrasL_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstRegrasL.Click
        ButtonFiltroEstRegrasL_Click_Sub()
    End Sub

    ' The boxes switch a configured filter on or off; Gerar reads the box (ElaboraFiltroEstatisticas*).
    Private Sub CbAtivarFiltroEstConsecutivos_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstConsecutivos.CheckedChanged
        ' The box state is copied into the filter's Ativa, and the tab's asterisk check runs at
        ' once.
        FiltroEstConsecutivos.Ativa = CbAtivarFiltroEstConsecutivos.Checked
        M_AsteriscoTabControls.M_ControllaConsecutivi2()
    End Sub

    Private Sub CbAtivarFiltroEstDistancia_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstDistancia.CheckedChanged
        FiltroEstDistancia.Ativa = CbAtivarFiltroEstDistancia.Checked
        M_AsteriscoTabControls.M_ControllaPulosMaxDistancia()
    End Sub

    Private Sub CbAtivarFiltroEstLinhasColunas_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstLinhasColunas.CheckedChanged
        FiltroEstLinhasColunas.Ativa = CbAtivarFiltroEstLinhasColunas.Checked
        M_AsteriscoTabControls.M_ControllaLinhaColunas()
    End Sub

    Private Sub CbAtivarFiltroEstOpostos_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstOpostos.CheckedChanged
        FiltroEstOpostos.Ativa = CbAtivarFiltroEstOpostos.Checked
        M_AsteriscoTabControls.M_ControllaOpostos()
    End Sub

    Private Sub CbAtivarFiltroEstPares_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstPares.CheckedChanged
        FiltroEstPares.Ativa = CbAtivarFiltroEstPares.Checked
        M_AsteriscoTabControls.M_ControllaPari()
    End Sub

    Private Sub CbAtivarFiltroEstPuloPosicao_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstPuloPosicao.CheckedChanged
        FiltroEstPuloPosicao.Ativa = CbAtivarFiltroEstPuloPosicao.Checked
        M_AsteriscoTabControls.M_ControllaPulosPosicoes()
    End Sub

    Private Sub CbAtivarFiltroEstRegrasC_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstRegrasC.CheckedChanged
        ' Both rule boxes run the same row and column asterisk check.
        FiltroEstRegrasC.Ativa = CbAtivarFiltroEstRegrasC.Checked
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaRegraLC()
    End Sub

    Private Sub CbAtivarFiltroEstRegrasL_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstRegrasL.CheckedChanged
        FiltroEstRegrasL.Ativa = CbAtivarFiltroEstRegrasL.Checked
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaRegraLC()
    End Sub

    Private Sub CbAtivarFiltroExcluirComb_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroExcluirComb.CheckedChanged
        M_ExcluirCombinacoes.Sub_CbAtivarFiltroExcluirComb_CheckedChanged(CbAtivarFiltroExcluirComb)
    End Sub

    Private Sub ButtonExcluirCombinacoes_Click(sender As Object, e As EventArgs) Handles ButtonExcluirCombinacoes.Click
        M_ExcluirCombinacoes.AssegnaListaExcluir()
    End Sub

    ''' <summary>Reference draw of the Combinadas statistics: the counts are taken again.</summary>
    Private Sub NudReferenciaEst_ValueChanged(sender As Object, e As EventArgs) Handles NudReferenciaEst.ValueChanged
        ' This does nothing while the form has no handle or no Combinadas groups exist. Otherwise
        ' the counts are taken again on the Jalrania or regular statistics.
        If Not IsHandleCreated OrElse IsNothing(GruppoCondB) Then Exit Sub
        If EstatisticaJalraniaAttiva Then
            AssegnaFiltroB_Jalrania()
        Else
            AssegnaFiltroB()
        End If
    End Sub
#End Region

#Region "Regras, limitador, redução e outras abas"
    ''' <summary>Recounts the row and column rules over the draws NUDregraInicio..NUDregraFim.</summary>
    Private Sub ButtonAtualizarRegra_Click(sender As Object, e As EventArgs) Handles ButtonAtualizarRegra.Click
        ' It needs loaded draws and a start not after the end. Then the row rules, row breaks,
        ' column rules and column breaks are recounted in that order.
        If IsNothing(Sorteios) Then Exit Sub
        If NUDregraFim.Value < NUDregraInicio.Value Then
            MsgBox("O concurso início é maior que o concurso fim!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        AssegnaValoriRegraLinhas()
        AssegnaValoriQuebraLinhas()
        AssegnaValoriRegraColunas()
        AssegnaValoriQuebraColunas()
    End Sub

    Private Sub ButtonConjuntos_Click(sender As Object, e As EventArgs) Handles ButtonConjuntos.Click
        M_Conjuntos.Sub_ButtonConjuntos_Click()
    End Sub

    Private Sub ButtonNaipesAuto_Click(sender As Object, e As EventArgs) Handles ButtonNaipesAuto.Click
        ' The Naipes automatic form opens modeless.
        NaipesAuto.Show()
    End Sub

    Private Sub ButtonRpulos_Click(sender As Object, e As EventArgs) Handles ButtonRpulos.Click
        ' It opens modal and is disposed on close, so the next opening builds a fresh form.
        FormVerPulos.ShowDialog()
        FormVerPulos.Dispose()
    End Sub

    ''' <summary>"Ativar filtro números diferentes": the options CbNd1..CbNd10 apply only while on.</summary>
    Private Sub CbAtivarND_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarND.CheckedChanged
        ' Disabling the panel disables the CbNd options inside it, while keeping their states.
        PanelAtivarND.Enabled = CbAtivarND.Checked
        SistemaModificatoLF = True
    End Sub

    Private Sub CbNd_CheckedChanged(sender As Object, e As EventArgs) Handles CbNd1.CheckedChanged, CbNd2.CheckedChanged, CbNd4.CheckedChanged, CbNd5.CheckedChanged, CbNd6.CheckedChanged, CbNd7.CheckedChanged, CbNd8.CheckedChanged, CbNd9.CheckedChanged, CbNd10.CheckedChanged
        ' Nine of the ten options forward to CbNd3_CheckedChanged, so all ten share that one
        ' handler's logic.
        CbNd3_CheckedChanged(sender, e)
    End Sub

    ''' <summary>Soltaza: the draws of a txt/csv file, for the statistics of the option "Da File txt/csv".</summary>
    Private Sub ButtonPathFileSoltaza_Click(sender As Object, e As EventArgs) Handles ButtonPathFileSoltaza.Click
        ' An empty file name skips the import. The warning appears only when the import finds no
        ' valid draw.
        Dim NomeFile As String = ScegliFileTxt()
        If NomeFile <> "" AndAlso ImportaFileSoltaza(NomeFile) = 0 Then MsgBox("Nenhum sorteio válido (15 dezenas de 01 a 25 por linha) foi encontrado no arquivo.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>Soltaza: a txt/csv file of bets, one a line, that Gerar leaves out while its check box is ticked.</summary>
    Private Sub ButtonExcluirDaFileSoltaza_Click(sender As Object, e As EventArgs) Handles ButtonExcluirDaFileSoltaza.Click
        Dim NomeFile As String = ScegliFileTxt()
        If NomeFile <> "" AndAlso ImportaExcluirSoltaza(NomeFile) = 0 Then MsgBox("Nenhuma aposta foi encontrada no arquivo.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>"Da File txt/csv" or "Da Sorteios Caixa" (the same panel, so this fires on either choice).</summary>
    Private Sub RbEstSoltazaDaFile_CheckedChanged(sender As Object, e As EventArgs) Handles RbEstSoltazaDaFile.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, so switching the source either way
        ' recounts the Soltaza statistics.
        AssegnaEstatisticheSoltaza()
    End Sub

    ''' <summary>
    ''' A criterion added to or taken from the limiter changes its sums: they are counted again now
    ''' on the open tab, otherwise when the tab is opened.
    ''' </summary>
    Private Sub CbLimitador_CheckedChanged(sender As Object, e As EventArgs) Handles CbLimitadorDuplas.CheckedChanged, CbLimitadorNoveFora.CheckedChanged, CbLimitadorPares.CheckedChanged, CbLimitadorQuadrantes.CheckedChanged, CbLimitadorRep1.CheckedChanged, CbLimitadorRep2.CheckedChanged, CbLimitadorSequencias.CheckedChanged
        ' Changes made while the form is being built are ignored.
        If Not IsHandleCreated Then Exit Sub
        SistemaModificatoLF = True
        ' Setting EstatisticaBaixada to False makes the limiter sums be counted again when its tab
        ' is next opened. They are recounted now only if draws are loaded and the limiter tab is
        ' the one selected.
        Limitador.EstatisticaBaixada = False
        If Not IsNothing(Sorteios) AndAlso Not IsNothing(TabControl1.SelectedTab) AndAlso TabControl1.SelectedTab.Name = "TabPageLimitador" Then
            If EstatisticaJalraniaAttiva Then
                M_limitador.AssegnaValoriLimitador_Jalrania()
            Else
                M_limitador.AssegnaValoriLimitador()
            End If
        End If
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaLimitadorDeFiltros()
    End Sub

    Private Sub CbSelecionarSomasMelhores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbSelecionarSomasMelhores.SelectedIndexChanged
        M_Somas2.Sub_CbSelecionarSomasMelhores_SelectedIndexChanged()
    End Sub

    ''' <summary>
    ''' Bounds of the second naipe (range of numbers); the first ends just before it and the third
    ''' starts just after it. The splits change, so the selection is cleared and counted again.
    ''' </summary>
    Private Sub NudNaipe2_ValueChanged(sender As Object, e As EventArgs) Handles NudNaipeA2.ValueChanged, NudNaipeB2.ValueChanged
        ' The handler can fire before both pickers exist or before the form has a handle, so it
        ' returns early then.
        If IsNothing(NudNaipeA2) OrElse IsNothing(NudNaipeB2) OrElse Not IsHandleCreated Then Exit Sub
        ' A start above the end is not accepted. The other picker is moved to match the one just
        ' changed. That assignment raises this handler again with equal values, and that second
        ' call does the recount.
        If NudNaipeB2.Value < NudNaipeA2.Value Then
            If sender Is NudNaipeA2 Then NudNaipeB2.Value = NudNaipeA2.Value Else NudNaipeA2.Value = NudNaipeB2.Value
            Exit Sub
        End If
        ' The first naipe ends one before the second's start, and the third starts one after its
        ' end. With 9 and 16 the splits are ..08, 09-16, 17.. (NaipeA1 and NaipeB3 are not changed
        ' here).
        NaipeB1 = NudNaipeA2.Value - 1
        NaipeA2 = NudNaipeA2.Value
        NaipeB2 = NudNaipeB2.Value
        NaipeA3 = NudNaipeB2.Value + 1
        LabelNaipeB1.Text = NaipeB1
        LabelNaipeA3.Text = NaipeA3
        ' The chosen naipe combinations refer to the old splits, so they are cleared.
        If Not IsNothing(ArNaipes.Naipe) Then Array.Clear(ArNaipes.Naipe, 0, ArNaipes.Naipe.Length)
        ' Until the naipe panel has been drawn only the bounds are stored. Titles, values and
        ' selection follow once it exists.
        If IsNothing(PanelNaipes.Controls("Naipe0")) Then Exit Sub
        M_Naipes.AssegnaTitoloNaipes()
        If EstatisticaJalraniaAttiva Then
            M_Naipes.AssegnaValoriNaipes_Jalrania()
        Else
            M_Naipes.AssegnaValoriNaipes()
        End If
        M_Naipes.AssegnaNaipes()
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaNaipesGrupos()
    End Sub

    ''' <summary>Header of the Linhas/Colunas grid: a rule under the counts 0 to 5.</summary>
    Private Sub PanelLinhasColunasAlto_Paint(sender As Object, e As PaintEventArgs) Handles PanelLinhasColunasAlto.Paint
        Dim P As Panel = PanelLinhasColunasAlto
        ' The six captions are drawn only while the panel has no child controls. Each is 60 units
        ' wide at 62-unit steps: "0 dezenas", "1 dezena", up to "5 dezenas".
        If P.Controls.Count = 0 Then
            For Q As Integer = 0 To 5
                Dim R As New Rectangle(CInt(Q * 62 * FW), 1, CInt(60 * FW), CInt(21 * FH))
                TextRenderer.DrawText(e.Graphics, Q & If(Q = 1, " dezena", " dezenas"), P.Font, R, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End If
        ' The gray rule along the bottom edge is drawn on every paint.
        e.Graphics.DrawLine(Pens.Gray, 0, P.Height - 1, P.Width, P.Height - 1)
    End Sub

    ''' <summary>
    ''' Grids of the Quadrantes tab, as in ExemploQuadRepMP: the 16 quadrants (QuadN0..15, eight to a
    ''' column) and, for each count of whole quadrants 0 to 8, its caption and the label Lquad that
    ''' holds the statistic and is clicked to keep that count; the arrow FrecciaQuad goes under them.
    ''' </summary>
    Public Sub DisegnaQuadrantes()
        ' The grids are built only once. The first Lquad label marks them as present.
        If Not IsNothing(PanelQuadrantesFiltro.Controls("Lquad0")) Then Exit Sub
        For H As Integer = 0 To Quadrantes.Numeros.Count - 1
            Dim L As New Label
            L.Name = "QuadN" & H
            L.AccessibleName = Quadrantes.Numeros(H).Ar(0)
            ' A quadrant label lists its numbers with two digits and keeps its first number in
            ' AccessibleName.
            L.Text = String.Join(" ", Quadrantes.Numeros(H).Ar.Select(Function(n) Format(n, "0#")))
            L.TextAlign = ContentAlignment.MiddleCenter
            L.AutoSize = False
            L.Size = New Size(100 * FW, 20 * FH)
            ' Eight quadrants go to a column. H \ 8 picks the column and H Mod 8 the row, so H =
            ' 10 lands at X 110, Y 54.
            L.Location = New Point((6 + (H \ 8) * 104) * FW, (6 + (H Mod 8) * 24) * FH)
            L.BackColor = Color.LightCyan
            PanelQuadrantesNumeros.Controls.Add(L)
        Next
        ' There is one caption and one clickable Lquad per entry of Quadrantes.Quad, laid out in a
        ' row at 42-unit steps. The count in AccessibleName is read by Quadrante_Click.
        For H As Integer = 0 To Quadrantes.Quad.Length - 1
            Dim L As New Label
            L.Text = H
            L.TextAlign = ContentAlignment.MiddleCenter
            L.AutoSize = False
            L.Size = New Size(40 * FW, 25 * FH)
            L.Location = New Point((1 + H * 42) * FW, 1 * FH)
            PanelQuadrantesFiltro.Controls.Add(L)
            Dim Lq As New Label
            Lq.Name = "Lquad" & H
            Lq.AccessibleName = H
            Lq.TextAlign = ContentAlignment.MiddleCenter
            Lq.AutoSize = False
            Lq.Size = New Size(40 * FW, 25 * FH)
            Lq.Location = New Point((1 + H * 42) * FW, 26 * FH)
            Lq.BorderStyle = BorderStyle.FixedSingle
            AddHandler Lq.Click, AddressOf Quadrante_Click
            PanelQuadrantesFiltro.Controls.Add(Lq)
        Next
        ' The arrow starts hidden under the first cell and calls BoxEst_Click. AssegnaQuadrantes
        ' then fills in the values.
        Dim Pb As New PictureBox
        Pb.Name = "FrecciaQuad"
        Pb.Image = My.Resources.freccia
        Pb.Size = New Size(40 * FW, 16 * FH)
        Pb.SizeMode = PictureBoxSizeMode.CenterImage
        Pb.Cursor = Cursors.Hand
        Pb.Location = New Point(1 * FW, 54 * FH)
        AddHandler Pb.Click, AddressOf BoxEst_Click
        Pb.Visible = False
        PanelQuadrantesFiltro.Controls.Add(Pb)
        AssegnaQuadrantes()
    End Sub

    ''' <summary>
    ''' Card of the Quadrantes tab: the numbers of the draw NudConcursoQuadrantes_Q in blue and a
    ''' frame round each quadrant that came out whole in it.
    ''' </summary>
    Private Sub PbQuadrantes_Paint(sender As Object, e As PaintEventArgs) Handles PbQuadrantes.Paint
        ' The card is 5 * 18 + 6 * 5 = 120 wide and 125 + 100 + 40 + 25 = 290 high. Cell rows are
        ' 50 apart: 25 of cell and 25 of gap.
        Const CellW As Integer = 18, CellH As Integer = 25, GapX As Integer = 5, GapY As Integer = 25, Top As Integer = 40
        Dim Col() As Byte = Nothing
        ' The draw number is 1-based. Outside 1 to the draw count no cell is blue and no frame is
        ' drawn.
        If Not IsNothing(Sorteios) AndAlso NudConcursoQuadrantes_Q.Value >= 1 AndAlso NudConcursoQuadrantes_Q.Value <= Sorteios.Length Then
            Col = Sorteios(CInt(NudConcursoQuadrantes_Q.Value) - 1).Colonna
        End If
        ' Number n sits in column (n - 1) Mod 5 and row (n - 1) \ 5. Number 13 gives X = 5 + 2 *
        ' 23 = 51, Y = 40 + 2 * 50 = 140, in an 18 by 25 cell.
        Dim Cella = Function(n As Integer) New Rectangle(GapX + ((n - 1) Mod 5) * (CellW + GapX), Top + ((n - 1) \ 5) * (CellH + GapY), CellW, CellH)
        ' Brush, font, format and pen are disposed when the block ends.
        Using Fondo As New SolidBrush(Color.FromArgb(255, 255, 128)), Fonte As New Font("arial", 8.25 * FW), Formato As New StringFormat, Bordo As New Pen(Color.Red, 0.1)
            Formato.Alignment = StringAlignment.Center
            Formato.LineAlignment = StringAlignment.Center
            e.Graphics.FillRectangle(Fondo, 1, 1, CellW * 5 + GapX * 6, CellH * 5 + GapY * 4 + Top + GapY)
            e.Graphics.DrawRectangle(Bordo, 1, 1, CellW * 5 + GapX * 6, CellH * 5 + GapY * 4 + Top + GapY)
            For n As Integer = 1 To 25
                Dim R As Rectangle = Cella(n)
                ' n is converted to Byte so Array.IndexOf matches it against the Byte array of the
                ' draw. A boxed Integer would never equal a Byte.
                e.Graphics.FillRectangle(If(Not IsNothing(Col) AndAlso Array.IndexOf(Col, CByte(n)) <> -1, Brushes.SkyBlue, Brushes.White), R)
                e.Graphics.DrawRectangle(Bordo, R)
                e.Graphics.DrawString(Format(n, "00"), Fonte, Brushes.Red, R, Formato)
            Next
        End Using
        If IsNothing(Col) OrElse IsNothing(Quadrantes.Numeros) Then Exit Sub
        For Each Q In Quadrantes.Numeros
            If IsNothing(Q.Ar) OrElse Q.Ar.Length = 0 Then Continue For
            ' Only quadrants whose numbers all came out in the draw get a frame.
            If Not Q.Ar.All(Function(n) Array.IndexOf(Col, n) <> -1) Then Continue For
            ' The frame is the union of the quadrant's cells, widened by 2 on each side. A
            ' quadrant of 01 02 06 07 covers X 5 to 46 and Y 40 to 115, drawn as (3, 38, 45, 79).
            Dim Area As Rectangle = Cella(Q.Ar(0))
            For Each n As Byte In Q.Ar
                Area = Rectangle.Union(Area, Cella(n))
            Next
            Area.Inflate(2, 2)
            Using Blu As New Pen(Color.Blue, 2)
                e.Graphics.DrawRectangle(Blu, Area)
            End Using
        Next
    End Sub
#End Region

#Region "Limpar"
    Private Sub LLLimparSomasED_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparSomasED.LinkClicked
        ' Nothing is cleared unless the data and the panel's labels both exist.
        If IsNothing(SomasED.SomasEd) OrElse IsNothing(PanelSomasED.Controls("LsomasED0")) Then Exit Sub
        M_Soma_ED.LimparFiltroSomasED()
        SistemaModificatoLF = True
    End Sub

    Private Sub LLopostosLimpar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLopostosLimpar.LinkClicked
        If IsNothing(Opostos.Grupos.Grupos) OrElse IsNothing(PanelOpostos.Controls("LoP00")) Then Exit Sub
        ' Each Opostos group is cleared in turn, then the tab's asterisk is checked.
        For G As Integer = 0 To Opostos.Grupos.Grupos.Length - 1
            M_SomaOpostos.OpostosCancellaUnGruppo(G)
        Next
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaOpostos()
    End Sub

    Private Sub LinkLabelLimparSomaPares_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparSomaPares.LinkClicked
        If IsNothing(SomaPares.Somas) OrElse IsNothing(PanelSomaPares.Controls("SMPares0")) Then Exit Sub
        M_SomaPares.DeselezionaTutteLabelSomaPares()
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaSomaPares()
    End Sub

    Private Sub LinkLabelLimparSomas2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparSomas2.LinkClicked
        ' The Somas2 panel must already hold its labels.
        If IsNothing(Somas2.Somas) OrElse PanelSomas2.Controls.Count = 0 Then Exit Sub
        M_Somas2.Sub_LinkLabelLimparSomas2_LinkClicked()
        SistemaModificatoLF = True
    End Sub

    ''' <summary>Clears every count chosen in the Linhas/Colunas grid, which turns the filter off.</summary>
    Public Sub LimparLinhasColunas()
        ' Each row's chosen counts are zeroed and its cells, named "LC" row "_" count, painted
        ' Bisque. Missing cells or rows are skipped. The system is flagged as changed even when
        ' there is no grid data.
        If Not IsNothing(LinhasColunas.Linhas) Then
            For L As Integer = 0 To LinhasColunas.Linhas.Length - 1
                If IsNothing(LinhasColunas.Linhas(L).Colunas) Then Continue For
                Array.Clear(LinhasColunas.Linhas(L).Colunas, 0, LinhasColunas.Linhas(L).Colunas.Length)
                For Q As Integer = 0 To LinhasColunas.Linhas(L).Colunas.Length - 1
                    Dim Lc As Control = PanelLinhasColunasDx.Controls("LC" & L & "_" & Q)
                    If Not IsNothing(Lc) Then Lc.BackColor = Color.Bisque
                Next
            Next
        End If
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaLinhaColunas()
    End Sub

    Private Sub LinkLabelDesabilitaLinhasColunas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelDesabilitaLinhasColunas.LinkClicked
        LimparLinhasColunas()
    End Sub
#End Region

#Region "Exemplos"
    ''' <summary>
    ''' Explains a filter and works it out on the latest loaded draw with the filter's own count.
    ''' </summary>
    Private Sub MostraEsempio(Titolo As String, Spiegazione As String, Calcolo As Func(Of Byte(), String))
        Dim Testo As String = Spiegazione
        ' Without loaded draws only the explanation is shown. Otherwise the latest draw, the last
        ' element of Sorteios, is listed with two-digit numbers and passed to Calcolo.
        If Not IsNothing(Sorteios) AndAlso Sorteios.Length > 0 Then
            Dim S As TipoSorteios = Sorteios(Sorteios.Length - 1)
            Dim Dezenas As New List(Of String)
            For Each n As Byte In S.Colonna
                Dezenas.Add(Format(n, "00"))
            Next
            Testo &= vbCrLf & vbCrLf & "Exemplo - concurso " & S.Numero & ": " & String.Join(" ", Dezenas) & vbCrLf & Calcolo(S.Colonna)
        End If
        MsgBox(Testo, MsgBoxStyle.Information, "Exemplo - " & Titolo)
    End Sub

    ''' <summary>
    ''' V(k) is the number of groups of size k + 1, and the total is their sum. {2, 1} gives "Sairam
    ''' 2 grupos de 1 pares, 1 grupo de 2 pares: 3 grupos.", and all zeros give "Sairam 0 grupos: 0
    ''' grupos.".
    ''' </summary>
    Private Shared Function TestoGruppi(V() As Integer, Nome As String) As String
        Dim Parti As New List(Of String)
        For k As Integer = 0 To V.Length - 1
            If V(k) > 0 Then Parti.Add(V(k) & If(V(k) = 1, " grupo de ", " grupos de ") & (k + 1) & " " & Nome)
        Next
        Dim Totale As Integer = V.Sum()
        Return "Sairam " & If(Parti.Count = 0, "0 grupos", String.Join(", ", Parti)) & ": " & Totale & If(Totale = 1, " grupo.", " grupos.")
    End Function

    Private Sub LLexemploParesConsecutivos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploParesConsecutivos.LinkClicked
        MostraEsempio("Pares consecutivas",
            "Um grupo é uma série de dezenas pares sorteadas seguidas na sequência 02 04 06 … 24 (ex.: 04 06 08). O filtro escolhe quantos grupos de cada tamanho a combinação pode ter.",
            Function(Col) TestoGruppi(GruppiConsecutivi(Col, 0, 12), "pares"))
    End Sub

    Private Sub LLexemploImparesConsecutivos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploImparesConsecutivos.LinkClicked
        MostraEsempio("Ímpares consecutivas",
            "Um grupo é uma série de dezenas ímpares sorteadas seguidas na sequência 01 03 05 … 25 (ex.: 13 15). O filtro escolhe quantos grupos de cada tamanho a combinação pode ter.",
            Function(Col) TestoGruppi(GruppiConsecutivi(Col, 1, 13), "ímpares"))
    End Sub

    Private Sub ExemploSanduiche(Tipo As Byte)
        ' Tipo 1 to 4 picks the title, and index 0 is never used. Tipo 1 and 2 describe rows, 3
        ' and 4 columns.
        Dim Nome() As String = {"", "Dezenas Pares entre duas Ímpares, por Linha", "Dezenas Ímpares entre duas Pares, por Linha",
                                "Dezenas Pares entre duas Ímpares, por Coluna", "Dezenas Ímpares entre duas Pares, por Coluna"}
        MostraEsempio("Sanduíche",
            Nome(Tipo) & ": conta as dezenas da combinação que têm no volante as duas vizinhas da mesma " & If(Tipo <= 2, "linha", "coluna") &
            " também na combinação (ex.: " & If(Tipo <= 2, "01 02 03: a 02 está entre 01 e 03", "01 06 11: a 06 está entre 01 e 11") & ").",
            Function(Col) "Quantidade: " & M_Sanduiche.CalcolaSanduiche(Col, Tipo))
    End Sub

    Private Sub LLexemploSanduiche_1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSanduiche_1.LinkClicked
        ExemploSanduiche(1)
    End Sub

    Private Sub LLexemploSanduiche_2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSanduiche_2.LinkClicked
        ExemploSanduiche(2)
    End Sub

    Private Sub LLexemploSanduiche_3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSanduiche_3.LinkClicked
        ExemploSanduiche(3)
    End Sub

    Private Sub LLexemploSanduiche_4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSanduiche_4.LinkClicked
        ExemploSanduiche(4)
    End Sub

    Private Sub LinkLabelExemploConsecutivi2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploConsecutivi2.LinkClicked
        MostraEsempio("Consecutivas",
            "As dezenas da combinação formam grupos de dezenas seguidas (ex.: 07 08 09 é um grupo de 3, uma dezena sozinha é um grupo de 1). O filtro escolhe quantos grupos de cada tamanho a combinação pode ter.",
            Function(Col) TestoGruppi(RunConsecutivi(Col), "dezenas"))
    End Sub

    Private Sub LinkLabelExemploLinhasColunas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploLinhasColunas.LinkClicked
        MostraEsempio("Linhas e Colunas",
            "Para cada linha (01-05, 06-10, …) e cada coluna (01 06 11 16 21, …) do volante conta-se quantas dezenas a combinação tem; o filtro escolhe as quantidades permitidas.",
            Function(Col)
                ' The first five counts are the rows. Skip(5) gives all the rest as the columns.
                Dim Q() As Byte = M_LinhasColunas.CalcolaLinhasColunas(Col)
                Return "Linhas 1 a 5: " & String.Join(" - ", Q.Take(5)) & vbCrLf & "Colunas 1 a 5: " & String.Join(" - ", Q.Skip(5))
            End Function)
    End Sub

    Private Sub LLnaipes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLnaipes.LinkClicked
        MostraEsempio("Naipes",
            "As dezenas são divididas em três naipes: " & NaipeA1 & "-" & NaipeB1 & ", " & NaipeA2 & "-" & NaipeB2 & " e " & NaipeA3 & "-" & NaipeB3 &
            ". O filtro escolhe as combinações de quantidades de dezenas nos três naipes (ex.: 5.6.4).",
            Function(Col)
                Dim Q(2) As Integer
                For Each n As Byte In Col
                    ' Each number counts in the first naipe up to NaipeB1, in the second up to
                    ' NaipeB2, and in the third above that. With splits 8 and 16, a draw with 5, 6
                    ' and 4 numbers in those ranges reads "Naipes: 5.6.4".
                    If n <= NaipeB1 Then
                        Q(0) += 1
                    ElseIf n <= NaipeB2 Then
                        Q(1) += 1
                    Else
                        Q(2) += 1
                    End If
                Next
                Return "Naipes: " & Q(0) & "." & Q(1) & "." & Q(2)
            End Function)
    End Sub

    Private Sub LLExemploNaipesColunas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLExemploNaipesColunas.LinkClicked
        ' The names are listed only when all three column groups exist.
        Dim Gruppi()() As Byte = {NaipesColunas.DezCol1, NaipesColunas.DezCol2, NaipesColunas.DezCol3}
        Dim Nomi As New List(Of String)
        For Each G As Byte() In Gruppi
            If Not IsNothing(G) Then Nomi.Add(String.Join(" ", G.Select(Function(n) Format(n, "00"))))
        Next
        MostraEsempio("Naipes por colunas",
            "As dezenas são divididas em três naipes de colunas do volante" & If(Nomi.Count = 3, ": " & String.Join(" / ", Nomi), "") &
            ". O filtro escolhe as combinações de quantidades de dezenas nos três naipes (ex.: 6.5.4).",
            Function(Col)
                Dim Q As New List(Of String)
                For Each G As Byte() In Gruppi
                    ' Each group counts how many of its numbers are in the draw. A missing group
                    ' counts 0.
                    Q.Add(If(IsNothing(G), 0, G.Count(Function(n) Array.IndexOf(Col, n) <> -1)))
                Next
                Return "Naipes: " & String.Join(".", Q)
            End Function)
    End Sub

    Private Sub LLexemploPulo3x5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPulo3x5.LinkClicked
        ExemploPulo3x5.ShowDialog()
    End Sub

    Private Sub LLexemploPulosColunasInternos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPulosColunasInternos.LinkClicked
        ExemploPulosInternosColunas.ShowDialog()
    End Sub

    Private Sub LLexemploPulosColunasExterno_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPulosColunasExterno.LinkClicked
        ExemploPulosExternosColunas.ShowDialog()
    End Sub

    Private Sub LLexemploPulosLinhasInternos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPulosLinhasInternos.LinkClicked
        ExemploPulosInternosLinhas.ShowDialog()
    End Sub

    Private Sub LLexemploPulosLinhasExterno_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploPulosLinhasExterno.LinkClicked
        ExemploPulosExternosLinhas.ShowDialog()
    End Sub

    Private Sub LinkLabelExemploQuadRewpMP_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploQuadRewpMP.LinkClicked
        ExemploQuadRepMP.ShowDialog()
    End Sub

    Private Sub LLexemploSomasED_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSomasED.LinkClicked
        ExemploSomasED.ShowDialog()
    End Sub
#End Region

End Class
