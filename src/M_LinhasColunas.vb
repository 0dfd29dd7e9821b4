''' <summary>
''' Filter "Quantidade de dezenas por Linhas e Colunas": the 5×5 grid has ten lines, rows 1 to 5
''' (1-5 … 21-25) and columns 1 to 5 (1-6-11-16-21 … 5-10-15-20-25). For each line the game holds
''' 0 to 5 numbers. LinhasColunas.Linhas(L).Colunas(Q) = 1 allows Q numbers in line L (L 0-4 the
''' rows, 5-9 the columns); a line with no selection places no limit.
''' </summary>
Module M_LinhasColunas

    ''' <summary>
    ''' Statistics filter built by BoxFiltroEstatisticas: one entry per key
    ''' "r1-r2-r3-r4-r5-c1-c2-c3-
    ''' c4-c5" (numbers per row, then per column) seen in the chosen draws.
    ''' </summary>
    Public FiltroEstLinhasColunas As TipoFiltroEstGeral

    ''' <summary>
    ''' Bundles the filter's name, key builder, initializer, checkbox and button for the four public
    ''' wrappers below. Attiva and Bottone are lambdas, so they read the controls each time they are
    ''' called.
    ''' </summary>
    Private ReadOnly FiltroEst As New FiltroEstChiave With {
        .Nome = "Linhas/Colunas",
        .Chiave = AddressOf ChiaveLinhasColunas,
        .Inizializza = AddressOf InizializzaLinhasColunas,
        .Attiva = Function() Lotofacil.CbAtivarFiltroEstLinhasColunas,
        .Bottone = Function() Lotofacil.ButtonFiltroEstLinhasColunas}

    ''' <summary>
    ''' Allocates 10 lines with 6 cells (counts 0 to 5) only where arrays are Nothing, so existing
    ''' selections survive. Both ControllaLinhaColunas and AssegnaValoriLinhasColunasDa call this
    ''' before they touch Linhas.
    ''' </summary>
    Private Sub InizializzaLinhasColunas()
        If IsNothing(LinhasColunas.Linhas) Then
            ReDim LinhasColunas.Linhas(9)
        End If
        For L As Byte = 0 To LinhasColunas.Linhas.Length - 1
            If IsNothing(LinhasColunas.Linhas(L).Colunas) Then
                ReDim LinhasColunas.Linhas(L).Colunas(5)
            End If
        Next
        FiltroEstChiave.InizializzaEst(FiltroEstLinhasColunas)
    End Sub

    ''' <summary>
    ''' Returns the numbers of Col in each line: indexes 0-4 the rows, 5-9 the columns. For the game
    ''' 1 to 15 this gives 5,5,5,0,0,3,3,3,3,3.
    ''' </summary>
    Public Function CalcolaLinhasColunas(Col() As Byte) As Byte()
        Dim Q(9) As Byte
        For k As Integer = 0 To Col.Length - 1
            ' Values must be 1 to 25. N \ 5 gives the row and 5 + N Mod 5 gives the column. For
            ' example, 13 gives N = 12, so row index 2 (11-15) and index 7 (3-8-13-18-23). Each
            ' number adds once to a row and once to a column.
            Dim N As Integer = Col(k) - 1
            Q(N \ 5) += 1
            Q(5 + (N Mod 5)) += 1
        Next
        Return Q
    End Function

    Private Function ChiaveLinhasColunas(Col() As Byte) As String
        Dim Q() As Byte = CalcolaLinhasColunas(Col)
        ' For the game 1 to 15, the key is "5-5-5-0-0-3-3-3-3-3".
        Return String.Join("-", Q)
    End Function

    ''' <summary>
    ''' Counter text of a statistics label as a number: an empty label counts 0, "12" gives 12.
    ''' </summary>
    Public Function CambiaV(Testo As String) As Integer
        If IsNothing(Testo) OrElse Trim(Testo) = "" Then Return 0
        ' Val reads the leading number of the text. Text with no leading digits gives 0.
        Return CInt(Val(Testo))
    End Function

    ''' <summary>
    ''' For the Click handler of ButtonFiltroEstLinhasColunas, the twin of
    ''' ButtonFiltroEstDezenasXLinhas_Click_Sub.
    ''' </summary>
    Public Sub ButtonFiltroEstLinhasColunas_Click_Sub()
        FiltroEst.Bottone_Click(FiltroEstLinhasColunas)
    End Sub

    Public Sub CreaFiltroEstLinhasColunas(SorI As Integer, SorF As Integer)
        FiltroEst.Crea(SorI, SorF)
    End Sub

    Public Function ElaboraFiltroEstatisticasLinhasColunas(ByVal Col() As Byte) As [Boolean]
        Return FiltroEst.Elabora(FiltroEstLinhasColunas, Col)
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstLinhasColunas()
        FiltroEst.AssegnaDaEstatisticaCarregada(FiltroEstLinhasColunas)
    End Sub

    Public Function ControllaLinhaColunas() As Boolean
        ' Runs first so that Linhas and every Colunas array exist before the loops.
        InizializzaLinhasColunas()
        LinhasColunas.Attivo = False
        For L As Byte = 0 To LinhasColunas.Linhas.Length - 1
            For Q As Byte = 0 To LinhasColunas.Linhas(L).Colunas.Length - 1
                ' Any selected cell in any line turns the filter on.
                If LinhasColunas.Linhas(L).Colunas(Q) > 0 Then LinhasColunas.Attivo = True
            Next
        Next
        Return LinhasColunas.Attivo
    End Function

    ''' <summary>
    ''' True keeps the game: each line with a selection must have the game's count selected.
    ''' </summary>
    Public Function ElaboraLinhasColunas(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If LinhasColunas.Attivo = True Then
            Dim Q() As Byte = CalcolaLinhasColunas(Col)
            For L As Byte = 0 To LinhasColunas.Linhas.Length - 1
                Dim Selezionate As Boolean = False
                For C As Byte = 0 To LinhasColunas.Linhas(L).Colunas.Length - 1
                    ' A line counts as constrained only if at least one of its six cells is
                    ' selected.
                    If LinhasColunas.Linhas(L).Colunas(C) > 0 Then Selezionate = True : Exit For
                Next
                ' Q(L) is at most 5 for distinct numbers from 1 to 25, so it fits the six cells.
                ' For example, if Linha 1 selects only {3}, the game 1 to 15 (Q(0) = 5) fails here
                ' and the loop stops.
                If Selezionate AndAlso LinhasColunas.Linhas(L).Colunas(Q(L)) = 0 Then
                    ElaboraSistema = False : Exit For
                End If
            Next
        End If
        Return ElaboraSistema
    End Function

    Private Function TitoloLinhasColunas(L As Byte) As String
        ' Indexes 0-4 give "Linha 1" to "Linha 5", and indexes 5-9 give "Coluna 1" to "Coluna 5".
        If L < 5 Then Return "Linha " & (L + 1)
        Return "Coluna " & (L - 4)
    End Function

    ''' <summary>
    ''' Header 0 to 5 in PanelLinhasColunasAlto, line titles in PanelLinhasColunasSx and the cells
    ''' "LC" &amp; line &amp; "_" &amp; count in PanelLinhasColunasDx.
    ''' </summary>
    Private Sub DisegnaLinhasColunas()
        ' W and H are the cell size and Dp is the gap between cells. Every size and position is
        ' scaled by FW horizontally and by FH vertically.
        Dim W As Integer = 60
        Dim H As Integer = 21
        Dim Dp As Integer = 2
        ' The three panels are emptied so that rebuilding never stacks duplicate labels.
        Lotofacil.PanelLinhasColunasAlto.Controls.Clear()
        Lotofacil.PanelLinhasColunasSx.Controls.Clear()
        Lotofacil.PanelLinhasColunasDx.Controls.Clear()

        For Q As Byte = 0 To 5
            Dim Lt As New Label
            Lt.Text = Q
            Lt.TextAlign = ContentAlignment.MiddleCenter
            Lt.AutoSize = False
            Lt.Size = New Size(W * FW, H * FH)
            ' Uses the same X formula as the cells, so each header sits above its count column.
            Lt.Location = New Point((Q * (W + Dp)) * FW, 1)
            Lt.BorderStyle = BorderStyle.FixedSingle
            Lt.BackColor = Color.LightGray
            Lotofacil.PanelLinhasColunasAlto.Controls.Add(Lt)
        Next

        For L As Byte = 0 To LinhasColunas.Linhas.Length - 1
            Dim Ls As New Label
            Ls.Text = TitoloLinhasColunas(L)
            Ls.TextAlign = ContentAlignment.MiddleLeft
            Ls.AutoSize = False
            Ls.Size = New Size(58 * FW, H * FH)
            Ls.Location = New Point(0, (L * (H + Dp)) * FH)
            Ls.BorderStyle = BorderStyle.FixedSingle
            Ls.BackColor = Color.LightGray
            Lotofacil.PanelLinhasColunasSx.Controls.Add(Ls)

            For Q As Byte = 0 To LinhasColunas.Linhas(L).Colunas.Length - 1
                Dim Lc As New Label
                Lc.Name = "LC" & L & "_" & Q
                Lc.AccessibleName = L & "_" & Q
                Lc.TextAlign = ContentAlignment.MiddleCenter
                Lc.AutoSize = False
                Lc.Size = New Size(W * FW, H * FH)
                Lc.Location = New Point((Q * (W + Dp)) * FW, (L * (H + Dp)) * FH)
                Lc.BorderStyle = BorderStyle.FixedSingle
                Lc.Cursor = Cursors.Hand
                AddHandler Lc.Click, AddressOf LabLinhasColunas_Click
                AddHandler Lc.MouseEnter, AddressOf MouseSopraLabelLinhasColunas_MouseEnter
                AddHandler Lc.MouseLeave, AddressOf MouseEsceDaLabelLinhasColunas_MouseLeave
                Lotofacil.PanelLinhasColunasDx.Controls.Add(Lc)
            Next
        Next
        ' New labels have no colour, so the current selections are applied at once.
        AssegnaLinhasColunas()
    End Sub

    Private Sub AssegnaLinhasColunas()
        For L As Byte = 0 To LinhasColunas.Linhas.Length - 1
            For Q As Byte = 0 To LinhasColunas.Linhas(L).Colunas.Length - 1
                Dim Lc As Label = Lotofacil.PanelLinhasColunasDx.Controls("LC" & L & "_" & Q)
                ' Skips cells that are missing because the grid has not been drawn yet.
                If IsNothing(Lc) Then Continue For
                Lc.BackColor = If(LinhasColunas.Linhas(L).Colunas(Q) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Public Sub LabLinhasColunas_Click(sender As Object, e As EventArgs)
        Dim Parti() As String = CStr(sender.AccessibleName).Split("_"c)
        ' Recovers the line and count from the AccessibleName set in DisegnaLinhasColunas.
        Dim L As Byte = Val(Parti(0))
        Dim Q As Byte = Val(Parti(1))
        If LinhasColunas.Linhas(L).Colunas(Q) > 0 Then
            LinhasColunas.Linhas(L).Colunas(Q) = 0
            sender.BackColor = Color.Bisque
        Else
            LinhasColunas.Linhas(L).Colunas(Q) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        ' Re-runs the check so that LinhasColunas.Attivo follows the new selection.
        M_ControllaLinhaColunas()
    End Sub

    Public Sub AssegnaValoriLinhasColunas()
        ' Only this path marks the statistics as loaded and enables the example link, and only
        ' when filling succeeded.
        If AssegnaValoriLinhasColunasDa(Sorteios, True) Then LinhasColunas.EstatisticaBaixada = True : Lotofacil.LinkLabelExemploLinhasColunas.Enabled = True
    End Sub

    Public Sub AssegnaValoriLinhasColunas_Jalrania()
        ' Counts every draw in SorteiosJalrania, ignores the draw choice and leaves
        ' EstatisticaBaixada untouched.
        AssegnaValoriLinhasColunasDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (L,Q) shows in how many draws line L held Q numbers; the latest draw's cells are red.
    ''' With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriLinhasColunasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaLinhasColunas()
            ' The grid is built once, and its presence is detected by the first cell "LC0_0".
            If IsNothing(Lotofacil.PanelLinhasColunasDx.Controls("LC0_0")) Then DisegnaLinhasColunas()
            Dim Conta(9, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                ' With Selezione False, the short-circuit skips AssegnaNumeroSorteioBenete and
                ' every draw counts.
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = CalcolaLinhasColunas(Sor(k).Colonna)
                    For L As Byte = 0 To 9
                        ' Keeps the count within the six columns of Conta.
                        If Q(L) <= 5 Then Conta(L, Q(L)) += 1
                    Next
                    ' Ultimo ends as the last counted draw in array order. If no draw is counted
                    ' it stays Nothing and every count stays black.
                    Ultimo = Q
                End If
            Next
            For L As Byte = 0 To 9
                For Q As Byte = 0 To 5
                    Dim Lc As Label = Lotofacil.PanelLinhasColunasDx.Controls("LC" & L & "_" & Q)
                    Lc.Text = Format(Conta(L, Q))
                    Lc.ForeColor = If(Not IsNothing(Ultimo) AndAlso Ultimo(L) = Q, Color.Red, Color.Black)
                    ' For example, a count of 3 on line index 1 with Q = 4 reads "Em 3 concursos a
                    ' linha 2 teve 4 dezenas". A count of 1 uses "concurso".
                    Lc.AccessibleDescription = "   Em " & CambiaV(Lc.Text) & If(Conta(L, Q) = 1, " concurso", " concursos") &
                        " a " & LCase(TitoloLinhasColunas(L)) & " teve " & Q & If(Q = 1, " dezena", " dezenas")
                Next
            Next
            ' Filling sets only text and text colour, so the selection backgrounds are applied
            ' again here.
            AssegnaLinhasColunas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    Public Sub MouseEsceDaLabelLinhasColunas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneLinhasColunas.Text = ""
    End Sub

    Public Sub MouseSopraLabelLinhasColunas_MouseEnter(sender As Object, e As EventArgs)
        ' Cells with blank text clear the description and show nothing.
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneLinhasColunas.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneLinhasColunas.Text = ""
        End If
    End Sub

End Module
