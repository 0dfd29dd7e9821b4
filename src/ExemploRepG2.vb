''' <summary>
''' Example of "Repetições em grupos" B (M_Repeticoes_Grupos_B): the numbers of a draw are cut by
''' position into three groups of five and its ten missing numbers into two groups of five
''' (RitornaColGB / RitornaColNonGB); for each group the count is how many of its numbers the next
''' draw holds, in any position, from 0 to 5.
''' </summary>
Public Class ExemploRepG2

    Private Sub ExemploRepG2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub ExemploRepG2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both the load and the paint need at least two draws, because each view compares a draw
        ' with the one before it.
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        ' From 2, so that the previous draw exists.
        NUDsorteios.Minimum = 2
        NUDsorteios.Maximum = Sorteios.Length
        ' Setting Value to the newest draw fires ValueChanged, which repaints the box with the
        ' latest pair.
        NUDsorteios.Value = Sorteios.Length
    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        PbSorteios.Refresh()
    End Sub

    Private Sub PbSorteios_Paint(sender As Object, e As PaintEventArgs) Handles PbSorteios.Paint
        If IsNothing(Sorteios) OrElse Sorteios.Length < 2 Then Exit Sub
        ' The spinner holds a 1-based draw count, so i2 is the 0-based index of the current draw
        ' and i2 - 1 is the previous one; for example, Value 2 compares Sorteios(1) with
        ' Sorteios(0).
        Dim i2 As Integer = NUDsorteios.Value - 1
        Dim Corr() As Byte = Sorteios(i2).Colonna
        Dim Rip As Lotofacil.TipoRepeticoesG = RitornaColGB(Sorteios(i2 - 1).Colonna)
        Dim NonRip As Lotofacil.TipoNonRepetidosG = RitornaColNonGB(Sorteios(i2 - 1).Colonna)
        ' The order here must match Nomi and the Ris indices: the three position groups come
        ' first, then the two groups of numbers that were not drawn.
        Dim Gruppi()() As Byte = {Rip.G1, Rip.G2, Rip.G3, NonRip.G1, NonRip.G2}
        Dim Nomi() As String = {"Sorteadas 1ª-5ª", "Sorteadas 6ª-10ª", "Sorteadas 11ª-15ª", "Não sorteadas 1", "Não sorteadas 2"}

        Dim F As New Font("arial", 8, FontStyle.Regular)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        Dim dw As Integer = 22, dh As Integer = 22, gap As Integer = 3
        ' Cells start at x = 150, which leaves room for the group names drawn at x = 10.
        Dim x0 As Integer = 150

        ' sorteio corrente
        e.Graphics.DrawString("Sorteio Nº " & Sorteios(i2).Numero, F, Brushes.Black, 10, 8)
        For k = 0 To Corr.Length - 1
            Dim r As New Rectangle(x0 + k * (dw + gap), 5, dw, dh)
            e.Graphics.FillRectangle(Brushes.DeepSkyBlue, r)
            e.Graphics.DrawRectangle(Pens.Black, r)
            e.Graphics.DrawString(Format(Corr(k)), F, Brushes.Black, r, sf)
        Next

        ' gruppi del sorteio precedente
        e.Graphics.DrawString("Grupos do sorteio Nº " & Sorteios(i2 - 1).Numero, F, Brushes.Black, 10, 45)
        ' There are five counters, one per group, and they are rebuilt on every paint.
        Dim Ris(4) As Integer
        For g = 0 To Gruppi.Length - 1
            ' Each group row is 32 pixels below the last, so group 2 sits at y = 65 + 2 * 32 =
            ' 129.
            Dim y As Integer = 65 + g * (dh + 10)
            e.Graphics.DrawString(Nomi(g), F, Brushes.Black, 10, y + 4)
            For k = 0 To Gruppi(g).Length - 1
                Dim r As New Rectangle(x0 + k * (dw + gap), y, dw, dh)
                ' A number counts if it appears anywhere in the current draw, whatever its
                ' position, so a group's count runs from 0 to 5.
                If Array.IndexOf(Corr, Gruppi(g)(k)) <> -1 Then
                    Ris(g) += 1
                    e.Graphics.FillRectangle(Brushes.DeepSkyBlue, r)
                Else
                    e.Graphics.FillRectangle(Brushes.Azure, r)
                End If
                e.Graphics.DrawRectangle(Pens.Black, r)
                e.Graphics.DrawString(Format(Gruppi(g)(k)), F, Brushes.Black, r, sf)
            Next
            ' The count box sits 20 pixels past the fifth cell, at x = 150 + 125 + 20 = 295.
            Dim rr As New Rectangle(x0 + 5 * (dw + gap) + 20, y, dw, dh)
            e.Graphics.FillRectangle(Brushes.Bisque, rr)
            e.Graphics.DrawRectangle(Pens.Black, rr)
            e.Graphics.DrawString(Format(Ris(g)), F, Brushes.Black, rr, sf)
        Next

        LabelMsg1.Text = "As dezenas do sorteio " & Sorteios(i2 - 1).Numero & " são divididas pela posição em três grupos de 5 " &
            "(1ª a 5ª, 6ª a 10ª, 11ª a 15ª) e as 10 não sorteadas em dois grupos de 5. Para cada grupo conta-se quantas das " &
            "suas dezenas saíram no sorteio " & Sorteios(i2).Numero & ", em qualquer posição (de 0 a 5). " &
            "O filtro compara as combinações geradas com os grupos do sorteio de referência."
        LabelMsg2.Text = "Repetições: " & Ris(0) & ", " & Ris(1) & ", " & Ris(2) & "   -   não sorteadas que saíram: " & Ris(3) & ", " & Ris(4)
        ' The font and format are created on every paint, so they are released here.
        F.Dispose()
        sf.Dispose()
    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
End Class
