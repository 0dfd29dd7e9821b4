''' <summary>
''' Filter "Pulos internos por Linhas": on the 5×5 grid each linha holds five numbers (row n holds
''' 5n-4 to 5n, left to right).
''' The inner pulos of a linha are its empty cells between the first and the last drawn number:
''' 0,1,0,0,1 gives 2 and 1,0,1,0,0 gives 1. The form ExemploPulosInternosLinhas shows the count for
''' one draw.
''' PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q linhas with P pulos; a group
''' with
''' no selection places no limit. PulosInternosLinhas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' linhas.
''' </summary>
Module M_PulosLinhasInterno

    ''' <summary>
    ''' Groups 0 to 3 pulos, each with counts 0 to 5 linhas; totals 0 to 10, since a game of 15
    ''' numbers leaves only 10 empty cells. The arrays are made on first use.
    ''' </summary>
    Private Sub InizializzaPulosInternosLinhas()
        If IsNothing(PulosInternosLinhas.Grupos) Then
            ReDim PulosInternosLinhas.Grupos(3)
        End If
        For P As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
            If IsNothing(PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos) Then
                ReDim PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos(5)
            End If
        Next
        If IsNothing(PulosInternosLinhas.Totais.Totais) Then
            ReDim PulosInternosLinhas.Totais.Totais(10)
        End If
    End Sub

    ''' <summary>
    ''' Returns the pulos of each of the five linhas of Col, linha 1 first.
    ''' </summary>
    Public Function CalcolaPulosInternosLinhas(Col() As Byte) As Byte()
        Dim Pulos(4) As Byte
        For n As Byte = 1 To 5
            Dim Sorteio(4) As Byte
            Dim Z As Byte = 0
            For NCorrispondente As Byte = (n - 1) * 5 + 1 To (n - 1) * 5 + 5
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
    ''' Q(P) is how many linhas of Col have exactly P pulos.
    ''' </summary>
    Private Function QuantitaPulosInternosLinhas(Col() As Byte) As Byte()
        Dim Q(3) As Byte
        Dim Pulos() As Byte = CalcolaPulosInternosLinhas(Col)
        For n As Byte = 0 To 4
            Q(Pulos(n)) += 1
        Next
        Return Q
    End Function

    Private Function TotalePulosInternosLinhas(Col() As Byte) As Byte
        Dim Tot As Byte = 0
        Dim Pulos() As Byte = CalcolaPulosInternosLinhas(Col)
        For n As Byte = 0 To 4
            Tot += Pulos(n)
        Next
        Return Tot
    End Function

    Public Function ControllaPulosInternosLinhas() As Boolean
        InizializzaPulosInternosLinhas()
        PulosInternosLinhas.Ativo = False
        For P As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
            PulosInternosLinhas.Grupos(P).Ativo = False
            For Q As Byte = 0 To PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos.Length - 1
                If PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) > 0 Then
                    PulosInternosLinhas.Grupos(P).Ativo = True
                    PulosInternosLinhas.Ativo = True
                End If
            Next
        Next
        Return PulosInternosLinhas.Ativo
    End Function

    Public Function ControllaPulosInternosLinhasTotais() As Boolean
        InizializzaPulosInternosLinhas()
        PulosInternosLinhas.Totais.Ativo = False
        For T As Byte = 0 To PulosInternosLinhas.Totais.Totais.Length - 1
            If PulosInternosLinhas.Totais.Totais(T) > 0 Then PulosInternosLinhas.Totais.Ativo = True
        Next
        Return PulosInternosLinhas.Totais.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must have the game's count of linhas selected.
    ''' </summary>
    Public Function ElaboraPulosInternosLinhas(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosInternosLinhas.Ativo = True Then
                Dim Q() As Byte = QuantitaPulosInternosLinhas(Col)
                For P As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
                    If PulosInternosLinhas.Grupos(P).Ativo Then
                        If PulosInternosLinhas.Grupos(P).QuantidadeDeGrupos(Q(P)) = 0 Then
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
    Public Function ElaboraPulosInternosLinhasTotais(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosInternosLinhas.Totais.Ativo = True Then
                Dim Tot As Byte = TotalePulosInternosLinhas(Col)
                If Tot > PulosInternosLinhas.Totais.Totais.Length - 1 OrElse PulosInternosLinhas.Totais.Totais(Tot) = 0 Then
                    ElaboraSistema = False
                End If
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5, then one titled row per pulos count; cell names join the two indexes, e.g.
    ''' "LpulosI23", as in the form ExemploPulosInternosLinhas.
    ''' </summary>
    Private Sub DisegnaPulosInternosLinhas()
        Dim Pan As Panel = Lotofacil.PanelPulosLinhasInternos
        Pan.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim MX As Integer = 215
        Dim X As Integer = MX + 5
        Dim Y As Integer = 1 + H + EW
        For t As Byte = 0 To PulosInternosLinhas.Grupos(0).QuantidadeDeGrupos.Length - 1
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
        For i As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
            Dim Lc As New Label
            Lc.Text = "Quantidade de linhas com " & i & If(i = 1, " pulo", " pulos")
            Lc.TextAlign = ContentAlignment.MiddleLeft
            Lc.Padding = New Padding(10, 0, 0, 0)
            Lc.Size = New Size(MX * FW, H * FH)
            Lc.Location = New Point(0, Y * FH)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            Pan.Controls.Add(Lc)
            X = MX + 5
            For j As Byte = 0 To PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lq As New Label
                Lq.Name = "LpulosI" & i & j
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W * FW, H * FH)
                Lq.Location = New Point(X * FW, Y * FH)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.Cursor = Cursors.Hand
                AddHandler Lq.Click, AddressOf LabPulosInternosLinhas_Click
                AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhas_MouseEnter
                AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhas_MouseLeave
                Pan.Controls.Add(Lq)
                X = X + W + EW
            Next
            Y = Y + H + EW
        Next
        AssegnaPulosInternosLinhas()
    End Sub

    Private Sub DisegnaPulosInternosLinhasTotais()
        Dim Pan As Panel = Lotofacil.PanelPulosLinhasInternosTotais
        Pan.Controls.Clear()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        For t As Byte = 0 To PulosInternosLinhas.Totais.Totais.Length - 1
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
            AddHandler Lq.Click, AddressOf LabPulosInternosLinhasTotais_Click
            AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosInternosLinhas_MouseEnter
            AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosInternosLinhas_MouseLeave
            Pan.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
        AssegnaPulosInternosLinhasTotais()
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaPulosInternosLinhas()
        For i As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
            For j As Byte = 0 To PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim L As Label = Lotofacil.PanelPulosLinhasInternos.Controls("LpulosI" & i & j)
                If IsNothing(L) Then Continue For
                L.BackColor = If(PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos(j) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Private Sub AssegnaPulosInternosLinhasTotais()
        For t As Byte = 0 To PulosInternosLinhas.Totais.Totais.Length - 1
            Dim L As Label = Lotofacil.PanelPulosLinhasInternosTotais.Controls("LPulosIT" & t)
            If IsNothing(L) Then Continue For
            L.BackColor = If(PulosInternosLinhas.Totais.Totais(t) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    Public Sub LabPulosInternosLinhas_Click(sender As Object, e As EventArgs)
        Dim i As Byte = Val(sender.AccessibleName(0))
        Dim j As Byte = Val(sender.AccessibleName(1))
        If PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos(j) > 0 Then
            PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos(j) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosInternosLinhas.Grupos(i).QuantidadeDeGrupos(j) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosInternosLinhas()
    End Sub

    Public Sub LabPulosInternosLinhasTotais_Click(sender As Object, e As EventArgs)
        Dim t As Byte = Val(sender.AccessibleName)
        If PulosInternosLinhas.Totais.Totais(t) > 0 Then
            PulosInternosLinhas.Totais.Totais(t) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosInternosLinhas.Totais.Totais(t) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosInternosLinhas()
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhas()
        If AssegnaValoriPulosInternosLinhasDa(Sorteios, True) Then PulosInternosLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosLinhasInternos.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhas_Jalrania()
        AssegnaValoriPulosInternosLinhasDa(SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhasTotais()
        AssegnaValoriPulosInternosLinhasTotaisDa(Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosInternosLinhasTotais_Jalrania()
        AssegnaValoriPulosInternosLinhasTotaisDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (P,Q) shows in how many draws exactly Q linhas had P pulos; the latest draw's cells are
    ''' red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriPulosInternosLinhasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaPulosInternosLinhas()
            If IsNothing(Lotofacil.PanelPulosLinhasInternos.Controls("LpulosI00")) Then DisegnaPulosInternosLinhas()
            Dim NG As Byte = PulosInternosLinhas.Grupos.Length - 1
            Dim Conta(NG, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = QuantitaPulosInternosLinhas(Sor(k).Colonna)
                    For P As Byte = 0 To NG
                        Conta(P, Q(P)) += 1
                    Next
                    Ultimo = Q
                End If
            Next
            For P As Byte = 0 To NG
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelPulosLinhasInternos.Controls("LpulosI" & P & Q)
                    L.Text = Format(Conta(P, Q))
                    L.ForeColor = Color.Black
                    L.AccessibleDescription = "   Em " & Conta(P, Q) & If(Conta(P, Q) = 1, " concurso", " concursos") &
                        " teve " & Q & If(Q = 1, " linha", " linhas") & " com " & P & If(P = 1, " pulo interno", " pulos internos")
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelPulosLinhasInternos.Controls("LpulosI" & P & Ultimo(P))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaPulosInternosLinhas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cell T shows in how many draws the five linhas had T pulos in all.
    ''' </summary>
    Private Sub AssegnaValoriPulosInternosLinhasTotaisDa(Sor() As TipoSorteios, Selezione As Boolean)
        Try
            If IsNothing(Sor) Then Exit Sub
            InizializzaPulosInternosLinhas()
            If IsNothing(Lotofacil.PanelPulosLinhasInternosTotais.Controls("LPulosIT0")) Then DisegnaPulosInternosLinhasTotais()
            Dim NT As Integer = PulosInternosLinhas.Totais.Totais.Length - 1
            Dim Conta(NT) As Integer
            Dim Ultimo As Integer = -1
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Tot As Byte = TotalePulosInternosLinhas(Sor(k).Colonna)
                    If Tot <= NT Then
                        Conta(Tot) += 1
                        Ultimo = Tot
                    End If
                End If
            Next
            For T As Integer = 0 To NT
                Dim L As Label = Lotofacil.PanelPulosLinhasInternosTotais.Controls("LPulosIT" & T)
                L.Text = Format(Conta(T))
                L.ForeColor = If(T = Ultimo, Color.Red, Color.Black)
                L.AccessibleDescription = "   Em " & Conta(T) & If(Conta(T) = 1, " concurso", " concursos") &
                    " teve " & T & If(T = 1, " pulo interno no total", " pulos internos no total")
            Next
            AssegnaPulosInternosLinhasTotais()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelPulosInternosLinhas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePulosLinhasInternos.Text = ""
    End Sub

    Public Sub MouseSopraLabelPulosInternosLinhas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizionePulosLinhasInternos.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizionePulosLinhasInternos.Text = ""
        End If
    End Sub

End Module
