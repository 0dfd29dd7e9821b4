' Checks each set's limitation rules against a column of numbers, and saves and loads those rules
' as text. ControllaConjuntosLimitacoes sets every Attiva flag and builds the sorted allowed
' counts of each usable rule. ElaboraConjuntosLimitacoes needs that done first, while
' VerificaFiltriLimitacoes does it itself. Both checks count, per rule, the groups whose number of
' hits falls on a flagged mask position, then test that count against the allowed list. Loading
' leaves the allowed lists empty until the next ControllaConjuntosLimitacoes.
Imports System.IO

Module M_Conjuntos_Limitacoes

    ''' <summary>
    ''' Returns True when any set has a usable rule, meaning a non-Nothing ArQuantCol and a
    ''' non-empty StringQuantQuant. Each Attiva flag is reset first, so a set with no usable rule
    ''' becomes inactive.
    ''' </summary>
    Public Function ControllaConjuntosLimitacoes() As Boolean
        ControllaConjuntosLimitacoes = False
        If Not IsNothing(Conjuntos.Conjuntos) Then
            For K9 As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                Conjuntos.Conjuntos(K9).Limitacoes.Attiva = False
                If Conjuntos.Conjuntos(K9).Limitacoes.ListaLimitacoes.Count Then
                    For K1 As Integer = 0 To Conjuntos.Conjuntos(K9).Limitacoes.ListaLimitacoes.Count - 1
                        If Not IsNothing(Conjuntos.Conjuntos(K9).Limitacoes.ListaLimitacoes(K1).ArQuantCol) And Conjuntos.Conjuntos(K9).Limitacoes.ListaLimitacoes(K1).StringQuantQuant <> "" Then
                            ControllaConjuntosLimitacoes = True
                            Conjuntos.Conjuntos(K9).Limitacoes.Attiva = True
                            ' The list is rebuilt on every call, so edits to StringQuantQuant take
                            ' effect at the next check.
                            AssegnaListLimitacoesQuantidade(K9, K1)
                        End If
                    Next
                End If
            Next
        End If
    End Function
    Public Sub AssegnaListLimitacoesQuantidade(Conj As Integer, LL As Integer)
        ' Lim is stored back into the list at the end, so the result reaches ListaLimitacoes even
        ' when the element is a copied value.
        Dim Lim As TipoConjuntoLimitacoes = Conjuntos.Conjuntos(Conj).Limitacoes.ListaLimitacoes(LL)
        With Lim
            .ListLimitacoesQuantidade = New List(Of Integer)
            .ListLimitacoesQuantidade.Clear()
            ' Entries are comma separated and each is a value or an a>b range; "2,4>6" yields 2,
            ' 4, 5 and 6, with duplicates dropped and the list sorted ascending.
            Dim S() As String = .StringQuantQuant.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
            If Not IsNothing(S) Then
                Dim Arti() As Integer
                For K1 As Integer = 0 To S.Length - 1
                    Arti = M_Conjuntos_QuantidadesDeGrupos.RitornaArrayDaValoreQuantidadeDeGrupos(S(K1))
                    For K2 As Integer = 0 To Arti.Length - 1
                        If .ListLimitacoesQuantidade.IndexOf(Arti(K2)) = -1 Then .ListLimitacoesQuantidade.Add(Arti(K2))
                    Next
                Next
                .ListLimitacoesQuantidade.Sort()
            End If
            Conjuntos.Conjuntos(Conj).Limitacoes.ListaLimitacoes(LL) = Lim
        End With
    End Sub
    ''' <summary>
    ''' Returns False at the first usable rule of an active set whose group count is missing from
    ''' its non-empty allowed list, and True otherwise, including when there are no sets. Col2 holds
    ''' 1-based numbers, each looked up at NumeriCond(number - 1).
    ''' </summary>
    Public Function ElaboraConjuntosLimitacoes(Col2() As Byte) As Boolean
        ElaboraConjuntosLimitacoes = True
        If IsNothing(Conjuntos.Conjuntos) Then Exit Function

        For K1 As Integer = 0 To Conjuntos.Conjuntos.Length - 1
            If Conjuntos.Conjuntos(K1).Limitacoes.Attiva Then
                For K7 As Integer = 0 To Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Count - 1
                    If Not IsNothing(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ArQuantCol) And Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).StringQuantQuant <> "" Then
                        Dim ArL() As Byte = TrasformaArCol(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ArQuantCol)
                        ' A mask with no position set to 1 leaves nothing to count, so the rule is
                        ' ignored.
                        If ArL.Length = 0 Then Continue For
                        Dim X3 As Integer = 0
                        For K2 As Integer = 0 To Conjuntos.Conjuntos(K1).Grupos.Length - 1
                            Dim Qta_NumeriArticolo As Integer = 0
                            For K6 As Byte = 0 To Col2.Length - 1
                                If Conjuntos.Conjuntos(K1).Grupos(K2).NumeriCond(Col2(K6) - 1) = 1 Then _
                                               Qta_NumeriArticolo += 1
                            Next
                            ' X3 grows at most once per group, since ArL holds distinct positions;
                            ' with ArL {1, 2} and groups hitting 0, 1, 2 and 3 numbers, X3 ends at
                            ' 2.
                            For K5 As Byte = 0 To ArL.Length - 1
                                If ArL(K5) = Qta_NumeriArticolo Then X3 += 1
                            Next
                        Next
                        'RITORNA FALSE se la quantità di numeri dell'articolo NON è presente in "ListLimitacoesQuantidade"
                        If Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ListLimitacoesQuantidade.Count Then
                            ' An empty allowed list places no limit; otherwise the first count not
                            ' in it ends the whole check at fine with False.
                            If Not Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ListLimitacoesQuantidade.Contains(X3) Then
                                ElaboraConjuntosLimitacoes = False
                                GoTo fine
                            End If
                        End If
                    End If
                Next
            End If
        Next
