''' <summary>
''' Edits the shared Conjuntos data in place: the sets, their groups, and each set's rule strings.
''' Display runs in a chain. AssegnaConjunto rebuilds the set list, MostraConjunto shows the
''' selected set's fields and groups, and MostraGrupo colours the number cells and rebuilds the
''' count cells. ConjSel and GrupoSel read the indices straight from the list boxes, so the list
''' items must stay in step with the arrays after every add or delete. Every edit that can change
''' the filter ends in Modificato, which recomputes the active flags. Caricamento keeps the change
''' events raised by these refreshes from writing back or starting a second refresh.
''' </summary>
Public Class ConjuntosChaves
    ''' <summary>
    ''' True while the controls are filled from Conjuntos, so their change events do not write
    ''' back.
    ''' </summary>
    Dim Caricamento As Boolean

    ''' <summary>
    ''' Editor of the Conjuntos filter: each set (Conjuntos.Conjuntos) holds Chaves-like groups,
    ''' each group a choice of numbers (NumeriCond, slot n - 1 for number n) and, per count of
    ''' those numbers in a game, a code in QuantitaCond: 1 allowed, 2 allowed as an exception,
    ''' 0 not allowed. The window is hidden rather than closed, so the statistics checkboxes that
    ''' the filter reads keep their state.
    ''' </summary>
    Private Sub ConjuntosChaves_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Position and size read from the registry by LeggeRegistroConjunto, when there are any.
        If Conjuntos.FormW > 0 And Conjuntos.FormH > 0 Then
            ' Only the location is applied here. The stored width and height serve only as the
            ' sign that a position was saved.
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(Conjuntos.FormX, Conjuntos.FormY)
        End If

        ' The number cells must exist before AssegnaConjunto, because MostraGrupo looks up each
        ' "D" & slot control by name and sets its colour.
        DisegnaDezenas()

        ' Setting Checked raises CheckedChanged, so the flag keeps that handler from writing the
        ' value back into the filter. Each checkbox can be used only when its filter already has
        ' entries.
        Caricamento = True
        CbAtivarFiltroEstConjuntosExce.Enabled = FiltroEstConjuntosExce.ListaFiltro.Count > 0
        CbAtivarFiltroEstConjuntosExce.Checked = FiltroEstConjuntosExce.Ativa
        CbAtivarFiltroEstConjuntosSomas.Enabled = FiltroEstConjuntosSomas.ListaFiltro.Count > 0
        CbAtivarFiltroEstConjuntosSomas.Checked = FiltroEstConjuntosSomas.Ativa
        Caricamento = False
        M_Conjuntos.AssegnaDaDezJogoPanelFiltroEstConjuntosExce()
        M_Conjuntos.AssegnaDaDezJogoPanelFiltroEstConjuntosSomas()

        ' Rebuilds the lists from Conjuntos and selects the first set and group when nothing was
        ' selected before.
        AssegnaConjunto()
    End Sub

    Private Sub ConjuntosChaves_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close whose reason is UserClosing is turned into a hide. Other reasons, such as
        ' application shutdown, let the form close.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub ConjuntosChaves_Move(sender As Object, e As EventArgs) Handles Me.Move, Me.Resize
        ' While the form is not visible, for example when Load sets Location, a Move must not
        ' overwrite the position and size that were read from the registry.
        If Me.Visible Then
            Conjuntos.FormX = Me.Left
            Conjuntos.FormY = Me.Top
            Conjuntos.FormW = Me.Width
            Conjuntos.FormH = Me.Height
        End If
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Hide()
    End Sub

