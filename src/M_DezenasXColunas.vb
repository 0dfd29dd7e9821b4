''' <summary>
''' Filter "Dezenas por Colunas": the 5×5 grid has five columns (1-6-11-16-21 … 5-10-15-20-25). For
''' a game, Q(G) is how many columns hold exactly G of its numbers, G from 0 to 5, as shown by the
''' form ExemploDezenasXColunas. DezenasXColunas.Grupos(G).Quantidade(Q) = 1 allows Q columns with G
''' numbers; a group with no selection places no limit.
''' </summary>
Module M_DezenasXColunas

    ''' <summary>
    ''' Statistics filter built by BoxFiltroEstatisticas: one entry per key "Q0-Q1-Q2-Q3-Q4-Q5" seen
    ''' in the chosen draws.
    ''' </summary>
    Public FiltroEstDezenasXColunas As TipoFiltroEstGeral

    ''' <summary>
    ''' The six groups (0 to 5 numbers in a column) with six counts each (0 to 5 columns). The
    ''' arrays
    ''' are made on first use, so every routine below can run before any settings are loaded.
    ''' </summary>
    Private Sub InizializzaDezenasXColunas()
        If IsNothing(DezenasXColunas.Grupos) Then
            ReDim DezenasXColunas.Grupos(5)
        End If
        For G As Byte = 0 To DezenasXColunas.Grupos.Length - 1
            If IsNothing(DezenasXColunas.Grupos(G).Quantidade) Then
                ReDim DezenasXColunas.Grupos(G).Quantidade(5)
            End If
        Next
        If IsNothing(FiltroEstDezenasXColunas.ListaFiltro) Then
            FiltroEstDezenasXColunas.ListaFiltro = New List(Of TipoFiltroEstatisticas)
            FiltroEstDezenasXColunas.SorteioInicio = -1
            FiltroEstDezenasXColunas.SorteioFim = -1
        End If
    End Sub

    ''' <summary>
    ''' Returns Q(0..5): Q(G) is how many columns hold exactly G numbers of Col. Column D+1 holds
    ''' D+1, D+6, D+11, D+16 and D+21.
    ''' </summary>
    Public Function CalcolaDezenasXColunas(Col() As Byte) As Byte()
        Dim Dezenas(5) As Byte
        For D As Byte = 0 To 4
            Dim Contatore As Byte = 0
            For K As Byte = D + 1 To D + 21 Step 5
                If Array.IndexOf(Col, K) <> -1 Then Contatore += 1
            Next
            Dezenas(Contatore) += 1
        Next
        Return Dezenas
    End Function

    Private Function ChiaveDezenasXColunas(Col() As Byte) As String
        Dim Q() As Byte = CalcolaDezenasXColunas(Col)
        ' The key must be built the same way here, in CreaFiltroEstDezenasXColunas and in
        ' ElaboraFiltroEstatisticasDezenasXColunas, e.g. "0-0-2-2-0-1".
        Return Q(0) & "-" & Q(1) & "-" & Q(2) & "-" & Q(3) & "-" & Q(4) & "-" & Q(5)
    End Function

    Public Sub ButtonFiltroEstDezenasXColunas_Click_Sub()
        InizializzaDezenasXColunas()
        ListaFiltrosEstGeral = FiltroEstDezenasXColunas
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Dezenas por Colunas"
        If BoxFiltroEstatisticas.ShowDialog() = DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstDezenasXColunas = ListaFiltrosEstGeral
            If FiltroEstDezenasXColunas.ListaFiltro.Count > 0 Then
                FiltroEstDezenasXColunas.Ativa = True
                Lotofacil.CbAtivarFiltroEstDezenasXColunas.Enabled = True
                Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked = True
            End If
        Else
            FiltroEstDezenasXColunas.Ativa = False
            Lotofacil.CbAtivarFiltroEstDezenasXColunas.Enabled = False
            Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked = False
            FiltroEstDezenasXColunas.SorteioInicio = -1
            FiltroEstDezenasXColunas.SorteioFim = -1
            FiltroEstDezenasXColunas.ListaFiltro.Clear()
        End If
        BoxFiltroEstatisticas.Dispose()
    End Sub

    ''' <summary>
    ''' Draws SorF down to SorI (0-based) go to BoxFiltroEstatisticas one by one, so the list holds
    ''' only the keys that came out, each with its draws, newest first.
    ''' </summary>
    Public Sub CreaFiltroEstDezenasXColunas(SorI As Integer, SorF As Integer)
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
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(ChiaveDezenasXColunas(NovoS(x1).Colonna), NovoS(x1).Numero)
        Next
    End Sub

    Public Function ElaboraFiltroEstatisticasDezenasXColunas(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked Then
            InizializzaDezenasXColunas()
            Dim TopF As String = ChiaveDezenasXColunas(Col)
            For k = 0 To FiltroEstDezenasXColunas.ListaFiltro.Count - 1
                If FiltroEstDezenasXColunas.ListaFiltro(k).StringaEst = TopF Then
                    ' Only a key that has an entry and is not selected rejects the game.
                    If FiltroEstDezenasXColunas.ListaFiltro(k).Selecionado = 0 Then
                        ElaboraSistema = False : Exit For
                    End If
                End If
            Next
        End If
        Return ElaboraSistema
    End Function

    Public Sub AssegnaDaEstatisticaCarregadaEstDezenasXColunas()
        InizializzaDezenasXColunas()
        If FiltroEstDezenasXColunas.ListaFiltro.Count = 0 Then
            Lotofacil.CbAtivarFiltroEstDezenasXColunas.Checked = False
            Lotofacil.CbAtivarFiltroEstDezenasXColunas.Enabled = False
        End If
        Lotofacil.ButtonFiltroEstDezenasXColunas.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets each group's Ativo from its selections; the filter is active when any group is.
    ''' </summary>
    Public Function ControllaDezenasXColunas() As Boolean
        InizializzaDezenasXColunas()
        DezenasXColunas.Ativo = False
        For G As Byte = 0 To DezenasXColunas.Grupos.Length - 1
            DezenasXColunas.Grupos(G).Ativo = False
            For Q As Byte = 0 To DezenasXColunas.Grupos(G).Quantidade.Length - 1
                If DezenasXColunas.Grupos(G).Quantidade(Q) > 0 Then
                    DezenasXColunas.Grupos(G).Ativo = True
                    DezenasXColunas.Ativo = True
                End If
            Next
        Next
        Return DezenasXColunas.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game. With the filter on, every active group must have the game's count of
    ''' columns selected.
    ''' </summary>
    Public Function ElaboraDezenasXColunas(ByVal Col() As Byte) As [Boolean]
        Dim ElaboraSistema As Boolean = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If DezenasXColunas.Ativo = True Then
                Dim Q() As Byte = CalcolaDezenasXColunas(Col)
                For G As Byte = 0 To DezenasXColunas.Grupos.Length - 1
                    If DezenasXColunas.Grupos(G).Ativo Then
                        If DezenasXColunas.Grupos(G).Quantidade(Q(G)) = 0 Then
                            ElaboraSistema = False : Exit For
                        End If
                    End If
                Next
            End If
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5 (columns), then one titled row of cells per group. Cell names join group and
    ''' count,
    ''' e.g. "DezenasXColunas23", as in ExemploDezenasXColunas.
    ''' </summary>
    Private Sub DisegnaDezenasXColunas()
        InizializzaDezenasXColunas()
        Dim P As Panel = Lotofacil.PanelDezenasXColunas
        P.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim Dp As Integer = 2
        Dim Label1Width As Integer = 150
        Dim X As Integer = Label1Width + 5
        Dim Y As Integer = 1 + H + Dp

        For Q As Byte = 0 To DezenasXColunas.Grupos(0).Quantidade.Length - 1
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

        For G As Byte = 0 To DezenasXColunas.Grupos.Length - 1
            Dim Linha As New Label
            Linha.Text = "Colunas com " & G & If(G = 1, " dezena", " dezenas")
            Linha.TextAlign = ContentAlignment.MiddleLeft
            Linha.Padding = New Padding(10, 0, 0, 0)
            Linha.Size = New Size(Label1Width * FW, H * FH)
            Linha.Location = New Point(0, Y * FH)
            Linha.AutoSize = False
            Linha.BorderStyle = BorderStyle.FixedSingle
            Linha.BackColor = Color.LightGray
            P.Controls.Add(Linha)

            X = Label1Width + 5
            For Q As Byte = 0 To DezenasXColunas.Grupos(G).Quantidade.Length - 1
                Dim L As New Label
                L.Name = "DezenasXColunas" & G & Q
                L.AccessibleName = G & Q
                L.TextAlign = ContentAlignment.MiddleCenter
                L.Size = New Size(W * FW, H * FH)
                L.Location = New Point(X * FW, Y * FH)
                L.AutoSize = False
                L.BorderStyle = BorderStyle.FixedSingle
                L.Cursor = Cursors.Hand
                AddHandler L.Click, AddressOf LabDezenasXColunas_Click
                AddHandler L.MouseEnter, AddressOf MouseSopraLabelDezenasXColunas_MouseEnter
                AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelDezenasXColunas_MouseLeave
                P.Controls.Add(L)
                X += W + Dp
            Next
            Y += H + Dp
        Next
        AssegnaDezenasXColunas()
    End Sub

    ''' <summary>
    ''' Colours each cell from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub AssegnaDezenasXColunas()
        For G As Byte = 0 To DezenasXColunas.Grupos.Length - 1
            For Q As Byte = 0 To DezenasXColunas.Grupos(G).Quantidade.Length - 1
                Dim L As Label = Lotofacil.PanelDezenasXColunas.Controls("DezenasXColunas" & G & Q)
                If IsNothing(L) Then Continue For
                If DezenasXColunas.Grupos(G).Quantidade(Q) > 0 Then
                    L.BackColor = Color.Tomato
                Else
                    L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub

    Public Sub LabDezenasXColunas_Click(sender As Object, e As EventArgs)
        Dim G As Byte = Val(sender.AccessibleName(0))
        Dim Q As Byte = Val(sender.AccessibleName(1))
        If DezenasXColunas.Grupos(G).Quantidade(Q) > 0 Then
            DezenasXColunas.Grupos(G).Quantidade(Q) = 0
            sender.BackColor = Color.Bisque
        Else
            DezenasXColunas.Grupos(G).Quantidade(Q) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaDezenasXColunas()
    End Sub

    Public Sub AssegnaValoriDezenasXColunas()
        If AssegnaValoriDezenasXColunasDa(Sorteios, True) Then DezenasXColunas.EstatisticaBaixada = True : Lotofacil.LLexemploDezenasXColunas.Enabled = True
    End Sub

    Public Sub AssegnaValoriDezenasXColunas_Jalrania()
        AssegnaValoriDezenasXColunasDa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' Cell (G,Q) shows in how many draws exactly Q columns held G numbers; the latest draw's cells
    ''' are red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Private Function AssegnaValoriDezenasXColunasDa(Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            InizializzaDezenasXColunas()
            If IsNothing(Lotofacil.PanelDezenasXColunas.Controls("DezenasXColunas00")) Then DisegnaDezenasXColunas()

            Dim Conta(5, 5) As Integer
            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelDezenasXColunas.Controls("DezenasXColunas" & G & Q)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next

            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = CalcolaDezenasXColunas(Sor(k).Colonna)
                    For G As Byte = 0 To 5
                        Conta(G, Q(G)) += 1
                    Next
                    Ultimo = Q
                End If
            Next

            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Lotofacil.PanelDezenasXColunas.Controls("DezenasXColunas" & G & Q)
                    L.Text = Format(Conta(G, Q))
                    L.AccessibleDescription = ScriveToolTipTextDezenasXColunas(G, Q, Conta(G, Q))
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Lotofacil.PanelDezenasXColunas.Controls("DezenasXColunas" & G & Ultimo(G))
                    Lu.ForeColor = Color.Red
                End If
            Next
            AssegnaDezenasXColunas()
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    Private Function ScriveToolTipTextDezenasXColunas(G As Byte, Q As Byte, N As Integer) As String
        Dim Conc As String = If(N = 1, " concurso", " concursos")
        Dim R As String = If(Q = 1, " coluna", " colunas")
        Dim S As String = If(G = 1, " dezena", " dezenas")
        If G = 0 Then
            Return "   Em " & N & Conc & " teve " & Q & R & " sem dezenas"
        End If
        Return "   Em " & N & Conc & " teve " & Q & R & " com " & G & S & If(Q > 1, " cada", "")
    End Function

    Public Sub MouseEsceDaLabelDezenasXColunas_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneDezenasXColunas.Text = ""
    End Sub

    Public Sub MouseSopraLabelDezenasXColunas_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneDezenasXColunas.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneDezenasXColunas.Text = ""
        End If
    End Sub

End Module
