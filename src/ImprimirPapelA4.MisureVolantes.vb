''' <summary>
''' Slip layouts "Ind" (Volante da Independência) and "3A" (Volantes 3 Apostas), the missing
''' members of the "Com" layout (Volantes 2 Apostas) and the paging counters of the print job.
''' All measures are millimetres from the top left corner of one slip; MK scales them by K for
''' the on-screen preview (K = 1 when printing, PageUnit Millimeter).
''' </summary>
Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

#Region " Campi: volante Independência (Ind) "
    Private primaColonnaInd As Single
    Private primaRigaInd As Single
    Private traRigheInd As Single
    Private traColonneInd As Single
    Private secondoGruppoInd As Single
    Private terzoGruppoInd As Single
    Private numJogoInd As Single
    Private teimosinhaInd As Single
    Private LinhaCabecalhoInd As Single
    Private LinhaNomeJogoInd As Single
    Private TestoInd As Single
    Private MarcaDezenasWInd As Single
    Private MarcaDezenasHInd As Single
    Private MarcaPiccolaWInd As Single
    Private MarcaPiccolaHInd As Single
    Private LinhaRifTopInd As Single
    Private ColunaRifSxInd As Single
    Private MarcaRifHInd As Single
    Private marcaRifPHInd As Single
    Private LinhaSurpresinhaInd As Single
    Private cotas1Ind As Single
    Private cotas2Ind As Single
    Private SpostaMarcaInd As Single
    Private MarcaRifWInd As Single
    Private Aposta1Ind As Single
    Private Aposta2Ind As Single
    Private SecondaRigaInd As Single
    Private LunghezzaRigaInAltoInd As Single
    Private DistanzaDalBordoInd As Single
#End Region

#Region " Campi: volante 3 Apostas (3A) "
    Private primaColonna3A As Single
    Private primaRiga3A As Single
    Private traRighe3A As Single
    Private traColonne3A As Single
    Private secondoGruppo3A As Single
    Private terzoGruppo3A As Single
    Private numJogo3A As Single
    Private teimosinha3A As Single
    Private LinhaSurpresinha3A As Single
    Private cotas13A As Single
    Private cotas23A As Single
    Private LinhaRifTop3A As Single
    Private ColunaRifSx3A As Single
    Private MarcaRifH3A As Single
    Private MarcaRifW3A As Single
    Private marcaRifPH3A As Single
    Private SpostaMarca3A As Single
    Private MarcaDezenasW3A As Single
    Private MarcaDezenasH3A As Single
    Private MarcaPiccolaW3A As Single
    Private MarcaPiccolaH3A As Single
    Private Testo3A As Single
    Private SecondaRiga3A As Single
#End Region

#Region " Campi: volante Comum (Com), in aggiunta a ImprimirPapelA4.RiferimentiCom.vb "
    Private VolanteWCom As Single
    Private TestoCom As Single
    Private Aposta1Com As Single
    Private Aposta2Com As Single
    Private SecondaRigaCom As Single
    Private MarcaDezenasWCom As Single
    Private MarcaPiccolaWCom As Single
    Private LinhaCabecalhoCom As Single
    Private LinhaNomeJogoCom As Single
#End Region

#Region " Campi: paginazione della stampa "
    ' Page being printed (1-based) and index in ListaColonne of the next bet to print, per
    ' layout. MenuP_Imprimir_Proprieta_Click sets them from the page range of the dialog.
    Private NumeroPaginaCom As Integer = 1
    Private NumeroPagina3A As Integer = 1
    Private NumeroPaginaInd As Integer = 1
    Private IncApostaCom As Integer
    Private IncAposta3A As Integer
    Private IncApostaInd As Integer
    ' Number of the 3A slip being printed (1-based, counted over the whole system).
    Private IncVolante3A As Integer