#Region "Dati"

    ''' <summary>
    ''' Returns -1 when there are no sets or when the list has no selection. Otherwise it relies on
    ''' item K of ListBoxConjuntos being set K of the array.
    ''' </summary>
    Function ConjSel() As Integer
        If IsNothing(Conjuntos.Conjuntos) Then Return -1
        Return ListBoxConjuntos.SelectedIndex
    End Function

    ''' <summary>
    ''' Returns -1 when no set is selected or the selected set has no groups, so callers can index
    ''' Grupos whenever the result is 0 or more.
    ''' </summary>
    Function GrupoSel() As Integer
        Dim C As Integer = ConjSel()
        If C < 0 OrElse IsNothing(Conjuntos.Conjuntos(C).Grupos) Then Return -1
        Return ListBoxGrupos.SelectedIndex
    End Function

    ''' <summary>
    ''' Gives set C the empty lists the filter routines read.
    ''' </summary>
    Shared Sub InizializzaConjunto(C As Integer)
        ' Only fields that are Nothing are filled, so calling this again on every refresh leaves
        ' existing lists and strings unchanged.
        With Conjuntos.Conjuntos(C)
            If IsNothing(.ListExcecoes) Then .ListExcecoes = New List(Of Integer)
            If IsNothing(.ListSomasQuantidades) Then .ListSomasQuantidades = New List(Of Integer)
            If IsNothing(.ListQuantidadeDeGruposQuantidade) Then .ListQuantidadeDeGruposQuantidade = New List(Of Integer)
            If IsNothing(.Limitacoes.ListaLimitacoes) Then .Limitacoes.ListaLimitacoes = New List(Of TipoConjuntoLimitacoes)
            If IsNothing(.StringaExcecoes) Then .StringaExcecoes = ""
            If IsNothing(.StringaSomasQuantidades) Then .StringaSomasQuantidades = ""
            If IsNothing(.StringaQuantidadeDeGruposQuantidade) Then .StringaQuantidadeDeGruposQuantidade = ""
        End With
    End Sub

    ''' <summary>
    ''' Text such as "2&gt;4,7" as the sorted values 2,3,4,7, each once.
    ''' </summary>
    Shared Sub RiempiLista(L As List(Of Integer), S As String)
        L.Clear()
        ' Spaces are removed first, so "2 > 4, 7" reads like "2>4,7". Empty pieces from ",," are
        ' dropped, and pieces the helper cannot read (Nothing) are skipped.
        For Each Pezzo As String In S.Replace(" ", "").Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
            Dim Ar() As Integer = M_Conjuntos_QuantidadesDeGrupos.RitornaArrayDaValoreQuantidadeDeGrupos(Pezzo)
            If Not IsNothing(Ar) Then
                For Each V As Integer In Ar
                    If Not L.Contains(V) Then L.Add(V)
                Next
            End If
        Next
        ' For "7,2>4,3" the helper gives 7, then 2,3,4, then 3 again. Duplicates are dropped and
        ' the sort leaves 2,3,4,7.
        L.Sort()
    End Sub

    ''' <summary>
    ''' Recomputes every flag the filter reads from the edited data: a group is active when it
    ''' has numbers (AttivoNumeriCond) and at least one allowed count; the exception, sum and
    ''' group-quantity rules are on when their lists are not empty; the limits are rebuilt by
    ''' ControllaConjuntosLimitacoes. Returns True when any set has something active.
    ''' </summary>
    Public Function ControllaGruposConjuntosAtivos() As Boolean
        Dim Ativo As Boolean = False
        If Not IsNothing(Conjuntos.Conjuntos) Then
            For C As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                ' The lists must exist before RiempiLista clears and refills them below.
                InizializzaConjunto(C)
                If Not IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
                    For G As Integer = 0 To Conjuntos.Conjuntos(C).Grupos.Length - 1
                        With Conjuntos.Conjuntos(C).Grupos(G)
                            Dim N As Integer = 0
                            For Each V As Byte In .NumeriCond
                                If V > 0 Then N += 1
                            Next
                            .AttivoNumeriCond = N > 0
                            Dim Q As Boolean = False
                            ' Only counts from 0 to the number of chosen numbers matter, because a
                            ' game cannot hold more of a group's numbers than the group has. Min
                            ' also keeps K inside QuantitaCond. With 3 numbers, only codes 0 to 3
                            ' are read, so a group whose allowed counts all lie above 3 is
                            ' inactive. A code of 2 (exception) also makes Q true.
                            For K As Integer = 0 To Math.Min(N, .QuantitaCond.Length - 1)
                                If .QuantitaCond(K) > 0 Then Q = True
                            Next
                            .Attivo = .AttivoNumeriCond And Q
                            .AttivoLimite = .Attivo
                            If .Attivo Then Ativo = True
                        End With
                    Next
                End If
                With Conjuntos.Conjuntos(C)
                    RiempiLista(.ListExcecoes, .StringaExcecoes)
                    .AttivaRegra = .ListExcecoes.Count > 0
                    RiempiLista(.ListSomasQuantidades, .StringaSomasQuantidades)
                    ' Sums and group quantities need groups to count in, so text alone does not
                    ' switch them on. Exceptions need only their list.
                    .AtivoSomas = .ListSomasQuantidades.Count > 0 And Not IsNothing(.Grupos)
                    ' Fills ListQuantidadeDeGruposQuantidade for set C before its count is checked
                    ' on the next line.
                    M_Conjuntos_QuantidadesDeGrupos.AssegnaListQuantidadeDeGruposQuantidadesConjunto(C)
                    .AtivoQuantidadesDeGrupos = .ListQuantidadeDeGruposQuantidade.Count > 0 And Not IsNothing(.Grupos)
                    If .AttivaRegra Or .AtivoSomas Or .AtivoQuantidadesDeGrupos Then Ativo = True
                End With
            Next
            ' The limits are checked once, after all sets, and can switch Ativo on even when no
            ' group or rule above did.
            If M_Conjuntos_Limitacoes.ControllaConjuntosLimitacoes() Then Ativo = True
        End If
        ' With no sets at all the global flag ends False.
        Conjuntos.Attivo = Ativo
        Return Ativo
    End Function

    ''' <summary>
    ''' Called for each number when the numbers in play change: a locked number (ArrayDezLF 0)
    ''' leaves every group of every set.
    ''' </summary>
    Public Sub AssegnaCondSecondoDezenasConjuntos(ByVal N1 As Byte)
        ' Only a locked number is removed. A number that becomes free again is not put back into
        ' any group. NumeriCond and ArrayDezLF use the same slot for the same number.
        If ArrayDezLF(N1) = 0 AndAlso Not IsNothing(Conjuntos.Conjuntos) Then
            For C As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                If Not IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
                    For G As Integer = 0 To Conjuntos.Conjuntos(C).Grupos.Length - 1
                        Conjuntos.Conjuntos(C).Grupos(G).NumeriCond(N1) = 0
                    Next
                End If
            Next
        End If
        ' The view is refreshed whether or not a group changed, so locked numbers turn gray at
        ' once.
        AssegnaConjunto()
    End Sub

    ''' <summary>
    ''' Edits that can change what the filter does end here. Renaming a set only marks the data
    ''' changed, because the name plays no part in the flags.
    ''' </summary>
    Sub Modificato()
        SistemaModificatoLF = True
        ControllaGruposConjuntosAtivos()
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaConjuntos()
    End Sub

