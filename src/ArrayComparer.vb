''' <summary>
''' Orders strings of hyphen-separated numbers by joining at most their first six parts, each
''' left-padded to two digits, into one Int64 and comparing those values. For example, "1-2-3"
''' becomes 010203. A non-numeric part makes Parse throw.
''' </summary>
Public Class ArrayComparer

    Implements IComparer(Of String)

    Private Function ConverteAposta(ByVal Aposta As String) As Long

        Dim Split() As String = Aposta.Split("-".ToCharArray)
        Dim stringa As String = ""
        Dim contatore As Integer = 0

        For Each elemento In Split

            stringa += elemento.PadLeft(2, "0"c)

            If contatore = 5 Then Exit For

            contatore += 1

        Next

        Return Int64.Parse(stringa)

    End Function


    Private Overloads Function Compare(ByVal x As String, ByVal y As String) As Integer Implements IComparer(Of String).Compare

        Return ConverteAposta(x).CompareTo(ConverteAposta(y))

    End Function


End Class
