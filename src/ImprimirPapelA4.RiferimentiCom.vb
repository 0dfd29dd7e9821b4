' Draws black reference marks and two thin guide lines for a printed form, offsetting every
' position by PosX and PosY. Each coordinate is that offset plus one or more of the Single layout
' fields below, so the fields must hold the layout before DisegnaRiferimentiCom runs. The two
' functions shift a Y coordinate so that a reference mark of height MarcaRifHCom is centred on a
' shorter mark.
Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    Private VolanteHCom As Single
    Private MarcaDezenasHCom As Single
    Private MarcaPiccolaHCom As Single
    Private LinhaRifTopCom As Single
    Private ColunaRifSxCom As Single
    Private MarcaRifHCom As Single
    Private MarcaRifWCom As Single
    Private marcaRifPHCom As Single
    Private SpostaMarcaCom As Single
    Private primaColonnaCom As Single
    Private primaRigaCom As Single
    Private traRigheCom As Single
    Private traColonneCom As Single
    Private secondoGruppoCom As Single
    Private numJogoCom As Single
    Private teimosinhaCom As Single
    Private surpresinhaCom As Single
    Private cotas1Com As Single
    Private cotas2Com As Single
    Private LunghezzaRigaInAltoCom As Single
    Private DistanzaDalBordoCom As Single

    Public Sub DisegnaRiferimentiCom(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer)

        ' Riferimenti in corrispondenza delle delimitazioni delle righe delle Dezene e della linea del Volante.

        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRigaCom + traRigheCom - SpostaMarcaCom, PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom)
        ' The middle mark sits halfway between the second and third boundaries. For example, with
        ' primaRigaCom 10, traRigheCom 4 and SpostaMarcaCom 1, the three marks start at X 13, 15
        ' and 21.
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRigaCom + traRigheCom + traRigheCom / 2 - SpostaMarcaCom, PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + primaRigaCom + traRigheCom * 3 - SpostaMarcaCom, PosY + LinhaRifTopCom, MarcaRifWCom, MarcaRifHCom)

        ' The left-column marks are squares, MarcaRifHCom wide and high, starting on the same top
        ' line as the row marks.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + LinhaRifTopCom, MarcaRifHCom, MarcaRifHCom)
        ' There are two groups of five marks, spaced traColonneCom apart, beginning at
        ' primaColonnaCom and secondoGruppoCom.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaColonnaCom, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaColonnaCom + traColonneCom, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaColonnaCom + traColonneCom * 2, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaColonnaCom + traColonneCom * 3, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + primaColonnaCom + traColonneCom * 4, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + secondoGruppoCom, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + secondoGruppoCom + traColonneCom, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + secondoGruppoCom + traColonneCom * 2, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + secondoGruppoCom + traColonneCom * 3, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + secondoGruppoCom + traColonneCom * 4, MarcaRifHCom, MarcaRifHCom)
        ' Only numJogoCom and teimosinhaCom are moved up, through DifferenzaMarchePCom, so these
        ' squares are centred on a small mark; surpresinhaCom is drawn unshifted.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, DifferenzaMarchePCom(PosY + numJogoCom), MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + surpresinhaCom, MarcaRifHCom, MarcaRifHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, DifferenzaMarchePCom(PosY + teimosinhaCom), MarcaRifHCom, MarcaRifHCom)

        ' The two cotas marks keep the column width but use marcaRifPHCom as their height.
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + cotas1Com, MarcaRifHCom, marcaRifPHCom)
        e.Graphics.FillRectangle(Brushes.Black, PosX + ColunaRifSxCom, PosY + cotas2Com, MarcaRifHCom, marcaRifPHCom)

        ' Tracciato delle due linee laterali.
        Using pennaLinee As New Pen(Color.Black, 0.1F)
            ' The vertical line runs down the left reference column, from DistanzaDalBordoCom to
            ' one unit below LunghezzaRigaInAltoCom.
            e.Graphics.DrawLine(pennaLinee, PosX + ColunaRifSxCom, PosY + DistanzaDalBordoCom, PosX + ColunaRifSxCom, PosY + 1 + LunghezzaRigaInAltoCom)
            ' The horizontal line sits DistanzaDalBordoCom above the bottom at VolanteHCom and
            ' spans one mark width.
            e.Graphics.DrawLine(pennaLinee, PosX + ColunaRifSxCom, PosY + VolanteHCom - DistanzaDalBordoCom, PosX + ColunaRifSxCom + MarcaRifHCom, PosY + VolanteHCom - DistanzaDalBordoCom)
        End Using

    End Sub
    ''' <summary>
    ''' Subtracts half the height difference. For example, Y 50, MarcaRifHCom 4 and MarcaDezenasHCom
    ''' 2 give 49. If the dezenas mark is taller, the result moves below Y.
    ''' </summary>
    Public Function DifferenzaMarcheDezCom(ByVal Y As Single) As Single
        DifferenzaMarcheDezCom = Y - ((MarcaRifHCom - MarcaDezenasHCom) / 2)
    End Function

    ''' <summary>
    ''' This works the same way, using MarcaPiccolaHCom as the shorter height.
    ''' </summary>
    Public Function DifferenzaMarchePCom(ByVal Y As Single) As Single
        DifferenzaMarchePCom = Y - ((MarcaRifHCom - MarcaPiccolaHCom) / 2)
    End Function

End Class
