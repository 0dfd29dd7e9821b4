' Works out where to print solid marks on the 20-number, three-bet slip and draws them during a
' print page event. Each Assegna function turns a number into a Rectangle: the origin is
' NUDprimaRiga3A_20, the steps are multiples of NUDtraRighe3A_20 and NUDtraColonne3A_20, and the
' size comes from the CbMarca3A_20 index. StampaSegno then fills those rectangles on
' PrintPageEventArgs.Graphics. The X offsets come from the values named for rows. The vertical
' position comes from a separate up-down per slip area. The radio button handler keeps the
' slip-type options exclusive by hand.
Partial Public Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

#Region "Stampa Teimosinha"
    Public Function AssegnaRectTeimosinha3A_20(N As Byte) As Rectangle
        Dim Col As Integer
        ' Each accepted N is one step of NUDtraRighe3A_20 further along X than the one before. Any
        ' other N leaves Col at 0, so the mark lands at x 1.
        Select Case N
            Case 3
                Col = NUDprimaRiga3A_20.Value
            Case 6
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value
            Case 12
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 2
            Case 18
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 3
            Case 24
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 4
        End Select

        ' Index 0 gives a 7x3 mark, index 1 gives 8x4, and any other index, including -1 with
        ' nothing selected, gives 9x4.
        If CbMarca3A_20.SelectedIndex = 0 Then
            AssegnaRectTeimosinha3A_20 = New Rectangle(Col + 1, NUDteimosinha3A_20.Value, 7, 3)

        ElseIf CbMarca3A_20.SelectedIndex = 1 Then
            AssegnaRectTeimosinha3A_20 = New Rectangle(Col + 1, NUDteimosinha3A_20.Value, 8, 4)

        Else
            AssegnaRectTeimosinha3A_20 = New Rectangle(Col + 1, NUDteimosinha3A_20.Value, 9, 4)

        End If
    End Function

#End Region

