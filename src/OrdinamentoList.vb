' Supplies three comparers, each ordering its element type ascending by one field (ValorErros,
' Quantidade or QualeQuantita), for sorting calls that take an IComparer.
Imports TelriLix.ModuleGlobale
Imports TelriLix.FormVerPulos

Public Class SortListErrosChaves
    Implements IComparer(Of ModuleGlobale.TipoGruppoCondAErros)
    ' implemantato

    ' ordinamento sempre ascendente.
    Private Function Compare(x As TipoGruppoCondAErros, y As TipoGruppoCondAErros) As Integer Implements IComparer(Of TipoGruppoCondAErros).Compare
        ' The smaller ValorErros sorts first: x=5 and y=2 give a positive result, so 2 precedes 5.
        Return x.ValorErros.CompareTo(y.ValorErros)
    End Function
End Class

Public Class SortArrayPulos
    Implements IComparer(Of FormVerPulos.TipoAr)
    ' implemantato

    ' ordinamento sempre ascendente.
    Private Function Compare(x As TipoAr, y As TipoAr) As Integer Implements IComparer(Of TipoAr).Compare
        ' Equal Quantidade values return zero, so an unstable sort such as List.Sort may leave
        ' tied entries in any order.
        Return x.Quantidade.CompareTo(y.Quantidade)
    End Function
End Class
Public Class SortListExcecoes
    Implements IComparer(Of ModuleGlobale.TipoExcecoes)
    'implemantato:

    ' ordinamento sempre ascendente.
    Private Function Compare(x As TipoExcecoes, y As TipoExcecoes) As Integer Implements IComparer(Of TipoExcecoes).Compare
        ' Same ascending rule as the comparers above, applied to QualeQuantita.
        Return x.QualeQuantita.CompareTo(y.QualeQuantita)
    End Function
End Class
