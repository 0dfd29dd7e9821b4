''' <summary>
''' When draws are loaded, sets the reference selector's range to one through the draw count,
''' selecting the last.
''' </summary>
Module SorteioDeReferencia


    Public Sub AssegnaSorteioDeReferenciaEstatisticas()

        If Not IsNothing(Sorteios) Then
            Lotofacil.NudReferenciaEst.Minimum = 1
            Lotofacil.NudReferenciaEst.Maximum = Sorteios.Length
            Lotofacil.NudReferenciaEst.Value = Sorteios.Length
        End If


    End Sub


End Module