#End Region

#Region "Visualizzazione"

    ''' <summary>
    ''' Shows Conjuntos again: the list of sets, the selected set's rules and groups, and the
    ''' selected group's numbers and counts. The selections are kept where possible.
    ''' </summary>
    Public Sub AssegnaConjunto()
        ' The selections are read before the list is cleared, because clearing resets
        ' SelectedIndex to -1.
        Dim C As Integer = ListBoxConjuntos.SelectedIndex
        Dim G As Integer = ListBoxGrupos.SelectedIndex
        Caricamento = True
        ListBoxConjuntos.Items.Clear()
        If Not IsNothing(Conjuntos.Conjuntos) Then
            For K As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                InizializzaConjunto(K)
                ListBoxConjuntos.Items.Add(TitoloConjunto(K))
            Next
            If C < 0 Then C = 0
            ' The old index is clamped. After the last of three sets (index 2) is deleted,
            ' Math.Min(2, 1) selects the new last set.
            ListBoxConjuntos.SelectedIndex = Math.Min(C, Conjuntos.Conjuntos.Length - 1)
        End If
        Caricamento = False
        ' The group index saved above is passed on, so editing a group keeps it selected.
        MostraConjunto(G)
    End Sub

    Function TitoloConjunto(K As Integer) As String
        Return (K + 1) & " - " & Conjuntos.Conjuntos(K).Nome
    End Function

    ''' <summary>
    ''' G is the group to select. It is clamped like the set index, and a negative value becomes the
    ''' first group.
    ''' </summary>
    Sub MostraConjunto(G As Integer)
        Dim C As Integer = ConjSel()
        Caricamento = True
        ListBoxGrupos.Items.Clear()
        If C >= 0 Then
            TextBoxNome.Text = Conjuntos.Conjuntos(C).Nome
            TextBoxExcecoes.Text = Conjuntos.Conjuntos(C).StringaExcecoes
            TextBoxSomas.Text = Conjuntos.Conjuntos(C).StringaSomasQuantidades
            TextBoxQuantidadeGrupos.Text = Conjuntos.Conjuntos(C).StringaQuantidadeDeGruposQuantidade
            If Not IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
                For K As Integer = 0 To Conjuntos.Conjuntos(C).Grupos.Length - 1
                    ListBoxGrupos.Items.Add(TitoloGrupo(C, K))
                Next
                If G < 0 Then G = 0
                ListBoxGrupos.SelectedIndex = Math.Min(G, Conjuntos.Conjuntos(C).Grupos.Length - 1)
            End If
        Else
            TextBoxNome.Text = ""
            TextBoxExcecoes.Text = ""
            TextBoxSomas.Text = ""
            TextBoxQuantidadeGrupos.Text = ""
        End If
        ' With no set, every control that edits a set is disabled, and only ButtonNovoConjunto
        ' stays usable.
        Dim Attivo As Boolean = C >= 0
        TextBoxNome.Enabled = Attivo
        TextBoxExcecoes.Enabled = Attivo
        TextBoxSomas.Enabled = Attivo
        TextBoxQuantidadeGrupos.Enabled = Attivo
        ButtonLimitacoes.Enabled = Attivo
        ButtonExcluirConjunto.Enabled = Attivo
        ButtonNovoGrupo.Enabled = Attivo
        Caricamento = False
        ' Number and count cells are always redrawn, even when the set has no groups; GrupoSel
        ' then gives -1 and everything is gray.
        MostraGrupo()
    End Sub

    ''' <summary>
    ''' "Grupo 2: 3,7,12" lists the group's numbers.
    ''' </summary>
    Function TitoloGrupo(C As Integer, G As Integer) As String
        Dim L As New List(Of String)
        For K As Integer = 0 To Conjuntos.Conjuntos(C).Grupos(G).NumeriCond.Length - 1
            ' Slot K is shown as number K + 1. A group with no numbers gives "Grupo 1: " with
            ' nothing after the colon.
            If Conjuntos.Conjuntos(C).Grupos(G).NumeriCond(K) > 0 Then L.Add(Format(K + 1, ""))
        Next
        Return "Grupo " & G + 1 & ": " & String.Join(",", L.ToArray)
    End Function

    ''' <summary>
    ''' 25 number cells, 5 by 5, named "D" &amp; slot.
    ''' </summary>
    Sub DisegnaDezenas()
        ' Only Load calls this. Clearing first keeps a second call from adding duplicate cells.
        PanelDezenas.Controls.Clear()
        For K As Integer = 0 To 24
            Dim L As New Label
            L.Name = "D" & K
            L.AccessibleName = K
            L.Text = K + 1
            L.Size = New Size(30, 30)
            ' Slot K goes to column K Mod 5 and row K \ 5. Slot 12 (number 13) sits at (64, 64).
            L.Location = New Point((K Mod 5) * 32, (K \ 5) * 32)
            L.BorderStyle = BorderStyle.FixedSingle
            L.TextAlign = ContentAlignment.MiddleCenter
            AddHandler L.Click, AddressOf LDezena_Click
            PanelDezenas.Controls.Add(L)
        Next
    End Sub

    ''' <summary>
    ''' Colours the selected group's numbers (Tomato chosen, Bisque free, LightGray locked) and
    ''' rebuilds its count cells 0 to the number of chosen numbers.
    ''' </summary>
    Sub MostraGrupo()
        Dim C As Integer = ConjSel()
        Dim G As Integer = GrupoSel()
        ButtonExcluirGrupo.Enabled = G >= 0
        For K As Integer = 0 To 24
            Dim L As Control = PanelDezenas.Controls("D" & K)
            ' A locked number is gray and cannot be clicked even in a group that is selected.
            ' LDezena_Click also refuses it.
            If G < 0 Or ArrayDezLF(K) = 0 Then
                L.BackColor = Color.LightGray
                L.Cursor = Cursors.Default
            Else
                L.BackColor = If(Conjuntos.Conjuntos(C).Grupos(G).NumeriCond(K) > 0, Color.Tomato, Color.Bisque)
                L.Cursor = Cursors.Hand
            End If
        Next

        ' The count cells are recreated on every refresh, so each gets its own Click handler and
        ' none is left from an earlier group.
        PanelQuantita.Controls.Clear()
        If G < 0 Then Exit Sub
        Dim N As Integer = 0
        For Each V As Byte In Conjuntos.Conjuntos(C).Grupos(G).NumeriCond
            If V > 0 Then N += 1
        Next
        Dim X As Integer = 0
        For K As Integer = 0 To Conjuntos.Conjuntos(C).Grupos(G).QuantitaCond.Length - 1
            Dim Lt As New Label
            Lt.Text = K
            Lt.Size = New Size(24, 16)
            Lt.Location = New Point(X, 0)
            Lt.TextAlign = ContentAlignment.MiddleCenter
            PanelQuantita.Controls.Add(Lt)

            Dim L As New Label
            L.AccessibleName = K
            L.Size = New Size(24, 22)
            L.Location = New Point(X, 17)
            L.BorderStyle = BorderStyle.FixedSingle
            ' A cell is drawn for every count up to the array length, but only counts 0 to N can
            ' be clicked. With 3 numbers and DezJogo 15 there are 16 cells, 0 to 3 active and 4 to
            ' 15 gray. The gray cells keep any code they already hold, and the active check
            ' ignores them.
            If K <= N Then
                L.BackColor = ColoreQuantita(Conjuntos.Conjuntos(C).Grupos(G).QuantitaCond(K))
                L.Cursor = Cursors.Hand
                AddHandler L.Click, AddressOf LQuantita_Click
            Else
                L.BackColor = Color.LightGray
            End If
            PanelQuantita.Controls.Add(L)
            X += 26
        Next
    End Sub

    ''' <summary>
    ''' The colours follow the click cycle: 0 Bisque, 1 Tomato, 2 Yellow. Any other value also shows
    ''' Bisque.
    ''' </summary>
    Shared Function ColoreQuantita(V As Byte) As Color
        Select Case V
            Case 1
                Return Color.Tomato
            Case 2
                Return Color.Yellow
            Case Else
                Return Color.Bisque
        End Select
    End Function

