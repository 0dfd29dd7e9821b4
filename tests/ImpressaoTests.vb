Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports TelriLix

''' <summary>
''' The printing windows ImprimirPapelA4 and ImprimirVolantes. Each print goes through
''' the window's own menu; the print dialog and the messages are answered by a timer, and the
''' pages are read from the window's own print preview (the PreviewPrintController of its
''' preview control). Mono previews only for an installed printer: tests/run.sh sets up the CUPS
''' PDF printer.
''' </summary>
<Collection("ModuleGlobale")>
Public Class ImpressaoTests
    Implements IDisposable

#Region "Helpers"

    Private Const ChiaveRegistro As String = "Software\TelriLix"
    Private ReadOnly RegistroPrima As Dictionary(Of String, Object)
    Private ReadOnly VecchioTipoUtente As String = ModuleGlobale.TipoUtente
    Private ReadOnly VecchioTipoSistema As String = ModuleGlobale.TipoSistema
    Private ReadOnly VecchieColonne As List(Of TipoColonna) = ModuleGlobale.ListaColonne
    Private ReadOnly Finestre As New List(Of Form)

    ''' <summary>Texts of the message boxes answered by the timer, in order.</summary>
    Private ReadOnly Messaggi As New List(Of String)

    Public Sub New()
        Using K As RegistryKey = Registry.CurrentUser.OpenSubKey(ChiaveRegistro)
            If K IsNot Nothing Then
                RegistroPrima = K.GetValueNames().ToDictionary(Function(N) N, Function(N) K.GetValue(N))
            End If
        End Using
        ModuleGlobale.TipoUtente = ""
        ModuleGlobale.TipoSistema = "utente"
        ModuleGlobale.ListaColonne = New List(Of TipoColonna)
    End Sub

    ''' <summary>Closes the windows and puts back the globals and the registry values.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Finestre
            If Not F.IsDisposed Then F.Close()
        Next
        ModuleGlobale.TipoUtente = VecchioTipoUtente
        ModuleGlobale.TipoSistema = VecchioTipoSistema
        ModuleGlobale.ListaColonne = VecchieColonne
        ' Value by value and flushed at once (the key itself stays): Mono writes its registry late,
        ' from a timer, and a key deleted meanwhile comes back with the old values.
        Using K As RegistryKey = Registry.CurrentUser.CreateSubKey(ChiaveRegistro)
            For Each N As String In K.GetValueNames()
                If RegistroPrima Is Nothing OrElse Not RegistroPrima.ContainsKey(N) Then K.DeleteValue(N)
            Next
            If RegistroPrima IsNot Nothing Then
                For Each V As KeyValuePair(Of String, Object) In RegistroPrima
                    K.SetValue(V.Key, V.Value)
                Next
            End If
            K.Flush()
        End Using
    End Sub

    Private Function Apri(Of T As {Form, New})() As T
        Dim F As New T
        Finestre.Add(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' Clicks a menu item of a window while a timer answers the modal windows it opens on this
    ''' thread: OK to the print dialog; a message box is recorded and closed; the print preview is
    ''' read once it has drawn its pages (from the PreviewPrintController of its preview control,
    ''' GetPreviewPageInfo), then closed. Returns the pages of the preview, none when there was none.
    ''' </summary>
    Private Function Stampa(ByVal Menu As ToolStripMenuItem) As PreviewPageInfo()
        Dim Pagine() As PreviewPageInfo = {}
        Dim AttesaAnteprima As Integer = 0
        Dim Tm As New Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    If F.InvokeRequired OrElse Not F.Modal OrElse Finestre.Contains(F) Then Continue For
                                    If TypeOf F Is PrintPreviewDialog Then
                                        Dim Pp As PrintPreviewControl = CType(F, PrintPreviewDialog).PrintPreviewControl
                                        Dim Pronte As Object = CampoAnteprima(Pp, "page_infos")
                                        AttesaAnteprima += 1
                                        If Pronte IsNot Nothing Then
                                            Dim C As PreviewPrintController = CampoAnteprima(Pp, "controller")
                                            Pagine = C.GetPreviewPageInfo().Select(Function(P) New PreviewPageInfo(New Bitmap(P.Image), P.PhysicalSize)).ToArray()
                                            F.Close()
                                        ElseIf AttesaAnteprima > 100 Then
                                            F.Close()
                                        End If
                                    ElseIf F.GetType().FullName.Contains("CommonDialog") Then
                                        F.DialogResult = DialogResult.OK
                                    Else
                                        Messaggi.Add(F.GetType().Name & ": " & TestoMessaggio(F))
                                        F.DialogResult = DialogResult.OK
                                    End If
                                Next
                            End Sub
        Tm.Start()
        Try
            Menu.PerformClick()
        Finally
            Tm.Stop()
            Tm.Dispose()
        End Try
        Return Pagine
    End Function

    ''' <summary>A field of Mono's PrintPreviewControl: its controller and the pages it has drawn.</summary>
    Private Shared Function CampoAnteprima(ByVal Pp As PrintPreviewControl, ByVal Nome As String) As Object
        Return GetType(PrintPreviewControl).GetField(Nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Pp)
    End Function

    ''' <summary>The text of a message box of Mono (its private msgbox_text), else its caption.</summary>
    Private Shared Function TestoMessaggio(ByVal F As Form) As String
        Dim Campo As Reflection.FieldInfo = F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Campo IsNot Nothing Then Return CStr(Campo.GetValue(F))
        Return F.Text
    End Function

    ''' <summary>
    ''' Smallest rectangle holding every drawn pixel of the page (not white) or, with SoloCornici,
    ''' only the red pixels of the slip frames (Tomato).
    ''' </summary>
    Private Shared Function Disegnato(ByVal Pagina As PreviewPageInfo, Optional ByVal SoloCornici As Boolean = False) As Rectangle
        Dim B As New Bitmap(Pagina.Image)
        Dim Dati As BitmapData = B.LockBits(New Rectangle(0, 0, B.Width, B.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim Px(Dati.Stride * B.Height \ 4 - 1) As Integer
        Runtime.InteropServices.Marshal.Copy(Dati.Scan0, Px, 0, Px.Length)
        B.UnlockBits(Dati)
        Dim X0 As Integer = Integer.MaxValue, Y0 As Integer = Integer.MaxValue, X1 As Integer = -1, Y1 As Integer = -1
        For Y As Integer = 0 To B.Height - 1
            For X As Integer = 0 To B.Width - 1
                Dim C As Color = Color.FromArgb(Px(Y * Dati.Stride \ 4 + X))
                Dim Preso As Boolean
                If SoloCornici Then
                    Preso = C.A > 0 AndAlso C.R > 200 AndAlso C.G < 170 AndAlso C.B < 150
                Else
                    Preso = C.A > 0 AndAlso C.ToArgb() <> Color.White.ToArgb()
                End If
                If Preso Then
                    X0 = Math.Min(X0, X) : Y0 = Math.Min(Y0, Y) : X1 = Math.Max(X1, X) : Y1 = Math.Max(Y1, Y)
                End If
            Next
        Next
        B.Dispose()
        Assert.True(X1 >= 0, "nothing drawn")
        Return Rectangle.FromLTRB(X0, Y0, X1 + 1, Y1 + 1)
    End Function

    ''' <summary>Pixels per millimetre of a preview page (Mono leaves the resolution at 0: 96 dpi).</summary>
    Private Shared Function PixelPerMm(ByVal Pagina As PreviewPageInfo) As Double
        Return PixelPerPollice(Pagina) / 25.4
    End Function

    Private Shared Function PixelPerPollice(ByVal Pagina As PreviewPageInfo) As Double
        Dim Dpi As Double = Pagina.Image.HorizontalResolution
        Return If(Dpi > 0, Dpi, 96)
    End Function

    ''' <summary>N bets of 15 numbers, each different.</summary>
    Private Shared Function Apostas(ByVal N As Integer) As List(Of TipoColonna)
        Dim L As New List(Of TipoColonna)
        For A As Integer = 0 To N - 1
            Dim C As New TipoColonna
            C.Colonna = Enumerable.Range(0, 15).Select(Function(I) CByte((A + I) Mod 25 + 1)).OrderBy(Function(X) X).ToArray()
            L.Add(C)
        Next
        Return L
    End Function

#End Region

#Region "ImprimirPapelA4"

    <Fact>
    Public Sub PapelA4_AsMedidasMovemOVolanteESobrevivemAoFecharEReabrir()
        Dim F1 As ImprimirPapelA4 = Apri(Of ImprimirPapelA4)()
        F1.MenuP_Imprimir_Visualizar.Checked = True
        Assert.True(F1.RBAtivarVolante3A.Checked)
        Dim Prima() As PreviewPageInfo = Stampa(F1.MenuP_Imprimir_Test)
        Assert.Single(Prima)

        Dim Esquerda As Decimal = F1.NudEsquerda3A.Value + 20
        Dim Topo As Decimal = F1.NudTopo3A.Value + 10
        F1.NudEsquerda3A.Value = Esquerda
        F1.NudTopo3A.Value = Topo
        Assert.True(F1.SalvaRegistro())
        F1.Close()

        Dim F2 As ImprimirPapelA4 = Apri(Of ImprimirPapelA4)()
        F2.MenuP_Imprimir_Visualizar.Checked = True
        Assert.Equal(Esquerda, F2.NudEsquerda3A.Value)
        Assert.Equal(Topo, F2.NudTopo3A.Value)
        Dim Dopo() As PreviewPageInfo = Stampa(F2.MenuP_Imprimir_Test)

        ' The slips of the test page move 20 mm right and 10 mm down.
        Dim R0 As Rectangle = Disegnato(Prima(0), True), R1 As Rectangle = Disegnato(Dopo(0), True)
        Dim Mm As Double = PixelPerMm(Dopo(0))
        Assert.InRange(R1.Left - R0.Left, 20 * Mm - 2, 20 * Mm + 2)
        Assert.InRange(R1.Top - R0.Top, 10 * Mm - 2, 10 * Mm + 2)
    End Sub

    <Fact>
    Public Sub PapelA4_OFechamentoImprimeDozeApostasPorFolhaEDeNovoDoInicio()
        ModuleGlobale.TipoSistema = "esempio"
        ModuleGlobale.ListaColonne = Apostas(25)
        Dim F As ImprimirPapelA4 = Apri(Of ImprimirPapelA4)()
        F.MenuP_Imprimir_Visualizar.Checked = True
        Assert.True(F.RBAtivarVolante3A.Checked)
        Assert.True(F.RbVolantesFolhaA43A_4.Checked)

        ' Four 3-bet slips a sheet: 12 + 12 + 1 bets; the last sheet holds the first slip only.
        Dim Pagine() As PreviewPageInfo = Stampa(F.MenuP_Imprimir_Proprieta)
        Assert.Empty(Messaggi)
        Assert.Equal(3, Pagine.Length)
        Dim Mm As Double = PixelPerMm(Pagine(0))
        Assert.True(Disegnato(Pagine(0), True).Right > 2 * 83 * Mm, "the first sheet holds two slips a row")
        Assert.True(Disegnato(Pagine(2), True).Right < (F.NudEsquerda3A.Value + 83 + 1) * Mm, "the last sheet holds one slip")

        ' Printed again from the preview, the document starts again from the first bet.
        Dim C As New PreviewPrintController
        F.PrintDocumentSistemaA4.PrintController = C
        F.PrintDocumentSistemaA4.Print()
        Assert.Equal(3, C.GetPreviewPageInfo().Length)
    End Sub

#End Region

#Region "ImprimirVolantes"

    Private Function ApriVolantes3A() As ImprimirVolantes
        Dim F As ImprimirVolantes = Apri(Of ImprimirVolantes)()
        F.CbPreView.Checked = True
        F.RBAtivarVolante3A.Checked = True
        Return F
    End Function

    <Fact>
    Public Sub Volantes_AsMedidasMovemAsMarcasESobrevivemAoFecharEReabrir()
        Dim F1 As ImprimirVolantes = ApriVolantes3A()
        Dim Prima() As PreviewPageInfo = Stampa(F1.MenuP_Imprimir_Test)
        Assert.Single(Prima)

        Dim Riga As Decimal = F1.NUDprimaRiga3A.Value + 20
        F1.NUDprimaRiga3A.Value = Riga
        Assert.True(F1.SalvaRegistro())
        F1.Close()

        Dim F2 As ImprimirVolantes = Apri(Of ImprimirVolantes)()
        F2.CbPreView.Checked = True
        Assert.True(F2.RBAtivarVolante3A.Checked)
        Assert.Equal(Riga, F2.NUDprimaRiga3A.Value)
        Dim Dopo() As PreviewPageInfo = Stampa(F2.MenuP_Imprimir_Test)

        ' Every mark and the text move 20 hundredths of an inch along the slip.
        Dim R0 As Rectangle = Disegnato(Prima(0)), R1 As Rectangle = Disegnato(Dopo(0))
        Dim Passo As Double = 20 / 100 * PixelPerPollice(Dopo(0))
        Assert.InRange(R1.Left - R0.Left, Passo - 2, Passo + 2)
        Assert.Equal(R0.Top, R1.Top)
    End Sub

    <Fact>
    Public Sub Volantes_OFechamentoImprimeUmVolanteDeTresApostasPorPagina()
        ModuleGlobale.TipoSistema = "esempio"
        ModuleGlobale.ListaColonne = Apostas(25)
        Dim F As ImprimirVolantes = ApriVolantes3A()

        Dim Pagine() As PreviewPageInfo = Stampa(F.MenuP_Imprimir_Proprieta)
        Assert.Empty(Messaggi)
        Assert.Equal(9, Pagine.Length)

        ' Printed again from the preview, the document starts again from the first bet.
        Dim C As New PreviewPrintController
        F.PrintDocumentSistema.PrintController = C
        F.PrintDocumentSistema.Print()
        Assert.Equal(9, C.GetPreviewPageInfo().Length)
    End Sub

    ''' <summary>Intervalo keeps bets 3 to 6; a word as the first bet clears it, and all are printed.</summary>
    <Fact>
    Public Sub Volantes_IntervaloComUmaPalavraImprimeTodasAsApostas()
        ModuleGlobale.TipoSistema = "esempio"
        ModuleGlobale.ListaColonne = Apostas(25)
        Dim F As ImprimirVolantes = ApriVolantes3A()
        Dim Pagine = Function(Inicio As String, Fim As String) As Integer
                         Using Tm As New Timer With {.Interval = 100}
                             AddHandler Tm.Tick, Sub()
                                                     For Each I In Application.OpenForms.OfType(Of ImprimirVolantes_Intervalo)().ToList()
                                                         I.TextBoxInicio.Text = Inicio : I.TextBoxFim.Text = Fim : I.ButtonOk.PerformClick()
                                                     Next
                                                 End Sub
                             Tm.Start()
                             F.MenuP_Intervalo.PerformClick()
                         End Using
                         Dim C As New PreviewPrintController
                         F.PrintDocumentSistema.PrintController = C
                         F.PrintDocumentSistema.Print()
                         Return C.GetPreviewPageInfo().Length
                     End Function
        Assert.Equal(2, Pagine("3", "6"))
        Assert.Equal(9, Pagine("abc", "6"))
    End Sub

#End Region

    ''' <summary>
    ''' A non-subscriber prints only the example system: with any other system neither window
    ''' prints, and each says why.
    ''' </summary>
    <Fact>
    Public Sub SenzaAbbonamentoUnSistemaNonDiEsempioNonSiStampa()
        ModuleGlobale.TipoSistema = "utente"
        ModuleGlobale.ListaColonne = Apostas(5)

        Dim A4 As ImprimirPapelA4 = Apri(Of ImprimirPapelA4)()
        A4.MenuP_Imprimir_Visualizar.Checked = True
        Assert.Empty(Stampa(A4.MenuP_Imprimir_Proprieta))

        Dim Vol As ImprimirVolantes = ApriVolantes3A()
        Assert.Empty(Stampa(Vol.MenuP_Imprimir_Proprieta))

        Assert.Equal(2, Messaggi.Count)
        Assert.All(Messaggi, Sub(M) Assert.Contains("Sem assinatura", M))
    End Sub

End Class