#End Region

    ''' <summary>
    ''' Fixed test game printed on the test pages and the previews (same numbers as the one of
    ''' DisegnaRiquadriVolantesCom).
    ''' </summary>
    Private Function ApostaTeste() As Byte()
        Dim LCol As Byte() = {1, 2, 3, 4, 5, 6, 11, 16, 21, 22, 23, 24, 25, 10, 15, 20, 17, 9}
        Array.Sort(LCol)
        Return LCol
    End Function

    ''' <summary>
    ''' Measures of one three-bet slip (Ind or 3A), already scaled by K.
    ''' </summary>
    Private Structure MisureVolante3Ap
        Dim Is3A As Boolean
        Dim W, H As Single
        Dim primaColonna, secondoGruppo, terzoGruppo As Single
        Dim primaRiga, traRighe, traColonne As Single
        Dim numJogo, teimosinha, cotas1, cotas2 As Single
        Dim MarcaDezenasW, MarcaDezenasH, MarcaPiccolaW, MarcaPiccolaH As Single
        Dim MarcaRifH, marcaRifPH, ColunaRifSx As Single
        Dim Testo, SecondaRiga As Single
    End Structure

#Region " Dimensioni del foglio nell'anteprima "

    Public Sub DimFoglio3A_1V()
        PanelOmbraVolante3A.Width = MK(Foglio1V_W)
        PanelOmbraVolante3A.Height = MK(Foglio1V_H)
        PbVolante3A.Width = MK(Foglio1V_W)
        PbVolante3A.Height = MK(Foglio1V_H)
    End Sub

    Public Sub DimFoglio3A_4V()
        PanelOmbraVolante3A.Width = MK(Foglio4V_W)
        PanelOmbraVolante3A.Height = MK(Foglio4V_H)
        PbVolante3A.Width = MK(Foglio4V_W)
        PbVolante3A.Height = MK(Foglio4V_H)
    End Sub

    Public Sub DimFoglioInd_1V()
        PanelOmbraVolanteInd.Width = MK(Foglio1V_W)
        PanelOmbraVolanteInd.Height = MK(Foglio1V_H)
        PbVolanteInd.Width = MK(Foglio1V_W)
        PbVolanteInd.Height = MK(Foglio1V_H)
    End Sub

    Public Sub DimFoglioInd_4V()
        PanelOmbraVolanteInd.Width = MK(Foglio4V_W)
        PanelOmbraVolanteInd.Height = MK(Foglio4V_H)
        PbVolanteInd.Width = MK(Foglio4V_W)
        PbVolanteInd.Height = MK(Foglio4V_H)
    End Sub

#End Region

#Region " Misure dei volantes "

    ''' <summary>
    ''' Measures of the two-bet slip, in millimetres scaled by K. Called before every slip is
    ''' drawn, so a change of K (screen 1.4, print 1) takes effect at once.
    ''' </summary>
    Public Sub AssegnaTuttiNUDCom()
        VolanteWCom = MK(83)
        VolanteHCom = MK(145)
        LinhaCabecalhoCom = MK(3)
        LinhaNomeJogoCom = MK(8)
        TestoCom = MK(3)
        MarcaDezenasWCom = MK(3)
        MarcaDezenasHCom = MK(2)
        MarcaPiccolaWCom = MK(2)
        MarcaPiccolaHCom = MK(1.4)
        LinhaRifTopCom = MK(0)
        ColunaRifSxCom = MK(1.5)
        MarcaRifHCom = MK(2.5)
        MarcaRifWCom = MK(3.6)
        marcaRifPHCom = MK(1.7)
        SpostaMarcaCom = MK(0.5)
        primaColonnaCom = MK(5.6)
        primaRigaCom = MK(12)
        traRigheCom = MK(12.7)
        traColonneCom = MK(4.4)
        secondoGruppoCom = MK(30.8)
        numJogoCom = MK(56.7)
        surpresinhaCom = MK(64.1)
        teimosinhaCom = MK(72.7)
        cotas1Com = MK(79.1)
        cotas2Com = MK(82.6)
        Aposta1Com = MK(104.6)
        Aposta2Com = MK(114.6)
        SecondaRigaCom = MK(5)
        LunghezzaRigaInAltoCom = MK(2.5)
        DistanzaDalBordoCom = MK(0.5)
    End Sub

    ''' <summary>
    ''' Measures of the "3 Apostas" slip, in millimetres scaled by K (the three-bet slip of the
    ''' calibration values that the Ind layout starts from).
    ''' </summary>
    Public Sub AssegnaTuttiNUD3A()
        primaColonna3A = MK(5.6)
        primaRiga3A = MK(12)
        traRighe3A = MK(12.7)
        traColonne3A = MK(4.4)
        secondoGruppo3A = MK(30.8)
        terzoGruppo3A = MK(56.2)
        numJogo3A = MK(82.1)
        LinhaSurpresinha3A = MK(89.5)
        teimosinha3A = MK(98.1)
        cotas13A = MK(104.5)
        cotas23A = MK(108)
        LinhaRifTop3A = MK(0)
        ColunaRifSx3A = MK(1.5)
        MarcaRifH3A = MK(2.5)
        MarcaRifW3A = MK(3.6)
        marcaRifPH3A = MK(1.7)
        SpostaMarca3A = MK(0.5)
        MarcaDezenasW3A = MK(3)
        MarcaDezenasH3A = MK(2)
        MarcaPiccolaW3A = MK(2)
        MarcaPiccolaH3A = MK(1.4)
        Testo3A = MK(3)
        SecondaRiga3A = MK(5)
    End Sub

    ''' <summary>
    ''' Measures of the Independência slip, read from the calibration NumericUpDowns and scaled
    ''' by K.
    ''' </summary>
    Public Sub AssegnaTuttiNUDIndNud()
        primaColonnaInd = MK(NUDprimaColonna.Value)
        primaRigaInd = MK(NUDprimaRiga.Value)
        traRigheInd = MK(NUDtraRighe.Value)
        traColonneInd = MK(NUDtraColonne.Value)
        secondoGruppoInd = MK(NUDsecondoGruppo.Value)
        terzoGruppoInd = MK(NUDterzoGruppo.Value)
        numJogoInd = MK(NUDnumJogo.Value)
        teimosinhaInd = MK(NUDteimosinha.Value)
        LinhaCabecalhoInd = MK(NUDnomeSite.Value)
        LinhaNomeJogoInd = MK(NUDnomeJogo.Value)
        TestoInd = MK(NUDtesto.Value)
        MarcaDezenasWInd = MK(NUDmarcaDezenasW.Value)
        MarcaDezenasHInd = MK(NUDmarcaDezenasH.Value)
        MarcaPiccolaWInd = MK(NUDmarcaPiccolaW.Value)
        MarcaPiccolaHInd = MK(NUDmarcaPiccolaH.Value)
        LinhaRifTopInd = MK(NUDrifTop.Value)
        ColunaRifSxInd = MK(NUDrifSx.Value)
        MarcaRifHInd = MK(NUDmarcaRifH.Value)
        marcaRifPHInd = MK(NUDmarcaRifP.Value)
        LinhaSurpresinhaInd = MK(NUDsurpresinha.Value)
        cotas1Ind = MK(NUDcotas1.Value)
        cotas2Ind = MK(NUDcotas2.Value)
        SpostaMarcaInd = MK(NUDspostaMarca.Value)
        MarcaRifWInd = MK(NUDmarcaRifW.Value)
        Aposta1Ind = MK(NUDaposta1.Value)
        Aposta2Ind = MK(NUDaposta2.Value)
        SecondaRigaInd = MK(NUDsecondaRigaDiNumeri.Value)
        LunghezzaRigaInAltoInd = MK(NUDlunghezzaRigaInAlto.Value)
        DistanzaDalBordoInd = MK(NUDdistanzaDalBordo.Value)
    End Sub

    ''' <summary>
    ''' Same centering as DifferenzaMarchePCom, for the 3A slip.
    ''' </summary>
    Public Function DifferenzaMarcheP3A(ByVal Y As Single) As Single
        DifferenzaMarcheP3A = Y - ((MarcaRifH3A - MarcaPiccolaH3A) / 2)
    End Function

    ''' <summary>
    ''' Same centering as DifferenzaMarchePCom, for the Independência slip.
    ''' </summary>
    Public Function DifferenzaMarchePInd(ByVal Y As Single) As Single
        DifferenzaMarchePInd = Y - ((MarcaRifHInd - MarcaPiccolaHInd) / 2)
    End Function

    Private Function Misure3A() As MisureVolante3Ap
        AssegnaTuttiNUD3A()
        Dim M As New MisureVolante3Ap
        M.Is3A = True
        M.W = MK(TamanhoVolante3aW) : M.H = MK(TamanhoVolante3aH)
        M.primaColonna = primaColonna3A : M.secondoGruppo = secondoGruppo3A : M.terzoGruppo = terzoGruppo3A
        M.primaRiga = primaRiga3A : M.traRighe = traRighe3A : M.traColonne = traColonne3A
        M.numJogo = numJogo3A : M.teimosinha = teimosinha3A : M.cotas1 = cotas13A : M.cotas2 = cotas23A
        M.MarcaDezenasW = MarcaDezenasW3A : M.MarcaDezenasH = MarcaDezenasH3A
        M.MarcaPiccolaW = MarcaPiccolaW3A : M.MarcaPiccolaH = MarcaPiccolaH3A
        M.MarcaRifH = MarcaRifH3A : M.marcaRifPH = marcaRifPH3A : M.ColunaRifSx = ColunaRifSx3A
        M.Testo = Testo3A : M.SecondaRiga = SecondaRiga3A
        Return M
    End Function

    Private Function MisureInd() As MisureVolante3Ap
        AssegnaTuttiNUDIndNud()
        Dim M As New MisureVolante3Ap
        M.Is3A = False
        M.W = MK(TamanhoVolante3aW) : M.H = MK(TamanhoVolante3aH)
        M.primaColonna = primaColonnaInd : M.secondoGruppo = secondoGruppoInd : M.terzoGruppo = terzoGruppoInd
        M.primaRiga = primaRigaInd : M.traRighe = traRigheInd : M.traColonne = traColonneInd
        M.numJogo = numJogoInd : M.teimosinha = teimosinhaInd : M.cotas1 = cotas1Ind : M.cotas2 = cotas2Ind
        M.MarcaDezenasW = MarcaDezenasWInd : M.MarcaDezenasH = MarcaDezenasHInd
        M.MarcaPiccolaW = MarcaPiccolaWInd : M.MarcaPiccolaH = MarcaPiccolaHInd
        M.MarcaRifH = MarcaRifHInd : M.marcaRifPH = marcaRifPHInd : M.ColunaRifSx = ColunaRifSxInd
        M.Testo = TestoInd : M.SecondaRiga = SecondaRigaInd
        Return M
    End Function

#End Region

#Region " Volantes per foglio "

    ''' <summary>
    ''' Slips per page of the two-bet layout: the checked "Volantes por folha" button, 4 when none is.
    ''' </summary>
    Public Function NumVolCom() As Integer
        If RbVolantesFolhaA4_1.Checked Then Return 1
        If RbVolantesFolhaA4_2.Checked Then Return 2
        If RbVolantesFolhaA4_3.Checked Then Return 3
        Return 4
    End Function

    ''' <summary>
    ''' Slips per page of the three-bet layouts (the Ind one when it is the active layout, else
    ''' 3A). Printing on a slip-sized sheet gives one slip per page.
    ''' </summary>
    Public Function NumVol3A() As Integer
        If RBAtivarVolanteInd.Checked Then Return NumVolInd()
        Return NumVolFoglio3A()
    End Function

    Private Function NumVolInd() As Integer
        If CbAtivar1VInd.Checked Then Return 1
        If RbVolantesFolhaA4Ind_1.Checked Then Return 1
        If RbVolantesFolhaA4Ind_2.Checked Then Return 2
        If RbVolantesFolhaA4Ind_3.Checked Then Return 3
        Return 4
    End Function

    Private Function NumVolFoglio3A() As Integer
        If CbAtivar1V3A.Checked Then Return 1
        If RbVolantesFolhaA43A_1.Checked Then Return 1
        If RbVolantesFolhaA43A_2.Checked Then Return 2
        If RbVolantesFolhaA43A_3.Checked Then Return 3
        Return 4
    End Function

#End Region

#Region " Strumenti di disegno "

    ''' <summary>
    ''' Unit of the text fonts: pixels on the screen preview (PaintEventArgs), millimetres on the
    ''' printed page, so that TestoCom (scaled by K) has the same size as the other measures.
    ''' </summary>
    Public Function UnitaMisuraTestoCom(ByVal e As Object) As GraphicsUnit
        If TypeOf e Is System.Windows.Forms.PaintEventArgs Then
            Return GraphicsUnit.Pixel
        End If
        Return GraphicsUnit.Millimeter
    End Function

    ''' <summary>
    ''' Sets K for a three-bet layout: 1 when printing, 2.2 on the preview of a slip-sized sheet,
    ''' 1.4 on the preview of an A4 sheet.
    ''' </summary>
    Private Sub AssegnaK(ByVal e As Object, ByVal Ativar1V As Boolean)
        If TypeOf e Is System.Windows.Forms.PaintEventArgs Then
            K = If(Ativar1V, 2.2!, 1.4!)
        Else
            K = 1
        End If
    End Sub

    ''' <summary>
    ''' One mark of a bet. On paper it is filled black; on the preview it is red, filled when
    ''' "Marcação vermelha inteira" is checked and outlined otherwise.
    ''' </summary>
    Private Sub Marca(ByVal e As Object, ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal MarcaInteira As Boolean)
        If TypeOf e Is System.Windows.Forms.PaintEventArgs Then
            If MarcaInteira Then
                e.Graphics.FillRectangle(Brushes.Red, X, Y, W, H)
            Else
                e.Graphics.DrawRectangle(Pens.Red, X, Y, W, H)
            End If
        Else
            e.Graphics.FillRectangle(Brushes.Black, X, Y, W, H)
        End If
    End Sub

    ''' <summary>
    ''' Marks the numbers of one bet in the group starting at Gruppo. Numbers 1-5 sit four row
    ''' steps past primaRiga and 21-25 at primaRiga; inside a row each number moves one column step.
    ''' The box is centred on the reference mark of its column.
    ''' </summary>
    Private Sub MarcaDezenas(ByVal e As Object, ByVal PosX As Single, ByVal PosY As Single, ByVal Col() As Byte, ByVal Gruppo As Single,
                             ByVal primaRiga As Single, ByVal traRighe As Single, ByVal traColonne As Single,
                             ByVal MarcaW As Single, ByVal MarcaH As Single, ByVal MarcaRifH As Single, ByVal MarcaInteira As Boolean)
        If IsNothing(Col) Then Exit Sub
        For Each N As Byte In Col
            If N < 1 Or N > 25 Then Continue For
            Dim Riga As Integer = (N - 1) \ 5
            Dim Colonna As Integer = (N - 1) Mod 5
            Dim X As Single = PosX + primaRiga + traRighe * (4 - Riga)
            Dim Y As Single = PosY + Gruppo + traColonne * Colonna + (MarcaRifH - MarcaH) / 2
            Marca(e, X, Y, MarcaW, MarcaH, MarcaInteira)
        Next
    End Sub

    ''' <summary>
    ''' Box of the bet size (15 to 20 numbers), half a row step apart from primaRiga.
    ''' </summary>
    Private Sub MarcaNumJogo(ByVal e As Object, ByVal PosX As Single, ByVal PosY As Single, ByVal NumDezenas As Integer, ByVal numJogo As Single,
                             ByVal primaRiga As Single, ByVal traRighe As Single, ByVal MarcaW As Single, ByVal MarcaH As Single, ByVal MarcaInteira As Boolean)
        If NumDezenas < 15 Or NumDezenas > 20 Then Exit Sub
        Marca(e, PosX + primaRiga + traRighe / 2 * (NumDezenas - 15), PosY + numJogo, MarcaW, MarcaH, MarcaInteira)
    End Sub

    ''' <summary>
    ''' Box of the teimosinha: 3, 6, 9 and 12 draws are one row step apart from primaRiga.
    ''' </summary>
    Private Sub MarcaTeimosinha(ByVal e As Object, ByVal PosX As Single, ByVal PosY As Single, ByVal Concursos As Integer, ByVal teimosinha As Single,
                                ByVal primaRiga As Single, ByVal traRighe As Single, ByVal MarcaW As Single, ByVal MarcaH As Single, ByVal MarcaInteira As Boolean)
        Dim Indice As Integer = Concursos \ 3 - 1
        If Indice < 0 Or Indice > 3 Then Exit Sub
        Marca(e, PosX + primaRiga + traRighe * Indice, PosY + teimosinha, MarcaW, MarcaH, MarcaInteira)
    End Sub

    ''' <summary>
    ''' Boxes of the bolão shares, digit by digit as on the slip (ImprimirVolantes
    ''' StampaCotasBolao3A_20): the first digit on the cotas1 line at (digit - 1) half row steps,
    ''' the next one on the cotas2 line at digit half row steps.
    ''' </summary>
    Private Sub MarcaCotas(ByVal e As Object, ByVal PosX As Single, ByVal PosY As Single, ByVal Cotas As Integer, ByVal cotas1 As Single, ByVal cotas2 As Single,
                           ByVal primaRiga As Single, ByVal traRighe As Single, ByVal MarcaW As Single, ByVal MarcaH As Single, ByVal marcaRifPH As Single, ByVal MarcaInteira As Boolean)
        Dim StrNum As String = Format(Cotas, "")
        For I As Integer = 0 To StrNum.Length - 1
            Dim Numero As Integer = Val(StrNum(I))
            Dim X, Y As Single
            If I = 0 Then
                X = primaRiga + traRighe / 2 * (Numero - 1)
                Y = cotas1
            Else
                X = primaRiga + traRighe / 2 * Numero
                Y = cotas2
            End If
            Marca(e, PosX + X, PosY + Y + (marcaRifPH - MarcaH) / 2, MarcaW, MarcaH, MarcaInteira)
        Next
    End Sub

    Private Function ConcursosTeimosinha3A() As Integer
        If RB6concursos3A.Checked Then Return 6
        If RB9concursos3A.Checked Then Return 9
        If RB12concursos3A.Checked Then Return 12
        Return 3
    End Function

    Private Function ConcursosTeimosinhaCom() As Integer
        If RB6concursosCom.Checked Then Return 6
        If RB9concursosCom.Checked Then Return 9
        If RB12concursosCom.Checked Then Return 12
        Return 3
    End Function

