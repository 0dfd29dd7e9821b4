''' <summary>
''' The routines that the filters "Dezenas por Linhas" (M_DezenasXLinhas) and "Dezenas por Colunas"
''' (M_DezenasXColunas) share: each module keeps its members and hands its global (a TipoDezenasXLC)
''' to an instance of this class that knows the measure. On the 5×5 grid row D+1 holds 5D+1 to 5D+5
''' and column D+1 holds D+1, D+6, D+11, D+16 and D+21. For a game, Q(G) is how many lines hold
''' exactly G of its numbers; Grupos(G).Quantidade(Q) = 1 allows Q lines with G numbers.
''' </summary>
Friend NotInheritable Class MisuraDezenasLC

    ''' <summary>True: by linhas; False: by colunas.</summary>
    Friend Linhas As Boolean
    ''' <summary>Cell names: NomeCella &amp; G &amp; Q, e.g. "DezenasXLinhas23".</summary>
    Friend NomeCella As String
    ''' <summary>The module's Inizializza* routine, which also makes its statistics filter.</summary>
    Friend Inizializza As Action
    Friend Pannello As Func(Of Panel)
    Friend Descrizione As Func(Of Label)
    Friend ClickCella As EventHandler
    Friend MouseSopra As EventHandler
    Friend MouseEsce As EventHandler

    ''' <summary>
    ''' The six groups (0 to 5 numbers in a line) with six counts each (0 to 5 lines), made on first
    ''' use.
    ''' </summary>
    Friend Shared Sub InizializzaGrupos(ByRef Dez As TipoDezenasXLC)
        If IsNothing(Dez.Grupos) Then
            ReDim Dez.Grupos(5)
        End If
        For G As Byte = 0 To Dez.Grupos.Length - 1
            If IsNothing(Dez.Grupos(G).Quantidade) Then
                ReDim Dez.Grupos(G).Quantidade(5)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns Q(0..5): Q(G) is how many lines hold exactly G numbers of Col.
    ''' </summary>
    Friend Function Calcola(Col() As Byte) As Byte()
        Dim Dezenas(5) As Byte
        For D As Byte = 0 To 4
            Dim Contatore As Byte = 0
            For Z As Byte = 0 To 4
                Dim K As Byte = If(Linhas, (D * 5) + 1 + Z, D + 1 + Z * 5)
                If Array.IndexOf(Col, K) <> -1 Then Contatore += 1
            Next
            Dezenas(Contatore) += 1
        Next
        Return Dezenas
    End Function

    ''' <summary>
    ''' The key of the statistics filter, e.g. "0-0-2-2-0-1".
    ''' </summary>
    Friend Function Chiave(Col() As Byte) As String
        Dim Q() As Byte = Calcola(Col)
        Return Q(0) & "-" & Q(1) & "-" & Q(2) & "-" & Q(3) & "-" & Q(4) & "-" & Q(5)
    End Function

    ''' <summary>
    ''' Sets each group's Ativo from its selections; the filter is active when any group is.
    ''' </summary>
    Friend Function Controlla(ByRef Dez As TipoDezenasXLC) As Boolean
        Inizializza()
        Dez.Ativo = False
        For G As Byte = 0 To Dez.Grupos.Length - 1
            Dez.Grupos(G).Ativo = False
            For Q As Byte = 0 To Dez.Grupos(G).Quantidade.Length - 1
                If Dez.Grupos(G).Quantidade(Q) > 0 Then
                    Dez.Grupos(G).Ativo = True
                    Dez.Ativo = True
                End If
            Next
        Next
        Return Dez.Ativo
    End Function

    ''' <summary>
    ''' True keeps the game. With the filter on, every active group must have the game's count of
    ''' lines selected.
    ''' </summary>
    Friend Function Elabora(ByRef Dez As TipoDezenasXLC, Col() As Byte) As Boolean
        Dim ElaboraSistema As Boolean = True
        If Dez.Ativo = True Then
            Dim Q() As Byte = Calcola(Col)
            For G As Byte = 0 To Dez.Grupos.Length - 1
                If Dez.Grupos(G).Ativo Then
                    If Dez.Grupos(G).Quantidade(Q(G)) = 0 Then
                        ElaboraSistema = False : Exit For
                    End If
                End If
            Next
        End If
        Return ElaboraSistema
    End Function

    ''' <summary>
    ''' Header 0 to 5 (lines), then one titled row of cells per group, as in the Exemplo forms.
    ''' </summary>
    Private Sub Disegna(ByRef Dez As TipoDezenasXLC)
        Inizializza()
        Dim Titoli(Dez.Grupos.Length - 1) As String
        Dim Colonne(Dez.Grupos.Length - 1) As Integer
        For G As Integer = 0 To Titoli.Length - 1
            Titoli(G) = If(Linhas, "Linhas com ", "Colunas com ") & G & If(G = 1, " dezena", " dezenas")
            Colonne(G) = Dez.Grupos(G).Quantidade.Length
        Next
        DisegnaGrigliaConteggi(Pannello(), 150, Titoli, Colonne, NomeCella, ClickCella, MouseSopra, MouseEsce)
        Assegna(Dez)
    End Sub

    ''' <summary>
    ''' Colours each cell from the selections: Tomato selected, Bisque not.
    ''' </summary>
    Private Sub Assegna(ByRef Dez As TipoDezenasXLC)
        For G As Byte = 0 To Dez.Grupos.Length - 1
            For Q As Byte = 0 To Dez.Grupos(G).Quantidade.Length - 1
                Dim L As Label = Pannello().Controls(NomeCella & G & Q)
                If IsNothing(L) Then Continue For
                If Dez.Grupos(G).Quantidade(Q) > 0 Then
                    L.BackColor = Color.Tomato
                Else
                    L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' A click on a cell turns its selection over; the caller then runs its M_Controlla*.
    ''' </summary>
    Friend Sub Click(ByRef Dez As TipoDezenasXLC, sender As Object)
        Dim G As Byte = Val(sender.AccessibleName(0))
        Dim Q As Byte = Val(sender.AccessibleName(1))
        If Dez.Grupos(G).Quantidade(Q) > 0 Then
            Dez.Grupos(G).Quantidade(Q) = 0
            sender.BackColor = Color.Bisque
        Else
            Dez.Grupos(G).Quantidade(Q) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Cell (G,Q) shows in how many draws exactly Q lines held G numbers; the latest draw's cells
    ''' are red. With Selezione the draw choice of AssegnaNumeroSorteioBenete applies.
    ''' </summary>
    Friend Function AssegnaValoriDa(ByRef Dez As TipoDezenasXLC, Sor() As TipoSorteios, Selezione As Boolean) As Boolean
        Try
            If IsNothing(Sor) Then Return False
            Inizializza()
            If IsNothing(Pannello().Controls(NomeCella & "00")) Then Disegna(Dez)

            Dim Conta(5, 5) As Integer
            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Pannello().Controls(NomeCella & G & Q)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next

            Dim Ultimo() As Byte = Nothing
            For k As Integer = 0 To Sor.Length - 1
                If Selezione = False OrElse AssegnaNumeroSorteioBenete(Sor(k).Numero) Then
                    Dim Q() As Byte = Calcola(Sor(k).Colonna)
                    For G As Byte = 0 To 5
                        Conta(G, Q(G)) += 1
                    Next
                    Ultimo = Q
                End If
            Next

            For G As Byte = 0 To 5
                For Q As Byte = 0 To 5
                    Dim L As Label = Pannello().Controls(NomeCella & G & Q)
                    L.Text = Format(Conta(G, Q))
                    L.AccessibleDescription = ScriveToolTipText(G, Q, Conta(G, Q))
                Next
                If Not IsNothing(Ultimo) Then
                    Dim Lu As Label = Pannello().Controls(NomeCella & G & Ultimo(G))
                    Lu.ForeColor = Color.Red
                End If
            Next
            Assegna(Dez)
            Return True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
            Return False
        End Try
    End Function

    Private Function ScriveToolTipText(G As Byte, Q As Byte, N As Integer) As String
        Dim Conc As String = If(N = 1, " concurso", " concursos")
        Dim R As String = If(Linhas, If(Q = 1, " linha", " linhas"), If(Q = 1, " coluna", " colunas"))
        Dim S As String = If(G = 1, " dezena", " dezenas")
        If G = 0 Then
            Return "   Em " & N & Conc & " teve " & Q & R & " sem dezenas"
        End If
        Return "   Em " & N & Conc & " teve " & Q & R & " com " & G & S & If(Q > 1, " cada", "")
    End Function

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
