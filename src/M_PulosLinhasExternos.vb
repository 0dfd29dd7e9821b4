''' <summary>
''' Filter "Pulos externos por Linhas": on the 5×5 grid each linha holds five numbers (row n holds
''' 5n-4 to 5n, left to right).
''' The external pulos of a linha are its empty cells before the first and after the last drawn
''' number: 0,1,0,1,0 gives 2 and an empty linha gives 5. The form ExemploPulosExternosLinhas shows
''' the count for one draw.
''' PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) = 1 allows Q linhas with P pulos; a group
''' with
''' no selection places no limit. PulosExternosLinhas.Totais.Totais(T) = 1 allows T pulos over the
''' five
''' linhas.
''' </summary>
Module M_PulosLinhasExternos

    ''' <summary>
    ''' Groups 0 to 5 pulos, each with counts 0 to 5 linhas; totals 0 to 10, since a game of 15
    ''' numbers leaves only 10 empty cells. The arrays are made on first use.
    ''' </summary>
    Private Sub InizializzaPulosExternosLinhas()
        If IsNothing(PulosExternosLinhas.Grupos) Then
            ReDim PulosExternosLinhas.Grupos(5)
        End If
        For P As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
            If IsNothing(PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos) Then
                ReDim PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos(5)
            End If
        Next
        If IsNothing(PulosExternosLinhas.Totais.Totais) Then
            ReDim PulosExternosLinhas.Totais.Totais(10)
        End If
    End Sub

    ''' <summary>
    ''' Returns the pulos of each of the five linhas of Col, linha 1 first.
    ''' </summary>
    Public Function CalcolaPulosExternosLinhas(Col() As Byte) As Byte()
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
    ''' Q(P) is how many linhas of Col have exactly P pulos.
    ''' </summary>
    Private Function QuantitaPulosExternosLinhas(Col() As Byte) As Byte()
        Dim Q(5) As Byte
        Dim Pulos() As Byte = CalcolaPulosExternosLinhas(Col)
        For n As Byte = 0 To 4
            Q(Pulos(n)) += 1
        Next
        Return Q
    End Function

    Private Function TotalePulosExternosLinhas(Col() As Byte) As Byte
        Dim Tot As Byte = 0
        Dim Pulos() As Byte = CalcolaPulosExternosLinhas(Col)
        For n As Byte = 0 To 4
            Tot += Pulos(n)
        Next
        Return Tot
    End Function

    Public Function ControllaPulosExternosLinhas() As Boolean
        InizializzaPulosExternosLinhas()
        PulosExternosLinhas.Ativo = False
        For P As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
            PulosExternosLinhas.Grupos(P).Ativo = False
            For Q As Byte = 0 To PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos.Length - 1
                If PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos(Q) > 0 Then
                    PulosExternosLinhas.Grupos(P).Ativo = True
                    PulosExternosLinhas.Ativo = True
                End If
            Next
        Next
        Return PulosExternosLinhas.Ativo
    End Function

    Public Function ControllaPulosExternosLinhasTotais() As Boolean
        InizializzaPulosExternosLinhas()
        PulosExternosLinhas.Totais.Ativo = False
        For T As Byte = 0 To PulosExternosLinhas.Totais.Totais.Length - 1
            If PulosExternosLinhas.Totais.Totais(T) > 0 Then PulosExternosLinhas.Totais.Ativo = True
        Next
        Return PulosExternosLinhas.Totais.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must have the game's count of linhas selected.
    ''' </summary>
    Public Function ElaboraPulosExternosLinhas(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosExternosLinhas.Ativo = True Then
                Dim Q() As Byte = QuantitaPulosExternosLinhas(Col)
                For P As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
                    If PulosExternosLinhas.Grupos(P).Ativo Then
                        If PulosExternosLinhas.Grupos(P).QuantidadeDeGrupos(Q(P)) = 0 Then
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
    Public Function ElaboraPulosExternosLinhasTotais(ByVal Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If PulosExternosLinhas.Totais.Ativo = True Then
                Dim Tot As Byte = TotalePulosExternosLinhas(Col)
                If Tot > PulosExternosLinhas.Totais.Totais.Length - 1 OrElse PulosExternosLinhas.Totais.Totais(Tot) = 0 Then
                    ElaboraSistema = False
                End If
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5, then one titled row per pulos count; cell names join the two indexes, e.g.
    ''' "LpulosE23", as in the form ExemploPulosExternosLinhas.
    ''' </summary>
    Private Sub DisegnaPulosExternosLinhas()
        Dim Pan As Panel = Lotofacil.PanelPulosLinhasExterno
        Pan.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim MX As Integer = 215
        Dim X As Integer = MX + 5
        Dim Y As Integer = 1 + H + EW
        For t As Byte = 0 To PulosExternosLinhas.Grupos(0).QuantidadeDeGrupos.Length - 1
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
        For i As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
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
            For j As Byte = 0 To PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim Lq As New Label
                Lq.Name = "LpulosE" & i & j
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W * FW, H * FH)
                Lq.Location = New Point(X * FW, Y * FH)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.Cursor = Cursors.Hand
                AddHandler Lq.Click, AddressOf LabPulosExternosLinhas_Click
                AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosExternosLinhas_MouseEnter
                AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosLinhas_MouseLeave
                Pan.Controls.Add(Lq)
                X = X + W + EW
            Next
            Y = Y + H + EW
        Next
        AssegnaPulosExternosLinhas()
    End Sub

    Private Sub DisegnaPulosExternosLinhasTotais()
        Dim Pan As Panel = Lotofacil.PanelPulosLinhasExternoTotais
        Pan.Controls.Clear()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        For t As Byte = 0 To PulosExternosLinhas.Totais.Totais.Length - 1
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
            AddHandler Lq.Click, AddressOf LabPulosExternosLinhasTotais_Click
            AddHandler Lq.MouseEnter, AddressOf MouseSopraLabelPulosExternosLinhas_MouseEnter
            AddHandler Lq.MouseLeave, AddressOf MouseEsceDaLabelPulosExternosLinhas_MouseLeave
            Pan.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
        AssegnaPulosExternosLinhasTotais()
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaPulosExternosLinhas()
        For i As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
            For j As Byte = 0 To PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim L As Label = Lotofacil.PanelPulosLinhasExterno.Controls("LpulosE" & i & j)
                If IsNothing(L) Then Continue For
                L.BackColor = If(PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos(j) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Private Sub AssegnaPulosExternosLinhasTotais()
        For t As Byte = 0 To PulosExternosLinhas.Totais.Totais.Length - 1
            Dim L As Label = Lotofacil.PanelPulosLinhasExternoTotais.Controls("LpulosET" & t)
            If IsNothing(L) Then Continue For
            L.BackColor = If(PulosExternosLinhas.Totais.Totais(t) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    Public Sub LabPulosExternosLinhas_Click(sender As Object, e As EventArgs)
        Dim i As Byte = Val(sender.AccessibleName(0))
        Dim j As Byte = Val(sender.AccessibleName(1))
        If PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos(j) > 0 Then
            PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos(j) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosExternosLinhas.Grupos(i).QuantidadeDeGrupos(j) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosExternosLinhas()
    End Sub

    Public Sub LabPulosExternosLinhasTotais_Click(sender As Object, e As EventArgs)
        Dim t As Byte = Val(sender.AccessibleName)
        If PulosExternosLinhas.Totais.Totais(t) > 0 Then
            PulosExternosLinhas.Totais.Totais(t) = 0
            sender.BackColor = Color.Bisque
        Else
            PulosExternosLinhas.Totais.Totais(t) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaPulosExternosLinhas()
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhas()
        If AssegnaValoriPulosExternosLinhasDa(Sorteios, True) Then PulosExternosLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploPulosLinhasExterno.Enabled = True
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhas_Jalrania()
        AssegnaValoriPulosExternosLinhasDa(SorteiosJalrania, False)
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhasTotais()
        AssegnaValoriPulosExternosLinhasTotaisDa(Sorteios, True)
    End Sub

    Public Sub AssegnaValoriPulosExternosLinhasTotais_Jalrania()
        AssegnaValoriPulosExternosLinhasTotaisDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (P,Q) shows in how many draws exactly Q linhas had P pulos; the latest draw's cells are
    ''' red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriPulosExternosLinhasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaPulosExternosLinhas()
            If IsNothing(Lotofacil.PanelPulosLinhasExterno.Controls("LpulosE00")) Then DisegnaPulosExternosLinhas()
            Dim NG As Byte = PulosExternosLinhas.Grupos.Length - 1
            Dim Conta(NG, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = QuantitaPulosExternosLinhas(Sor(k).Colonna)
                    For P As Byte = 0 To NG
                        Conta(P, Q(P)) += 1
                    Next
                    Ultimo = Q
                End If
            Next
            For P As Byte = 0 To NG
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelPulosLinhasExterno.Controls("LpulosE" & P & Q)
                    L.Text = Format(Conta(P, Q))
                    L.ForeColor = Color.Black
                    L.AccessibleDescription = "   Em " & Conta(P, Q) & If(Conta(P, Q) = 1, " concurso", " concursos") &
                        " teve " & Q & If(Q = 1, " linha", " linhas") & " com " & P & If(P = 1, " pulo externo", " pulos externos")
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelPulosLinhasExterno.Controls("LpulosE" & P & Ultimo(P))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaPulosExternosLinhas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cell T shows in how many draws the five linhas had T pulos in all.
    ''' </summary>
    Private Sub AssegnaValoriPulosExternosLinhasTotaisDa(Sor() As TipoSorteios, Selezione As Boolean)
        Try
            If IsNothing(Sor) Then Exit Sub
            InizializzaPulosExternosLinhas()
            If IsNothing(Lotofacil.PanelPulosLinhasExternoTotais.Controls("LpulosET0")) Then DisegnaPulosExternosLinhasTotais()
            Dim NT As Integer = PulosExternosLinhas.Totais.Totais.Length - 1
            Dim Conta(NT) As Integer
            Dim Ultimo As Integer = -1
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Tot As Byte = TotalePulosExternosLinhas(Sor(k).Colonna)
                    If Tot <= NT Then
                        Conta(Tot) += 1
                        Ultimo = Tot
                    End If
                End If
            Next
            For T As Integer = 0 To NT
                Dim L As Label = Lotofacil.PanelPulosLinhasExternoTotais.Controls("LpulosET" & T)
                L.Text = Format(Conta(T))
                L.ForeColor = If(T = Ultimo, Color.Red, Color.Black)
                L.AccessibleDescription = "   Em " & Conta(T) & If(Conta(T) = 1, " concurso", " concursos") &
                    " teve " & T & If(T = 1, " pulo externo no total", " pulos externos no total")
            Next
            AssegnaPulosExternosLinhasTotais()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelPulosExternosLinhas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizionePulosLinhasExterno.Text = ""
    End Sub

    Public Sub MouseSopraLabelPulosExternosLinhas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizionePulosLinhasExterno.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizionePulosLinhasExterno.Text = ""
        End If
    End Sub

End Module
