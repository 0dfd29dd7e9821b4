Public Class FormVerPulos
    ' Pulo: distância entre duas dezenas seguidas de um sorteio (dezenas entre elas que não sairam).
    ' Quantidade: quantas vezes esse pulo apareceu em todos os sorteios. SortArrayPulos ordena por Quantidade.
    Public Structure TipoAr
        Dim Pulo As Integer
        Dim Quantidade As Integer
    End Structure

    Private Sub FormVerPulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBoxPulos.Items.Clear()
        If Sorteios Is Nothing Then Exit Sub
        Dim Ar(24) As TipoAr
        For P = 0 To Ar.Length - 1
            Ar(P).Pulo = P
        Next
        For S = 0 To Sorteios.Length - 1
            Dim Col() As Byte = Sorteios(S).Colonna
            If Col Is Nothing Then Continue For
            For X = 0 To Col.Length - 2
                Dim Pulo As Integer = CInt(Col(X + 1)) - 1 - CInt(Col(X))
                If Pulo >= 0 AndAlso Pulo < Ar.Length Then Ar(Pulo).Quantidade += 1
            Next
        Next
        Dim Lista As New List(Of TipoAr)(Ar.Where(Function(a) a.Quantidade > 0))
        Lista.Sort(New SortArrayPulos)
        Lista.Reverse()
        For Each a In Lista
            ListBoxPulos.Items.Add("Pulo " & a.Pulo & ":  " & a.Quantidade & " vezes")
        Next
    End Sub
End Class
