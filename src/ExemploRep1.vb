' Shows two consecutive draws as two rows of cells and colours every position whose number is the
' same in both, counting those repeats. On load, the NumericUpDown range is set from Sorteios.
' Each change of its value forces a repaint. The Paint handler then rebuilds both rows, writes the
' running count above each matching column, and fills the two labels with explanatory text. The
' control's value is 1-based: draw value-1 is compared with draw value-2.
Imports System.Drawing.Imaging
Imports System.Drawing

Public Class ExemploRep1

    Private Sub ExemploRep1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' rilascia memoria riservata alle immagini
        Me.Dispose()
    End Sub

    Private Sub ExemploRep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call AssegnaSorteios()
    End Sub

    ' assegna i valori ai NumericUpDown
    Public Sub AssegnaSorteios()
        ' A minimum of 2 guarantees that i2 - 1 is at least 0 in the Paint handler, so a previous
        ' draw always exists to compare against.
        NUDsorteios.Minimum = 2
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length
    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        ' Refresh repaints at once, so the Paint handler re-reads the new value and redraws both
        ' rows and labels.
        PbSorteios.Refresh()

    End Sub

    ' Disegna le tabelle delle ultime estrazioni
    Private Sub PbSorteios_Paint(sender As Object, e As PaintEventArgs) Handles PbSorteios.Paint
        Dim w = 100                 ' larghezza immagine
        Dim dw = 25, dh = 25, ftw = 5 ' spessore spazio tra colonne
        Dim t1h = 20, t2h = 20, ftv = 5 ' spessore spazio tra righe
        Dim y1 = 5, y2 = 5, y3 = 10
        ' With these values t1y = t2y = 25, l1x = 10 + 100 + 10 = 120 and t2y2 = 25 + 25 + 20 =
        ' 70. The current draw's row sits at y 25, the previous draw's at y 70, and the counters
        ' at y 5.
        Dim t2y = y1 + t1h, l1x = y3 + w + 10
        Dim t1y = t2y, t2y2 = t1y + dh + 20
        Dim brushP As Brush = Brushes.DeepSkyBlue
        Dim brushA As Brush = Brushes.Azure
        Dim sf As New StringFormat
        Dim f9 As New Font("arial", 9, FontStyle.Regular)
        Dim f8 As New Font("arial", 8, FontStyle.Regular)
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        ' indice sorteio
        Dim i2 As Integer = NUDsorteios.Value - 1
        Dim m As Byte = 0

        ' scrive etichette
        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(i2).Numero), f9, Brushes.Black, y3, t1y + 5)
        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(i2 - 1).Numero), f9, Brushes.Black, y3, t2y2 + 5)
        ' calcola colonne tabelle estrazioni
        For k As Byte = 0 To Sorteios(i2).Colonna.Length - 1
            Dim rect1 As New Rectangle(l1x, t1y, dw, dh)
            Dim rect2 As New Rectangle(l1x, t2y2, dw, dh)
            ' Only equal numbers at the same position count. m numbers the matches in order, so
            ' matches at columns 0 and 3 are labelled 1 and 2.
            If Sorteios(i2).Colonna(k) = Sorteios(i2 - 1).Colonna(k) Then
                ' colore cella
                m += 1
                Dim rect3 As New Rectangle(l1x, y2, dw, t2h)
                e.Graphics.DrawString(Format(m), f9, Brushes.Black, rect3, sf)
                e.Graphics.FillRectangle(brushP, rect1)
                e.Graphics.FillRectangle(brushP, rect2)

            Else
                ' colore cella
                e.Graphics.FillRectangle(brushA, rect1)
                e.Graphics.FillRectangle(brushA, rect2)
            End If
            ' scrive valore sorteio
            e.Graphics.DrawRectangle(Pens.Black, rect1)
            e.Graphics.DrawString(Format(Sorteios(i2).Colonna(k)), f8, Brushes.Black, rect1, sf)
            e.Graphics.DrawRectangle(Pens.Black, rect2)
            e.Graphics.DrawString(Format(Sorteios(i2 - 1).Colonna(k)), f8, Brushes.Black, rect2, sf)
            ' Each cell is 25 px wide plus a 5 px gap, so columns step 30 px to the right.
            l1x += dw + ftw
        Next

        ' Value 10 names draws 10 and 9 to the user, which are array indices 9 and 8.
        Dim idx2 As Integer = NUDsorteios.Value
        LabelMsg1.Text = ""
        LabelMsg1.Text &= "A estatística do filtro é criada comparando um sorteio e o anterior. No exemplo abaixo são comparados os "
        LabelMsg1.Text &= " sorteios " & idx2 & " e " & idx2 - 1 & ". A comparação é feita pegando as dezenas na mesma posição do volante. "
        LabelMsg1.Text &= "Se nos dois sorteios tem dezenas iguais, mas não são na mesma posição, não é considerada uma repetição." & vbCrLf
        LabelMsg1.Text &= "O filtro compara as combinações que estão sendo geradas com o último sorteio (ou o sorteio de referência). No exemplo as "
        LabelMsg1.Text &= "combinações do jogo são comparadas com o sorteio " & idx2 & "."

        LabelMsg2.Text = "Entre os sorteios " & idx2 & " e " & idx2 - 1 & " tem " & m & " dezenas repetidas."
        ' The fonts and StringFormat are created on every paint, so they are released here. The
        ' shared system brushes and pens are not disposed.
        f9.Dispose()
        f8.Dispose()
        sf.Dispose()
    End Sub

    ' close
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        ' Closing raises FormClosing, whose handler disposes the form.
        Me.Close()
    End Sub
End Class
