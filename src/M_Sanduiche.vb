''' <summary>
''' Filter "Sanduíche": a number of the game whose two neighbours on the same line of the 5×5 grid
''' are in the game too, so it sits between them. Along a row (step 1) or a column (step 5) the
''' parity alternates, so an even number always sits between two odd ones and the other way round.
''' The four counts, in the order of the panels on the main form:
''' Sanduiche_1 evens between two odds, by row; Sanduiche_2 odds between two evens, by row;
''' Sanduiche_3 evens between two odds, by column; Sanduiche_4 odds between two evens, by column.
''' Filtro01(N) = 1 allows a game with N such numbers; no selection places no limit.
''' </summary>
Module M_Sanduiche

    ''' <summary>
    ''' Counts 0 to 8: at most 8 evens (or 7 odds) sit inside the rows or the columns.
    ''' </summary>
    Private Const MaxSanduiche As Byte = 8

    Private Sub InizializzaSanduiche()
        If IsNothing(Sanduiche_1.Filtro01) Then ReDim Sanduiche_1.Filtro01(MaxSanduiche)
        If IsNothing(Sanduiche_2.Filtro01) Then ReDim Sanduiche_2.Filtro01(MaxSanduiche)
        If IsNothing(Sanduiche_3.Filtro01) Then ReDim Sanduiche_3.Filtro01(MaxSanduiche)
        If IsNothing(Sanduiche_4.Filtro01) Then ReDim Sanduiche_4.Filtro01(MaxSanduiche)
    End Sub

    ''' <summary>
    ''' Tipo 1 to 4 as in the module summary. Only the three inner cells of each line can sit
    ''' between two others. For example the game holding 1, 2 and 3 has 2 between 1 and 3 (Tipo 1).
    ''' </summary>
    Public Function CalcolaSanduiche(Col() As Byte, Tipo As Byte) As Byte
        Dim Quanti As Byte = 0
        Dim Passo As Integer = If(Tipo <= 2, 1, 5)
        Dim ParitaCentro As Integer = If(Tipo = 1 Or Tipo = 3, 0, 1)
        For Linea As Integer = 0 To 4
            ' First cell of the line: rows start at 1, 6, 11, 16, 21; columns at 1 to 5.
            Dim Inizio As Integer = If(Passo = 1, Linea * 5 + 1, Linea + 1)
            For Pos As Integer = 1 To 3
                Dim N As Integer = Inizio + Pos * Passo
                If N Mod 2 = ParitaCentro Then
                    If Array.IndexOf(Col, CByte(N)) <> -1 And
                       Array.IndexOf(Col, CByte(N - Passo)) <> -1 And
                       Array.IndexOf(Col, CByte(N + Passo)) <> -1 Then
                        Quanti += 1
                    End If
                End If
            Next
        Next
        Return Quanti
    End Function

    Private Function Filtro01Sanduiche(Tipo As Byte) As Byte()
        Select Case Tipo
            Case 1 : Return Sanduiche_1.Filtro01
            Case 2 : Return Sanduiche_2.Filtro01
            Case 3 : Return Sanduiche_3.Filtro01
            Case Else : Return Sanduiche_4.Filtro01
        End Select
    End Function

    Private Function PanelSanduiche(Tipo As Byte) As Panel
        Select Case Tipo
            Case 1 : Return Lotofacil.PanelSanduiche_1
            Case 2 : Return Lotofacil.PanelSanduiche_2
            Case 3 : Return Lotofacil.PanelSanduiche_3
            Case Else : Return Lotofacil.PanelSanduiche_4
        End Select
    End Function

    Private Function AttivaDaFiltro(F() As Byte) As Boolean
        For N As Byte = 0 To F.Length - 1
            If F(N) > 0 Then Return True
        Next
        Return False
    End Function

    Public Function ControllaSanduiche_1() As Boolean
        InizializzaSanduiche()
        Sanduiche_1.Ativa = AttivaDaFiltro(Sanduiche_1.Filtro01)
        Return Sanduiche_1.Ativa
    End Function

    Public Function ControllaSanduiche_2() As Boolean
        InizializzaSanduiche()
        Sanduiche_2.Ativa = AttivaDaFiltro(Sanduiche_2.Filtro01)
        Return Sanduiche_2.Ativa
    End Function

    Public Function ControllaSanduiche_3() As Boolean
        InizializzaSanduiche()
        Sanduiche_3.Ativa = AttivaDaFiltro(Sanduiche_3.Filtro01)
        Return Sanduiche_3.Ativa
    End Function

    Public Function ControllaSanduiche_4() As Boolean
        InizializzaSanduiche()
        Sanduiche_4.Ativa = AttivaDaFiltro(Sanduiche_4.Filtro01)
        Return Sanduiche_4.Ativa
    End Function

    ''' <summary>
    ''' True keeps the game: for each active count the game's value must be selected.
    ''' </summary>
    Public Function ElaboraSanduiche(ByVal Col() As Byte) As Boolean
        If Sanduiche_1.Ativa AndAlso Sanduiche_1.Filtro01(CalcolaSanduiche(Col, 1)) = 0 Then Return False
        If Sanduiche_2.Ativa AndAlso Sanduiche_2.Filtro01(CalcolaSanduiche(Col, 2)) = 0 Then Return False
        If Sanduiche_3.Ativa AndAlso Sanduiche_3.Filtro01(CalcolaSanduiche(Col, 3)) = 0 Then Return False
        If Sanduiche_4.Ativa AndAlso Sanduiche_4.Filtro01(CalcolaSanduiche(Col, 4)) = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Per panel: a caption row 0 to 8 and below it the clickable count cells "LSand" &amp; Tipo
    ''' &amp; "_" &amp; N.
    ''' </summary>
    Private Sub DisegnaSanduiche(Tipo As Byte)
        Dim P As Panel = PanelSanduiche(Tipo)
        P.Controls.Clear()
        Dim W As Integer = 35
        Dim H As Integer = 25
        Dim Dx As Integer = 5
        For N As Byte = 0 To MaxSanduiche
            Dim Lt As New Label
            Lt.Text = N
            Lt.TextAlign = ContentAlignment.MiddleCenter
            Lt.AutoSize = False
            Lt.Size = New Size(W * FW, H * FH)
            Lt.Location = New Point((1 + N * (W + Dx)) * FW, 1)
            P.Controls.Add(Lt)

            Dim Ls As New Label
            Ls.Name = "LSand" & Tipo & "_" & N
            Ls.AccessibleName = Tipo & "_" & N
            Ls.TextAlign = ContentAlignment.MiddleCenter
            Ls.AutoSize = False
            Ls.Size = New Size(W * FW, H * FH)
            Ls.Location = New Point((1 + N * (W + Dx)) * FW, (1 + H) * FH)
            Ls.BorderStyle = BorderStyle.FixedSingle
            Ls.Cursor = Cursors.Hand
            AddHandler Ls.Click, AddressOf LabSanduiche_Click
            AddHandler Ls.MouseEnter, AddressOf MouseSopraLabelSanduiche_MouseEnter
            AddHandler Ls.MouseLeave, AddressOf MouseEsceDaLabelSanduiche_MouseLeave
            P.Controls.Add(Ls)
        Next
        AssegnaSanduiche(Tipo)
    End Sub

    Private Sub AssegnaSanduiche(Tipo As Byte)
        Dim F() As Byte = Filtro01Sanduiche(Tipo)
        For N As Byte = 0 To F.Length - 1
            Dim Ls As Label = PanelSanduiche(Tipo).Controls("LSand" & Tipo & "_" & N)
            If IsNothing(Ls) Then Continue For
            Ls.BackColor = If(F(N) > 0, Color.Tomato, Color.Bisque)
        Next
    End Sub

    Public Sub LabSanduiche_Click(sender As Object, e As EventArgs)
        Dim Parti() As String = CStr(sender.AccessibleName).Split("_"c)
        Dim Tipo As Byte = Val(Parti(0))
        Dim N As Byte = Val(Parti(1))
        ' Filtro01 is an array, so the element changed here is the one in Sanduiche_Tipo.
        Dim F() As Byte = Filtro01Sanduiche(Tipo)
        If F(N) > 0 Then
            F(N) = 0
            sender.BackColor = Color.Bisque
        Else
            F(N) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        M_ControllaSanduiche()
    End Sub

    ''' <summary>
    ''' Cell N of each panel shows in how many draws the game had N such numbers; the latest
    ''' draw's cell is red. Only draws chosen by AssegnaNumeroSorteioBenete are counted.
    ''' </summary>
    Public Sub AssegnaValoriSanduiche()
        Try
            If IsNothing(Sorteios) Then Exit Sub
            InizializzaSanduiche()
            For Tipo As Byte = 1 To 4
                If IsNothing(PanelSanduiche(Tipo).Controls("LSand" & Tipo & "_0")) Then DisegnaSanduiche(Tipo)
                Dim Conta(MaxSanduiche) As Integer
                Dim Ultimo As Integer = -1
                For k As Integer = 0 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(k).Numero) Then
                        Dim N As Byte = CalcolaSanduiche(Sorteios(k).Colonna, Tipo)
                        Conta(N) += 1
                        Ultimo = N
                    End If
                Next
                For N As Byte = 0 To MaxSanduiche
                    Dim Ls As Label = PanelSanduiche(Tipo).Controls("LSand" & Tipo & "_" & N)
                    Ls.Text = Format(Conta(N))
                    Ls.ForeColor = If(N = Ultimo, Color.Red, Color.Black)
                    Ls.AccessibleDescription = "   Em " & Conta(N) & If(Conta(N) = 1, " concurso", " concursos") &
                        " teve " & N & If(N = 1, " dezena", " dezenas") & If(Tipo = 1 Or Tipo = 3, If(N = 1, " par", " pares") & " entre duas ímpares", If(N = 1, " ímpar", " ímpares") & " entre duas pares") &
                        If(Tipo <= 2, " por linha", " por coluna")
                Next
                AssegnaSanduiche(Tipo)
            Next
            Sanduiche_1.EstatisticaBaixada = True
            Sanduiche_2.EstatisticaBaixada = True
            Sanduiche_3.EstatisticaBaixada = True
            Sanduiche_4.EstatisticaBaixada = True
            Lotofacil.LLexemploSanduiche_1.Enabled = True : Lotofacil.LLexemploSanduiche_2.Enabled = True
            Lotofacil.LLexemploSanduiche_3.Enabled = True : Lotofacil.LLexemploSanduiche_4.Enabled = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Sub MouseEsceDaLabelSanduiche_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneSanduiche.Text = ""
    End Sub

    Public Sub MouseSopraLabelSanduiche_MouseEnter(sender As Object, e As EventArgs)
        If Trim(sender.Text) <> "" Then
            Lotofacil.LabelDescrizioneSanduiche.Text = sender.AccessibleDescription
        Else
            Lotofacil.LabelDescrizioneSanduiche.Text = ""
        End If
    End Sub

End Module