#End Region

#Region "Eventi"

    Private Sub ListBoxConjuntos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxConjuntos.SelectedIndexChanged
        If Caricamento Then Exit Sub
        ' Picking another set always starts from its first group.
        MostraConjunto(0)
    End Sub

    Private Sub ListBoxGrupos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxGrupos.SelectedIndexChanged
        If Caricamento Then Exit Sub
        MostraGrupo()
    End Sub

    Private Sub ButtonNovoConjunto_Click(sender As Object, e As EventArgs) Handles ButtonNovoConjunto.Click
        Dim C As Integer
        If IsNothing(Conjuntos.Conjuntos) Then
            ReDim Conjuntos.Conjuntos(0)
        Else
            ' The array grows by one. The new element's fields keep their defaults until they are
            ' set below.
            ReDim Preserve Conjuntos.Conjuntos(Conjuntos.Conjuntos.Length)
        End If
        C = Conjuntos.Conjuntos.Length - 1
        Conjuntos.Conjuntos(C).Nome = "Conjunto " & C + 1
        Conjuntos.Conjuntos(C).Grupos = Nothing
        Conjuntos.Conjuntos(C).El = 0
        InizializzaConjunto(C)
        ' The selection is set under the flag, so MostraConjunto runs once, explicitly, on the
        ' next lines.
        Caricamento = True
        ListBoxConjuntos.Items.Add(TitoloConjunto(C))
        ListBoxConjuntos.SelectedIndex = C
        Caricamento = False
        MostraConjunto(0)
        Modificato()
    End Sub

    Private Sub ButtonExcluirConjunto_Click(sender As Object, e As EventArgs) Handles ButtonExcluirConjunto.Click
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        ' Anything other than OK leaves the set in place.
        If MsgBox("Excluir o conjunto """ & Conjuntos.Conjuntos(C).Nome & """?", vbOKCancel + vbQuestion) <> MsgBoxResult.Ok Then Exit Sub
        ' The last set is removed by setting the array to Nothing, not to an empty array, because
        ' every reader here tests for Nothing.
        If Conjuntos.Conjuntos.Length = 1 Then
            Conjuntos.Conjuntos = Nothing
        Else
            ' Later sets move down one place before the array is trimmed. Deleting index 1 of 4
            ' copies 2 to 1 and 3 to 2, leaving length 3.
            For K As Integer = C To Conjuntos.Conjuntos.Length - 2
                Conjuntos.Conjuntos(K) = Conjuntos.Conjuntos(K + 1)
            Next
            ReDim Preserve Conjuntos.Conjuntos(Conjuntos.Conjuntos.Length - 2)
        End If
        ' The old index is kept and clamped, so the set that moved into the deleted one's place
        ' becomes selected.
        AssegnaConjunto()
        Modificato()
    End Sub

    Private Sub ButtonNovoGrupo_Click(sender As Object, e As EventArgs) Handles ButtonNovoGrupo.Click
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        Dim G As Integer
        If IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
            ReDim Conjuntos.Conjuntos(C).Grupos(0)
        Else
            ReDim Preserve Conjuntos.Conjuntos(C).Grupos(Conjuntos.Conjuntos(C).Grupos.Length)
        End If
        G = Conjuntos.Conjuntos(C).Grupos.Length - 1
        ' 25 slots, 0 to 24, one per number. Counts run from 0 to DezJogo. All codes start at 0,
        ' so the new group stays inactive until it gets numbers and an allowed count.
        ReDim Conjuntos.Conjuntos(C).Grupos(G).NumeriCond(24)
        ReDim Conjuntos.Conjuntos(C).Grupos(G).QuantitaCond(DezJogo)
        Conjuntos.Conjuntos(C).Grupos(G).FiltroPers = ""
        ' El is set to the new group's index, and MostraConjunto(G) selects it.
        Conjuntos.Conjuntos(C).El = G
        MostraConjunto(G)
        Modificato()
    End Sub

    Private Sub ButtonExcluirGrupo_Click(sender As Object, e As EventArgs) Handles ButtonExcluirGrupo.Click
        Dim C As Integer = ConjSel()
        Dim G As Integer = GrupoSel()
        If G < 0 Then Exit Sub
        ' As with sets, removing the only group leaves Grupos as Nothing, and the later groups
        ' move down one place.
        If Conjuntos.Conjuntos(C).Grupos.Length = 1 Then
            Conjuntos.Conjuntos(C).Grupos = Nothing
        Else
            For K As Integer = G To Conjuntos.Conjuntos(C).Grupos.Length - 2
                Conjuntos.Conjuntos(C).Grupos(K) = Conjuntos.Conjuntos(C).Grupos(K + 1)
            Next
            ReDim Preserve Conjuntos.Conjuntos(C).Grupos(Conjuntos.Conjuntos(C).Grupos.Length - 2)
        End If
        Conjuntos.Conjuntos(C).El = If(IsNothing(Conjuntos.Conjuntos(C).Grupos), 0, Conjuntos.Conjuntos(C).Grupos.Length - 1)
        ' Passing the deleted index selects the group that moved into its place. When the last
        ' group was deleted, the index is clamped to the new last group.
        MostraConjunto(G)
        Modificato()
    End Sub

    Sub LDezena_Click(sender As Object, e As EventArgs)
        Dim C As Integer = ConjSel()
        Dim G As Integer = GrupoSel()
        Dim K As Integer = Val(sender.AccessibleName)
        If G < 0 OrElse ArrayDezLF(K) = 0 Then Exit Sub
        With Conjuntos.Conjuntos(C).Grupos(G)
            ' Toggles the slot between 0 and 1. Locked numbers and a missing group were already
            ' rejected above.
            .NumeriCond(K) = If(.NumeriCond(K) > 0, CByte(0), CByte(1))
        End With
        ' The title is replaced in place under the flag, so the list's change event cannot trigger
        ' a second refresh.
        Caricamento = True
        ListBoxGrupos.Items(G) = TitoloGrupo(C, G)
        ListBoxGrupos.SelectedIndex = G
        Caricamento = False
        ' The count cells must be rebuilt because N changed. Adding a fourth number makes count
        ' cell 4 clickable.
        MostraGrupo()
        Modificato()
    End Sub

    ''' <summary>
    ''' Each click moves the count's code on: not allowed (0), allowed (1), exception (2).
    ''' </summary>
    Sub LQuantita_Click(sender As Object, e As EventArgs)
        Dim C As Integer = ConjSel()
        Dim G As Integer = GrupoSel()
        If G < 0 Then Exit Sub
        Dim K As Integer = Val(sender.AccessibleName)
        With Conjuntos.Conjuntos(C).Grupos(G)
            ' Only the clicked cell is recoloured. The panel is not rebuilt, so the sender and the
            ' other cells stay as they are.
            .QuantitaCond(K) = CByte((.QuantitaCond(K) + 1) Mod 3)
            sender.BackColor = ColoreQuantita(.QuantitaCond(K))
        End With
        Modificato()
    End Sub

    Private Sub TextBoxNome_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNome.TextChanged
        If Caricamento Then Exit Sub
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        Conjuntos.Conjuntos(C).Nome = TextBoxNome.Text
        ' Without the flag, the list's change event would call MostraConjunto(0). That would
        ' rewrite TextBoxNome while it is being typed in and reset the group selection.
        Caricamento = True
        ListBoxConjuntos.Items(C) = TitoloConjunto(C)
        ListBoxConjuntos.SelectedIndex = C
        Caricamento = False
        SistemaModificatoLF = True
    End Sub

    Private Sub TextBoxSomas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxSomas.KeyPress
        Select Case Asc(e.KeyChar)
            ' Only digits, backspace, space, ">" and "," can be typed.
            Case 48 To 57, 8, 32, 62, 44
            Case Else
                ' Replacing the key with Chr(0) drops it, so ">" and "," remain the only
                ' separators that RiempiLista has to read.
                e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub TextBoxSomas_Validated(sender As Object, e As EventArgs) Handles TextBoxSomas.Validated
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        ' The text is saved without spaces. Modificato runs only when the value really differs, so
        ' leaving the box unedited does not mark the data changed.
        If Conjuntos.Conjuntos(C).StringaSomasQuantidades <> TextBoxSomas.Text.Replace(" ", "") Then
            Conjuntos.Conjuntos(C).StringaSomasQuantidades = TextBoxSomas.Text.Replace(" ", "")
            Modificato()
        End If
    End Sub

    Private Sub TextBoxExcecoes_Click(sender As Object, e As EventArgs) Handles TextBoxExcecoes.Click
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        ConjuntoExcecoes.Conj2 = C
        ConjuntoExcecoes.StringaRegra = Conjuntos.Conjuntos(C).StringaExcecoes
        ' Only OK writes the string back, so Cancel keeps the old exceptions. The text box just
        ' shows the result of the dialog.
        If ConjuntoExcecoes.ShowDialog() = DialogResult.OK Then
            Conjuntos.Conjuntos(C).StringaExcecoes = ConjuntoExcecoes.StringaRegra
            TextBoxExcecoes.Text = Conjuntos.Conjuntos(C).StringaExcecoes
            Modificato()
        End If
        ' The dialog is disposed after each use, so the next click starts it again from the values
        ' set just before ShowDialog.
        ConjuntoExcecoes.Dispose()
    End Sub

    Private Sub TextBoxQuantidadeGrupos_Click(sender As Object, e As EventArgs) Handles TextBoxQuantidadeGrupos.Click
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        If IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
            MsgBox("Não tem Grupos no conjunto!", vbInformation)
            Exit Sub
        End If
        ' The download runs modally and this handler resumes after it. If Sorteios is still
        ' Nothing, the quantity dialog is not opened.
        If IsNothing(Sorteios) Then
            AssegnaSorteios.FormArrivo = Me.Name
            AssegnaSorteios.ShowDialog()
            If IsNothing(Sorteios) Then Exit Sub
        End If
        ConjuntoQuantidadeDeGrupos.NumeroConjunto = C
        ConjuntoQuantidadeDeGrupos.ProArQuantidades = Conjuntos.Conjuntos(C).StringaQuantidadeDeGruposQuantidade
        ' Only OK stores the new quantities string. Any other result leaves the set unchanged.
        If ConjuntoQuantidadeDeGrupos.ShowDialog() = DialogResult.OK Then
            Conjuntos.Conjuntos(C).StringaQuantidadeDeGruposQuantidade = ConjuntoQuantidadeDeGrupos.ProArQuantidades
            TextBoxQuantidadeGrupos.Text = Conjuntos.Conjuntos(C).StringaQuantidadeDeGruposQuantidade
            Modificato()
        End If
        ConjuntoQuantidadeDeGrupos.Dispose()
    End Sub

    Private Sub ButtonLimitacoes_Click(sender As Object, e As EventArgs) Handles ButtonLimitacoes.Click
        Dim C As Integer = ConjSel()
        If C < 0 Then Exit Sub
        If IsNothing(Conjuntos.Conjuntos(C).Grupos) Then
            MsgBox("Não tem Grupos no conjunto!", vbInformation)
            Exit Sub
        End If
        ConjuntoLimitacoes.NConjunto = C
        ConjuntoLimitacoes.ShowDialog()
        ConjuntoLimitacoes.Dispose()
        ' Modificato runs however the dialog closed, so ControllaConjuntosLimitacoes rebuilds the
        ' limits from whatever the dialog left in Conjuntos.
        Modificato()
    End Sub

    ''' <summary>
    ''' Same flow as the other statistics filters: the box edits ListaFiltrosEstGeral, OK with
    ''' entries turns the filter on, any other close clears it.
    ''' </summary>
    Private Sub ButtonFiltroEstConjuntosExce_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstConjuntosExce.Click
        ' The box needs draws and active sets, so it is not opened at all when
        ' ProntoPerEstatistica fails.
        If Not ProntoPerEstatistica() Then Exit Sub
        FiltroEstConjuntosExce = M_Trios.ApreBoxFiltroEst(FiltroEstConjuntosExce, "Conjuntos Exceções", CbAtivarFiltroEstConjuntosExce)
        ' The data is marked changed on every return from the box, whether or not anything in it
        ' was changed.
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaConjuntos()
    End Sub

    Private Sub ButtonFiltroEstConjuntosSomas_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstConjuntosSomas.Click
        If Not ProntoPerEstatistica() Then Exit Sub
        FiltroEstConjuntosSomas = M_Trios.ApreBoxFiltroEst(FiltroEstConjuntosSomas, "Conjuntos Somas", CbAtivarFiltroEstConjuntosSomas)
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaConjuntos()
    End Sub

    ''' <summary>
    ''' The statistics of the sets need draws and at least one set with groups.
    ''' </summary>
    Function ProntoPerEstatistica() As Boolean
        ' Draws are checked first, so the sets are not recomputed when there are no draws.
        If IsNothing(Sorteios) Then
            MsgBox("Baixar os sorteios!", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' ControllaGruposConjuntosAtivos also refreshes every active flag as a side effect. Its
        ' True result can come from exception, sum, quantity or limit rules as well as from
        ' groups.
        If Not ControllaGruposConjuntosAtivos() OrElse IsNothing(Conjuntos.Conjuntos) Then
            MsgBox("Criar pelo menos um grupo ativo nos conjuntos!", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub CbAtivarFiltroEstConjuntosExce_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstConjuntosExce.CheckedChanged
        ' During Load the checkbox is set from the filter, so the guard keeps that from being
        ' written back.
        If Caricamento Then Exit Sub
        FiltroEstConjuntosExce.Ativa = CbAtivarFiltroEstConjuntosExce.Checked
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaConjuntos()
    End Sub

    Private Sub CbAtivarFiltroEstConjuntosSomas_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstConjuntosSomas.CheckedChanged
        ' Ticking or clearing the box only switches the filter on or off; its list of values stays
        ' as it is.
        If Caricamento Then Exit Sub
        FiltroEstConjuntosSomas.Ativa = CbAtivarFiltroEstConjuntosSomas.Checked
        M_AsteriscoTabControls.M_VerificaAsteriscoAbaConjuntos()
    End Sub

#End Region
End Class
