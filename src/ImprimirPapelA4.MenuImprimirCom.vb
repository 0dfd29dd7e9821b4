' Sets up and launches printing of betting slips ("volantes"), either a one-page test sheet or the
' full list of bets, and keeps the on-screen slip layouts in sync with their settings. The menu
' handlers set a PrintDocument's paper size and zero margins and bind it to the shared
' PrintDialogA4. After the user confirms, they either show PrintPreviewDialogA4 or print directly,
' depending on the Visualizar menu item. The system document's PrintPage handler picks one drawing
' routine from the active slip-type radio button. Page counters and bet offsets are form fields
' reset before each run, so a new run starts at page one or at the first bet of the chosen start
' page. The NumericUpDown handlers copy values into layout fields and repaint the preview, and the
' common-slip routine draws a grid of slip frames on either a screen paint or a print page.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Resources
Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

#Region " MENU TEST: imprime Test volantes "

    Private Sub MenuP_Imprimir_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuP_Imprimir_Test.Click

        ' VB's And binds tighter than Or, so this reads as (3A slip AND its single-slip box) OR
        ' (individual slip AND its single-slip box); either pair selects the narrow slip size.
        If RBAtivarVolante3A.Checked = True And CbAtivar1V3A.Checked = True Or RBAtivarVolanteInd.Checked = True And CbAtivar1VInd.Checked = True Then
            ' PaperSize is in hundredths of an inch, so this is 3.34 x 7.32 inches, one slip fed
            ' on its own; the else branch, 826 x 1169, is A4 (8.26 x 11.69 inches).
            PrintDocumentTestA4.DefaultPageSettings.PaperSize = New PaperSize("Teste", 334, 732)
        Else
            PrintDocumentTestA4.DefaultPageSettings.PaperSize = New PaperSize("Teste", 826, 1169)
        End If

        ' Zero margins let the drawing routines place marks relative to the paper edge rather than
        ' an inset margin box.
        PrintDocumentTestA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Right = 0
        PrintDocumentTestA4.DocumentName = "Test volantes"
        ' The dialog is given the document's own settings object, so the printer it opens on is
        ' the one last used for this document.
        PrintDialogA4.PrinterSettings = PrintDocumentTestA4.PrinterSettings
        PrintDialogA4.Document = PrintDocumentTestA4
        PrintDialogA4.AllowCurrentPage = False
        PrintDialogA4.AllowPrintToFile = False
        PrintDialogA4.PrintToFile = False
        PrintDialogA4.AllowSomePages = False
        ' The test sheet is always a single page, so the range is pinned to 1..1 and page
        ' selection is disabled above.
        PrintDialogA4.PrinterSettings.FromPage = 1
        PrintDialogA4.PrinterSettings.MinimumPage = 1
        PrintDialogA4.PrinterSettings.MaximumPage = 1
        PrintDialogA4.PrinterSettings.ToPage = 1

        If PrintDialogA4.ShowDialog = DialogResult.OK Then

            ' Copies the user's choice of printer and copies back onto the document before it is
            ' printed or previewed.
            PrintDocumentTestA4.PrinterSettings = PrintDialogA4.PrinterSettings
            PrintDocumentTestA4.PrintController = New StandardPrintController ' fresh: Mono's dialog wraps it, and its preview then prints

            ' When the Visualizar item is checked, the page is only shown in the preview dialog,
            ' and nothing is sent to the printer from here.
            If MenuP_Imprimir_Visualizar.Checked = True Then
                PrintPreviewDialogA4.Document = PrintDocumentTestA4
                PrintPreviewDialogA4.ShowDialog()

            Else
                PrintDocumentTestA4.Print()
            End If

        End If

    End Sub

#End Region