#End Region

#Region " Volante Comum "

    ''' <summary>
    ''' Test pattern of one two-bet slip: the test game in both groups, its size box, and the
    ''' teimosinha and the texts when they are checked. DisegnaRiquadriVolantesCom adds the
    ''' reference marks and the bets in numbers.
    ''' </summary>
    Public Sub DisegnaTestCom(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer)
        Dim Col As Byte() = ApostaTeste()
        DisegnaSegniVolanteCom(e, PosX, PosY, Col, Col)
    End Sub

    ''' <summary>
    ''' Marks and header texts of one two-bet slip holding Col1 and Col2 (Col2 may be Nothing).
    ''' </summary>
    Private Sub DisegnaSegniVolanteCom(ByVal e As Object, ByVal PosX As Single, ByVal PosY As Single, ByVal Col1() As Byte, ByVal Col2() As Byte)
        Dim Inteira As Boolean = True

        MarcaDezenas(e, PosX, PosY, Col1, primaColonnaCom, primaRigaCom, traRigheCom, traColonneCom, MarcaDezenasWCom, MarcaDezenasHCom, MarcaRifHCom, Inteira)
        MarcaDezenas(e, PosX, PosY, Col2, secondoGruppoCom, primaRigaCom, traRigheCom, traColonneCom, MarcaDezenasWCom, MarcaDezenasHCom, MarcaRifHCom, Inteira)
        If Not IsNothing(Col1) Then
            MarcaNumJogo(e, PosX, PosY, Col1.Length, numJogoCom, primaRigaCom, traRigheCom, MarcaPiccolaWCom, MarcaPiccolaHCom, Inteira)
        End If

        If CBattivaTeimosinhaCom.Checked Then
            MarcaTeimosinha(e, PosX, PosY, ConcursosTeimosinhaCom(), teimosinhaCom, primaRigaCom, traRigheCom, MarcaPiccolaWCom, MarcaPiccolaHCom, Inteira)
        End If

        Dim F As New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e))
        If CbImprimirCabecalhoCom.Checked Then
            e.Graphics.DrawString("LOTOFÁCIL", F, Brushes.Black, PosX + ColunaRifSxCom + MK(5), PosY + LinhaCabecalhoCom)
        End If
        If CbImprimirNomeJogoCom.Checked Then
            e.Graphics.DrawString(NomeSistemaLF & "", F, Brushes.Black, PosX + ColunaRifSxCom + MK(5), PosY + LinhaNomeJogoCom)
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' One page of the system on two-bet slips: NumVolCom() slips, two bets each, from bet
    ''' IncApostaCom on. Sets HasMorePages while bets (and pages of the chosen range) remain.
    ''' </summary>
    Public Sub DisegnaVolantesSistemaCom(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        K = 1
        Dim nVolante As Integer = NumVolCom()
        Dim sposX As Single = MK(20)
        Dim PosXIniziale As Single = sposX
        Dim sposY As Single = MK(2)

        For Volante As Integer = 1 To nVolante
            If IncApostaCom >= ListaColonne.Count Then Exit For

            AssegnaTuttiNUDCom()
            e.Graphics.DrawRectangle(ColoreBordoRiquadroCom, sposX, sposY, VolanteWCom, VolanteHCom)
            DisegnaRiferimentiCom(e, CInt(sposX), CInt(sposY))

            Dim tipoColNum(1) As ImprimirVolantes.TipoCol
            tipoColNum(0).Col = ListaColonne(IncApostaCom).Colonna
            If IncApostaCom + 1 < ListaColonne.Count Then
                tipoColNum(1).Col = ListaColonne(IncApostaCom + 1).Colonna
            End If

            DisegnaSegniVolanteCom(e, sposX, sposY, tipoColNum(0).Col, tipoColNum(1).Col)

            If CbImprimirApostasCom.Checked Then
                DisegnaApostasEmNumerosCom(e, CInt(sposX), CInt(sposY), tipoColNum, IncApostaCom + 1)
            ElseIf CbImprimirNumApostasCom.Checked Then
                Dim F As New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e))
                e.Graphics.DrawString(IncApostaCom + 1 & " -", F, Brushes.Black, sposX + ColunaRifSxCom + 5, sposY + Aposta1Com)
                If Not IsNothing(tipoColNum(1).Col) Then
                    e.Graphics.DrawString(IncApostaCom + 2 & " -", F, Brushes.Black, sposX + ColunaRifSxCom + 5, sposY + Aposta2Com)
                End If
            End If

            IncApostaCom += If(IsNothing(tipoColNum(1).Col), 1, 2)

            sposX += VolanteWCom
            If Volante = 2 Or Volante = 4 Then
                sposX = PosXIniziale
                sposY += VolanteHCom
            End If
        Next

        e.HasMorePages = AltrePagine(IncApostaCom, NumeroPaginaCom)
        If e.HasMorePages Then
            NumeroPaginaCom += 1
        Else
            RipristinaPaginazione(IncApostaCom, NumeroPaginaCom, NumVolCom() * 2)
        End If
    End Sub