#Region "Stampa Jogos 3Apostas_20"
    '*****************************************************numVolante3A 20 Dezenas***************************************************
    Private Sub NUDnomeJogo3A_20_MouseEntra(sender As Object, e As EventArgs)
        ' This handler and the ones below only show their picture boxes; none of them hides one
        ' again.
        PbNomeJogo3A_20.Visible = True
    End Sub

    Private Sub PanelNomeJogo3A_20_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelNomeJogo3A_20.MouseMove
        PbNomeJogo3A_20.Visible = True
    End Sub

    Private Sub NUDBolao3A_20_MouseEntra(sender As Object, e As EventArgs)
        PbBolao3A_20.Visible = True
    End Sub

    Private Sub PanelBolao3A_20_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBolao3A_20.MouseMove
        PbBolao3A_20.Visible = True
    End Sub

    Public Function AssegnaRectNumJogo3A_20(N As Byte) As Rectangle
        Dim Col As Integer
        ' N 15 to 20 move in half steps of NUDtraRighe3A_20. The Decimal result is rounded into an
        ' Integer, so with first 10 and step 15, N 16 gives 17.5, which becomes 18.
        Select Case N
            Case 15
                Col = NUDprimaRiga3A_20.Value

            Case 16
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value / 2

            Case 17
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value

            Case 18
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value + NUDtraRighe3A_20.Value / 2
            Case 19
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 2

            Case 20
                Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 2 + NUDtraRighe3A_20.Value / 2

        End Select

        If CbMarca3A_20.SelectedIndex = 0 Then
            AssegnaRectNumJogo3A_20 = New Rectangle(Col + 1, NUDnumJogo3A_20.Value, 7, 3)

        ElseIf CbMarca3A_20.SelectedIndex = 1 Then
            AssegnaRectNumJogo3A_20 = New Rectangle(Col + 1, NUDnumJogo3A_20.Value, 8, 4)

        Else
            AssegnaRectNumJogo3A_20 = New Rectangle(Col + 1, NUDnumJogo3A_20.Value, 9, 4)

        End If
    End Function

    Public Function AssegnaNumJogo3A_20() As Byte
        AssegnaNumJogo3A_20 = DezJogo
    End Function

    Public Function AssegnaRect3A_20(N As Byte, ColGruppo As Integer) As Rectangle
        Dim Riga, Col As Integer
        ' N 1 to 25 form a 5x5 grid. Each block of five shares one X: 1–5 are farthest out, at
        ' four steps, and 21–25 sit at the origin.
        Select Case N
            Case 1, 2, 3, 4, 5
                Riga = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 4
            Case 6, 7, 8, 9, 10
                Riga = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 3
            Case 11, 12, 13, 14, 15
                Riga = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value * 2
            Case 16, 17, 18, 19, 20
                Riga = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value
            Case 21, 22, 23, 24, 25
                Riga = NUDprimaRiga3A_20.Value
        End Select

        '------------------------------------------------------------------
        Select Case N
            Case 1, 6, 11, 16, 21
                Col = ColGruppo
            Case 2, 7, 12, 17, 22
                Col = ColGruppo + NUDtraColonne3A_20.Value
            Case 3, 8, 13, 18, 23
                Col = ColGruppo + NUDtraColonne3A_20.Value * 2
            Case 4, 9, 14, 19, 24
                Col = ColGruppo + NUDtraColonne3A_20.Value * 3
            Case 5, 10, 15, 20, 25
                Col = ColGruppo + NUDtraColonne3A_20.Value * 4
        End Select

        If CbMarca3A_20.SelectedIndex = 0 Then
            ' Riga is passed as X and Col as Y, which matches the X use of the row values
            ' elsewhere. Grid marks are larger than the other marks.
            AssegnaRect3A_20 = New Rectangle(Riga, Col, 9, 5)


        ElseIf CbMarca3A_20.SelectedIndex = 1 Then
            AssegnaRect3A_20 = New Rectangle(Riga, Col, 10, 6)

        Else
            AssegnaRect3A_20 = New Rectangle(Riga, Col, 12, 7)

        End If

    End Function

    Public Function AssegnaRectCotasBolao3A_20(N As String, L As Byte) As Rectangle
        Dim Numero As Byte = Val(N)
        Dim Col, Riga As Single
        ' The digit at position 0 is marked on the first bolão line at (digit-1) half steps. A
        ' later digit is marked one AlturaLinhasBolao lower at digit half steps. For digits 2 then
        ' 5, that is X = first + step/2, then X = first + 5 * step/2 on the lower line.
        If L = 0 Then
            Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value / 2 * (Numero - 1)
            Riga = NUDbolao3A_20.Value
        Else
            Col = NUDprimaRiga3A_20.Value + NUDtraRighe3A_20.Value / 2 * Numero
            Riga = NUDbolao3A_20.Value + AlturaLinhasBolao
        End If
        Dim Larg As Single
        Dim Alt As Single
        If CbMarca3A_20.SelectedIndex = 0 Then
            Larg = 7
            Alt = 3
        ElseIf CbMarca3A_20.SelectedIndex = 1 Then
            Larg = 8
            Alt = 4
        Else
            Larg = 9
            Alt = 4
        End If
        ' The Single values are converted to Integer when the Rectangle is built.
        AssegnaRectCotasBolao3A_20 = New Rectangle(Col, Riga, Larg, Alt)
    End Function

    Public Function AssegnaRecCotas100()
        Dim Col, Riga As Single
        Col = NUDprimaRiga3A_20.Value
        ' 100 has its own mark, two bolão line heights down at the first X.
        Riga = NUDbolao3A_20.Value + AlturaLinhasBolao * 2
        Dim Larg As Single
        Dim Alt As Single
        If CbMarca3A_20.SelectedIndex = 0 Then
            Larg = 7
            Alt = 3
        ElseIf CbMarca3A_20.SelectedIndex = 1 Then
            Larg = 8
            Alt = 4
        Else
            Larg = 9
            Alt = 4
        End If
        AssegnaRecCotas100 = New Rectangle(Col, Riga, Larg, Alt)
    End Function

    Public Sub StampaCotasBolao3A_20(Num As Byte, e As System.Drawing.Printing.PrintPageEventArgs)

        ' 100 is handled before the digits are split, so it never goes through the per-digit path.
        If Num = 100 Then
            StampaSegno(e, AssegnaRecCotas100())
            Exit Sub
        End If
        Dim StrNum As String = Format(Num, "")
        Dim I As Byte
        ' Each character of StrNum is marked separately, and its index chooses the line.
        For I = 0 To StrNum.Length - 1
            StampaSegno(e, AssegnaRectCotasBolao3A_20(StrNum(I), I))
        Next
    End Sub
#End Region

    Public Sub StampaSegno(e As System.Drawing.Printing.PrintPageEventArgs, Rect As Rectangle)
        ' The outline is drawn as well as the fill because DrawRectangle reaches one unit further
        ' right and down than FillRectangle, so the solid mark is slightly larger.
        e.Graphics.DrawRectangle(Pens.Black, Rect)
        e.Graphics.FillRectangle(Brushes.Black, Rect)

    End Sub

#Region "RadioButtons"
    Private Sub RBAtivarVolante3A_20_CheckedChanged(sender As Object, e As EventArgs) Handles RBAtivarVolante3A_20.CheckedChanged
        ' Checking this option clears the other six by hand. Unchecking it changes nothing else.
        If RBAtivarVolante3A_20.Checked = True Then
            RBAtivarVolanteOld.Checked = False
            RBAtivarVolanteBolao.Checked = False
            RBAtivarVolanteNew.Checked = False
            RBAtivarVolanteInd.Checked = False
            RBAtivarVolanteInd19_20.Checked = False
            RBAtivarVolante3A.Checked = False
        End If
    End Sub


#End Region

#Region "Strutture"
    Public Structure TipoCol
        ''' <summary>
        ''' The array stays Nothing until it is assigned.
        ''' </summary>
        Dim Col() As Byte
    End Structure


#End Region

End Class