#Region " nemu imprimir:  Volantes in A4"

    ''' <summary>
    ''' Opens a preview of the test document on A4 without asking for a printer first, and ignores
    ''' the single-slip options that the Test menu checks.
    ''' </summary>
    Private Sub MenuP_Imprimir_Preview_Click(sender As Object, e As EventArgs)
        PrintDocumentTestA4.DefaultPageSettings.PaperSize = New PaperSize("Papel A4", 826, 1169)
        PrintDocumentTestA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentTestA4.DefaultPageSettings.Margins.Right = 0
        PrintDocumentTestA4.DocumentName = "Test volantes"
        PrintPreviewDialogA4.Document = PrintDocumentTestA4
        PrintPreviewDialogA4.ShowDialog()
    End Sub

    ''' <summary>
    ''' Millimetre page units mean every coordinate passed by the Disegna routines is taken as mm on
    ''' paper. The checks run in order Com, Ind, 3A, and the first checked radio button wins; if
    ''' none is checked, the page is left blank.
    ''' </summary>
    Private Sub PrintDocumentSistemaA4_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentSistemaA4.PrintPage

        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        If RBAtivarVolanteCom.Checked = True Then
            DisegnaVolantesSistemaCom(e)
            Return
        End If
        If RBAtivarVolanteInd.Checked = True Then
            DisegnaVolantesSistemaInd(e)
            Return
        End If
        If RBAtivarVolante3A.Checked = True Then
            DisegnaVolantesSistema3A(e)
            Return
        End If

    End Sub

    Private Sub MenuP_Imprimir_Proprieta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuP_Imprimir_Proprieta.Click
        '************************************************************************************************
        'ho aggiunto inc = 0 serviva perchè se non si facevano due stampe di fila
        'mostrava uno paggina in più ogni volta.
        'è successo quando andai a Dolo è lvole che cancello prima e stampo
        'poi cancello di nuovo e restavo con due pagine in più..
        '************************************************************************************************
        NumeroPaginaCom = 1
        ' All three counters are reset, not just the active one, so switching slip type between
        ' runs still starts at page one.
        NumeroPagina3A = 1
        NumeroPaginaInd = 1
        '************************************************************************************************
        'ho messo questo ripristino perchè se dopo aver stampato
        'qualcuno cancella i giochi sopra che è Combinato e premesse il bottone 
        'Imprimere dopo avere selezionato la print edo ancora 3A allora 
        'invece di iniziare da uno volante, iniziava dove terminava la sessione di stampa precedente
        '************************************************************************************************
        IncVolante3A = 0

        ' Same grouping as in the Test menu: narrow paper only for a 3A or individual slip with
        ' its single-slip box ticked, A4 otherwise.
        If RBAtivarVolante3A.Checked = True And CbAtivar1V3A.Checked = True Or RBAtivarVolanteInd.Checked = True And CbAtivar1VInd.Checked = True Then
            PrintDocumentSistemaA4.DefaultPageSettings.PaperSize = New PaperSize("Volantes", 334, 732)
        Else
            PrintDocumentSistemaA4.DefaultPageSettings.PaperSize = New PaperSize("Volantes", 826, 1169)
        End If

        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Bottom = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Top = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Left = 0
        PrintDocumentSistemaA4.DefaultPageSettings.Margins.Right = 0
        ' NomeSistemaLF is appended to the job name, so the printer queue shows which system is
        ' being printed.
        PrintDocumentSistemaA4.DocumentName = "Fechamento: " & NomeSistemaLF

        PrintDialogA4.PrinterSettings = PrintDocumentSistemaA4.PrinterSettings
        PrintDialogA4.Document = PrintDocumentSistemaA4
        PrintDialogA4.AllowCurrentPage = False
        PrintDialogA4.AllowPrintToFile = False
        PrintDialogA4.PrintToFile = False

        ' Holds the number of bets that fit on one page, that is, slips per page times bets per
        ' slip; both 3A and individual slips use NumVol3A.
        Dim ColnePag As Integer

        If RBAtivarVolante3A.Checked = True Or RBAtivarVolanteInd.Checked = True Then
            '***************************************************************************
            'Combinações per pagina = 3 volante
            '***************************************************************************
            ColnePag = NumVol3A() * 3


        ElseIf RBAtivarVolanteCom.Checked = True Then
            '***************************************************************************
            'Combinações per pagina = 2 volante
            '***************************************************************************
            ColnePag = NumVolCom() * 2


        End If

        ' The page range can only be computed when there are bets; with an empty list the dialog
        ' offers "all pages" only.
        If ListaColonne.Count <> 0 Then
            '***************************************************************************
            'se mi sono seleziato delle apste posso pintare all pagine o a una parte
            'quante nde voglio
            '***************************************************************************
            PrintDialogA4.AllowSomePages = True
            PrintDialogA4.PrinterSettings.FromPage = 1
            PrintDialogA4.PrinterSettings.MinimumPage = 1
            ' Rounds the page count up: for 25 bets at 6 per page, 25 / 6 = 4.17 and 25 Mod 6 = 1,
            ' so Valx becomes 4 + 1 = 5; for 24 bets it stays exactly 4.
            Dim Valx As Single = ListaColonne.Count / ColnePag
            If ListaColonne.Count Mod ColnePag <> 0 Then
                Valx = Int(Valx) + 1
            End If

            ' MaximumPage and ToPage both get the full page count, so the dialog defaults to
            ' printing every page and refuses a higher number.
            PrintDialogA4.PrinterSettings.MaximumPage = Valx
            PrintDialogA4.PrinterSettings.ToPage = Valx


        Else

            PrintDialogA4.AllowSomePages = False


        End If


        '***************************************************************************
        'ricordare che I volante vengono trascritti su A4
        '***************************************************************************

        If PrintDialogA4.ShowDialog = 1 Then

            ' Printing proceeds only for a subscriber user or for the example system; every other
            ' combination gets the message below and nothing is printed.
            If (TipoUtente = "assinante") Or (TipoSistema = "esempio") Then

                ' Re-checks the list after the dialog closes; an empty list shows the "no bets to
                ' print" warning instead of starting a job.
                If ListaColonne.Count <> 0 Then

                    PrintDocumentSistemaA4.PrinterSettings = PrintDialogA4.PrinterSettings
                    PrintDocumentSistemaA4.PrintController = New StandardPrintController ' fresh: Mono's dialog wraps it, and its preview then prints


                    '************************************************************
                    'controllare che l 'utente non sistemasse l 'ultimo giochi come primo volante.
                    'in caso che il punto la prova puo dare cerc rider
                    'essendo più gicchi di quelli geerati esende come anche ve
                    '************************************************************
                    If PrintDialogA4.PrinterSettings.PrintRange = PrintRange.SomePages Then
                        ' The starting bet index is (FromPage - 1) * ColnePag. For FromPage 3 and
                        ' 6 bets per page that is 3 * 6 - 6 = 12, so bets 0 to 11 are skipped and
                        ' page numbering continues from 3. Only the active type's offset and
                        ' counter are changed here.
                        If RBAtivarVolante3A.Checked = True Then
                            IncAposta3A = PrintDialogA4.PrinterSettings.FromPage * ColnePag - ColnePag
                            NumeroPagina3A = PrintDialogA4.PrinterSettings.FromPage
                        ElseIf RBAtivarVolanteInd.Checked = True Then
                            IncApostaInd = PrintDialogA4.PrinterSettings.FromPage * ColnePag - ColnePag
                            NumeroPaginaInd = PrintDialogA4.PrinterSettings.FromPage
                        ElseIf RBAtivarVolanteCom.Checked = True Then
                            IncApostaCom = PrintDialogA4.PrinterSettings.FromPage * ColnePag - ColnePag
                            NumeroPaginaCom = PrintDialogA4.PrinterSettings.FromPage
                        End If
                    Else
                        ' When all pages are chosen, every type's offset returns to zero, so no
                        ' start position from an earlier partial run carries over.
                        IncApostaCom = 0
                        IncApostaInd = 0
                        IncAposta3A = 0
                    End If


                    ' Preview and print share the same document, settings and offsets just
                    ' prepared, so the preview shows exactly the pages that would print.
                    If MenuP_Imprimir_Visualizar.Checked = True Then

                        PrintPreviewDialogA4.Document = PrintDocumentSistemaA4
                        PrintPreviewDialogA4.ShowDialog()

                    Else

                        PrintDocumentSistemaA4.Print()

                    End If
                Else
                    MsgBox("Não tem apostas para imprimir..", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

                End If

            Else
                MsgBox("Sem assinatura não é possível imprimir jogos importados ou gerados." & vbCrLf & _
                       "Com o cadastro é possível imprimir apenas os jogos de exemplo!", _
                       MsgBoxStyle.Information)
            End If

        End If

    End Sub

#End Region


#Region " NUMERIC UP DOWN: Volante Individual "

    ''' <summary>
    ''' Each NumericUpDown handler follows this pattern. It reads the value late-bound through
    ''' sender, stores it in the matching individual-slip layout field, then calls Refresh so
    ''' PbVolanteInd repaints at once with the new value.
    ''' </summary>
    Private Sub NUDprimaColonna_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDprimaColonna.ValueChanged

        primaColonnaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDprimaRiga_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDprimaRiga.ValueChanged

        primaRigaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDtraRighe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDtraRighe.ValueChanged

        traRigheInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDtraColonne_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDtraColonne.ValueChanged

        traColonneInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDsecondoGruppo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDsecondoGruppo.ValueChanged

        secondoGruppoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDterzoGruppo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDterzoGruppo.ValueChanged

        terzoGruppoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDnumJogo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDnumJogo.ValueChanged

        numJogoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDteimosinha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDteimosinha.ValueChanged

        teimosinhaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDnomeSite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDnomeSite.ValueChanged

        ' The nomeSite control drives the header-line field LinhaCabecalhoInd, not a field named
        ' after the control.
        LinhaCabecalhoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDnomeJogo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDnomeJogo.ValueChanged

        LinhaNomeJogoInd = sender.value
        PbVolanteInd.Refresh()


    End Sub

    Private Sub NUDtesto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDtesto.ValueChanged

        TestoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaDezenasW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaDezenasW.ValueChanged

        MarcaDezenasWInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaDezenasH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaDezenasH.ValueChanged

        MarcaDezenasHInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaPiccolaW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaPiccolaW.ValueChanged

        MarcaPiccolaWInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaPiccolaH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaPiccolaH.ValueChanged

        MarcaPiccolaHInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDrifTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDrifTop.ValueChanged

        LinhaRifTopInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDrifSx_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDrifSx.ValueChanged

        ColunaRifSxInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaRifH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaRifH.ValueChanged

        MarcaRifHInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaRifP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaRifP.ValueChanged

        ' The marcaRifP control writes marcaRifPHInd, whose name differs from its sibling fields
        ' MarcaRifHInd and MarcaRifWInd.
        marcaRifPHInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDsurpresinha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDsurpresinha.ValueChanged

        LinhaSurpresinhaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDcotas1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDcotas1.ValueChanged

        cotas1Ind = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDcotas2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDcotas2.ValueChanged

        cotas2Ind = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDspostaMarca_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDspostaMarca.ValueChanged

        SpostaMarcaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDmarcaRifW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDmarcaRifW.ValueChanged

        MarcaRifWInd = sender.value
        PbVolanteInd.Refresh()


    End Sub

    Private Sub NUDaposta1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDaposta1.ValueChanged

        Aposta1Ind = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDaposta2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDaposta2.ValueChanged

        Aposta2Ind = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDsecondaRigaDiNumeri_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDsecondaRigaDiNumeri.ValueChanged

        SecondaRigaInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDlunghezzaRigaInAlto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDlunghezzaRigaInAlto.ValueChanged

        LunghezzaRigaInAltoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

    Private Sub NUDdistanzaDalBordo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDdistanzaDalBordo.ValueChanged

        DistanzaDalBordoInd = sender.value
        PbVolanteInd.Refresh()

    End Sub