fine:
    End Function
    ''' <summary>
    ''' Returns the positions of ArCol that hold 1, so {0, 1, 1, 0, 1} becomes {1, 2, 4}; the checks
    ''' compare these positions with each group's hit count.
    ''' </summary>
    Public Function TrasformaArCol(ArCol() As Byte) As Byte()
        Dim l As New List(Of Byte)
        For K9 As Byte = 0 To ArCol.Length - 1
            If ArCol(K9) = 1 Then l.Add(K9)
        Next
        Return l.ToArray
    End Function
    ''' <summary>
    ''' Writes the header, the number of sets, then per set its rule count and two lines per rule:
    ''' the mask flags joined with no separator and the quantity text. A set with no list or an
    ''' empty list writes 0.
    ''' </summary>
    Public Sub SalvaLimitacoes(SW As StreamWriter)
        SW.WriteLine("Limitações")
        If Conjuntos.Conjuntos Is Nothing Then
            SW.WriteLine(0)
            Exit Sub
        End If
        SW.WriteLine(Conjuntos.Conjuntos.Length) 'Quanti conjunt triple ci sono

        For K1 As Integer = 0 To Conjuntos.Conjuntos.Length - 1
            If Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes Is Nothing Then
                SW.WriteLine(0)
                GoTo ProsCa
            End If
            If Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Count = 0 Then
                SW.WriteLine(0)
                GoTo ProsCa
            End If
            SW.WriteLine(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Count)
            For K4 As Integer = 0 To Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Count - 1
                ' Flags of 0 and 1 become one character each, for example "011", which
                ' CaricaLimitacoes reads back one character per position.
                SW.WriteLine(String.Join("", Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K4).ArQuantCol))
                SW.WriteLine(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K4).StringQuantQuant)
            Next
ProsCa:     Next
    End Sub
    ''' <summary>
    ''' Every set's rule list is emptied first, so a file with VerFile below 72 loads with no rules.
    ''' Otherwise the header goes through AdicionaSS1 into SS1. The K2-th saved block is added to
    ''' the K2-th set, so the sets must already be loaded in the same order.
    ''' </summary>
    Public Sub CaricaLimitacoes(SR As StreamReader, VerFile As Byte, ByRef SS1 As String)
        If Not Conjuntos.Conjuntos Is Nothing Then
            For K1 As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes = New List(Of TipoConjuntoLimitacoes)
                Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Clear()
            Next
        End If
        If VerFile < 72 Then Exit Sub
        Dim S As String = SR.ReadLine
        SS1 = SS1 & AdicionaSS1(S)
        Dim Qta As Integer = Val(SR.ReadLine)
        If Qta <= 0 Then Exit Sub
        For K2 As Integer = 0 To Qta - 1
            Dim Qta1 As Integer = Val(SR.ReadLine)
            If Qta1 = 0 Then Continue For
            For K3 As Integer = 0 To Qta1 - 1
                Dim l As TipoConjuntoLimitacoes
                S = SR.ReadLine
                ' The mask gets one element per character, each holding that digit's value as read
                ' by Val.
                ReDim l.ArQuantCol(S.Length - 1)
                For K4 As Byte = 0 To S.Length - 1
                    l.ArQuantCol(K4) = Val(S(K4))
                Next
                l.StringQuantQuant = SR.ReadLine
                ' Left empty here; the next ControllaConjuntosLimitacoes parses the allowed counts
                ' from StringQuantQuant.
                l.ListLimitacoesQuantidade = New List(Of Integer)
                Conjuntos.Conjuntos(K2).Limitacoes.ListaLimitacoes.Add(l)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Does the same count as ElaboraConjuntosLimitacoes but rebuilds the flags and lists first and
    ''' does not stop at the first miss. It returns one report line per failing rule, or an empty
    ''' string when all rules pass.
    ''' </summary>
    Public Function VerificaFiltriLimitacoes(ColSorteio() As Byte) As String
        ControllaConjuntosLimitacoes()
        Dim BS As String = ""
        If IsNothing(Conjuntos.Conjuntos) Then Return BS
        For K1 As Integer = 0 To Conjuntos.Conjuntos.Length - 1
            If Conjuntos.Conjuntos(K1).Limitacoes.Attiva Then
                For K7 As Integer = 0 To Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes.Count - 1
                    If Not IsNothing(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ArQuantCol) And Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).StringQuantQuant <> "" Then
                        Dim ArL() As Byte = TrasformaArCol(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ArQuantCol)
                        If ArL.Length = 0 Then Continue For
                        Dim X3 As Integer = 0
                        For K2 As Integer = 0 To Conjuntos.Conjuntos(K1).Grupos.Length - 1
                            Dim Qta_NumeriArticolo As Integer = 0
                            For K6 As Byte = 0 To ColSorteio.Length - 1
                                If Conjuntos.Conjuntos(K1).Grupos(K2).NumeriCond(ColSorteio(K6) - 1) = 1 Then _
                                               Qta_NumeriArticolo += 1
                            Next
                            For K5 As Byte = 0 To ArL.Length - 1
                                If ArL(K5) = Qta_NumeriArticolo Then X3 += 1
                            Next
                        Next
                        If Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ListLimitacoesQuantidade.Count Then
                            If Not Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ListLimitacoesQuantidade.Contains(X3) Then
                                ' The selected columns are listed as mask positions joined by
                                ' hyphens, such as "1-2", followed by the quantity text and the
                                ' count X3.
                                BS &= "Conjunto limitações: " & "Nome: " & Conjuntos.Conjuntos(K1).Nome & ", Colunas selecionadas: " & String.Join("-", TrasformaArCol(Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).ArQuantCol)) & ", Quantidade selecionada: " & Conjuntos.Conjuntos(K1).Limitacoes.ListaLimitacoes(K7).StringQuantQuant & " - No sorteio saiu: " & X3 & vbCrLf
                            End If
                        End If
                    End If
                Next
            End If
        Next
        Return BS
    End Function
End Module
