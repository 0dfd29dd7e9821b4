''' <summary>
''' Filter A, "Chaves": each group of GruppoCondLF marks some numbers (NumeriCond, index n-1 for
''' number n) and the hit counts it allows (QuantitaCond, index = how many marked numbers the game
''' holds). A group may add its own further filters (MaisFiltros, set in MaisFiltrosForm) that look
''' only at the game's numbers inside the group.
''' The main form shows two groups at a time in PanelCondizionamento, in the group boxes "box0" and
''' "box1" (box i shows group BarraFiltroA.Value - 1 - i, as the B filter does with BarraFiltroB),
''' holding the number labels "Lcond" &amp; n and the count labels "Lquant" &amp; count.
''' </summary>
Module M_Chaves

    Private CorFundoSelCond As Color = Color.Tomato
    Private CorFundoNonSelCond As Color = Color.Bisque
    Private CorFundoSelQua As Color = Color.DodgerBlue
    Private CorFundoNonSelQua As Color = Color.LightCyan
    Private CorFundoNonAttivo As Color = Color.LightGray

    ''' <summary>
    ''' How many of the group's marked numbers are in Col.
    ''' </summary>
    Private Function ContaNumeriChaves(G As Integer, Col() As Byte) As Byte
        Dim Conta As Byte = 0
        For x As Byte = 0 To GruppoCondLF(G).NumeriCond.Length - 1
            If GruppoCondLF(G).NumeriCond(x) > 0 Then
                If Array.IndexOf(Col, CByte(x + 1)) <> -1 Then Conta += 1
            End If
        Next
        Return Conta
    End Function

    Private Function NumeriMarcatiChaves(G As Integer) As Byte
        Dim Conta As Byte = 0
        For x As Byte = 0 To GruppoCondLF(G).NumeriCond.Length - 1
            If GruppoCondLF(G).NumeriCond(x) > 0 Then Conta += 1
        Next
        Return Conta
    End Function

    ''' <summary>
    ''' A group is active when it has at least one marked number and one allowed count; the
    ''' result is True when any group is active, False also when there are no groups.
    ''' </summary>
    Public Function ControllaCond() As Boolean
        Dim Flag As Boolean = False
        If Not IsNothing(GruppoCondLF) Then
            For v As Integer = 0 To GruppoCondLF.Length - 1
                GruppoCondLF(v).Attivo = False
                If IsNothing(GruppoCondLF(v).NumeriCond) Or IsNothing(GruppoCondLF(v).QuantitaCond) Then Continue For
                If NumeriMarcatiChaves(v) > 0 Then
                    For i As Byte = 0 To GruppoCondLF(v).QuantitaCond.Length - 1
                        If GruppoCondLF(v).QuantitaCond(i) = 1 Then
                            GruppoCondLF(v).Attivo = True
                            Exit For
                        End If
                    Next
                End If
                If GruppoCondLF(v).Attivo Then Flag = True
            Next
        End If
        Return Flag
    End Function

    ''' <summary>
    ''' True when any group with marked numbers has its further filters switched on.
    ''' </summary>
    Public Function ControlaMaisFiltros() As Boolean
        If IsNothing(GruppoCondLF) Then Return False
        For v As Integer = 0 To GruppoCondLF.Length - 1
            If GruppoCondLF(v).MaisFiltros.Attivo AndAlso Not IsNothing(GruppoCondLF(v).NumeriCond) AndAlso NumeriMarcatiChaves(v) > 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' True keeps the game: every active group must allow the game's hit count, and its further
    ''' filters, when on, must allow the game's numbers inside the group.
    ''' </summary>
    Public Function ElaboraChaves(ByVal Col() As Byte) As Boolean
        If IsNothing(GruppoCondLF) Then Return True
        For G As Integer = 0 To GruppoCondLF.Length - 1
            If GruppoCondLF(G).Attivo Then
                If IsNothing(GruppoCondLF(G).NumeriCond) Or IsNothing(GruppoCondLF(G).QuantitaCond) Then Continue For
                Dim Conta As Byte = ContaNumeriChaves(G, Col)
                If Conta > GruppoCondLF(G).QuantitaCond.Length - 1 OrElse GruppoCondLF(G).QuantitaCond(Conta) = 0 Then
                    Return False
                End If
                If GruppoCondLF(G).MaisFiltros.Attivo Then
                    If ElaboraMaisFiltrosChaves(G, Col) = False Then Return False
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The four further filters of MaisFiltrosForm, each on the game's numbers inside group G:
    ''' how many are even (Pari), how many were also in the reference draw (Repeticoes), how many
    ''' runs
    ''' of neighbouring group numbers they form (Sequencias) and their sum (Somas). Each is applied
    ''' only while on and with at least one value selected.
    ''' </summary>
    Private Function ElaboraMaisFiltrosChaves(G As Integer, Col() As Byte) As Boolean
        Dim MF As TipoMaisFiltros = GruppoCondLF(G).MaisFiltros
        Dim Dezenas As New List(Of Byte)
        For x As Byte = 0 To GruppoCondLF(G).NumeriCond.Length - 1
            If GruppoCondLF(G).NumeriCond(x) = 1 Then Dezenas.Add(x + 1)
        Next

        If MF.Pari.Attivo AndAlso Not IsNothing(MF.Pari.Pari) AndAlso SelezionatoChaves(MF.Pari.Pari) Then
            Dim Pari As Byte = 0
            For Each D As Byte In Dezenas
                If D Mod 2 = 0 AndAlso Array.IndexOf(Col, D) <> -1 Then Pari += 1
            Next
            If Pari > MF.Pari.Pari.Length - 1 OrElse MF.Pari.Pari(Pari) = 0 Then Return False
        End If

        If MF.Repeticoes.Attivo AndAlso Not IsNothing(MF.Repeticoes.Repeticoes) AndAlso SelezionatoChaves(MF.Repeticoes.Repeticoes) _
            AndAlso Not IsNothing(Sorteios) Then
            ' SorteioDeReferencia is 1-based, as NudSorteioDeReferencia; 0 means the last draw.
            Dim Rif As Integer = MF.Repeticoes.SorteioDeReferencia
            If Rif < 1 Or Rif > Sorteios.Length Then Rif = Sorteios.Length
            Dim Rep As Byte = 0
            For Each D As Byte In Dezenas
                If Array.IndexOf(Col, D) <> -1 AndAlso Array.IndexOf(Sorteios(Rif - 1).Colonna, D) <> -1 Then Rep += 1
            Next
            If Rep > MF.Repeticoes.Repeticoes.Length - 1 OrElse MF.Repeticoes.Repeticoes(Rep) = 0 Then Return False
        End If

        If MF.Sequencias.Ativo AndAlso Not IsNothing(MF.Sequencias.Sequencias) AndAlso SelezionatoChaves(MF.Sequencias.Sequencias) Then
            ' Runs as in MaisFiltrosForm.AssegnaValoriSequencias: neighbours in the group that are
            ' both in the game extend a run, a broken pair closes it.
            Dim Sequenze As Byte = 0
            Dim Sequenze2 As Byte = 0
            For y As Integer = 0 To Dezenas.Count - 2
                If Array.IndexOf(Col, Dezenas(y)) <> -1 And Array.IndexOf(Col, Dezenas(y + 1)) <> -1 Then
                    Sequenze += 1
                ElseIf Sequenze > 0 Then
                    Sequenze2 += 1
                    Sequenze = 0
                End If
            Next
            If Sequenze > 0 Then Sequenze2 += 1
            If Sequenze2 > MF.Sequencias.Sequencias.Length - 1 OrElse MF.Sequencias.Sequencias(Sequenze2) = 0 Then Return False
        End If

        If MF.Somas.Attivo AndAlso Not IsNothing(MF.Somas.Soma) Then
            Dim Alguma As Boolean = False
            For Each S As TipoSomas_MaisFiltros_Soma In MF.Somas.Soma
                If S.UnoOuZero = 1 Then Alguma = True : Exit For
            Next
            If Alguma Then
                Dim Soma As Integer = 0
                For Each D As Byte In Dezenas
                    If Array.IndexOf(Col, D) <> -1 Then Soma += D
                Next
                Dim Trovata As Boolean = False
                For Each S As TipoSomas_MaisFiltros_Soma In MF.Somas.Soma
                    If S.ValoreSomma = Soma Then
                        Trovata = (S.UnoOuZero = 1)
                        Exit For
                    End If
                Next
                If Trovata = False Then Return False
            End If
        End If

        Return True
    End Function

    Private Function SelezionatoChaves(Ar() As Byte) As Boolean
        For k As Integer = 0 To Ar.Length - 1
            If Ar(k) > 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Called for each number N (0-based) after ArrayDezLF changed: a number left out of the game
    ''' is cleared from every group, and counts above the group's remaining marked numbers are
    ''' cleared too, since they can no longer be reached.
    ''' </summary>
    Public Sub AssegnaCondSecondoDezenas(ByVal N As Byte)
        If IsNothing(GruppoCondLF) Then Exit Sub
        For G As Integer = 0 To GruppoCondLF.Length - 1
            If IsNothing(GruppoCondLF(G).NumeriCond) Or IsNothing(GruppoCondLF(G).QuantitaCond) Then Continue For
            If ArrayDezLF(N) = 0 And N < GruppoCondLF(G).NumeriCond.Length Then
                GruppoCondLF(G).NumeriCond(N) = 0
            End If
            Dim NG As Byte = NumeriMarcatiChaves(G)
            For I As Byte = 0 To GruppoCondLF(G).QuantitaCond.Length - 1
                If Not (I <= NG And NG > 0) Then GruppoCondLF(G).QuantitaCond(I) = 0
            Next
        Next
        AssegnaColoriChaves()
        M_VerificaAsteriscoAbaChaves()
    End Sub

    ''' <summary>
    ''' Group shown in box i, or -1 when none.
    ''' </summary>
    Private Function GruppoDelBoxChaves(i As Integer) As Integer
        If IsNothing(GruppoCondLF) Then Return -1
        Dim G As Integer = Lotofacil.BarraFiltroA.Value - 1 - i
        If G < 0 Or G > GruppoCondLF.Length - 1 Then Return -1
        Return G
    End Function

    ''' <summary>
    ''' Colours the labels of the two boxes from the group state; boxes or labels that are not
    ''' there are skipped.
    ''' </summary>
    Private Sub AssegnaColoriChaves()
        For i As Integer = 0 To 1
            Dim Box As Control = Lotofacil.PanelCondizionamento.Controls("box" & i)
            Dim G As Integer = GruppoDelBoxChaves(i)
            If IsNothing(Box) Or G = -1 Then Continue For
            If IsNothing(GruppoCondLF(G).NumeriCond) Or IsNothing(GruppoCondLF(G).QuantitaCond) Then Continue For
            For n As Byte = 0 To GruppoCondLF(G).NumeriCond.Length - 1
                Dim Lc As Control = Box.Controls("Lcond" & n)
                If IsNothing(Lc) Then Continue For
                Lc.BackColor = If(GruppoCondLF(G).NumeriCond(n) = 1, CorFundoSelCond, CorFundoNonSelCond)
            Next
            Dim NG As Byte = NumeriMarcatiChaves(G)
            For q As Byte = 0 To GruppoCondLF(G).QuantitaCond.Length - 1
                Dim Lq As Control = Box.Controls("Lquant" & q)
                If IsNothing(Lq) Then Continue For
                If q <= NG And NG > 0 Then
                    Lq.BackColor = If(GruppoCondLF(G).QuantitaCond(q) = 1, CorFundoSelQua, CorFundoNonSelQua)
                    Lq.Cursor = Cursors.Hand
                Else
                    Lq.BackColor = CorFundoNonAttivo
                    Lq.Cursor = Cursors.Default
                End If
            Next
        Next
    End Sub

    Public Sub AssegnaFiltroA()
        AssegnaFiltroADa(Sorteios, True)
    End Sub

    Public Sub AssegnaFiltroA_Jalrania()
        AssegnaFiltroADa(SorteiosJalrania, False)
    End Sub

    ''' <summary>
    ''' For the groups in the two boxes: count label q shows in how many draws the group had q hits,
    ''' over the draws NUDi to NUDf (1-based) of the group, or over all of Sor when not
    ''' PerIntervallo;
    ''' the latest draw's count is red. Then the filter state is rechecked.
    ''' </summary>
    Private Sub AssegnaFiltroADa(Sor() As TipoSorteios, PerIntervallo As Boolean)
        Try
            If IsNothing(GruppoCondLF) Or IsNothing(Sor) Then
                M_VerificaAsteriscoAbaChaves()
                Exit Sub
            End If
            For i As Integer = 0 To 1
                Dim Box As Control = Lotofacil.PanelCondizionamento.Controls("box" & i)
                Dim G As Integer = GruppoDelBoxChaves(i)
                If IsNothing(Box) Or G = -1 Then Continue For
                If IsNothing(GruppoCondLF(G).NumeriCond) Or IsNothing(GruppoCondLF(G).QuantitaCond) Then Continue For

                Dim Inizio As Integer = 0
                Dim Fine As Integer = Sor.Length - 1
                If PerIntervallo Then
                    If GruppoCondLF(G).NUDi >= 1 Then Inizio = GruppoCondLF(G).NUDi - 1
                    If GruppoCondLF(G).NUDf >= 1 And GruppoCondLF(G).NUDf <= Sor.Length Then Fine = GruppoCondLF(G).NUDf - 1
                End If

                Dim Conta(GruppoCondLF(G).QuantitaCond.Length - 1) As Integer
                Dim Ultimo As Integer = -1
                For k As Integer = Inizio To Fine
                    Dim Q As Byte = ContaNumeriChaves(G, Sor(k).Colonna)
                    If Q <= Conta.Length - 1 Then
                        Conta(Q) += 1
                        Ultimo = Q
                    End If
                Next
                For q As Integer = 0 To Conta.Length - 1
                    Dim Lq As Control = Box.Controls("Lquant" & q)
                    If IsNothing(Lq) Then Continue For
                    Lq.Text = Format(Conta(q))
                    Lq.ForeColor = If(q = Ultimo, Color.Red, Color.Black)
                Next
            Next
            AssegnaColoriChaves()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
        M_VerificaAsteriscoAbaChaves()
    End Sub

End Module
