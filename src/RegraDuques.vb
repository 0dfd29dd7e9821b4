''' <summary>
''' Lets the user choose which counts of exceptions among the active duo filters of M_Duques are
''' accepted, and shows how many past draws had each count. Load copies the saved choices into
''' ArQuantita and builds one header label and one cell label per slot. It then colors the cells by
''' how many duos are active, and fills each cell with its draw count and hover text. Cells are
''' looked up later by the names "L0", "L1" and so on, so they must be built before they are colored
''' or filled. Clicking a live cell toggles its slot, and only Ok copies the choices back and lists
''' them on Lotofacil.LabelRegraDuques.
''' </summary>
Public Class RegraDuques
    ''' <summary>
    ''' Working copy of M_Duques.RegraDuquesAr.Quantita. It is written back only in ButtonOk_Click,
    ''' so closing with Fechar leaves the saved choices as they were.
    ''' </summary>
    Dim ArQuantita As Byte()

    Private Sub RegraDuques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AssegnaAr()
        DisegnaQuantidade()
        AssegnaQuantidade()
        AssegnaValoriRegra()
    End Sub

    Sub AssegnaAr()
        ' ArQuantita gets the same length as the saved array, so slot K here maps to slot K there
        ' when Ok writes back.
        ReDim ArQuantita(M_Duques.RegraDuquesAr.Quantita.Length - 1)

        For K As Byte = 0 To M_Duques.RegraDuquesAr.Quantita.Length - 1
            ArQuantita(K) = M_Duques.RegraDuquesAr.Quantita(K)
        Next K

    End Sub

    Sub AssegnaValoriRegra()
        Dim ValQuantRegra As Byte

        ' With no draws loaded, the cells get no count and no hover handlers, and
        ' ButtonEstatistica keeps its designed state.
        If IsNothing(Sorteios) = True Then Exit Sub

        ' Slot n counts the draws that had n exceptions among the active duos.
        Dim Ar(ArQuantita.Length - 1) As Integer

        For K1 As Integer = 0 To Sorteios.Length - 1

            ' Each K2 starts a window of two consecutive columns, and ArNumeriPari(K2) counts its
            ' even numbers (0 to 2). With 15 columns that gives 14 windows, K2 = 0 to 13.
            Dim ArNumeriPari(Sorteios(K1).Colonna.Length - 2) As Byte
            For K2 As Byte = 0 To Sorteios(K1).Colonna.Length - 2
                For K3 As Byte = K2 To K2 + 1
                    If Sorteios(K1).Colonna(K3) Mod 2 = 0 Then ArNumeriPari(K2) += 1
                Next K3
            Next K2

            ' Reset for each draw, so each draw adds exactly one to the slot of its own exception
            ' count.
            ValQuantRegra = 0

            ' The loop stops at the shorter of the duo list and the window list, so duo K is
            ' always matched with window K of the same draw.
            For K As Byte = 0 To Math.Min(M_Duques.Duques.Duques.Length, ArNumeriPari.Length) - 1
                If M_Duques.Duques.Duques(K).Ativo = True Then
                    ' A window is an exception when its even count is a quantity left unselected
                    ' (0) in that duo's filter. Inactive duos never count.
                    If M_Duques.Duques.Duques(K).Quantidade(ArNumeriPari(K)) = 0 Then ValQuantRegra += 1
                End If
            Next K
            ' A count beyond the last slot is dropped rather than stored. Example: two active duos
            ' whose windows both fall on unselected quantities give 2, adding one to Ar(2).
            If ValQuantRegra <= Ar.Length - 1 Then Ar(ValQuantRegra) += 1
        Next K1

        For X As Byte = 0 To Ar.Length - 1
            Dim Laxc As Label = New Label
            Laxc = PanelQuantidade.Controls("L" & X)
            Laxc.Text = Ar(X)
            ' The hover text is kept on the cell itself, in AccessibleDescription, and the
            ' MouseEnter handler shows it.
            Laxc.AccessibleDescription = ScriveToolTipTextRegra(X, Val(Laxc.Text))
            AddHandler Laxc.MouseEnter, AddressOf MouseSopraLabelRegra_MouseEnter
            AddHandler Laxc.MouseLeave, AddressOf MouseEsceDaLabelRegra_MouseLeave
        Next X

        ButtonEstatistica.Enabled = False

    End Sub

    ''' <summary>
    ''' Builds the hover text for slot X with V draws, choosing singular or plural for each word.
    ''' Example: X = 2 and V = 1 give "   Em 1 concurso teve 2 exceções ( linhas ), onde ..."; V = 0
    ''' switches to the "nenhum concurso" wording.
    ''' </summary>
    Function ScriveToolTipTextRegra(ByVal X As Byte, ByVal V As Integer) As String
        Dim Ar As String = ""
        Dim St1 As String
        Dim St2 As String
        Dim St3 As String
        If V = 1 Then
            St1 = "concurso"
        Else
            St1 = "concursos"
        End If

        If X = 1 Then
            St2 = " exceção"
            St3 = " ( linha ), "
        Else
            St2 = " exceções"
            St3 = " ( linhas ), "
        End If

        If V > 0 Then
            Ar = "   Em " & V & " " & St1 & " teve " & X & St2 & St3 & _
                  "onde a quantidade de dezenas por linha caiu fora das quantidades selecionadas"
        Else
            Ar = "   Em nenhum concurso teve " & X & St2 & St3 & _
                  "onde a quantidade de dezenas por linha caiu fora das quantidades selecionadas"
        End If

        Return Ar

    End Function

    Sub MouseEsceDaLabelRegra_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        LabelDescrizioneRegra.Text = ""
    End Sub

    Sub MouseSopraLabelRegra_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Q As Byte
        ' AccessibleName holds the slot index set in DisegnaQuantidade, so the cell is found by
        ' its name and its stored text is shown.
        Q = Val(sender.AccessibleName)
        Dim LXC As Label = New Label

        LXC = PanelQuantidade.Controls("L" & Q)

        LabelDescrizioneRegra.Text = LXC.AccessibleDescription

    End Sub

    Sub DisegnaQuantidade()
        Dim Ytoop As Integer = 1
        Dim HLabelToop As Integer = 25
        Dim Xtoop As Integer = 1

        Dim Yrettangolo As Integer = Ytoop + HLabelToop
        Dim WQuantita As Integer = 35
        Dim HQuantita As Integer = 25
        Dim DistanzaTraQuantita As Integer = 2

        ' Each slot is a column 37 px wide: a header label with the slot number at y 1, and the
        ' clickable cell below it at y 26. Slot 2 starts at x = 1 + 2 × 37 = 75.
        For K = 0 To ArQuantita.Length - 1
            Dim Lt As Label = New Label
            Lt.Name = "Lt" & K
            Lt.Text = K
            Lt.Size = New Size(WQuantita, HLabelToop)
            Lt.Location = New Point(Xtoop, Ytoop)
            Lt.AutoSize = False
            Lt.BorderStyle = BorderStyle.None
            Lt.BackColor = Color.Transparent
            Lt.TextAlign = ContentAlignment.MiddleCenter
            PanelQuantidade.Controls.Add(Lt)

            Dim L As Label = New Label

            L.Name = "L" & K
            ' The index is kept in AccessibleName because the click and hover handlers receive
            ' only the sender.
            L.AccessibleName = K
            L.Size = New Size(WQuantita, HQuantita)
            L.Location = New Point(Xtoop, Yrettangolo)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            L.TextAlign = ContentAlignment.MiddleCenter
            AddHandler L.Click, AddressOf LPosizione_Click
            PanelQuantidade.Controls.Add(L)

            Xtoop = Xtoop + (WQuantita + DistanzaTraQuantita)
        Next K

    End Sub

    Sub LPosizione_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Gray marks a count that cannot occur with the active duos; AssegnaQuantidade holds those
        ' slots at 0.
        If sender.BackColor = Color.LightGray Then Exit Sub
        Dim Q As Byte = Val(sender.AccessibleName)

        ' 1 means the exception count is selected (Tomato), 0 means unselected (Bisque).
        If ArQuantita(Q) = 0 Then
            ArQuantita(Q) = 1
            sender.BackColor = Color.Tomato
            Exit Sub
        Else
            ArQuantita(Q) = 0
            sender.BackColor = Color.Bisque
        End If

    End Sub

    Sub AssegnaQuantidade()
        Dim Numbero_Posizioni_Filtro_attivi As Byte
        Numbero_Posizioni_Filtro_attivi = 0
        ' The number of active duos is the highest number of exceptions one draw can have.
        For K As Byte = 0 To M_Duques.Duques.Duques.Length - 1
            If M_Duques.Duques.Duques(K).Ativo = True Then Numbero_Posizioni_Filtro_attivi = Numbero_Posizioni_Filtro_attivi + 1
        Next K

        For K As Byte = 0 To ArQuantita.Length - 1
            Dim Ls As Label = New Label
            Ls = PanelQuantidade.Controls("L" & K)
            ' Only 0 to N exceptions are possible with N active duos. Cells beyond that are
            ' grayed and forced to 0. With no active duo, every cell is grayed.
            If K <= Numbero_Posizioni_Filtro_attivi And Numbero_Posizioni_Filtro_attivi <> 0 Then
                If ArQuantita(K) = 1 Then
                    Ls.BackColor = Color.Tomato
                Else
                    Ls.BackColor = Color.Bisque
                End If
                Ls.Cursor = Cursors.Hand
            Else
                Ls.BackColor = Color.LightGray
                ArQuantita(K) = 0
                Ls.Cursor = Cursors.Default
            End If

        Next K

    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click

        Lotofacil.LabelRegraDuques.Text = ""

        For K As Byte = 0 To ArQuantita.Length - 1
            ' Every slot is copied, so unselected and grayed slots are written back as 0 too.
            M_Duques.RegraDuquesAr.Quantita(K) = ArQuantita(K)

            If ArQuantita(K) = 1 Then
                Lotofacil.LabelRegraDuques.Text &= K & ","
            End If

        Next K

        ' Drops the trailing comma: slots 0 and 2 selected give "0,2," and then "0,2".
        If Lotofacil.LabelRegraDuques.Text <> "" Then
            Lotofacil.LabelRegraDuques.Text = Mid(Lotofacil.LabelRegraDuques.Text, 1, Lotofacil.LabelRegraDuques.Text.Length - 1)
        End If

        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegraDuques, Lotofacil.LabelRegraDuques.Text)

    End Sub

    Private Sub ButtonEstatistica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEstatistica.Click
        ' Tells AssegnaSorteios which form opened it before showing it.
        AssegnaSorteios.FormArrivo = Name
        AssegnaSorteios.Show()
    End Sub
End Class
