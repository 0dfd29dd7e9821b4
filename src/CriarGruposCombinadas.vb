Public Class CriarGruposCombinadas
    Shared Caso As New Random

    ''' <summary>
    ''' Appends NUDgrupos new groups to GruppoCondB. Each gets NUDdezenas distinct numbers drawn
    ''' at random as present numbers, and the counts NUDmin to NUDmax as its allowed quantities.
    ''' The caller refreshes the Combinadas tab after OK.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Dim NDez As Integer = NUDdezenas.Value
        Dim QMin As Integer = NUDmin.Value
        Dim QMax As Integer = NUDmax.Value
        If QMin > QMax Or QMax > NDez Then
            MsgBox("A quantidade mínima deve ser menor ou igual à máxima, e a máxima não pode ser maior que as dezenas por grupo!", MsgBoxStyle.Exclamation)
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If

        For N As Integer = 1 To NUDgrupos.Value
            Dim G As Integer
            If IsNothing(GruppoCondB) Then
                ReDim GruppoCondB(0)
            Else
                ReDim Preserve GruppoCondB(GruppoCondB.Length)
            End If
            G = GruppoCondB.Length - 1
            AssegnaCondInizioB(G)

            Dim Dezene As New List(Of Integer)
            For D As Integer = 1 To 25
                Dezene.Add(D)
            Next
            For K As Integer = 1 To NDez
                Dim I As Integer = Caso.Next(Dezene.Count)
                GruppoCondB(G).NumeriPresenti(Dezene(I) - 1) = 1
                Dezene.RemoveAt(I)
            Next
            For Q As Integer = QMin To QMax
                GruppoCondB(G).Quantita(Q) = 1
            Next
        Next
        SistemaModificatoLF = True
    End Sub
End Class
