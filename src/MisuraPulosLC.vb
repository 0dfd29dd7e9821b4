''' <summary>
''' The routines that the four "Pulos" filters share: M_PulosColunasExterno, M_PulosLinhasExternos,
''' M_PulosColunasInterno and M_PulosLinhasInterno each keep their members and hand their global
''' (a TipoPulos_LCIE) to an instance of this class that knows the measure.
''' On the 5×5 grid linha n holds 5n-4 to 5n (left to right) and coluna n holds n, n+5, n+10, n+15
''' and n+20 (top to bottom). The external pulos of a line are its empty cells before the first and
''' after the last drawn number (0,1,0,1,0 gives 2, an empty line 5); the inner pulos are its empty
''' cells between the first and the last drawn number (0,1,0,0,1 gives 2).
''' Groups 0 to 5 pulos (0 to 3 inner), each with counts 0 to 5 lines; totals 0 to 10, since a game
''' of 15 numbers leaves only 10 empty cells.
''' </summary>
Friend NotInheritable Class MisuraPulosLC

    ''' <summary>True: by linhas; False: by colunas.</summary>
    Friend Linhas As Boolean
    ''' <summary>True: inner pulos; False: external pulos.</summary>
    Friend Interno As Boolean
    ''' <summary>Cell names: NomeCella &amp; P &amp; Q for the groups, NomeTotale &amp; T for the totals.</summary>
    Friend NomeCella As String
    Friend NomeTotale As String
    Friend Pannello As Func(Of Panel)
    Friend PannelloTotais As Func(Of Panel)
    Friend Descrizione As Func(Of Label)
    Friend ClickGrupo As EventHandler
    Friend ClickTotale As EventHandler
    Friend MouseSopra As EventHandler
    Friend MouseEsce As EventHandler

    ''' <summary>The highest pulos count of one line.</summary>
    Private ReadOnly Property UltimoPulo As Byte
        Get
            Return If(Interno, 3, 5)
        End Get
    End Property

    ''' <summary>"linha" or "coluna".</summary>
    Private ReadOnly Property Riga As String
        Get
            Return If(Linhas, "linha", "coluna")
        End Get
    End Property

    ''' <summary>"interno" or "externo".</summary>
    Private ReadOnly Property Tipo As String
        Get
            Return If(Interno, "interno", "externo")
        End Get
    End Property

    ''' <summary>
    ''' The arrays are made on first use.
    ''' </summary>
    Friend Sub Inizializza(ByRef Pul As TipoPulos_LCIE)
        If IsNothing(Pul.Grupos) Then
            ReDim Pul.Grupos(UltimoPulo)
        End If
        For P As Byte = 0 To Pul.Grupos.Length - 1
            If IsNothing(Pul.Grupos(P).QuantidadeDeGrupos) Then
                ReDim Pul.Grupos(P).QuantidadeDeGrupos(5)
            End If
        Next
        If IsNothing(Pul.Totais.Totais) Then
            ReDim Pul.Totais.Totais(10)
        End If
    End Sub

    ''' <summary>
    ''' Returns the pulos of each of the five lines of Col, line 1 first.
    ''' </summary>
    Friend Function Calcola(Col() As Byte) As Byte()
        Dim Pulos(4) As Byte
        For n As Byte = 1 To 5
            Dim Sorteio(4) As Byte
            For Z As Byte = 0 To 4
                Dim NCorrispondente As Byte = If(Linhas, (n - 1) * 5 + 1 + Z, n + Z * 5)
                If Array.IndexOf(Col, NCorrispondente) = -1 Then
                    Sorteio(Z) = 0
                Else
                    Sorteio(Z) = 1
                End If
            Next
            Pulos(n - 1) = If(Interno, PulosInterni(Sorteio), PulosEsterni(Sorteio))
        Next
        Return Pulos
    End Function

    Private Shared Function PulosEsterni(Sorteio() As Byte) As Byte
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
        Return o
    End Function

    Private Shared Function PulosInterni(Sorteio() As Byte) As Byte
        Dim o As Byte = 0
        Dim Inizio As Boolean = False
        For j As Byte = 0 To Sorteio.Length - 1
            If Sorteio(j) = 1 Then Inizio = True
            If Inizio And Sorteio(j) = 0 Then
                ' Empty cells after the last drawn number are not inner pulos.
                If Not UltimoUmExiste(Sorteio, j) Then Exit For
                o += 1
            End If
        Next
        Return o
    End Function

    ''' <summary>
    ''' Q(P) is how many lines of Col have exactly P pulos.
    ''' </summary>
    Private Function Quantita(Col() As Byte) As Byte()
        Dim Q(UltimoPulo) As Byte
        Dim Pulos() As Byte = Calcola(Col)
        For n As Byte = 0 To 4
            Q(Pulos(n)) += 1
        Next
        Return Q
    End Function

    Private Function Totale(Col() As Byte) As Byte
        Dim Tot As Byte = 0
        Dim Pulos() As Byte = Calcola(Col)
        For n As Byte = 0 To 4
            Tot += Pulos(n)
        Next
        Return Tot
    End Function

    Friend Function Controlla(ByRef Pul As TipoPulos_LCIE) As Boolean
        Inizializza(Pul)
        Pul.Ativo = False
        For P As Byte = 0 To Pul.Grupos.Length - 1
            Pul.Grupos(P).Ativo = False
            For Q As Byte = 0 To Pul.Grupos(P).QuantidadeDeGrupos.Length - 1
                If Pul.Grupos(P).QuantidadeDeGrupos(Q) > 0 Then
                    Pul.Grupos(P).Ativo = True
                    Pul.Ativo = True
                End If
            Next
        Next
        Return Pul.Ativo
    End Function

    Friend Function ControllaTotais(ByRef Pul As TipoPulos_LCIE) As Boolean
        Inizializza(Pul)
        Pul.Totais.Ativo = False
        For T As Byte = 0 To Pul.Totais.Totais.Length - 1
            If Pul.Totais.Totais(T) > 0 Then Pul.Totais.Ativo = True
        Next
        Return Pul.Totais.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must have the game's count of lines selected.
    ''' </summary>
    Friend Function Elabora(ByRef Pul As TipoPulos_LCIE, Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Pul.Ativo = True Then
            Dim Q() As Byte = Quantita(Col)
            For P As Byte = 0 To Pul.Grupos.Length - 1
                If Pul.Grupos(P).Ativo Then
                    If Pul.Grupos(P).QuantidadeDeGrupos(Q(P)) = 0 Then
                        ElaboraSistema = False : Exit For
                    End If
                End If
            Next
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' True keeps the game: with the totals on, the game's total of pulos must be selected.
    ''' </summary>
    Friend Function ElaboraTotais(ByRef Pul As TipoPulos_LCIE, Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Pul.Totais.Ativo = True Then
            Dim Tot As Byte = Totale(Col)
            If Tot > Pul.Totais.Totais.Length - 1 OrElse Pul.Totais.Totais(Tot) = 0 Then
                ElaboraSistema = False
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5, then one titled row per pulos count; cell names join the two indexes, e.g.
    ''' "LpulosE23", as in the Exemplo forms.
    ''' </summary>
    Private Sub Disegna(ByRef Pul As TipoPulos_LCIE)
        Dim Titoli(Pul.Grupos.Length - 1) As String
        Dim Colonne(Pul.Grupos.Length - 1) As Integer
        For i As Integer = 0 To Titoli.Length - 1
            Titoli(i) = "Quantidade de " & Riga & "s com " & i & If(i = 1, " pulo", " pulos")
            Colonne(i) = Pul.Grupos(i).QuantidadeDeGrupos.Length
        Next
        DisegnaGrigliaConteggi(Pannello(), 215, Titoli, Colonne, NomeCella, ClickGrupo, MouseSopra, MouseEsce)
        Assegna(Pul)
    End Sub

    Private Sub DisegnaTotais(ByRef Pul As TipoPulos_LCIE)
        Dim Pan As Panel = PannelloTotais()
        Pan.Controls.Clear()
        Dim X As Integer = 45
        Dim Y As Integer = 30
        Dim Ew As Integer = 2
        Dim MX As Integer = 1
        For t As Byte = 0 To Pul.Totais.Totais.Length - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.AutoSize = False
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(X * FW, Y * FH)
            Lc.Location = New Point(MX * FW, 1)
            Pan.Controls.Add(Lc)

            Dim Lq As New Label
            Lq.Name = NomeTotale & t
            Lq.AccessibleName = t
            Lq.AutoSize = False
            Lq.TextAlign = ContentAlignment.MiddleCenter
            Lq.Size = New Size(X * FW, Y * FH)
            Lq.Location = New Point(MX * FW, (1 + Y) * FH)
            Lq.BorderStyle = BorderStyle.FixedSingle
            Lq.Cursor = Cursors.Hand
            AddHandler Lq.Click, ClickTotale
            AddHandler Lq.MouseEnter, MouseSopra
            AddHandler Lq.MouseLeave, MouseEsce
            Pan.Controls.Add(Lq)
            MX = MX + X + Ew
        Next
        AssegnaTotais(Pul)
    End Sub

    ''' <summary>
    ''' Colours the cells from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub Assegna(ByRef Pul As TipoPulos_LCIE)
        For i As Byte = 0 To Pul.Grupos.Length - 1
            For j As Byte = 0 To Pul.Grupos(i).QuantidadeDeGrupos.Length - 1
                Dim L As Label = Pannello().Controls(NomeCella & i & j)
                If IsNothing(L) Then Continue For
                L.BackColor = If(Pul.Grupos(i).QuantidadeDeGrupos(j) > 0, Color.Tomato, Color.Bisque)
            Next
        Next
    End Sub

    Private Sub AssegnaTotais(ByRef Pul As TipoPulos_LCIE)
        For t As Byte = 0 To Pul.Totais.Totais.Length - 1
            Dim L As Label = PannelloTotais().Controls(NomeTotale & t)
            If IsNothing(L) Then Continue For
            L.BackColor = If(Pul.Totais.Totais(t) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    ''' <summary>
    ''' A click on a group cell turns its selection over; the caller then runs its M_Controlla*.
    ''' </summary>
    Friend Sub Click(ByRef Pul As TipoPulos_LCIE, sender As Object)
        Dim i As Byte = Val(sender.AccessibleName(0))
        Dim j As Byte = Val(sender.AccessibleName(1))
        If Pul.Grupos(i).QuantidadeDeGrupos(j) > 0 Then
            Pul.Grupos(i).QuantidadeDeGrupos(j) = 0
            sender.BackColor = Color.Bisque
        Else
            Pul.Grupos(i).QuantidadeDeGrupos(j) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    Friend Sub ClickTotais(ByRef Pul As TipoPulos_LCIE, sender As Object)
        Dim t As Byte = Val(sender.AccessibleName)
        If Pul.Totais.Totais(t) > 0 Then
            Pul.Totais.Totais(t) = 0
            sender.BackColor = Color.Bisque
        Else
            Pul.Totais.Totais(t) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Cell (P,Q) shows in how many draws exactly Q lines had P pulos; the latest draw's cells are
    ''' red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Friend Function AssegnaValoriDa(ByRef Pul As TipoPulos_LCIE, Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            Inizializza(Pul)
            If IsNothing(Pannello().Controls(NomeCella & "00")) Then Disegna(Pul)
            Dim NG As Byte = Pul.Grupos.Length - 1
            Dim Conta(NG, 5) As Integer
            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = Quantita(Sor(k).Colonna)
                    For P As Byte = 0 To NG
                        Conta(P, Q(P)) += 1
                    Next
                    Ultimo = Q
                End If
            Next
            For P As Byte = 0 To NG
                For Q As Byte = 0 To 5
                    Dim L As Label = Pannello().Controls(NomeCella & P & Q)
                    L.Text = Format(Conta(P, Q))
                    L.ForeColor = Color.Black
                    L.AccessibleDescription = "   Em " & Conta(P, Q) & If(Conta(P, Q) = 1, " concurso", " concursos") &
                        " teve " & Q & If(Q = 1, " " & Riga, " " & Riga & "s") & " com " & P & If(P = 1, " pulo " & Tipo, " pulos " & Tipo & "s")
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Pannello().Controls(NomeCella & P & Ultimo(P))
                    Lu.ForeColor = Color.Red
                End If
            Next
            Assegna(Pul)
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cell T shows in how many draws the five lines had T pulos in all.
    ''' </summary>
    Friend Sub AssegnaValoriTotaisDa(ByRef Pul As TipoPulos_LCIE, Sor() As TipoSorteios, Selezione As Boolean)
        Try
            If IsNothing(Sor) Then Exit Sub
            Inizializza(Pul)
            If IsNothing(PannelloTotais().Controls(NomeTotale & "0")) Then DisegnaTotais(Pul)
            Dim NT As Integer = Pul.Totais.Totais.Length - 1
            Dim Conta(NT) As Integer
            Dim Ultimo As Integer = -1
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Tot As Byte = Totale(Sor(k).Colonna)
                    If Tot <= NT Then
                        Conta(Tot) += 1
                        Ultimo = Tot
                    End If
                End If
            Next
            For T As Integer = 0 To NT
                Dim L As Label = PannelloTotais().Controls(NomeTotale & T)
                L.Text = Format(Conta(T))
                L.ForeColor = If(T = Ultimo, Color.Red, Color.Black)
                L.AccessibleDescription = "   Em " & Conta(T) & If(Conta(T) = 1, " concurso", " concursos") &
                    " teve " & T & If(T = 1, " pulo " & Tipo & " no total", " pulos " & Tipo & "s no total")
            Next
            AssegnaTotais(Pul)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Friend Sub Esce()
        Descrizione().Text = ""
    End Sub

    Friend Sub Sopra(sender As Object)
        If Trim(sender.Text) <> "" Then
            Descrizione().Text = sender.AccessibleDescription
        Else
            Descrizione().Text = ""
        End If
    End Sub

End Class
