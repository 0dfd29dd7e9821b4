Public Class NaipesAuto
    ''' <summary>
    ''' Selects every Naipes split whose count in ArNaipes.Estat (filled by AssegnaValoriNaipes
    ''' from the draws) reaches NUDminimo, and clears the others. Slots without a title are not
    ''' splits and stay cleared.
    ''' </summary>
    Private Sub ButtonAplicar_Click(sender As Object, e As EventArgs) Handles ButtonAplicar.Click
        If IsNothing(Sorteios) Then
            MsgBox("Baixar os sorteios!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        M_Naipes.AssegnaValoriNaipes()
        For I As Integer = 0 To ArNaipes.Naipe.Length - 1
            If ArNaipes.Titolo(I) <> "" AndAlso ArNaipes.Estat(I) >= NUDminimo.Value Then
                ArNaipes.Naipe(I) = 1
            Else
                ArNaipes.Naipe(I) = 0
            End If
        Next
        M_Naipes.AssegnaNaipes()
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaNaipesGrupos()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
End Class
