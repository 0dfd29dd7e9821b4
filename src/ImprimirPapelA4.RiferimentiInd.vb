' Draws filled black reference marks onto a Graphics surface, placing every mark relative to the
' origin PosX, PosY that the caller passes in. Along the top, at LinhaRifTopInd, four marks of
' size MarcaRifWInd by MarcaRifHInd sit at 0.5, 2, 2.5 and 4 steps of traRigheInd past
' primaRigaInd, each shifted left by SpostaMarcaInd. Down the left edge, at ColunaRifSxInd, square
' marks of side MarcaRifHInd mark the top line, three groups of five rows, and four further single
' rows. All sizes and offsets come from class fields.
Partial Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is typed as Object, so e.Graphics and FillRectangle are resolved late, at run time.
    ''' </summary>
    Public Sub DisegnaRiferimentiInd(e As Object, PosX As Integer, PosY As Integer)
      'Riferimento rigia1
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + primaRigaInd + traRigheInd / 2 - SpostaMarcaInd, PosY + LinhaRifTopInd, MarcaRifWInd, MarcaRifHInd)
      'Riferimento rigia3
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + primaRigaInd + traRigheInd * 2 - SpostaMarcaInd, PosY + LinhaRifTopInd, MarcaRifWInd, MarcaRifHInd)

      'Riferimento rigia 3-4
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + primaRigaInd + traRigheInd * 2 + traRigheInd / 2 - SpostaMarcaInd, PosY + LinhaRifTopInd, MarcaRifWInd, MarcaRifHInd)

      'Riferimento rigia6
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + primaRigaInd + traRigheInd * 4 - SpostaMarcaInd, PosY + LinhaRifTopInd, MarcaRifWInd, MarcaRifHInd)

      'Riferimento Colonna 1
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + LinhaRifTopInd, MarcaRifHInd, MarcaRifHInd)
      ' Each group has five squares spaced traColonneInd apart; with primaColonnaInd = 100 and
      ' traColonneInd = 20 they fall at PosY+100, 120, 140, 160 and 180.
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + primaColonnaInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + primaColonnaInd + traColonneInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + primaColonnaInd + traColonneInd * 2, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + primaColonnaInd + traColonneInd * 3, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + primaColonnaInd + traColonneInd * 4, MarcaRifHInd, MarcaRifHInd)

      ' The second group uses the same five-step spacing, starting from secondoGruppoInd.
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + secondoGruppoInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + secondoGruppoInd + traColonneInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + secondoGruppoInd + traColonneInd * 2, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + secondoGruppoInd + traColonneInd * 3, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + secondoGruppoInd + traColonneInd * 4, MarcaRifHInd, MarcaRifHInd)

      ' The third group again uses five steps, starting from terzoGruppoInd.
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + terzoGruppoInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + terzoGruppoInd + traColonneInd, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + terzoGruppoInd + traColonneInd * 2, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + terzoGruppoInd + traColonneInd * 3, MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + terzoGruppoInd + traColonneInd * 4, MarcaRifHInd, MarcaRifHInd)

      ' Unlike the other marks, PosY is added before the call, and the value DifferenzaMarchePInd
      ' returns is used directly as the y coordinate.
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, DifferenzaMarchePInd(PosY + numJogoInd), MarcaRifHInd, MarcaRifHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + LinhaSurpresinhaInd, MarcaRifHInd, MarcaRifHInd)
      ' The last two marks keep the square width but take their height from marcaRifPHInd.
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + cotas1Ind, MarcaRifHInd, marcaRifPHInd)
      e.Graphics.FillRectangle(System.Drawing.Brushes.Black, PosX + ColunaRifSxInd, PosY + cotas2Ind, MarcaRifHInd, marcaRifPHInd)
    End Sub
End Class
