''' <summary>
''' Counts how many groups of a set a column fully covers, and tests that count against the set's
''' allowed list. A group counts when every number flagged 1 in its NumeriCond appears in the
''' column. AssegnaListQuantidadeDeGruposQuantidadesConjunto builds the list through
''' RitornaArrayDaValoreQuantidadeDeGrupos and must run before the checks; an empty list accepts any
''' count. ElaboraConjuntosQuantidadesDeGrupos returns a boolean and counts groups with
''' AttivoNumeriCond, while VerificaFiltriConjunto_QuantidadeDeGrupos returns a report line and
''' counts groups with Attivo.
''' </summary>
Module M_Conjuntos_QuantidadesDeGrupos
    ''' <summary>
    ''' Returns True when the set's option is off.
    ''' </summary>
    Public Function ElaboraConjuntosQuantidadesDeGrupos(Conj As Integer, Col() As Byte) As Boolean
        ElaboraConjuntosQuantidadesDeGrupos = True
        If Conjuntos.Conjuntos(Conj).AtivoQuantidadesDeGrupos Then
            Dim Qta As Integer = 0
            Dim ValoreScelto As Byte
            For K1 As Integer = 0 To Conjuntos.Conjuntos(Conj).Grupos.Length - 1
                If Conjuntos.Conjuntos(Conj).Grupos(K1).AttivoNumeriCond Then
                    For K2 As Byte = 0 To Conjuntos.Conjuntos(Conj).Grupos(K1).NumeriCond.Length - 1
                        ' Flag position K2 stands for number K2 + 1. With flags on 3 and 7, the
                        ' column {3, 7, 10} counts the group and {3, 10} does not, since one
                        ' missing number jumps to Fine past the increment. An active group with no
                        ' flagged numbers is counted.
                        If Conjuntos.Conjuntos(Conj).Grupos(K1).NumeriCond(K2) = 1 Then
                            ValoreScelto = K2 + 1
                            If Array.IndexOf(Col, ValoreScelto) = -1 Then
                                'Non è possibile continuare per questo gruppo has almeno 1 numero scelto
                                GoTo Fine
                            End If
                        End If
                    Next
                    'andra qua alla fine solo se per tutti i numeri del giruppo HA Quantità minime di cope
                    Qta += 1
                End If
Fine:       Next
            ' A nonzero Count converts to True, so an empty list leaves the result True.
            If Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Count Then _
               If Not Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Contains(Qta) Then _
                            ElaboraConjuntosQuantidadesDeGrupos = False
        End If
    End Function
    ''' <summary>
    ''' Clears and refills the set's list with distinct sorted values, so "1,3&gt;4" gives 1, 3 and
    ''' 4, and blank text leaves it empty. Any exception goes to InviaEmailErrori, and the list
    ''' keeps whatever was added before it.
    ''' </summary>
    Public Sub AssegnaListQuantidadeDeGruposQuantidadesConjunto(Conj As Integer)
        Try
            Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Clear()
            If Trim(Conjuntos.Conjuntos(Conj).StringaQuantidadeDeGruposQuantidade) <> "" Then
                Dim Str(0) As String
                Str(0) = ","
                Dim S() As String = Conjuntos.Conjuntos(Conj).StringaQuantidadeDeGruposQuantidade.Split(Str, StringSplitOptions.RemoveEmptyEntries)
                If Not IsNothing(S) Then
                    Dim Arti() As Integer
                    For K1 As Integer = 0 To S.Length - 1
                        Arti = RitornaArrayDaValoreQuantidadeDeGrupos(S(K1))
                        For K2 As Integer = 0 To Arti.Length - 1
                            If Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.IndexOf(Arti(K2)) = -1 Then
                                Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Add(Arti(K2))
                            End If
                        Next
                    Next
                    Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Sort()
                End If
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' "a&gt;b" yields every integer from a to b inclusive, so "4&gt;6" gives {4, 5, 6}. Other text
    ''' gives the single value Val reads from the part before the first "&gt;", so "5" gives {5}.
    ''' </summary>
    Public Function RitornaArrayDaValoreQuantidadeDeGrupos(S As String) As Integer()
        Dim Str() As String = S.Split(">"c)
        Dim Arti() As Integer = Nothing
        Dim X3 As Integer = 0
        'Non usa virgola
        If Str.Length = 2 Then
            Dim Da As Integer = Val(Str(0))
            Dim A As Integer = Val(Str(1))
            For K1 As Integer = Da To A
                ReDim Preserve Arti(X3)
                Arti(X3) = K1
                X3 += 1
            Next
        Else
            Dim Da As Integer = Val(Str(0))
            Dim A As Integer = Val(Str(0))
            For K1 As Integer = Da To A
                ReDim Preserve Arti(X3)
                Arti(X3) = K1
                X3 += 1
            Next
        End If
        Return Arti
    End Function
    Public Function VerificaFiltriConjunto_QuantidadeDeGrupos(Conj As Integer, ColSorteio() As Byte) As String
        Dim ValoreScelto As Byte
        Dim BS As String = ""
        If Conjuntos.Conjuntos(Conj).AtivoQuantidadesDeGrupos Then
            Dim Qta As Integer = 0
            For K1 As Integer = 0 To Conjuntos.Conjuntos(Conj).Grupos.Length - 1
                If Conjuntos.Conjuntos(Conj).Grupos(K1).Attivo Then
                    For K2 As Byte = 0 To Conjuntos.Conjuntos(Conj).Grupos(K1).NumeriCond.Length - 1
                        If Conjuntos.Conjuntos(Conj).Grupos(K1).NumeriCond(K2) = 1 Then
                            ValoreScelto = K2 + 1
                            If Array.IndexOf(ColSorteio, ValoreScelto) = -1 Then
                                'Non è possibile continuare per questo gruppo has almeno 1 numero scelto
                                GoTo Fine
                            End If
                        End If
                    Next
                    'andra qua alla fine solo se per tutti i numeri del giruppo HA Quantità minime di cope
                    Qta += 1
                End If
Fine:       Next
            ' The report repeats the selected quantity text and the counted value Qta.
            If Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Count Then _
                    If Not Conjuntos.Conjuntos(Conj).ListQuantidadeDeGruposQuantidade.Contains(Qta) Then _
                    BS &= "Conjunto Chaves: " & "Conjunto " & Conjuntos.Conjuntos(Conj).Nome & " - Quantidade de grupos - Selecionados: " & Conjuntos.Conjuntos(Conj).StringaQuantidadeDeGruposQuantidade & ". No sorteio saiu: " & Qta & vbCrLf
        End If
        Return BS
    End Function
End Module
