''' <summary>
''' "Elaboração aleatória" of the main form: a chosen quantity of bets (TbApostasAleatorias) by one
''' of the three methods that the help text describes (Help, LinkLabelElaboracaoAleatoria):
''' 1 - the whole fechamento is generated with its filters and reduction, then the quantity is
'''     taken from it at regular intervals;
''' 2 - the quantity is generated at random ("Gerar aleatório"), then filtered ("Filtrar"); with
'''     "Gerar aleatório" off the bets already generated are filtered again;
''' 3 - each random bet is filtered (and reduced) at once, until the quantity is reached.
''' Random bets always hold the fixed numbers and use the other numbers in the same proportion.
''' </summary>
Module ElaboraAleatorio

    Private Casuale As New Random

    Public Sub ElaboraApostasAleatorie(F As Lotofacil)
        Dim Quante As Integer = CInt(Val(F.TbApostasAleatorias.Text))
        If Quante <= 0 Then Exit Sub
        If F.RbMetodo1.Checked Then
            F.ElaboraTradizionale()
            EstraeAIntervalli(Quante)
        ElseIf F.RbMetodo2.Checked Then
            If F.CbNovoAleatorio.Checked Then
                ListaColonne.Clear()
                For Each C As Byte() In GeraApostasCasuali(Quante, Nothing)
                    AggiungeColonna(C)
                Next
            End If
            If F.CbFiltrar.Checked AndAlso CondizionamentiAttivi() Then
                ListaColonne.RemoveAll(Function(C) Not Condizionamento(C.Colonna))
            End If
        Else
            ListaColonne.Clear()
            Dim Filtri As Boolean = CondizionamentiAttivi()
            ' An accepted bet goes into ListaColonne at once: the reduction compares the next
            ' ones with it.
            Dim Accetta As Func(Of Byte(), Boolean) =
                Function(C)
                    If LivelloRiduzioneLF > 0 AndAlso Not F.RiduzioneRidCond(C) Then Return False
                    If Filtri AndAlso Not Condizionamento(C) Then Return False
                    AggiungeColonna(C)
                    Return True
                End Function
            ' With no reduction nor filter, the least used numbers first (Accetta would draw at random).
            If LivelloRiduzioneLF > 0 Or Filtri Then GeraApostasCasuali(Quante, Accetta) Else GeraApostasCasuali(Quante, Nothing).ForEach(AddressOf AggiungeColonna)
        End If
        CombinazioniElaborateLF = ListaColonne.Count
    End Sub

    ''' <summary>Keeps Quante bets of ListaColonne, one every Count/Quante, from a random start.</summary>
    Public Sub EstraeAIntervalli(Quante As Integer)
        If ListaColonne.Count <= Quante Then Exit Sub
        Dim Passo As Double = ListaColonne.Count / Quante
        Dim Inizio As Double = Casuale.NextDouble() * Passo
        Dim Scelte As New List(Of TipoColonna)
        For i As Integer = 0 To Quante - 1
            Scelte.Add(ListaColonne(Math.Min(ListaColonne.Count - 1, CInt(Math.Floor(Inizio + i * Passo)))))
        Next
        ListaColonne.Clear()
        ListaColonne.AddRange(Scelte)
    End Sub

    ''' <summary>
    ''' Up to Quante different random bets of DezJogo numbers from the unlocked numbers, each with
    ''' every fixed number; the free numbers least used so far are taken first (ties at random),
    ''' so all numbers appear in the same proportion. Accetta, when given, must accept each bet.
    ''' </summary>
    Public Function GeraApostasCasuali(Quante As Integer, Accetta As Func(Of Byte(), Boolean)) As List(Of Byte())
        Dim Risultato As New List(Of Byte())
        Dim Fissi As New List(Of Byte), Liberi As New List(Of Byte)
        For c As Integer = 0 To ArrayDezLF.Length - 1
            If ArrayDezLF(c) = 0 Then Continue For
            If Not IsNothing(FisseLF.Fisse) AndAlso FisseLF.Fisse(c) > 0 Then Fissi.Add(FisseLF.Fisse(c)) Else Liberi.Add(ArrayDezLF(c))
        Next
        Dim K As Integer = DezJogo - Fissi.Count
        If K < 0 Or K > Liberi.Count Then Return Risultato
        Dim Uso As New Dictionary(Of Byte, Integer)
        For Each n As Byte In Liberi
            Uso(n) = 0
        Next
        Dim Viste As New HashSet(Of String)
        ' Filters may refuse most bets: the attempts are bounded.
        Dim Tentativi As Integer = 0, MaxTentativi As Integer = Math.Max(1000, Quante * 1000)
        While Risultato.Count < Quante And Tentativi < MaxTentativi
            Tentativi += 1
            ' With Accetta the draw is wholly random, otherwise the least used come first.
            Dim Ordine As List(Of Byte)
            If IsNothing(Accetta) Then
                Ordine = Liberi.OrderBy(Function(n) Uso(n)).ThenBy(Function(n) Casuale.Next()).ToList()
            Else
                Ordine = Liberi.OrderBy(Function(n) Casuale.Next()).ToList()
            End If
            Dim Col As Byte() = Fissi.Concat(Ordine.Take(K)).OrderBy(Function(n) n).ToArray()
            Dim Chiave As String = String.Join("-", Col)
            If Viste.Contains(Chiave) Then
                ' Same bet again: a random draw breaks the tie next time.
                If IsNothing(Accetta) Then
                    Col = Fissi.Concat(Liberi.OrderBy(Function(n) Casuale.Next()).Take(K)).OrderBy(Function(n) n).ToArray()
                    Chiave = String.Join("-", Col)
                    If Viste.Contains(Chiave) Then Continue While
                Else
                    Continue While
                End If
            End If
            Viste.Add(Chiave)
            If Not IsNothing(Accetta) AndAlso Not Accetta(Col) Then Continue While
            Risultato.Add(Col)
            For Each n As Byte In Col
                If Uso.ContainsKey(n) Then Uso(n) += 1
            Next
            If IsNothing(Accetta) AndAlso Risultato.Count >= ContaMassimo(Liberi.Count, K) Then Exit While
        End While
        Return Risultato
    End Function

    Private Function ContaMassimo(N As Integer, K As Integer) As Double
        Dim R As Double = 1
        For i As Integer = 1 To K
            R = R * (N - K + i) / i
        Next
        Return R
    End Function

    ''' <summary>Adds a bet to ListaColonne.</summary>
    Private Sub AggiungeColonna(C As Byte())
        Dim T As TipoColonna
        T.Colonna = C
        ListaColonne.Add(T)
    End Sub

End Module
