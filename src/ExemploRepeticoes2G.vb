''' <summary>
''' Draws one entry of Sorteios against the entry before it and marks which numbers of the earlier
''' draw reappear in the later one. On load the selector is bounded to the list and set to its last
''' entry. Each change of the selector repaints the picture box. The Paint handler draws both rows,
''' fills the matching cells, counts repeats separately for positions 1–8 and 9 onward, and rewrites
''' both labels. The painting reads the selected entry and the one before it, so it relies on every
''' entry having a Colonna array.
''' </summary>
Public Class ExemploRepeticoes2G

    Private Sub ExemploRep1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    Private Sub ExemploRep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AssegnaSorteios()
    End Sub


    ''' <summary>
    ''' The selector is 1-based: value n shows index n-1 against index n-2, so a minimum of 2 keeps
    ''' the earlier index at 0 or above.
    ''' </summary>
    Public Sub AssegnaSorteios()
        NUDsorteios.Minimum = 2
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length

    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        ' Refresh repaints at once, and the labels are only updated inside Paint, so both picture
        ' and text follow the new value.
        PbSorteios.Refresh()
    End Sub

    Private Sub PbSorteios_Paint(sender As Object, e As PaintEventArgs) Handles PbSorteios.Paint
        'asse x : rettangoli neri da 1 a 15 ; rettangoli colorati per dezene ripetute 
        '   asse x prima dezena ; asse x seconda dezena

        'inizio primo y : rettangoli neri da 1 a 15
        'inizio secondo y: sorteio corrente

        Dim larghezzaRet As Integer = 100
        Dim altezzaRet As Integer = 25
        Dim altezzaRetInt As Integer = 25
        Dim altezzaRetTesto As Integer = 20
        Dim distanzaY As Integer = 5
        Dim startY_Lab As Integer = 5
        Dim startY_nero As Integer = 10
        Dim startY_int_nero As Integer = startY_Lab + altezzaRetTesto
        ' This value is used as an x coordinate. The cell columns start at 10 + 100 + 10 = 120,
        ' which leaves room for the caption drawn at x 10.
        Dim startY_colore As Integer = startY_nero + larghezzaRet + 10

        Dim startY_coloreOrig As Integer = startY_colore
        Dim startY_int_nero_Orig As Integer = startY_int_nero

        ' The top row sits at y 25 and the bottom row at y 25 + 25 + 20 = 70.
        Dim startY_int_col As Integer = startY_int_nero + altezzaRetInt + 20
        Dim startY_int_col_orig As Integer = startY_int_col

        Dim distanzaX As Integer = 0

        Dim brNero As Brush = Brushes.DeepSkyBlue
        Dim brColore As Brush = Brushes.Tomato
        Dim br As Brush
        Dim brBiancoPieno As Brush = Brushes.Azure
        Dim str As New StringFormat
        str.LineAlignment = StringAlignment.Center
        str.Alignment = StringAlignment.Center
        Using fonte9 As New Font("arial", 9, FontStyle.Regular), fonte8 As New Font("arial", 8, FontStyle.Regular)

        ' For example, a value of 5 gives 4, so Sorteios(3) is the top row and Sorteios(4) is the
        ' bottom row.
        Dim indiceSorteio As Integer = NUDsorteios.Value - 1

        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(indiceSorteio - 1).Numero, ""), fonte9,
                        Brushes.Black, startY_nero, startY_int_nero + 5)

        e.Graphics.DrawString("Sorteio Nº " & Format(Sorteios(indiceSorteio).Numero, ""), fonte9,
                        Brushes.Black, startY_nero, startY_int_col + 5)

        Dim myRectNero As Rectangle
        Dim myRectCol As Rectangle
        Dim contBordoNero As Byte = 0
        Dim contBordoCol As Byte = 0

        ' This first pass only fills cells. Each number of the earlier draw is looked up in the
        ' later draw. Positions 0–7 use blue and later positions use tomato, and those later cells
        ' are shifted 20 pixels right to form a visible gap.
        For i1 As Byte = 0 To Sorteios(indiceSorteio - 1).Colonna.Length - 1
            If i1 < 8 Then
                distanzaX = 0
                br = brNero
            Else
                distanzaX = 20
                br = brColore
            End If

            myRectNero = New Rectangle(startY_colore + distanzaX, startY_int_nero_Orig, altezzaRet, altezzaRetInt)
            Dim myRectColBackup As Rectangle = New Rectangle(startY_colore, startY_int_col_orig, altezzaRet, altezzaRetInt)

            Dim ris As Byte = Sorteios(indiceSorteio - 1).Colonna(i1)
            Dim pos As Integer = Array.IndexOf(Sorteios(indiceSorteio).Colonna, ris)

            If pos <> -1 Then
                If i1 < 8 Then
                    contBordoNero += 1
                Else
                    contBordoCol += 1
                End If

                'disegno nero
                e.Graphics.FillRectangle(br, myRectNero)

                'disegno colorato
                Dim myRectColor As Rectangle = New Rectangle(startY_coloreOrig + pos * (altezzaRet + distanzaY), startY_int_col_orig, altezzaRet, altezzaRetInt)
                e.Graphics.FillRectangle(br, myRectColor)
            End If
            ' Each column advances 30 pixels: a 25-pixel cell plus 5 of spacing.
            startY_colore += (altezzaRet + distanzaY)
        Next i1
        ' The x position is reset so the second pass draws over the same columns. Fills come first
        ' so that outlines and numbers end up on top of them.
        startY_colore = startY_nero + larghezzaRet + 10

        For i2 As Byte = 0 To Sorteios(indiceSorteio - 1).Colonna.Length - 1
            If i2 < 8 Then
                distanzaX = 0
                br = brNero
            Else
                distanzaX = 20
                br = brColore
            End If

            'scrive sopra i numeri
            Dim myRectNumSop As New Rectangle(startY_colore + distanzaX, startY_Lab, altezzaRet, altezzaRetTesto)
            e.Graphics.DrawString("" & Format(i2 + 1, ""), fonte9,
            Brushes.Black, myRectNumSop, str)

            myRectNero = New Rectangle(startY_colore + distanzaX, startY_int_nero_Orig, altezzaRet, altezzaRetInt)
            ' The bottom outline ignores distanzaX, which keeps the bottom cells evenly spaced
            ' while top cells from position 9 are shifted.
            myRectCol = New Rectangle(startY_colore, startY_int_col_orig, altezzaRet, altezzaRetInt)

            e.Graphics.DrawRectangle(Pens.Black, myRectNero)
            e.Graphics.DrawString("" & Format(Sorteios(indiceSorteio - 1).Colonna(i2), ""), fonte8,
            Brushes.Black, myRectNero, str)

            e.Graphics.DrawRectangle(Pens.Black, myRectCol)
            e.Graphics.DrawString("" & Format(Sorteios(indiceSorteio).Colonna(i2), ""), fonte8,
            Brushes.Black, myRectCol, str)

            startY_colore += (altezzaRet + distanzaY)
        Next i2

        ' The texts use the selector value, so they name draws n-1 and n even though the array
        ' indices are n-2 and n-1.
        Dim mySorteio As Integer = NUDsorteios.Value

        LabelMsg1.Text = "A estatística do filtro é criada comparando um sorteio e o posterior. No exemplo abaixo são comparados os sorteios n" & mySorteio - 1 & " e n" & mySorteio & "." & vbCrLf &
            "O sistema divide o sorteio n" & mySorteio - 1 & " em dois grupos, dezenas nas posições de 1 a 8 e nas posições de 9 a 15. Cada grupo será comparado com o sorteio n" &
            mySorteio & ", verificando as dezenas repetidas." & vbCrLf &
            "O filtro compara as combinações que estão sendo geradas com o último sorteio (ou o sorteio de referência). No exemplo as combinações do jogo seriam comparadas com o sorteio " & mySorteio & "."
        ' These counts were accumulated in the first loop, one for matches from positions 1–8 and
        ' one for positions 9 onward.
        LabelMsg2.Text = "Entre as dezenas de 1 a 8 do sorteios " & mySorteio - 1 & " e o sorteio " & mySorteio & " tem " & contBordoNero & " dezenas repetidas." & vbCrLf &
        "Entre as dezenas de 9 a 15 do sorteios " & mySorteio - 1 & " e o sorteio " & mySorteio & " tem " & contBordoCol & " dezenas repetidas."
        End Using

    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        ' Close raises FormClosing, whose handler disposes the form.
        Close()
    End Sub

End Class
