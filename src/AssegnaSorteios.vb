Public Class AssegnaSorteios
    ''' <summary>
    ''' Name of the form that opened this window (its Me.Name). Once the draws are in, that form
    ''' is told to fill in what it had left empty for lack of Sorteios.
    ''' </summary>
    Public FormArrivo As String = ""

    ''' <summary>
    ''' Downloads the draws with Sub4 while the window shows the wait message, then closes.
    ''' </summary>
    Private Sub AssegnaSorteios_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        Application.DoEvents()
        ' Sub4 shows its own message when the download fails; without a connection it returns
        ' True and leaves Sorteios empty.
        Dim Scaricato As Boolean = Sub4()
        Me.Cursor = Cursors.Default
        If IsNothing(Sorteios) Then
            If Scaricato Then MsgBox("Sem conexão com o servidor: não foi possível baixar os sorteios.", MsgBoxStyle.Exclamation)
        Else
            AggiornaFormArrivo()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Forms opened with ShowDialog (ConjuntoEstatistica, ConjuntoLimitacoes, ConjuntosChaves) carry on by
    ''' themselves after this window closes; those opened with Show are refreshed here.
    ''' </summary>
    Private Sub AggiornaFormArrivo()
        Dim F As Form = Application.OpenForms(FormArrivo)
        If IsNothing(F) Then Exit Sub
        Select Case FormArrivo
            Case "Resultado"
                CType(F, Resultado).AssegnaUltimoSorteio()
                CType(F, Resultado).AssegnaSorteio()
            Case "Regra"
                CType(F, Regra).AssegnaValoriRegra()
            Case "RegraEspelho"
                CType(F, RegraEspelho).AssegnaValoriRegra()
            Case "RegraPulo"
                CType(F, RegraPulo).AssegnaValoriRegra()
            Case "RegraTrios"
                CType(F, RegraTrios).AssegnaValoriRegra()
            Case "RegraDuques"
                CType(F, RegraDuques).AssegnaValoriRegra()
        End Select
    End Sub

    Private Sub AssegnaSorteios_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormArrivo = ""
    End Sub
End Class
