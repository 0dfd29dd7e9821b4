''' <summary>
''' Example of "Repetições em linhas e colunas" (Lotofacil.AssegnaValoriRepeticoesLC): the 25
''' numbers form a 5x5 board; for a draw and the one before it, the count of drawn numbers in
''' each row (TrovaSL) and each column (TrovaSC) is compared position by position, and the
''' result is how many rows, and how many columns, hold the same count in both draws (0 to 5).
''' </summary>
Public Class ExemploRepLC

    Private Sub ExemploRepLC_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub ExemploRepLC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        ' From 2, so that the previous draw exists.
        NUDsorteios.Minimum = 2
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length
    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        PbSorteios.Refresh()
    End Sub

    Private Sub PbSorteios_Paint(sender As Object, e As PaintEventArgs) Handles PbSorteios.Paint
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        Dim i2 As Integer = NUDsorteios.Value - 1
        Dim Prec() As Byte = Sorteios(i2 - 1).Colonna
        Dim Corr() As Byte = Sorteios(i2).Colonna
        Dim LPrec As String = Lotofacil.TrovaSL(Prec)
        Dim CPrec As String = Lotofacil.TrovaSC(Prec)
        Dim LCorr As String = Lotofacil.TrovaSL(Corr)
        Dim CCorr As String = Lotofacil.TrovaSC(Corr)
        Dim RepL As Integer = 0, RepC As Integer = 0
        For k = 0 To 4
            If LPrec(k) = LCorr(k) Then RepL += 1
            If CPrec(k) = CCorr(k) Then RepC += 1
        Next

        DisegnaVolante(e.Graphics, 10, Sorteios(i2 - 1).Numero, Prec, LPrec, CPrec, LCorr, CCorr)
        DisegnaVolante(e.Graphics, 250, Sorteios(i2).Numero, Corr, LCorr, CCorr, LPrec, CPrec)

        LabelMsg1.Text = "As 25 dezenas formam um volante de 5 linhas e 5 colunas. Para cada sorteio conta-se quantas dezenas " &
            "saíram em cada linha e em cada coluna; comparando o sorteio " & Sorteios(i2).Numero & " com o anterior (" &
            Sorteios(i2 - 1).Numero & "), posição por posição, a repetição é o número de linhas (e de colunas) com a mesma " &
            "quantidade nos dois sorteios, de 0 a 5. Em azul as linhas e colunas repetidas."
        LabelMsg2.Text = "Linhas repetidas: " & RepL & "    Colunas repetidas: " & RepC
    End Sub

    ''' <summary>
    ''' Draws one board at X: the drawn numbers filled, each row's count on its right and each
    ''' column's count below; a count equal to the other draw's in the same place is blue.
    ''' </summary>
    Private Sub DisegnaVolante(G As Graphics, X As Integer, Numero As Integer, Col() As Byte, SL As String, SC As String, AltraSL As String, AltraSC As String)
        Dim F As New Font("arial", 8, FontStyle.Regular)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        Dim d As Integer = 24
        Dim Y As Integer = 25
        G.DrawString("Sorteio Nº " & Numero, F, Brushes.Black, X, 5)
        For r = 0 To 4
            For c = 0 To 4
                Dim N As Byte = CByte(r * 5 + c + 1)
                Dim rect As New Rectangle(X + c * d, Y + r * d, d, d)
                If Array.IndexOf(Col, N) <> -1 Then
                    G.FillRectangle(Brushes.Orange, rect)
                Else
                    G.FillRectangle(Brushes.White, rect)
                End If
                G.DrawRectangle(Pens.Black, rect)
                G.DrawString(Format(N), F, Brushes.Black, rect, sf)
            Next
            Dim rl As New Rectangle(X + 5 * d + 8, Y + r * d, d, d)
            G.FillRectangle(If(SL(r) = AltraSL(r), Brushes.DeepSkyBlue, Brushes.Azure), rl)
            G.DrawRectangle(Pens.Black, rl)
            G.DrawString(SL(r), F, Brushes.Black, rl, sf)
        Next
        For c = 0 To 4
            Dim rc As New Rectangle(X + c * d, Y + 5 * d + 8, d, d)
            G.FillRectangle(If(SC(c) = AltraSC(c), Brushes.DeepSkyBlue, Brushes.Azure), rc)
            G.DrawRectangle(Pens.Black, rc)
            G.DrawString(SC(c), F, Brushes.Black, rc, sf)
        Next
        F.Dispose()
        sf.Dispose()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
End Class
