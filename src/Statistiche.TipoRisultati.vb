Partial Public Class Statistiche

    ''' <summary>
    ''' One row of the "Risultati" tab (DGVrisultatoSt): a draw and how many of the bets hit 15,
    ''' 14, 13, 12 and 11 points in it (Pontos(0) = 15 points … Pontos(4) = 11 points).
    ''' </summary>
    Private Structure TipoRisultati
        Dim Numero As Integer
        Dim Data As Date
        Dim Pontos() As Integer
    End Structure

End Class
