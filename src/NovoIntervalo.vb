''' <summary>
''' Group of numbers over an interval of draws (tab "Intervalo" of Statistiche). The caller sets
''' Dezenas, Inizio and Fine (0 = whole range) and, on OK, reads back the same fields plus
''' Quantidade, the number of draws in the interval that hold every number of the group, and
''' Conc, the Numero of those draws (Nothing when there are none).
''' Inizio and Fine are 1-based positions in Sorteios, as in the other tabs of Statistiche.
''' </summary>
Public Class NovoIntervalo
    Public Dezenas As String = ""
    Public Inizio As Integer
    Public Fine As Integer
    Public Quantidade As Integer
    Public Conc As Integer()

    Private Sub NovoIntervalo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Tot As Integer = 0
        If Not IsNothing(Sorteios) Then Tot = Sorteios.Length
        NUDinizio.Minimum = If(Tot = 0, 0, 1)
        NUDinizio.Maximum = Tot
        NUDfine.Minimum = NUDinizio.Minimum
        NUDfine.Maximum = Tot
        NUDinizio.Value = If(Inizio >= NUDinizio.Minimum And Inizio <= Tot, Inizio, NUDinizio.Minimum)
        NUDfine.Value = If(Fine >= NUDfine.Minimum And Fine <= Tot, Fine, Tot)
        TextBoxDezenas.Text = Dezenas
        ButtonOk.Enabled = Tot > 0
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        ' Any character that is not a digit separates the numbers.
        Dim Pezzi As String() = System.Text.RegularExpressions.Regex.Split(TextBoxDezenas.Text, "\D+")
        Dim Gruppo As New List(Of Byte)
        For Each P In Pezzi
            If P = "" Then Continue For
            Dim N As Integer = Val(P)
            If N < 1 Or N > 25 Then
                MsgBox("Dezena inválida: " & P, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not Gruppo.Contains(CByte(N)) Then Gruppo.Add(CByte(N))
        Next
        If Gruppo.Count = 0 Then
            MsgBox("Digite as dezenas do grupo!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If NUDinizio.Value > NUDfine.Value Then
            MsgBox("O concurso de início deve ser menor ou igual ao de fim!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Gruppo.Sort()

        Dezenas = String.Join("-", Gruppo.Select(Function(d) Format(d, "00")))
        Inizio = NUDinizio.Value
        Fine = NUDfine.Value
        Dim Lista As New List(Of Integer)
        For J = Inizio - 1 To Fine - 1
            If AssegnaNumeroSorteioBenete(Sorteios(J).Numero) = True Then
                Dim Tutti As Boolean = True
                For Each D In Gruppo
                    If Array.IndexOf(Sorteios(J).Colonna, D) = -1 Then Tutti = False : Exit For
                Next
                If Tutti Then Lista.Add(Sorteios(J).Numero)
            End If
        Next
        Quantidade = Lista.Count
        If Lista.Count = 0 Then
            Conc = Nothing
        Else
            Conc = Lista.ToArray
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
