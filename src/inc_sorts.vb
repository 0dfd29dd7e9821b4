''' <summary>
''' Three comparers order TipoListaCombinacoesFrac items when a list is sorted: by Quantidade
''' ascending, by Quantidade descending, or by UltimoSorteio descending. The descending ones reverse
''' the order by calling CompareTo on y with x instead of on x with y.
''' </summary>
Public Class SortListaFracoesPorQuantidadeAsc
    Implements IComparer(Of TipoListaCombinacoesFrac)
    Private Function Compare(ByVal x As TipoListaCombinacoesFrac,
    ByVal y As TipoListaCombinacoesFrac) _
    As Integer _
    Implements IComparer(Of TipoListaCombinacoesFrac).Compare

        Return x.Quantidade.CompareTo(y.Quantidade)

    End Function
End Class
Public Class SortListaFracoesPorUltimoSorteioDesc
    Implements IComparer(Of TipoListaCombinacoesFrac)
    Private Function Compare(ByVal x As TipoListaCombinacoesFrac,
    ByVal y As TipoListaCombinacoesFrac) _
    As Integer _
    Implements IComparer(Of TipoListaCombinacoesFrac).Compare

        ' Swapping the operands inverts the result, so the largest UltimoSorteio sorts first.
        Return y.UltimoSorteio.CompareTo(x.UltimoSorteio)

    End Function
End Class
Public Class SortListaFracoesPorQuantidadeDesc
    Implements IComparer(Of TipoListaCombinacoesFrac)
    Private Function Compare(ByVal x As TipoListaCombinacoesFrac,
    ByVal y As TipoListaCombinacoesFrac) _
    As Integer _
    Implements IComparer(Of TipoListaCombinacoesFrac).Compare

        Return y.Quantidade.CompareTo(x.Quantidade)

    End Function
End Class