#End Region

#Region " TeimosinhaCom "

    Private Sub CBattivaTeimosinhaCom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBattivaTeimosinhaCom.CheckedChanged

        ' Disabling the panel greys out all of its radio buttons together but keeps whichever one
        ' was selected, so re-enabling restores the previous choice.
        PanelRBteimosinhaBolao.Enabled = CBattivaTeimosinhaCom.Checked

    End Sub


#End Region

#Region " VolantesComum: in A4 imprime Volante "

    ''' <summary>
    ''' The shadow panel and the picture box get identical sizes from the same MK calls, so the
    ''' shadow frames the slip sheet exactly.
    ''' </summary>
    Public Sub DimFoglioComum()
        PanelOmbraVolanteComumA4.Width = MK(Foglio4V_W)
        PanelOmbraVolanteComumA4.Height = MK(Foglio4V_H)
        PbVolanteCom.Width = MK(Foglio4V_W)
        PbVolanteCom.Height = MK(Foglio4V_H)

    End Sub

    ''' <summary>
    ''' Passing the PaintEventArgs through lets one routine serve both the on-screen sheet and the
    ''' printed page.
    ''' </summary>
    Private Sub PbVolanteComumA4_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbVolanteCom.Paint
        DisegnaRiquadriVolantesCom(e)
    End Sub
    ''' <summary>
    ''' The parameter e is untyped and used late-bound, so it accepts either PaintEventArgs or
    ''' PrintPageEventArgs; both expose a Graphics property. The runtime type name decides the
    ''' branch, giving K = 1.4 on screen and K = 1 for any other caller.
    ''' </summary>
    Public Sub DisegnaRiquadriVolantesCom(e)

        If e.GetType.FullName = "System.Windows.Forms.PaintEventArgs" Then
            K = 1.4
        Else
            K = 1
        End If

        Dim nVolante As Byte = NumVolCom()

        ' Slip placement starts 20 units in and 2 units down, with both offsets passed through MK.
        ' PosYIniziale keeps the starting X and is used to return to the left edge at each new
        ' row.
        Dim sposX As Integer = MK(20)
        Dim PosYIniziale As Integer = sposX
        Dim sposY As Integer = MK(2)

        Dim VolanteW2 As Integer = MK(2)

        Dim tipoColNum(1) As ImprimirVolantes.TipoCol
        ' This is a fixed sample of 18 numbers. Sorting in place makes it ascending (1 to 6, 9,
        ' 10, 11, 15, 16, 17, 20 to 25), and both bets on every slip get this same array.
        Dim LCol As Byte() = {1, 2, 3, 4, 5, 6, 11, 16, 21, 22, 23, 24, 25, 10, 15, 20, 17, 9}
        Array.Sort(LCol)

        tipoColNum(0).Col = LCol
        tipoColNum(1).Col = LCol


        ' The grid is two slips per row. After slip 2 and slip 4, X returns to the left edge and Y
        ' moves down one slip height, so four slips form a 2 x 2 block.
        For Volante As Byte = 1 To nVolante

            ' Called at the top of every iteration, before the rectangle below reads VolanteWCom
            ' and VolanteHCom.
            AssegnaTuttiNUDCom()
            Dim Rett1 As New Rectangle(sposX, sposY, CInt(VolanteWCom), CInt(VolanteHCom))
            e.Graphics.DrawRectangle(ColoreBordoRiquadroCom, Rett1)


            DisegnaRiferimentiCom(e, sposX, sposY)
            DisegnaTestCom(e, sposX, sposY)
            ' Ncol is always 1 here, so each slip labels its two bets "1 -" and "2 -".
            DisegnaApostasEmNumerosCom(e, sposX, sposY, tipoColNum, 1)


            sposX += VolanteWCom

            '******************************************************
            '1 - 2
            'si è completata la 1 fila
            '******************************************************
            If Volante = 2 Or Volante = 4 Then
                sposX = PosYIniziale
                sposY += VolanteHCom
            End If

        Next

    End Sub

    ''' <summary>
    ''' Draws one or two bets on a slip. Each bet is a label followed by two rows: AssegnaAposta1_10
    ''' on the first row, and AssegnaAposta11_ one SecondaRigaCom step lower. The second bet is
    ''' drawn only when Col(1).Col is set. All positions are offsets from the slip's top-left
    ''' corner, PosX and PosY.
    ''' </summary>
    Public Sub DisegnaApostasEmNumerosCom(ByVal e As Object, ByVal PosX As Integer, ByVal PosY As Integer, _
                                             ByVal Col() As ImprimirVolantes.TipoCol, ByVal Ncol As Integer)


        ' The font's unit comes from UnitaMisuraTestoCom(e), so the same point value TestoCom can
        ' serve screen and print. Using disposes the font once both bets are drawn.
        Using FontTesto As New Font("Arial", TestoCom, FontStyle.Regular, UnitaMisuraTestoCom(e))
        ' Measuring the label gives its width, so the numbers start right after "1 -" whatever the
        ' font size.
        Dim S As SizeF = e.Graphics.MeasureString(Ncol & " -", FontTesto)

        Dim X As Single
        Dim Y As Single

        X = S.Width
        ' Despite its name, Y is a horizontal offset. With ColunaRifSxCom = 10, the label starts
        ' 15 units right of PosX and the numbers start a further label width to the right.
        Y = ColunaRifSxCom + 5
        e.Graphics.DrawString(Ncol & " -", FontTesto, Brushes.Black, Y + PosX, Aposta1Com + PosY)
        e.Graphics.DrawString(AssegnaAposta1_10(Col(0).Col), FontTesto, Brushes.Black, Y + X + PosX, Aposta1Com + PosY)
        e.Graphics.DrawString(AssegnaAposta11_(Col(0).Col), FontTesto, Brushes.Black, Y + X + PosX, _
                    Aposta1Com + SecondaRigaCom + PosY)

        ' A missing second column means the slip holds a single bet; the second line and its label
        ' are then left empty.
        If Not IsNothing(Col(1).Col) Then
            e.Graphics.DrawString(Ncol + 1 & " -", FontTesto, Brushes.Black, Y + PosX, Aposta2Com + PosY)
            e.Graphics.DrawString(AssegnaAposta1_10(Col(1).Col), FontTesto, Brushes.Black, Y + X + PosX, Aposta2Com + PosY)
            e.Graphics.DrawString(AssegnaAposta11_(Col(1).Col), FontTesto, Brushes.Black, Y + X + PosX, _
                        Aposta2Com + SecondaRigaCom + PosY)
        End If
        End Using

    End Sub
#End Region

End Class
