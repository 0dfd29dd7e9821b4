''' <summary>
''' Checks that ArrayComparer sorts hyphenated bets number by number, so 2-9-14 precedes 2-10-11 and
''' 10-1-2 comes last.
''' </summary>
Public Class ApostasTests

    <Fact>
    Public Sub ArrayComparerOrdenaApostasPelosNumeros()
        Dim Apostas As New List(Of String) From {"2-10-11", "1-3-25", "2-9-14", "10-1-2"}
        Apostas.Sort(New TelriLix.ArrayComparer)
        Assert.Equal(New String() {"1-3-25", "2-9-14", "2-10-11", "10-1-2"}, Apostas.ToArray)
    End Sub

End Class
