Public Class ExemploRep2
    Private Sub ExemploRep2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Setting the spinner's Value here raises NUDsorteios_ValueChanged, which triggers the first
    ''' paint.
    ''' </summary>
    Private Sub ExemploRep2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AssegnaSorteios()
    End Sub
    ''' <summary>
    ''' Limits the spinner to positions 1..Sorteios.Length and selects the newest draw. For example,
    ''' with 500 draws, Value becomes 500 and the paint reads index 499.
    ''' </summary>
    Public Sub AssegnaSorteios()
        NUDsorteios.Minimum = 1
        NUDsorteios.Maximum = ModuleGlobale.Sorteios.Length
        NUDsorteios.Value = ModuleGlobale.Sorteios.Length
    End Sub
    ''' <summary>
    ''' Refresh repaints the picture box right away, so the rows and labels always follow the
    ''' selected draw.
    ''' </summary>
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        PbSorteios.Refresh()
    End Sub

    ''' <summary>
    ''' Draws three rows of boxes, one box per column: the selected draw on top, the previous one in
    ''' the middle, and the one before that at the bottom. Above each matching column it draws a
    ''' running repetition count, then rewrites the explanatory labels for the current mode.
    ''' </summary>
    Private Sub PbSorteios_Paint(sender As Object, e As PaintEventArgs) Handles PbSorteios.Paint
        'Dichiarazione variabili
        Dim w As Integer = 100  'larghezza Pbox
        Dim h As Integer = 25   'altezza del rettangolino
        Dim hSorteio As Integer = 25
        Dim wSort As Integer = 20
        Dim spaziatura As Integer = 5
        Dim barraSY As Integer = 5
        Dim xSorteio As Integer = 10
        ' Vertical layout: the counter strip sits at y 5 (height 20), and the rows sit at y 25, 70
        ' and 115. Each row is 25 high, with a 20-pixel gap between rows.
        Dim ySorteioCorr As Integer = barraSY + wSort
        ' Boxes start at x 120, to the right of the 100-pixel caption area that begins at x 10.
        Dim x As Integer = xSorteio + w + 10
        Dim y As Integer = ySorteioCorr
        Dim ySorteioPrec As Integer = ySorteioCorr + hSorteio + 20
        Dim y1 As Integer = ySorteioPrec
        Dim ySorteioN As Integer = ySorteioPrec + hSorteio + 20
        Dim y2 As Integer = ySorteioN
        Dim cc As Byte
        Dim sfondoSorteio As Brush = Brushes.DeepSkyBlue
        Dim sfondoDiversoN As Brush = Brushes.Azure
        Dim sfondoDiversoG As Brush = Brushes.Gray
        Dim colorelinea As Brush = Brushes.LightGray
        Dim colorepen As New Pen(Color.Gray)
        Dim centrostringa As New StringFormat
        centrostringa.LineAlignment = StringAlignment.Center
        centrostringa.Alignment = StringAlignment.Center

        ' The spinner is 1-based and Sorteios is indexed from 0, so Value 3 gives index 2.
        Dim numsrt As Integer = CInt(NUDsorteios.Value - 1)
        ' Two earlier draws are needed, so values 1 and 2 draw nothing. The return comes before
        ' the labels are updated, so they keep their previous text.
        If numsrt < 2 Then
            colorepen.Dispose()
            centrostringa.Dispose()
            Return
        End If
        Dim carattere9 As New Font("arial", 9, FontStyle.Regular)
        Dim carattere8 As New Font("arial", 8, FontStyle.Regular)
        ' Counts the columns where a repetition is found. The last number drawn in the counter
        ' strip equals the final count.
        Dim nrep As Byte = 0
        'Testo dei numeri dei sorteio
        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(numsrt).Numero, ""), carattere9, Brushes.Black, xSorteio, ySorteioCorr + 5)
        ' In the two-draw mode the middle draw is not compared, so its caption is greyed.
        If CbRepMesmaPsoma.Checked = True Then
            e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(numsrt - 1).Numero, ""), carattere9, Brushes.Black, xSorteio, ySorteioPrec + 5)
        Else
            e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(numsrt - 1).Numero, ""), carattere9, sfondoDiversoG, xSorteio, ySorteioPrec + 5)
        End If
        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(numsrt - 2).Numero, ""), carattere9, Brushes.Black, xSorteio, ySorteioN + 5)
        'Testo delle colonne;
        For cc = 0 To Sorteios(numsrt).Colonna.Length - 1

            ' The three boxes of a column share x and differ only in row y. Each box is 25 by 25.
            Dim rettangoloS As New Rectangle(x, y, h, hSorteio)
            Dim rettangoloCorr As New Rectangle(x, y1, h, hSorteio)
            Dim rettangoloN As New Rectangle(x, y2, h, hSorteio)

            ' Three-draw mode: a column counts once if the current value equals the value at the
            ' same position in either earlier draw, even when it matches both. For example, 05 /
            ' 05 / 07 adds one and paints the top and middle boxes blue and the bottom box azure.
            If CbRepMesmaPsoma.Checked = True Then
                If Sorteios(numsrt).Colonna(cc) = Sorteios(numsrt - 2).Colonna(cc) Or Sorteios(numsrt).Colonna(cc) = Sorteios(numsrt - 1).Colonna(cc) Then
                    nrep = nrep + 1
                    ' The counter box sits above this column in the strip at the top.
                    Dim rettangoloNrep As New Rectangle(x, barraSY, h, wSort)
                    'numero delle rep
                    e.Graphics.DrawString(Format(nrep, ""), carattere9, Brushes.Black, rettangoloNrep, centrostringa)
                    'Retangoli degli stessi numeri nelle estrazioni
                    e.Graphics.FillRectangle(sfondoSorteio, rettangoloS)
                    If Sorteios(numsrt).Colonna(cc) = Sorteios(numsrt - 1).Colonna(cc) Then
                        e.Graphics.FillRectangle(sfondoSorteio, rettangoloCorr)
                    Else
                        e.Graphics.FillRectangle(sfondoDiversoN, rettangoloCorr)
                    End If
                    If Sorteios(numsrt).Colonna(cc) = Sorteios(numsrt - 2).Colonna(cc) Then
                        e.Graphics.FillRectangle(sfondoSorteio, rettangoloN)
                    Else
                        e.Graphics.FillRectangle(sfondoDiversoN, rettangoloN)
                    End If
                Else
                    ' With no match in either earlier draw, the whole column stays azure.
                    e.Graphics.FillRectangle(sfondoDiversoN, rettangoloS)
                    e.Graphics.FillRectangle(sfondoDiversoN, rettangoloCorr)
                    e.Graphics.FillRectangle(sfondoDiversoN, rettangoloN)
                End If
                'Testo delle colonne e rettangoli nei bordi di tutte le tipologie
                e.Graphics.DrawRectangle(Pens.Black, rettangoloS)
                e.Graphics.DrawString(Format(Sorteios(numsrt).Colonna(cc), ""), carattere8, Brushes.Black, rettangoloS, centrostringa)
                e.Graphics.DrawRectangle(Pens.Black, rettangoloCorr)
                e.Graphics.DrawString(Format(Sorteios(numsrt - 1).Colonna(cc), ""), carattere8, Brushes.Black, rettangoloCorr, centrostringa)
                e.Graphics.DrawRectangle(Pens.Black, rettangoloN)
                e.Graphics.DrawString(Format(Sorteios(numsrt - 2).Colonna(cc), ""), carattere8, Brushes.Black, rettangoloN, centrostringa)

            Else 'Modalità cambiata
                'Controllo se c'è un sorteio uguale in la colonna
                If Sorteios(numsrt).Colonna(cc) = Sorteios(numsrt - 2).Colonna(cc) Then
                    nrep = nrep + 1
                    Dim rettangoloNrep As New Rectangle(x, barraSY, h, wSort)
                    'numero delle rep
                    e.Graphics.DrawString(Format(nrep, ""), carattere9, Brushes.Black, rettangoloNrep, centrostringa)
                    'Retangoli degli stessi numeri nelle estrazioni
                    e.Graphics.FillRectangle(sfondoSorteio, rettangoloS)
                    e.Graphics.FillRectangle(colorelinea, rettangoloCorr)
                    e.Graphics.FillRectangle(sfondoSorteio, rettangoloN)
                Else 'Senza stesso numero
                    e.Graphics.FillRectangle(sfondoDiversoN, rettangoloS)
                    e.Graphics.FillRectangle(colorelinea, rettangoloCorr)
                    e.Graphics.FillRectangle(sfondoDiversoN, rettangoloN)
                End If
                'Testo delle colonne e rettangoli nei bordi di tutte le tipologie
                e.Graphics.DrawRectangle(Pens.Black, rettangoloS)
                e.Graphics.DrawString(Format(Sorteios(numsrt).Colonna(cc), ""), carattere8, Brushes.Black, rettangoloS, centrostringa)
                e.Graphics.DrawRectangle(colorepen, rettangoloCorr)
                e.Graphics.DrawString(Format(Sorteios(numsrt - 1).Colonna(cc), ""), carattere8, sfondoDiversoG, rettangoloCorr, centrostringa)
                e.Graphics.DrawRectangle(Pens.Black, rettangoloN)
                e.Graphics.DrawString(Format(Sorteios(numsrt - 2).Colonna(cc), ""), carattere8, Brushes.Black, rettangoloN, centrostringa)
            End If
            'variabile che cambia in X
            x = x + (h + spaziatura)
        Next
        ' Only the objects created in this handler are disposed. The Brushes and Pens members used
        ' above come from shared system collections.
        carattere9.Dispose()
        carattere8.Dispose()
        colorepen.Dispose()
        centrostringa.Dispose()
        ' The labels use the spinner position, while the captions show each draw's Numero field,
        ' so the two numbers can differ.
        Dim numeroSorteio As Integer = CInt(NUDsorteios.Value)

        If CbRepMesmaPsoma.Checked = True Then
            LabelMsg1.Text = ""
            LabelMsg1.Text &= "A estatística do filtro é criada comparando um sorteio e os dois sorteios anteriores. No exemplo abaixo são comparados os "
            LabelMsg1.Text &= " sorteios " & numeroSorteio & " com " & CStr(numeroSorteio - 1) & " e " & numeroSorteio & " com " & CStr(numeroSorteio - 2) & ". A comparação é feita pegando as dezenas na "
            LabelMsg1.Text &= "mesma posição do volante. Se nos três sorteios tem dezenas iguais, mas não são na mesma posição, não é considerada uma "
            LabelMsg1.Text &= "repetição." & vbNewLine
            LabelMsg1.Text &= "O filtro compara as combinações que estão sendo geradas com o penúltimo e o último sorteio (ou o sorteio de referência e o "
            LabelMsg1.Text &= "anterior). No exemplo as combinações do jogo são comparadas com os sorteios " & numeroSorteio & " e " & CStr(numeroSorteio - 1) & "."
            ' nrep is final here, so the label states the total count for the chosen mode.
            LabelMsg2.Text = "Entre os sorteios " & numeroSorteio & " - " & numeroSorteio - 1 & " e " & numeroSorteio & " - " & numeroSorteio - 2 & " tem " & nrep & " dezenas repetidas."
        Else
            LabelMsg1.Text = ""
            LabelMsg1.Text &= "A estatística do filtro é criada comparando um sorteio e o anteanterior. No exemplo abaixo são comparados os "
            LabelMsg1.Text &= " sorteios " & numeroSorteio & " e " & CStr(numeroSorteio - 2) & ". A comparação é feita pegando as dezenas na mesma posição do volante. "
            LabelMsg1.Text &= "Se nos dois sorteios tem dezenas iguais, mas não são na mesma posição, não é considerada uma repetição." & vbNewLine
            LabelMsg1.Text &= "O filtro compara as combinações que estão sendo geradas com o penúltimo sorteio (ou o anterior ao sorteio de referência). "
            LabelMsg1.Text &= "No exemplo as combinações do jogo são comparadas com o sorteio " + CStr(numeroSorteio - 1) + "."
            ' In this mode the count covers only the pairing of the current draw with the draw two
            ' back.
            LabelMsg2.Text = "Entre os sorteios " & numeroSorteio & " e " & CStr(numeroSorteio - 2) & " tem " & nrep & " dezenas repetidas."
        End If
    End Sub

    ''' <summary>
    ''' Closing goes through ExemploRep2_FormClosing.
    ''' </summary>
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switching modes repaints, which recomputes both the count and the label text.
    ''' </summary>
    Private Sub CbRepMesmaPsoma_CheckedChanged(sender As Object, e As EventArgs) Handles CbRepMesmaPsoma.CheckedChanged
        PbSorteios.Refresh()
    End Sub
End Class
