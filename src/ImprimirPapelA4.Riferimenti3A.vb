' Draws the black reference marks for one 3A layout onto a page, offset by PosX and PosY.
' DisegnaRiferimenti3A places a row of marks along the top and a column of square marks down the
' left side. The left-side marks are grouped by row. Positions and sizes come from spacing fields
' held elsewhere in the partial class. The method only fills rectangles and keeps no state of its
' own.
Imports System.Drawing.Printing
Imports System.Resources
Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is typed Object, so e.Graphics and FillRectangle are bound at run time; the caller must
    ''' pass something that exposes a Graphics, such as a PrintPageEventArgs, or the call fails at
    ''' run time.
    ''' </summary>
    Sub DisegnaRiferimenti3A(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer)

        ' ----------------------------------------------------------------------------------
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRiga3A + traRighe3A / 2 - SpostaMarca3A, PosY + LinhaRifTop3A, MarcaRifW3A, MarcaRifH3A)
        ' The top marks sit at half, one and three and a half row spacings past primaRiga3A, each
        ' moved left by SpostaMarca3A; VB's / yields a Double, so with traRighe3A = 25 the first
        ' mark lands 12.5 past primaRiga3A rather than 12.
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRiga3A + traRighe3A - SpostaMarca3A, PosY + LinhaRifTop3A, MarcaRifW3A, MarcaRifH3A)
        ' No top mark is drawn at two or three full spacings; this one is at 3.5 spacings, all on
        ' the same LinhaRifTop3A row.
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRiga3A + traRighe3A * 3 + traRighe3A / 2 - SpostaMarca3A, PosY + LinhaRifTop3A, MarcaRifW3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 1
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + LinhaRifTop3A, MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 2
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + primaColonna3A, MarcaRifH3A, MarcaRifH3A)
        ' Each left-column group holds five square marks stepped by traColonne3A from its start;
        ' with primaColonna3A = 100 and traColonne3A = 20 the marks fall at 100, 120, 140, 160 and
        ' 180 below PosY.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + primaColonna3A + traColonne3A, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + primaColonna3A + traColonne3A * 2, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + primaColonna3A + traColonne3A * 3, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + primaColonna3A + traColonne3A * 4, MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 3
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + secondoGruppo3A, MarcaRifH3A, MarcaRifH3A)
        ' Same five-step pattern from secondoGruppo3A, so changing traColonne3A shifts the marks
        ' of every group together.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + secondoGruppo3A + traColonne3A, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + secondoGruppo3A + traColonne3A * 2, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + secondoGruppo3A + traColonne3A * 3, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + secondoGruppo3A + traColonne3A * 4, MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 4
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + terzoGruppo3A, MarcaRifH3A, MarcaRifH3A)
        ' Third group of five, starting at terzoGruppo3A.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + terzoGruppo3A + traColonne3A, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + terzoGruppo3A + traColonne3A * 2, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + terzoGruppo3A + traColonne3A * 3, MarcaRifH3A, MarcaRifH3A)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + terzoGruppo3A + traColonne3A * 4, MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 5
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, DifferenzaMarcheP3A(PosY + numJogo3A), MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 6
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + LinhaSurpresinha3A, MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------------------------------------------------- Linha 7
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, DifferenzaMarcheP3A(PosY + teimosinha3A), MarcaRifH3A, MarcaRifH3A)

        ' ---------------------------------- Papel Separata ----------------------------------
        ' ------------------------------------------------------------------------------------
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + cotas13A, MarcaRifH3A, marcaRifPH3A)
        ' These two marks take marcaRifPH3A as their height instead of MarcaRifH3A, so they are
        ' not square unless the two values are equal.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSx3A, PosY + cotas23A, MarcaRifH3A, marcaRifPH3A)

    End Sub

End Class
