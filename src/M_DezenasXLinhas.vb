''' <summary>
''' Filter "Dezenas por Linhas": the 5×5 grid has five rows (1-5, 6-10, … 21-25). For a game, Q(G)
''' is how many rows hold exactly G of its numbers, G from 0 to 5, as shown by the form
''' ExemploDezenasXLinhas. DezenasXLinhas.Grupos(G).Quantidade(Q) = 1 allows Q rows with G numbers;
''' a group with no selection places no limit.
''' </summary>
Module M_DezenasXLinhas

    ''' <summary>
    ''' Statistics filter built by BoxFiltroEstatisticas: one entry per key "Q0-Q1-Q2-Q3-Q4-Q5" seen
    ''' in the chosen draws.
    ''' </summary>
    Public FiltroEstDezenasXLinhas As TipoFiltroEstGeral

    ''' <summary>
    ''' The six groups (0 to 5 numbers in a row) with six counts each (0 to 5 rows). The arrays
    ''' are made on first use, so every routine below can run before any settings are loaded.
    ''' </summary>
    Private Sub InizializzaDezenasXLinhas()
        If IsNothing(DezenasXLinhas.Grupos) Then
            ReDim DezenasXLinhas.Grupos(5)
        End If
        For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
            If IsNothing(DezenasXLinhas.Grupos(G).Quantidade) Then
                ReDim DezenasXLinhas.Grupos(G).Quantidade(5)
            End If
        Next
        If IsNothing(FiltroEstDezenasXLinhas.ListaFiltro) Then
            FiltroEstDezenasXLinhas.ListaFiltro = New List(Of TipoFiltroEstatisticas)
            FiltroEstDezenasXLinhas.SorteioInicio = -1
            FiltroEstDezenasXLinhas.SorteioFim = -1
        End If
    End Sub

    ''' <summary>
    ''' Returns Q(0..5): Q(G) is how many rows hold exactly G numbers of Col. For example the game
    ''' 1-2-3-4-5, 6-7-8, 11-12, 16-17-18, 21-22 gives rows 5,3,2,3,2 and Q = {0,0,2,2,0,1}.
    ''' </summary>
    Public Function CalcolaDezenasXLinhas(Col() As Byte) As Byte()
        Dim Dezenas(5) As Byte
        For D As Byte = 0 To 4
            Dim Contatore As Byte = 0
            For K As Byte = (D * 5) + 1 To (D * 5) + 5
                If Array.IndexOf(Col, K) <> -1 Then Contatore += 1
            Next
            Dezenas(Contatore) += 1
        Next
        Return Dezenas
    End Function

    Private Function ChiaveDezenasXLinhas(Col() As Byte) As String
        Dim Q() As Byte = CalcolaDezenasXLinhas(Col)
        ' The key must be built the same way here, in CreaFiltroEstDezenasXLinhas and in
        ' ElaboraFiltroEstatisticasDezenasXLinhas, e.g. "0-0-2-2-0-1".
        Return Q(0) & "-" & Q(1) & "-" & Q(2) & "-" & Q(3) & "-" & Q(4) & "-" & Q(5)
    End Function

    Public Sub ButtonFiltroEstDezenasXLinhas_Click_Sub()
        InizializzaDezenasXLinhas()
        ListaFiltrosEstGeral = FiltroEstDezenasXLinhas
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Dezenas por Linhas"
        If BoxFiltroEstatisticas.ShowDialog() = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstDezenasXLinhas = ListaFiltrosEstGeral
            If FiltroEstDezenasXLinhas.ListaFiltro.Count > 0 Then
                FiltroEstDezenasXLinhas.Ativa = True
                Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Enabled = True
                Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked = True
            End If
        Else
            FiltroEstDezenasXLinhas.Ativa = False
            Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Enabled = False
            Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked = False
            FiltroEstDezenasXLinhas.SorteioInicio = -1
            FiltroEstDezenasXLinhas.SorteioFim = -1
            FiltroEstDezenasXLinhas.ListaFiltro.Clear()
        End If
        BoxFiltroEstatisticas.Dispose()
    End Sub

    ''' <summary>
    ''' Draws SorF down to SorI (0-based) go to BoxFiltroEstatisticas one by one, so the list holds
    ''' only the keys that came out, each with its draws, newest first.
    ''' </summary>
    Public Sub CreaFiltroEstDezenasXLinhas(SorI As Integer, SorF As Integer)
        Dim NovoS() As TipoSorteios
        If EstatisticaJalraniaAttiva = True Then
            NovoS = SorteiosJalrania
        Else
            NovoS = Sorteios
        End If
        Dim W As Integer = 0
        For x1 As Integer = SorF To SorI Step -1
            If W Mod 10 = 0 And W <= BoxFiltroEstatisticas.Barra.Maximum Then BoxFiltroEstatisticas.Barra.Value = W
            W += 1
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(ChiaveDezenasXLinhas(NovoS(x1).Colonna), NovoS(x1).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasDezenasXLinhas(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked Then
            InizializzaDezenasXLinhas()
            Dim TopF As String = ChiaveDezenasXLinhas(Col)
            For k = 0 To FiltroEstDezenasXLinhas.ListaFiltro.Count - 1
                If FiltroEstDezenasXLinhas.ListaFiltro(k).StringaEst = TopF Then
                    ' Only a key that has an entry and is not selected rejects the game.
                    If FiltroEstDezenasXLinhas.ListaFiltro(k).Selecionado = 0 Then
                        ElaboraSistema = False : Exit For
                    End If
                End If
            Next
        End If
        Return ElaboraSistema
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstDezenasXLinhas()
        InizializzaDezenasXLinhas()
        If FiltroEstDezenasXLinhas.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Checked = False
            Lotofacil.CbAtivarFiltroEstDezenasXLinhas.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstDezenasXLinhas.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets each group's Ativo from its selections; the filter is active when any group is.
    ''' </summary>
    Public Function ControllaDezenasXLinhas() As Boolean
        InizializzaDezenasXLinhas()
        DezenasXLinhas.Ativo = False
        For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
            DezenasXLinhas.Grupos(G).Ativo = False
            For Q As Byte = 0 To DezenasXLinhas.Grupos(G).Quantidade.Length - 1
                If DezenasXLinhas.Grupos(G).Quantidade(Q) > 0 Then
                    DezenasXLinhas.Grupos(G).Ativo = True
                    DezenasXLinhas.Ativo = True
                End If
            Next
        Next
        Return DezenasXLinhas.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game. With the filter on, every active group must have the game's count of
    ''' rows selected.
    ''' </summary>
    Public Function ElaboraDezenasXLinhas(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If DezenasXLinhas.Ativo = True Then
                Dim Q() As Byte = CalcolaDezenasXLinhas(Col)
                For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
                    If DezenasXLinhas.Grupos(G).Ativo Then
                        If DezenasXLinhas.Grupos(G).Quantidade(Q(G)) = 0 Then
                            ElaboraSistema = False : Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5 (rows), then one titled row of cells per group. Cell names join group and
    ''' count,
    ''' e.g. "DezenasXLinhas23", as in ExemploDezenasXLinhas.
    ''' </summary>
    Private Sub DisegnaDezenasXLinhas()
        InizializzaDezenasXLinhas()
        Dim P As Panel = Lotofacil.PanelDezenasXLinhas
        P.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim Dp As Integer = 2
        Dim Label1Width As Integer = 150
        Dim X As Integer = Label1Width + 5
        Dim Y As Integer = 1 + H + Dp

        For Q As Byte = 0 To DezenasXLinhas.Grupos(0).Quantidade.Length - 1
            Dim L As New Label
            L.Text = Q
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Size = New Size(W * FW, H * FH)
            L.Location = New Point(X * FW, 1)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            P.Controls.Add(L)
            X += W + Dp
        Next

        For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
            Dim Linha As New Label
            Linha.Text = "Linhas com " & G & If(G = 1, " dezena", " dezenas")
            Linha.TextAlign = ContentAlignment.MiddleLeft
            Linha.Padding = New Padding(10, 0, 0, 0)
            Linha.Size = New Size(Label1Width * FW, H * FH)
            Linha.Location = New Point(0, Y * FH)
            Linha.AutoSize = False
            Linha.BorderStyle = BorderStyle.FixedSingle
            Linha.BackColor = Color.LightGray
            P.Controls.Add(Linha)

            X = Label1Width + 5
            For Q As Byte = 0 To DezenasXLinhas.Grupos(G).Quantidade.Length - 1
                Dim L As New Label
                L.Name = "DezenasXLinhas" & G & Q
                L.AccessibleName = G & Q
                L.TextAlign = ContentAlignment.MiddleCenter
                L.Size = New Size(W * FW, H * FH)
                L.Location = New Point(X * FW, Y * FH)
                L.AutoSize = False
                L.BorderStyle = BorderStyle.FixedSingle
                L.Cursor = Cursors.Hand
                AddHandler L.Click, AddressOf LabDezenasXLinhas_Click
                AddHandler L.MouseEnter, AddressOf MouseSopraLabelDezenasXLinhas_MouseEnter
                AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelDezenasXLinhas_MouseLeave
                P.Controls.Add(L)
                X += W + Dp
            Next
            Y += H + Dp
        Next
        AssegnaDezenasXLinhas()
    End Sub

    ''' <summary>
    ''' Colours each cell from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaDezenasXLinhas()
        For G As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
            For Q As Byte = 0 To DezenasXLinhas.Grupos(G).Quantidade.Length - 1
                Dim L As Label = Lotofacil.PanelDezenasXLinhas.Controls("DezenasXLinhas" & G & Q)
                If IsNothing(L) Then Continue For
                If DezenasXLinhas.Grupos(G).Quantidade(Q) > 0 Then
                    L.BackColor = Color.Tomato
                Else
                    L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub

    Public Sub LabDezenasXLinhas_Click(sender As Object, e As EventArgs)
        Dim G As Byte = Val(sender.AccessibleName(0))
        Dim Q As Byte = Val(sender.AccessibleName(1))
        If DezenasXLinhas.Grupos(G).Quantidade(Q) > 0 Then
            DezenasXLinhas.Grupos(G).Quantidade(Q) = 0
            sender.BackColor = Color.Bisque
        Else
            DezenasXLinhas.Grupos(G).Quantidade(Q) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaDezenasXLinhas()
    End Sub

    Public Sub AssegnaValoriDezenasXLinhas()
        If AssegnaValoriDezenasXLinhasDa(Sorteios, True) Then DezenasXLinhas.EstatisticaBaixada = True : Lotofacil.LLexemploDezenasXLinhas.Enabled = True
    End Sub

    Public Sub AssegnaValoriDezenasXLinhas_Jalrania()
        AssegnaValoriDezenasXLinhasDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (G,Q) shows in how many draws exactly Q rows held G numbers; the latest draw's cells
    ''' are red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriDezenasXLinhasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaDezenasXLinhas()
            If IsNothing(Lotofacil.PanelDezenasXLinhas.Controls("DezenasXLinhas00")) Then DisegnaDezenasXLinhas()

            Dim Conta(5, 5) As Integer
            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelDezenasXLinhas.Controls("DezenasXLinhas" & G & Q)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next

            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = CalcolaDezenasXLinhas(Sor(k).Colonna)
                    For G As Byte = 0 To 5
                        Conta(G, Q(G)) += 1
                    Next
                    Ultimo = Q
                End If
            Next

            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelDezenasXLinhas.Controls("DezenasXLinhas" & G & Q)
                    L.Text = Format(Conta(G, Q))
                    L.AccessibleDescription = ScriveToolTipTextDezenasXLinhas(G, Q, Conta(G, Q))
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelDezenasXLinhas.Controls("DezenasXLinhas" & G & Ultimo(G))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaDezenasXLinhas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    Private Function ScriveToolTipTextDezenasXLinhas(G As Byte, Q As Byte, N As Integer) As String
        Dim Conc As String = If(N = 1, " concurso", " concursos")
        Dim R As String = If(Q = 1, " linha", " linhas")
        Dim S As String = If(G = 1, " dezena", " dezenas")
        If G = 0 Then
            Return "   Em " & N & Conc & " teve " & Q & R & " sem dezenas"
        End If
        Return "   Em " & N & Conc & " teve " & Q & R & " com " & G & S & If(Q > 1, " cada", "")
    End Function

    Public Sub MouseEsceDaLabelDezenasXLinhas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneDezenasXLinhas.Text = ""
    End Sub

    Public Sub MouseSopraLabelDezenasXLinhas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneDezenasXLinhas.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneDezenasXLinhas.Text = ""
        End If
    End Sub

End Module
