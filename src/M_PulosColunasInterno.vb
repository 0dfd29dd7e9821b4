''' <summary>
''' Filter "Pulos internos por Colunas": on the 5×5 grid each coluna holds five numbers (column n
''' holds n, n+5, n+10, n+15 and n+20, top to bottom).
''' The inner pulos of a coluna are its empty cells between the first and the last drawn number:
''' 0,1,0,0,1 gives 2 and 1,0,1,0,0 gives 1. The form ExemploPulosInternosColunas shows the count
''' for one draw.
''' PulosInternosColunas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q colunas with P pulos; a group
''' with
''' no selection places no limit. PulosInternosColunas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' colunas.
''' </summary>
Module M_PulosColunasInterno

    ''' <summary>
    ''' Groups 0 to 3 pulos, each with counts 0 to 5 colunas; totals 0 to 10, since a game of 15
    ''' numbers leaves only 10 empty cells. The arrays are made on first use.
    ''' </summary>
    Private Sub InizializzaPulosInternosColunas()
        If IsNothing(PulosInternosColunas.Grupos) Then
            ReDim PulosInternosColunas.Grupos(3)
        End If
        For P As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
            If IsNothing(PulosInternosColunas.Grupos(P).QuantidadeDeGrupos) Then
                ReDim PulosInternosColunas.Grupos(P).QuantidadeDeGrupos(5)
            End If
        Next
        If IsNothing(PulosInternosColunas.Totais.Totais) Then
            ReDim PulosInternosColunas.Totais.Totais(10)
        End If
    End Sub

    ''' <summary>
    ''' Returns the pulos of each of the five colunas of Col, coluna 1 first.
    ''' </summary>
    Public Function CalcolaPulosInternosColunas(Col() As Byte) As Byte()
        Dim Pulos(4) As Byte
        For n As Byte = 1 To 5
            Dim Sorteio(4) As Byte
            Dim Z As Byte = 0
            For NCorrispondente As Byte = n To n + 20 Step 5
                If Array.IndexOf(Col, NCorrispondente) = -1 Then
                    Sorteio(Z) = 0
                Else
                    Sorteio(Z) = 1
                End If
                Z += 1
            Next
            Dim Inizio As Boolean = False
            For j As Byte = 0 To Sorteio.Length - 1
                If Sorteio(j) = 1 Then Inizio = True
                If Inizio And Sorteio(j) = 0 Then
                    ' Empty cells after the last drawn number are not inner pulos.
                    If Not UltimoUmExiste(Sorteio, j) Then Exit For
                    Pulos(n - 1) += 1
                End If
            Next
        Next
        Return Pulos
    End Function

    ''' <summary>
    ''' Q(P) is how many colunas of Col have exactly P pulos.
    ''' </summary>
    Private Function QuantitaPulosInternosColunas(Col() As Byte) As Byte()
        Dim Q(3) As Byte
        Dim Pulos() As Byte = CalcolaPulosInternosColunas(Col)
        For n As Byte = 0 To 4
            Q(Pulos(n)) += 1
        Next
        Return Q
    End Function

    Private Function TotalePulosInternosColunas(Col() As Byte) As Byte
        Dim Tot As Byte = 0
        Dim Pulos() As Byte = CalcolaPulosInternosColunas(Col)
        For n As Byte = 0 To 4
            Tot += Pulos(n)
        Next
        Return Tot
    End Function

    Public Function ControllaPulosInternosColunas() As Boolean
        InizializzaPulosInternosColunas()
        PulosInternosColunas.Ativo = False
        For P As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
            PulosInternosColunas.Grupos(P).Ativo = False
            For Q As Byte = 0 To PulosInternosColunas.Grupos(P).QuantidadeDeGrupos.Length - 1
                If PulosInternosColunas.Grupos(P).QuantidadeDeGrupos(Q) > 0 Then
                    PulosInternosColunas.Grupos(P).Ativo = True
                    PulosInternosColunas.Ativo = True
                End If
            Next
        Next
        Return PulosInternosColunas.Ativo
    End Function

    Public Function ControllaPulosInternosColunasTotais() As Boolean
        InizializzaPulosInternosColunas()
        PulosInternosColunas.Totais.Ativo = False
        For T As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
            If PulosInternosColunas.Totais.Totais(T) > 0 Then PulosInternosColunas.Totais.Ativo = True
        Next
        Return PulosInternosColunas.Totais.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must have the game's count of colunas selected.
    ''' </summary>
    Public Function ElaboraPulosInternosColunas(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosInternosColunas.Ativo = True Then
                Dim Q() As Byte = QuantitaPulosInternosColunas(Col)
                For P As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
                    If PulosInternosColunas.Grupos(P).Ativo Then
                        If PulosInternosColunas.Grupos(P).QuantidadeDeGrupos(Q(P)) = 0 Then
                            ElaboraSistema = False : Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' True keeps the game: with the totals on, the game's total of pulos must be selected.
    ''' </summary>
    Public Function ElaboraPulosInternosColunasTotais(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosInternosColunas.Totais.Ativo = True Then
                Dim Tot As Byte = TotalePulosInternosColunas(Col)
                If Tot > PulosInternosColunas.Totais.Totais.Length - 1 OrElse PulosInternosColunas.Totais.Totais(Tot) = 0 Then
                    ElaboraSistema = False
                End If
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5, then one titled row per pulos count; cell names join the two indexes, e.g.
    ''' "LpulosI23", as in the form ExemploPulosInternosColunas.
    ''' </summary>
    Private Sub DisegnaPulosInternosColunas()
        Dim Pan As Panel = Lotofacil.PanelPulosColunasInternos
        Pan.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim MX As Integer = 215
        Dim X As Integer = MX + 5
        Dim Y As Integer = 1 + H + EW
        For t As Byte = 0 To PulosInternosColunas.Grupos(0).QuantidadeDeGrupos.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(W * FW, H * FH)
            Lc.Location = New Point(X * FW, 1)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            Pan.Controls.Add(Lc)
            X = X + W + EW
        Next
        For i As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
            Dim Lc As New Label
            Lc.Text = "Quantidade de colunas com " & i & If(i = 1, " pulo", " pulos")
            Lc.TextAlign = ContentAlignment.MiddleLeft
            Lc.Padding = New Padding(10, 0, 0, 0)
            Lc.Size = New Size(MX * FW, H * FH)
            Lc.Location = New Point(0, Y * FH)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            Pan.Controls.Add(Lc)
            X = MX + 5
            For j As Byte = 0 To PulosInternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lq As New Label
                Lq.Name = "LpulosI" & i & j
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W * FW, H * FH)
                Lq.Location = New Point(X * FW, Y * FH)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.Cursor = Cursors.Hand
                AddHandler Lq.Click, AddressOf LabPulosInternosColunas_Click
                AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunas_MouseEnter
                AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunas_MouseLeave
                Pan.Controls.Add(Lq)
                X = X + W + EW
            Next
            Y = Y + H + EW
        Next
        AssegnaPulosInternosColunas()
    End Sub

    Private Sub DisegnaPulosInternosColunasTotais()
        Dim Pan As Panel = Lotofacil.PanelPulosColunasInternosTotais
        Pan.Controls.Clear()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        For t As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.AutoSize = False
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(X * FW, Y * FH)
            Lc.Location = New Point(MX * FW, 1)
            Pan.Controls.Add(Lc)

            Dim Lq As New Label
            Lq.Name = "LPulosIT" & t
            Lq.AccessibleName = t
            Lq.AutoSize = False
            Lq.TextAlign = ContentAlignment.MiddleCenter
            Lq.Size = New Size(X * FW, Y * FH)
            Lq.Location = New Point(MX * FW, (1 + Y) * FH)
            Lq.BorderStyle = BorderStyle.FixedSingle
            Lq.Cursor = Cursors.Hand
            AddHandler Lq.Click, AddressOf LabPulosInternosColunasTotais_Click
            AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosInternosColunas_MouseEnter
            AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosColunas_MouseLeave
            Pan.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
        AssegnaPulosInternosColunasTotais()
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaPulosInternosColunas()
        For i As Byte = 0 To PulosInternosColunas.Grupos.Length - 1
            For j As Byte = 0 To PulosInternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim L As Label = Lotofacil.PanelPulosColunasInternos.Controls("LpulosI" & i & j)
                If IsNothing(L) Then Continue For
                L.BackColor = If(PulosInternosColunas.Grupos(i).QuantidadeDeGrupos(j) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Private Sub AssegnaPulosInternosColunasTotais()
        For t As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
            Dim L As Label = Lotofacil.PanelPulosColunasInternosTotais.Controls("LPulosIT" & t)
            If IsNothing(L) Then Continue For
            L.BackColor = If(PulosInternosColunas.Totais.Totais(t) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    Public Sub LabPulosInternosColunas_Click(sender As Object, e As EventArgs)
        Dim i As Byte = Val(sender.AccessibleName(0))
        Dim j As Byte = Val(sender.AccessibleName(1))
        If PulosInternosColunas.Grupos(i).QuantidadeDeGrupos(j) > 0 Then
            PulosInternosColunas.Grupos(i).QuantidadeDeGrupos(j) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosInternosColunas.Grupos(i).QuantidadeDeGrupos(j) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosInternosColunas()
    End Sub

    Public Sub LabPulosInternosColunasTotais_Click(sender As Object, e As EventArgs)
        Dim t As Byte = Val(sender.AccessibleName)
        If PulosInternosColunas.Totais.Totais(t) > 0 Then
            PulosInternosColunas.Totais.Totais(t) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosInternosColunas.Totais.Totais(t) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosInternosColunas()
    End Sub

    Public Sub AssegnaValoriPulosInternosColunas()
        If AssegnaValoriPulosInternosColunasDa(Sorteios, True) Then PulosInternosColunas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosColunasInternos.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosInternosColunas_Jalrania()
        AssegnaValoriPulosInternosColunasDa(SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosInternosColunasTotais()
        AssegnaValoriPulosInternosColunasTotaisDa(Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosInternosColunasTotais_Jalrania()
        AssegnaValoriPulosInternosColunasTotaisDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (P,Q) shows in how many draws exactly Q colunas had P pulos; the latest draw's cells
    ''' are
    ''' red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriPulosInternosColunasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaPulosInternosColunas()
            If IsNothing(Lotofacil.PanelPulosColunasInternos.Controls("LpulosI00")) Then DisegnaPulosInternosColunas()
            Dim NG As Byte = PulosInternosColunas.Grupos.Length - 1
            Dim Conta(NG, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = QuantitaPulosInternosColunas(Sor(k).Colonna)
                    For P As Byte = 0 To NG
                        Conta(P, Q(P)) += 1
                    Next
                    Ultimo = Q
                End If
            Next
            For P As Byte = 0 To NG
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelPulosColunasInternos.Controls("LpulosI" & P & Q)
                    L.Text = Format(Conta(P, Q))
                    L.ForeColor = Color.Black
                    L.AccessibleDescription = "   Em " & Conta(P, Q) & If(Conta(P, Q) = 1, " concurso", " concursos") &
                        " teve " & Q & If(Q = 1, " coluna", " colunas") & " com " & P & If(P = 1, " pulo interno", " pulos internos")
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelPulosColunasInternos.Controls("LpulosI" & P & Ultimo(P))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaPulosInternosColunas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cell T shows in how many draws the five colunas had T pulos in all.
    ''' </summary>
    Private Sub AssegnaValoriPulosInternosColunasTotaisDa(Sor() As TipoSorteios, Selezione As Boolean)
        Try
            If IsNothing(Sor) Then Exit Sub
            InizializzaPulosInternosColunas()
            If IsNothing(Lotofacil.PanelPulosColunasInternosTotais.Controls("LPulosIT0")) Then DisegnaPulosInternosColunasTotais()
            Dim NT As Integer = PulosInternosColunas.Totais.Totais.Length - 1
            Dim Conta(NT) As Integer
            Dim Ultimo As Integer = -1
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Tot As Byte = TotalePulosInternosColunas(Sor(k).Colonna)
                    If Tot <= NT Then
                        Conta(Tot) += 1
                        Ultimo = Tot
                    End If
                End If
            Next
            For T As Integer = 0 To NT
                Dim L As Label = Lotofacil.PanelPulosColunasInternosTotais.Controls("LPulosIT" & T)
                L.Text = Format(Conta(T))
                L.ForeColor = If(T = Ultimo, Color.Red, Color.Black)
                L.AccessibleDescription = "   Em " & Conta(T) & If(Conta(T) = 1, " concurso", " concursos") &
                    " teve " & T & If(T = 1, " pulo interno no total", " pulos internos no total")
            Next
            AssegnaPulosInternosColunasTotais()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelPulosInternosColunas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePulosColunasInternos.Text = ""
    End Sub

    Public Sub MouseSopraLabelPulosInternosColunas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizionePulosColunasInternos.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizionePulosColunasInternos.Text = ""
        End If
    End Sub

End Module
