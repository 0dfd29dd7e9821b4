''' <summary>
''' Filter "Pulos externos por Colunas": on the 5×5 grid each coluna holds five numbers (column n
''' holds n, n+5, n+10, n+15 and n+20, top to bottom).
''' The external pulos of a coluna are its empty cells before the first and after the last drawn
''' number: 0,1,0,1,0 gives 2 and an empty coluna gives 5. The form ExemploPulosExternosColunas
''' shows the count for one draw.
''' PulosExternosColunas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q colunas with P pulos; a group
''' with
''' no selection places no limit. PulosExternosColunas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' colunas.
''' </summary>
Module M_PulosColunasExterno

    ''' <summary>
    ''' Groups 0 to 5 pulos, each with counts 0 to 5 colunas; totals 0 to 10, since a game of 15
    ''' numbers leaves only 10 empty cells. The arrays are made on first use.
    ''' </summary>
    Private Sub InizializzaPulosExternosColunas()
        If IsNothing(PulosExternosColunas.Grupos) Then
            ReDim PulosExternosColunas.Grupos(5)
        End If
        For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
            If IsNothing(PulosExternosColunas.Grupos(P).QuantidadeDeGrupos) Then
                ReDim PulosExternosColunas.Grupos(P).QuantidadeDeGrupos(5)
            End If
        Next
        If IsNothing(PulosExternosColunas.Totais.Totais) Then
            ReDim PulosExternosColunas.Totais.Totais(10)
        End If
    End Sub

    ''' <summary>
    ''' Returns the pulos of each of the five colunas of Col, coluna 1 first.
    ''' </summary>
    Public Function CalcolaPulosExternosColunas(Col() As Byte) As Byte()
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
            Dim o As Byte = 0
            For g As Byte = 0 To Sorteio.Length - 1
                If Sorteio(g) <> 0 Then Exit For
                o += 1
            Next
            ' An empty line counts its five cells once, not twice.
            If o < 5 Then
                For t As Integer = Sorteio.Length - 1 To 0 Step -1
                    If Sorteio(t) <> 0 Then Exit For
                    o += 1
                Next
            End If
            Pulos(n - 1) = o
        Next
        Return Pulos
    End Function

    ''' <summary>
    ''' Q(P) is how many colunas of Col have exactly P pulos.
    ''' </summary>
    Private Function QuantitaPulosExternosColunas(Col() As Byte) As Byte()
        Dim Q(5) As Byte
        Dim Pulos() As Byte = CalcolaPulosExternosColunas(Col)
        For n As Byte = 0 To 4
            Q(Pulos(n)) += 1
        Next
        Return Q
    End Function

    Private Function TotalePulosExternosColunas(Col() As Byte) As Byte
        Dim Tot As Byte = 0
        Dim Pulos() As Byte = CalcolaPulosExternosColunas(Col)
        For n As Byte = 0 To 4
            Tot += Pulos(n)
        Next
        Return Tot
    End Function

    Public Function ControllaPulosExternosColunas() As Boolean
        InizializzaPulosExternosColunas()
        PulosExternosColunas.Ativo = False
        For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
            PulosExternosColunas.Grupos(P).Ativo = False
            For Q As Byte = 0 To PulosExternosColunas.Grupos(P).QuantidadeDeGrupos.Length - 1
                If PulosExternosColunas.Grupos(P).QuantidadeDeGrupos(Q) > 0 Then
                    PulosExternosColunas.Grupos(P).Ativo = True
                    PulosExternosColunas.Ativo = True
                End If
            Next
        Next
        Return PulosExternosColunas.Ativo
    End Function

    Public Function ControllaPulosExternosColunasTotais() As Boolean
        InizializzaPulosExternosColunas()
        PulosExternosColunas.Totais.Ativo = False
        For T As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
            If PulosExternosColunas.Totais.Totais(T) > 0 Then PulosExternosColunas.Totais.Ativo = True
        Next
        Return PulosExternosColunas.Totais.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must have the game's count of colunas selected.
    ''' </summary>
    Public Function ElaboraPulosExternosColunas(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosExternosColunas.Ativo = True Then
                Dim Q() As Byte = QuantitaPulosExternosColunas(Col)
                For P As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
                    If PulosExternosColunas.Grupos(P).Ativo Then
                        If PulosExternosColunas.Grupos(P).QuantidadeDeGrupos(Q(P)) = 0 Then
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
    Public Function ElaboraPulosExternosColunasTotais(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosExternosColunas.Totais.Ativo = True Then
                Dim Tot As Byte = TotalePulosExternosColunas(Col)
                If Tot > PulosExternosColunas.Totais.Totais.Length - 1 OrElse PulosExternosColunas.Totais.Totais(Tot) = 0 Then
                    ElaboraSistema = False
                End If
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5, then one titled row per pulos count; cell names join the two indexes, e.g.
    ''' "LpulosE23", as in the form ExemploPulosExternosColunas.
    ''' </summary>
    Private Sub DisegnaPulosExternosColunas()
        Dim Pan As Panel = Lotofacil.PanelPulosColunasExterno
        Pan.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim MX As Integer = 215
        Dim X As Integer = MX + 5
        Dim Y As Integer = 1 + H + EW
        For t As Byte = 0 To PulosExternosColunas.Grupos(0).QuantidadeDeGrupos.Length - 1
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
        For i As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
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
            For j As Byte = 0 To PulosExternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lq As New Label
                Lq.Name = "LpulosE" & i & j
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W * FW, H * FH)
                Lq.Location = New Point(X * FW, Y * FH)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.Cursor = Cursors.Hand
                AddHandler Lq.Click, AddressOf LabPulosExternosColunas_Click
                AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosExternosColunas_MouseEnter
                AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosColunas_MouseLeave
                Pan.Controls.Add(Lq)
                X = X + W + EW
            Next
            Y = Y + H + EW
        Next
        AssegnaPulosExternosColunas()
    End Sub

    Private Sub DisegnaPulosExternosColunasTotais()
        Dim Pan As Panel = Lotofacil.PanelPulosColunasExternoTotais
        Pan.Controls.Clear()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        For t As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.AutoSize = False
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(X * FW, Y * FH)
            Lc.Location = New Point(MX * FW, 1)
            Pan.Controls.Add(Lc)

            Dim Lq As New Label
            Lq.Name = "LpulosET" & t
            Lq.AccessibleName = t
            Lq.AutoSize = False
            Lq.TextAlign = ContentAlignment.MiddleCenter
            Lq.Size = New Size(X * FW, Y * FH)
            Lq.Location = New Point(MX * FW, (1 + Y) * FH)
            Lq.BorderStyle = BorderStyle.FixedSingle
            Lq.Cursor = Cursors.Hand
            AddHandler Lq.Click, AddressOf LabPulosExternosColunasTotais_Click
            AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosExternosColunas_MouseEnter
            AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosColunas_MouseLeave
            Pan.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
        AssegnaPulosExternosColunasTotais()
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaPulosExternosColunas()
        For i As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
            For j As Byte = 0 To PulosExternosColunas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim L As Label = Lotofacil.PanelPulosColunasExterno.Controls("LpulosE" & i & j)
                If IsNothing(L) Then Continue For
                L.BackColor = If(PulosExternosColunas.Grupos(i).QuantidadeDeGrupos(j) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Private Sub AssegnaPulosExternosColunasTotais()
        For t As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
            Dim L As Label = Lotofacil.PanelPulosColunasExternoTotais.Controls("LpulosET" & t)
            If IsNothing(L) Then Continue For
            L.BackColor = If(PulosExternosColunas.Totais.Totais(t) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    Public Sub LabPulosExternosColunas_Click(sender As Object, e As EventArgs)
        Dim i As Byte = Val(sender.AccessibleName(0))
        Dim j As Byte = Val(sender.AccessibleName(1))
        If PulosExternosColunas.Grupos(i).QuantidadeDeGrupos(j) > 0 Then
            PulosExternosColunas.Grupos(i).QuantidadeDeGrupos(j) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosExternosColunas.Grupos(i).QuantidadeDeGrupos(j) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosExternosColunas()
    End Sub

    Public Sub LabPulosExternosColunasTotais_Click(sender As Object, e As EventArgs)
        Dim t As Byte = Val(sender.AccessibleName)
        If PulosExternosColunas.Totais.Totais(t) > 0 Then
            PulosExternosColunas.Totais.Totais(t) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosExternosColunas.Totais.Totais(t) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosExternosColunas()
    End Sub

    Public Sub AssegnaValoriPulosExternosColunas()
        If AssegnaValoriPulosExternosColunasDa(Sorteios, True) Then PulosExternosColunas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosColunasExterno.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosExternosColunas_Jalrania()
        AssegnaValoriPulosExternosColunasDa(SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosExternosColunasTotais()
        AssegnaValoriPulosExternosColunasTotaisDa(Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosExternosColunasTotais_Jalrania()
        AssegnaValoriPulosExternosColunasTotaisDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (P,Q) shows in how many draws exactly Q colunas had P pulos; the latest draw's cells
    ''' are
    ''' red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriPulosExternosColunasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaPulosExternosColunas()
            If IsNothing(Lotofacil.PanelPulosColunasExterno.Controls("LpulosE00")) Then DisegnaPulosExternosColunas()
            Dim NG As Byte = PulosExternosColunas.Grupos.Length - 1
            Dim Conta(NG, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = QuantitaPulosExternosColunas(Sor(k).Colonna)
                    For P As Byte = 0 To NG
                        Conta(P, Q(P)) += 1
                    Next
                    Ultimo = Q
                End If
            Next
            For P As Byte = 0 To NG
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelPulosColunasExterno.Controls("LpulosE" & P & Q)
                    L.Text = Format(Conta(P, Q))
                    L.ForeColor = Color.Black
                    L.AccessibleDescription = "   Em " & Conta(P, Q) & If(Conta(P, Q) = 1, " concurso", " concursos") &
                        " teve " & Q & If(Q = 1, " coluna", " colunas") & " com " & P & If(P = 1, " pulo externo", " pulos externos")
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelPulosColunasExterno.Controls("LpulosE" & P & Ultimo(P))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaPulosExternosColunas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cell T shows in how many draws the five colunas had T pulos in all.
    ''' </summary>
    Private Sub AssegnaValoriPulosExternosColunasTotaisDa(Sor() As TipoSorteios, Selezione As Boolean)
        Try
            If IsNothing(Sor) Then Exit Sub
            InizializzaPulosExternosColunas()
            If IsNothing(Lotofacil.PanelPulosColunasExternoTotais.Controls("LpulosET0")) Then DisegnaPulosExternosColunasTotais()
            Dim NT As Integer = PulosExternosColunas.Totais.Totais.Length - 1
            Dim Conta(NT) As Integer
            Dim Ultimo As Integer = -1
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Tot As Byte = TotalePulosExternosColunas(Sor(k).Colonna)
                    If Tot <= NT Then
                        Conta(Tot) += 1
                        Ultimo = Tot
                    End If
                End If
            Next
            For T As Integer = 0 To NT
                Dim L As Label = Lotofacil.PanelPulosColunasExternoTotais.Controls("LpulosET" & T)
                L.Text = Format(Conta(T))
                L.ForeColor = If(T = Ultimo, Color.Red, Color.Black)
                L.AccessibleDescription = "   Em " & Conta(T) & If(Conta(T) = 1, " concurso", " concursos") &
                    " teve " & T & If(T = 1, " pulo externo no total", " pulos externos no total")
            Next
            AssegnaPulosExternosColunasTotais()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelPulosExternosColunas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePulosColunasExterno.Text = ""
    End Sub

    Public Sub MouseSopraLabelPulosExternosColunas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizionePulosColunasExterno.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizionePulosColunasExterno.Text = ""
        End If
    End Sub

End Module