#End Region

#Region " Volantes 3 Apostas e Independência "

    ''' <summary>
    ''' Draws one three-bet slip at PosX, PosY: the frame, the reference marks, the bets of
    ''' Apostas (up to three) in the three groups, their size, teimosinha and bolão when checked
    ''' and the chosen text lines. PrimaAposta is the 1-based number of the first bet.
    ''' </summary>
    Private Sub DisegnaVolante3Ap(ByVal e As Object, ByVal M As MisureVolante3Ap, ByVal PosX As Single, ByVal PosY As Single,
                                  ByVal Apostas As List(Of Byte()), ByVal PrimaAposta As Integer, ByVal NumVolante As Integer)

        Dim Inteira As Boolean
        If M.Is3A Then
            e.Graphics.DrawRectangle(ColoreBordoRiquadro3A, PosX, PosY, M.W, M.H)
            DisegnaRiferimenti3A(e, CInt(PosX), CInt(PosY))
            Inteira = CbMarcasVermelhas3A.Checked
        Else
            e.Graphics.DrawRectangle(ColoreBordoRiquadroInd, PosX, PosY, M.W, M.H)
            DisegnaRiferimentiInd(e, CInt(PosX), CInt(PosY))
            Inteira = CbMarcasVermelhasInd.Checked
        End If

        Dim Gruppi() As Single = {M.primaColonna, M.secondoGruppo, M.terzoGruppo}
        For A As Integer = 0 To Math.Min(Apostas.Count, 3) - 1
            MarcaDezenas(e, PosX, PosY, Apostas(A), Gruppi(A), M.primaRiga, M.traRighe, M.traColonne, M.MarcaDezenasW, M.MarcaDezenasH, M.MarcaRifH, Inteira)
        Next
        If Apostas.Count > 0 AndAlso Not IsNothing(Apostas(0)) Then
            MarcaNumJogo(e, PosX, PosY, Apostas(0).Length, M.numJogo, M.primaRiga, M.traRighe, M.MarcaPiccolaW, M.MarcaPiccolaH, Inteira)
        End If

        If M.Is3A Then
            If CBattivaTeimosinha3A.Checked Then
                MarcaTeimosinha(e, PosX, PosY, ConcursosTeimosinha3A(), M.teimosinha, M.primaRiga, M.traRighe, M.MarcaPiccolaW, M.MarcaPiccolaH, Inteira)
            End If
            If CbAtivarBolao3A.Checked Then
                MarcaCotas(e, PosX, PosY, NUDcotasBolao3A.Value, M.cotas1, M.cotas2, M.primaRiga, M.traRighe, M.MarcaPiccolaW, M.MarcaPiccolaH, M.marcaRifPH, Inteira)
            End If
        Else
            If CbAtivarBolaoInd.Checked Then
                MarcaCotas(e, PosX, PosY, NUDcotasBolaoInd.Value, M.cotas1, M.cotas2, M.primaRiga, M.traRighe, M.MarcaPiccolaW, M.MarcaPiccolaH, M.marcaRifPH, Inteira)
            End If
        End If

        ' Text lines: the NumericUpDowns of the tab give their distance from the top of the slip.
        Dim CbNumVol, CbNomeJogo, CbNumAp, CbApEmNum As CheckBox
        Dim NudNumVol, NudNomeJogo, NudNumAp, NudApEmNum As NumericUpDown
        If M.Is3A Then
            CbNumVol = CbImprimirNumeroVolante3A : NudNumVol = NudLinhaNumeroDoVolante3A
            CbNomeJogo = CbImprimirNomeJogo3A : NudNomeJogo = NudLInhaNomeFechamento3A
            CbNumAp = CbImprimirNumApostas3A : NudNumAp = NudLinhaNumerosApostas3A
            CbApEmNum = CbImprimirApostasEmNumeros3A : NudApEmNum = NudLinhaApostasEmNumeros3A
        Else
            CbNumVol = CbImprimirNumeroVolanteInd : NudNumVol = NudLinhaNumeroDoVolanteInd
            CbNomeJogo = CbImprimirNomeJogoInd : NudNomeJogo = NudLInhaNomeFechamentoInd
            CbNumAp = CbImprimirNumApostasInd : NudNumAp = NudLinhaNumerosApostasInd
            CbApEmNum = CbImprimirApostasEmNumerosInd : NudApEmNum = NudLinhaApostasEmNumerosInd
        End If

        Dim F As New Font("Arial", M.Testo, FontStyle.Regular, UnitaMisuraTestoCom(e))
        Dim X As Single = PosX + M.ColunaRifSx + MK(5)

        If CbNumVol.Checked Then
            e.Graphics.DrawString("Volante " & NumVolante, F, Brushes.Black, X, PosY + MK(NudNumVol.Value))
        End If
        If CbNomeJogo.Checked Then
            e.Graphics.DrawString(NomeSistemaLF & "", F, Brushes.Black, X, PosY + MK(NudNomeJogo.Value))
        End If

        ' Each bet takes two lines (numbers 1-10, then the rest) SecondaRiga apart; the label
        ' "n -" stands before the numbers, which start after its width.
        For A As Integer = 0 To Math.Min(Apostas.Count, 3) - 1
            If IsNothing(Apostas(A)) Then Continue For
            Dim Etichetta As String = PrimaAposta + A & " -"
            Dim S As SizeF = e.Graphics.MeasureString(Etichetta, F)
            Dim Scarto As Single = M.SecondaRiga * 2 * A
            If CbNumAp.Checked Then
                e.Graphics.DrawString(Etichetta, F, Brushes.Black, X, PosY + MK(NudNumAp.Value) + Scarto)
            End If
            If CbApEmNum.Checked Then
                Dim YAp As Single = PosY + MK(NudApEmNum.Value) + Scarto
                e.Graphics.DrawString(AssegnaAposta1_10(Apostas(A)), F, Brushes.Black, X + S.Width, YAp)
                e.Graphics.DrawString(AssegnaAposta11_(Apostas(A)), F, Brushes.Black, X + S.Width, YAp + M.SecondaRiga)
            End If
        Next
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Top-left corner of slip number Volante (0-based) on the sheet: two slips per row from the
    ''' left and top margins, the chosen spacing between them.
    ''' </summary>
    Private Function PosizioneVolante(ByVal Volante As Integer, ByVal M As MisureVolante3Ap, ByVal NudEsquerda As NumericUpDown, ByVal NudTopo As NumericUpDown,
                                      ByVal NudEspH As NumericUpDown, ByVal NudEspV As NumericUpDown) As PointF
        Dim Colonna As Integer = Volante Mod 2
        Dim Riga As Integer = Volante \ 2
        Return New PointF(MK(NudEsquerda.Value) + Colonna * (M.W + MK(NudEspH.Value)),
                          MK(NudTopo.Value) + Riga * (M.H + MK(NudEspV.Value)))
    End Function

    Private Function PosizioneVolante3A(ByVal Volante As Integer, ByVal M As MisureVolante3Ap) As PointF
        Return PosizioneVolante(Volante, M, NudEsquerda3A, NudTopo3A, NudEspacoHorizontal3A, NudEspacoVertical3A)
    End Function

    Private Function PosizioneVolanteInd(ByVal Volante As Integer, ByVal M As MisureVolante3Ap) As PointF
        Return PosizioneVolante(Volante, M, NudEsquerdaInd, NudTopoInd, NudEspacoHorizontalInd, NudEspacoVerticalInd)
    End Function

    ''' <summary>
    ''' Test page (and preview) of the 3A layout: every slip of the sheet holds the test game in
    ''' its three groups.
    ''' </summary>
    Public Sub DisegnaVolantesTest3A(ByVal e As Object)
        AssegnaK(e, CbAtivar1V3A.Checked)
        Dim M As MisureVolante3Ap = Misure3A()
        Dim Apostas As New List(Of Byte()) From {ApostaTeste(), ApostaTeste(), ApostaTeste()}
        For V As Integer = 0 To NumVolFoglio3A() - 1
            Dim P As PointF = PosizioneVolante3A(V, M)
            DisegnaVolante3Ap(e, M, P.X, P.Y, Apostas, V * 3 + 1, V + 1)
        Next
    End Sub

    ''' <summary>
    ''' Test page (and preview) of the Independência layout.
    ''' </summary>
    Public Sub DisegnaVolantesTestInd(ByVal e As Object)
        AssegnaK(e, CbAtivar1VInd.Checked)
        Dim M As MisureVolante3Ap = MisureInd()
        Dim Apostas As New List(Of Byte()) From {ApostaTeste(), ApostaTeste(), ApostaTeste()}
        For V As Integer = 0 To NumVolInd() - 1
            Dim P As PointF = PosizioneVolanteInd(V, M)
            DisegnaVolante3Ap(e, M, P.X, P.Y, Apostas, V * 3 + 1, V + 1)
        Next
    End Sub

    ''' <summary>
    ''' The next (up to) three bets of ListaColonne from Inc on.
    ''' </summary>
    Private Function ApostasVolante(ByVal Inc As Integer) As List(Of Byte())
        Dim Apostas As New List(Of Byte())
        For A As Integer = Inc To Math.Min(Inc + 3, ListaColonne.Count) - 1
            Apostas.Add(ListaColonne(A).Colonna)
        Next
        Return Apostas
    End Function

    ''' <summary>
    ''' One page of the system on 3A slips, three bets per slip from IncAposta3A on.
    ''' </summary>
    Public Sub DisegnaVolantesSistema3A(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        K = 1
        Dim M As MisureVolante3Ap = Misure3A()
        For V As Integer = 0 To NumVolFoglio3A() - 1
            If IncAposta3A >= ListaColonne.Count Then Exit For
            Dim Apostas As List(Of Byte()) = ApostasVolante(IncAposta3A)
            IncVolante3A = IncAposta3A \ 3 + 1
            Dim P As PointF = PosizioneVolante3A(V, M)
            DisegnaVolante3Ap(e, M, P.X, P.Y, Apostas, IncAposta3A + 1, IncVolante3A)
            IncAposta3A += Apostas.Count
        Next

        e.HasMorePages = AltrePagine(IncAposta3A, NumeroPagina3A)
        If e.HasMorePages Then
            NumeroPagina3A += 1
        Else
            RipristinaPaginazione(IncAposta3A, NumeroPagina3A, NumVolFoglio3A() * 3)
            IncVolante3A = 0
        End If
    End Sub

    ''' <summary>
    ''' One page of the system on Independência slips, three bets per slip from IncApostaInd on.
    ''' </summary>
    Public Sub DisegnaVolantesSistemaInd(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        K = 1
        Dim M As MisureVolante3Ap = MisureInd()
        For V As Integer = 0 To NumVolInd() - 1
            If IncApostaInd >= ListaColonne.Count Then Exit For
            Dim Apostas As List(Of Byte()) = ApostasVolante(IncApostaInd)
            Dim P As PointF = PosizioneVolanteInd(V, M)
            DisegnaVolante3Ap(e, M, P.X, P.Y, Apostas, IncApostaInd + 1, IncApostaInd \ 3 + 1)
            IncApostaInd += Apostas.Count
        Next

        e.HasMorePages = AltrePagine(IncApostaInd, NumeroPaginaInd)
        If e.HasMorePages Then
            NumeroPaginaInd += 1
        Else
            RipristinaPaginazione(IncApostaInd, NumeroPaginaInd, NumVolInd() * 3)
        End If
    End Sub

    ''' <summary>
    ''' True while bets remain and, for a page range, the last page of the range is not reached.
    ''' </summary>
    Private Function AltrePagine(ByVal IncAposta As Integer, ByVal NumeroPagina As Integer) As Boolean
        If IncAposta >= ListaColonne.Count Then Return False
        Dim PS As System.Drawing.Printing.PrinterSettings = PrintDocumentSistemaA4.PrinterSettings
        If PS.PrintRange = System.Drawing.Printing.PrintRange.SomePages AndAlso NumeroPagina >= PS.ToPage Then Return False
        Return True
    End Function

    ''' <summary>
    ''' After the last page, puts the counters back at the start of the chosen range, so the
    ''' preview dialog can render (or print) the document again from its first page.
    ''' </summary>
    Private Sub RipristinaPaginazione(ByRef IncAposta As Integer, ByRef NumeroPagina As Integer, ByVal ColnePag As Integer)
        Dim PS As System.Drawing.Printing.PrinterSettings = PrintDocumentSistemaA4.PrinterSettings
        If PS.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
            IncAposta = PS.FromPage * ColnePag - ColnePag
            NumeroPagina = PS.FromPage
        Else
            IncAposta = 0
            NumeroPagina = 1
        End If
    End Sub

#End Region

#Region " Eventi dei controlli "

    Private Sub PbVolante3A_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbVolante3A.Paint
        DisegnaVolantesTest3A(e)
    End Sub

    Private Sub PbVolanteInd_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbVolanteInd.Paint
        DisegnaVolantesTestInd(e)
    End Sub

    Private Sub CbAtivar1V3A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbAtivar1V3A.CheckedChanged
        If CbAtivar1V3A.Checked Then
            K = 2.2
            DimFoglio3A_1V()
        Else
            K = 1.4
            DimFoglio3A_4V()
        End If
        AssegnaTuttiNUD3A()
        PbVolante3A.Refresh()
    End Sub

    Private Sub CbAtivar1VInd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbAtivar1VInd.CheckedChanged
        If CbAtivar1VInd.Checked Then
            K = 2.2
            DimFoglioInd_1V()
        Else
            K = 1.4
            DimFoglioInd_4V()
        End If
        AssegnaTuttiNUDIndNud()
        PbVolanteInd.Refresh()
    End Sub

    Private Sub CBattivaTeimosinha3A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBattivaTeimosinha3A.CheckedChanged
        PanelRBteimosinha3A.Enabled = CBattivaTeimosinha3A.Checked
        PbVolante3A.Refresh()
    End Sub

    Private Sub CbAtivarBolao3A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbAtivarBolao3A.CheckedChanged
        PanelBolao3A2.Enabled = CbAtivarBolao3A.Checked
        PbVolante3A.Refresh()
    End Sub

    Private Sub CbAtivarBolaoInd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbAtivarBolaoInd.CheckedChanged
        PanelBolaoInd2.Enabled = CbAtivarBolaoInd.Checked
        PbVolanteInd.Refresh()
    End Sub

    ''' <summary>
    ''' Every option of the 3A tab repaints its preview at once.
    ''' </summary>
    Private Sub Opzioni3A_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            CbImprimirApostasEmNumeros3A.CheckedChanged, CbImprimirNomeJogo3A.CheckedChanged, CbImprimirNumApostas3A.CheckedChanged,
            CbImprimirNumeroVolante3A.CheckedChanged, CbMarcasVermelhas3A.CheckedChanged,
            NudEspacoHorizontal3A.ValueChanged, NudEspacoVertical3A.ValueChanged, NudEsquerda3A.ValueChanged,
            NudLInhaNomeFechamento3A.ValueChanged, NudLinhaApostasEmNumeros3A.ValueChanged, NudLinhaNumeroDoVolante3A.ValueChanged,
            NudLinhaNumerosApostas3A.ValueChanged, NudTopo3A.ValueChanged,
            RbVolantesFolhaA43A_1.CheckedChanged, RbVolantesFolhaA43A_2.CheckedChanged, RbVolantesFolhaA43A_3.CheckedChanged,
            RbVolantesFolhaA43A_4.CheckedChanged
        PbVolante3A.Refresh()
    End Sub

    ''' <summary>
    ''' Every option of the Independência tab repaints its preview at once.
    ''' </summary>
    Private Sub OpzioniInd_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            CbImprimirApostasEmNumerosInd.CheckedChanged, CbImprimirNomeJogoInd.CheckedChanged, CbImprimirNumApostasInd.CheckedChanged,
            CbImprimirNumeroVolanteInd.CheckedChanged, CbMarcasVermelhasInd.CheckedChanged,
            NudEspacoHorizontalInd.ValueChanged, NudEspacoVerticalInd.ValueChanged, NudEsquerdaInd.ValueChanged,
            NudLInhaNomeFechamentoInd.ValueChanged, NudLinhaApostasEmNumerosInd.ValueChanged, NudLinhaNumeroDoVolanteInd.ValueChanged,
            NudLinhaNumerosApostasInd.ValueChanged, NudTopoInd.ValueChanged,
            RbVolantesFolhaA4Ind_1.CheckedChanged, RbVolantesFolhaA4Ind_2.CheckedChanged, RbVolantesFolhaA4Ind_3.CheckedChanged,
            RbVolantesFolhaA4Ind_4.CheckedChanged
        PbVolanteInd.Refresh()
    End Sub

    ''' <summary>
    ''' The number of slips per sheet of the two-bet tab repaints its preview at once.
    ''' </summary>
    Private Sub OpzioniCom_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            RbVolantesFolhaA4_1.CheckedChanged, RbVolantesFolhaA4_2.CheckedChanged, RbVolantesFolhaA4_3.CheckedChanged,
            RbVolantesFolhaA4_4.CheckedChanged
        PbVolanteCom.Refresh()
    End Sub

#End Region

End Class
