Imports System.IO
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' The main form's menus that open the other windows and services. Every test runs on
''' one UI thread (the program's default form instances belong to the thread that made them); a
''' modal window is read and closed by a timer while the menu's ShowDialog runs.
''' </summary>
Public Class MenusTests

#Region "Helpers"

    Private Shared ReadOnly Coda As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared FiloUI As System.Threading.Thread

    ''' <summary>Runs A on the shared UI thread and rethrows what it throws.</summary>
    Private Shared Sub SuUI(ByVal A As Action)
        SyncLock Coda
            If FiloUI Is Nothing Then
                FiloUI = New System.Threading.Thread(Sub()
                                                         For Each Lavoro As Action In Coda.GetConsumingEnumerable()
                                                             Lavoro()
                                                         Next
                                                     End Sub)
                FiloUI.IsBackground = True
                FiloUI.SetApartmentState(System.Threading.ApartmentState.STA)
                FiloUI.Start()
            End If
        End SyncLock
        Dim Errore As Exception = Nothing
        Using Fatto As New System.Threading.ManualResetEventSlim(False)
            Coda.Add(Sub()
                         Try
                             A()
                         Catch ex As Exception
                             Errore = ex
                         Finally
                             Fatto.Set()
                         End Try
                     End Sub)
            Assert.True(Fatto.Wait(TimeSpan.FromMinutes(2)), "UI work timed out")
        End Using
        If Errore IsNot Nothing Then Throw New Exception("UI: " & Errore.Message, Errore)
    End Sub

    ''' <summary>
    ''' Runs Apri (which shows a modal T); once T is on screen Esamina reads it, then T is closed.
    ''' </summary>
    Private Shared Sub ConDialogo(Of T As Form)(ByVal Apri As Action, ByVal Esamina As Action(Of T))
        Dim Visto As Boolean = False
        Dim Errore As Exception = Nothing
        Dim Tm As New Timer With {.Interval = 150}
        AddHandler Tm.Tick, Sub()
                                Dim F As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If F IsNot Nothing AndAlso F.Visible Then
                                    Tm.Stop()
                                    Try
                                        Esamina(F)
                                    Catch ex As Exception
                                        Errore = ex
                                    End Try
                                    Visto = True
                                    F.Close()
                                End If
                            End Sub
        Tm.Start()
        Try
            Apri()
        Finally
            Tm.Stop()
            Tm.Dispose()
        End Try
        If Errore IsNot Nothing Then Throw New Exception(Errore.Message, Errore)
        Assert.True(Visto, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>
    ''' The main form's default instance, made (the first time) as at the program's start, with
    ''' no draws in memory.
    ''' </summary>
    Private Shared ReadOnly Property Principale As Lotofacil
        Get
            If Not PrincipaleCreato Then
                Dim S() As ModuleGlobale.TipoSorteios = ModuleGlobale.Sorteios
                ModuleGlobale.Sorteios = Nothing
                Try
                    Dim F As Lotofacil = Global.TelriLix.My.MyProject.Forms.Lotofacil
                    F.InizializzaStatoLF()
                Finally
                    ModuleGlobale.Sorteios = S
                End Try
                PrincipaleCreato = True
            End If
            Return Global.TelriLix.My.MyProject.Forms.Lotofacil
        End Get
    End Property
    Private Shared PrincipaleCreato As Boolean

    Private Shared Function Bet(ParamArray N() As Integer) As ModuleGlobale.TipoColonna
        Dim C As New ModuleGlobale.TipoColonna
        C.Colonna = N.Select(Function(x) CByte(x)).ToArray()
        Return C
    End Function

    Private Shared Function Draw(ByVal Numero As Integer, ByVal Data As Date, ParamArray N() As Integer) As ModuleGlobale.TipoSorteios
        Dim S As New ModuleGlobale.TipoSorteios
        S.Numero = Numero
        S.Data = Data
        S.Colonna = N.Select(Function(x) CByte(x)).ToArray()
        Return S
    End Function

    Private Shared Sub Fechamento(ParamArray Bets() As ModuleGlobale.TipoColonna)
        ModuleGlobale.ListaColonne.Clear()
        ModuleGlobale.ListaColonne.AddRange(Bets)
    End Sub

    Private Shared Function PortaLibera() As Integer
        Dim L As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        L.Start()
        Dim P As Integer = CType(L.LocalEndpoint, System.Net.IPEndPoint).Port
        L.Stop()
        Return P
    End Function

    Private Shared Function CartellaRepo() As String
        Dim D As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do While D IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(D.FullName, "stubs", "StandInServer"))
            D = D.Parent
        Loop
        Assert.NotNull(D)
        Return D.FullName
    End Function

    ''' <summary>
    ''' Starts the stand-in server (built first when its exe is missing) on a free port with the
    ''' given draws ("number;dd/MM/yyyy;15 numbers" lines); returns its process and base address.
    ''' </summary>
    Private Shared Function AvviaStandIn(ByVal Righe As IEnumerable(Of String), ByRef Base As String) As Process
        Dim Radice As String = CartellaRepo()
        Dim Progetto As String = Path.Combine(Radice, "stubs", "StandInServer")
        Dim Exe As String = Path.Combine(Progetto, "bin", "Debug", "net48", "StandInServer.exe")
        If Not File.Exists(Exe) Then
            Using B As Process = Process.Start(New ProcessStartInfo("dotnet", "build """ & Path.Combine(Progetto, "StandInServer.vbproj") & """ -v q -nologo") With {.UseShellExecute = False})
                B.WaitForExit()
            End Using
        End If
        Dim Temp As String = Path.Combine(Path.GetTempPath(), "menustests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Temp)
        Dim FileSorteios As String = Path.Combine(Temp, "sorteios.txt")
        File.WriteAllLines(FileSorteios, Righe)
        Dim Porta As Integer = PortaLibera()
        Dim Psi As New ProcessStartInfo("mono", """" & Exe & """ " & Porta & " """ & FileSorteios & """ """ & Path.Combine(Temp, "email") & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim P As Process = Process.Start(Psi)
        Dim Riga As String = P.StandardOutput.ReadLine()
        Assert.True(Riga IsNot Nothing AndAlso Riga.Contains("listening"), "stand-in did not start: " & Riga)
        Base = "http://localhost:" & Porta & "/"
        CartelleStandIn(P) = Temp
        Return P
    End Function

    Private Shared Sub Ferma(ByVal P As Process)
        Dim Temp As String = Nothing
        CartelleStandIn.TryGetValue(P, Temp)
        Try
            If Not P.HasExited Then P.Kill()
            P.WaitForExit(5000)
        Catch
        End Try
        P.Dispose()
        Try
            If Temp IsNot Nothing Then Directory.Delete(Temp, True)
        Catch
        End Try
    End Sub

    ' The temporary folder (draws file, e-mails) of each stand-in started here.
    Private Shared ReadOnly CartelleStandIn As New System.Collections.Concurrent.ConcurrentDictionary(Of Process, String)

    ''' <summary>
    ''' Points the program's WSlf client (ModuleGlobale.WebService) at Url. Through reflection: the
    ''' test project has no reference to System.Web.Services.
    ''' </summary>
    Private Shared Sub ImpostaWebService(ByVal Url As String)
        Dim T As Type = GetType(Lotofacil).Assembly.GetType("TelriLix.com.telmetec.www.WSlf", True)
        Dim W As Object = Activator.CreateInstance(T)
        ' The most derived Url (the proxy may shadow the base one).
        Dim Tipo As Type = T
        Dim PUrl As System.Reflection.PropertyInfo = Nothing
        Do While PUrl Is Nothing
            PUrl = Tipo.GetProperty("Url", System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.DeclaredOnly)
            Tipo = Tipo.BaseType
        Loop
        PUrl.SetValue(W, Url, Nothing)
        GetType(ModuleGlobale).GetField("WebService").SetValue(Nothing, W)
    End Sub

    ' Pages of the fechamento print: through a preview controller where a printer is installed;
    ' otherwise (Mono lays pages out only for an installed printer) the page routine of PrintPage
    ' on A4 bitmaps with the default 1-inch margins, until it reports no more pages.
    Private Shared Function PagineFechamento(ByVal F As Lotofacil) As Integer
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Dim C As New System.Drawing.Printing.PreviewPrintController
            F.PrintDocumentFechamento.PrintController = C
            Try
                F.PrintDocumentFechamento.Print()
            Finally
                F.PrintDocumentFechamento.PrintController = Nothing
            End Try
            Return C.GetPreviewPageInfo().Length
        End If
        F.InizioStampaFechamento()
        Dim N As Integer = 0
        Dim Altre As Boolean
        Do
            N += 1
            Using B As New System.Drawing.Bitmap(827, 1169), G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
                Altre = F.StampaPaginaFechamento(G, New System.Drawing.Rectangle(100, 100, 627, 969))
            End Using
        Loop While Altre And N < 1000
        Return N
    End Function

    Private Shared Function RigaDraw(ByVal Numero As Integer, ByVal Data As Date, ByVal Primo As Integer) As String
        Dim N = Enumerable.Range(Primo, 15).Select(Function(x) ((x - 1) Mod 25 + 1)).OrderBy(Function(x) x).Select(Function(x) x.ToString("00"))
        Return Numero & ";" & Data.ToString("dd/MM/yyyy") & ";" & String.Join(";", N)
    End Function

#End Region

    ' J20: "Ver fechamento › Números" lists the bets of the fechamento.
    <Fact>
    Public Sub VerNumerosListaAsApostasDoFechamento()
        SuUI(Sub()
                 Fechamento(Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15), Bet(11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25))
                 Principale.MenuP_Combinacoes.Enabled = True
                 Principale.MenuP_Ver_Numeros.PerformClick()
                 Dim L As VerListaApostas = Application.OpenForms.OfType(Of VerListaApostas)().FirstOrDefault()
                 Assert.NotNull(L)
                 Try
                     Assert.Equal(2, L.ListBoxApostas.Items.Count)
                     Assert.Equal("1  ------  01  -  02  -  03  -  04  -  05  -  06  -  07  -  08  -  09  -  10  -  11  -  12  -  13  -  14  -  15", CStr(L.ListBoxApostas.Items(0)))
                 Finally
                     L.Close()
                 End Try
             End Sub)
    End Sub

    ' J20: "Gráfico" selects the first bet, which opens it on the slip picture.
    <Fact>
    Public Sub VerGraficoMostraAPrimeiraApostaNoVolante()
        SuUI(Sub()
                 Fechamento(Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15), Bet(2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16))
                 Principale.MenuP_Combinacoes.Enabled = True
                 Principale.MenuP_Ver_Grafico.PerformClick()
                 Dim L As VerListaApostas = Application.OpenForms.OfType(Of VerListaApostas)().FirstOrDefault()
                 Assert.NotNull(L)
                 Try
                     Dim V As VerApostaVolante = Application.OpenForms.OfType(Of VerApostaVolante)().FirstOrDefault()
                     Assert.NotNull(V)
                     Assert.Equal("Aposta Nº 1", V.Text)
                 Finally
                     L.Close()
                 End Try
             End Sub)
    End Sub

    ' J21: "Verificar fechamento" counts, per number, the bets that hold it.
    <Fact>
    Public Sub CompararContaAsApostasDeCadaNumero()
        SuUI(Sub()
                 Fechamento(Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15), Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 16))
                 ModuleGlobale.UserName = "maria"
                 Principale.MenuP_Comparar.Enabled = True
                 ConDialogo(Of verificar)(Sub() Principale.MenuP_Comparar.PerformClick(),
                                          Sub(F)
                                              Assert.Equal(25, F.DGWcomparar.Rows.Count)
                                              Assert.Equal(2, CInt(F.DGWcomparar.Rows(0).Cells(1).Value))
                                              Assert.Equal(1, CInt(F.DGWcomparar.Rows(14).Cells(1).Value))
                                              Assert.Equal(0, CInt(F.DGWcomparar.Rows(24).Cells(1).Value))
                                              ' A number in every bet or in none is an error; the export is only for listed users.
                                              Assert.Equal("Erro..", CStr(F.DGWcomparar.Rows(0).Cells(3).Value))
                                              Assert.Equal("Ok", CStr(F.DGWcomparar.Rows(14).Cells(3).Value))
                                              Assert.Equal("Erro..", CStr(F.DGWcomparar.Rows(24).Cells(3).Value))
                                              Assert.False(F.ButtonExportar.Visible)
                                          End Sub)
             End Sub)
    End Sub

    ' J22: PrintDocumentFechamento lays the bets out on pages and starts again on each run.
    <Fact>
    Public Sub FechamentoImprimeAsApostasEmPaginas()
        SuUI(Sub()
                 Dim Lista As New List(Of ModuleGlobale.TipoColonna)
                 For k As Integer = 0 To 199
                     Lista.Add(Bet(Enumerable.Range(1 + (k Mod 10), 15).ToArray()))
                 Next
                 Fechamento(Lista.ToArray())
                 Dim Pagine As Integer = PagineFechamento(Principale)
                 Assert.True(Pagine > 1, "200 bets on one page")
                 ' A second run starts again from the first bet: same pages.
                 Assert.Equal(Pagine, PagineFechamento(Principale))
                 ' Three bets fit on one page.
                 Fechamento(Lista.Take(3).ToArray())
                 Assert.Equal(1, PagineFechamento(Principale))
             End Sub)
    End Sub

    ' J22: a printed row is the bet number padded to the digits of the total, then its numbers.
    <Fact>
    Public Sub RigaDoFechamentoNumeraAApostaComZeros()
        Assert.Equal("007  ------  01  -  05  -  25", Lotofacil.RigaFechamento(6, 250, New Byte() {1, 5, 25}))
    End Sub

    ' J22: a row of 20 numbers fits the width of the page (the font shrinks): nothing past the margin.
    <Fact>
    Public Sub FechamentoCabeNaLarguraDaPagina()
        SuUI(Sub()
                 Fechamento(Bet(Enumerable.Range(1, 20).ToArray()))
                 Principale.InizioStampaFechamento()
                 Using B As New System.Drawing.Bitmap(827, 1169), G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(B)
                     G.Clear(System.Drawing.Color.White)
                     Principale.StampaPaginaFechamento(G, New System.Drawing.Rectangle(100, 100, 627, 969))
                     For X As Integer = 740 To 826 Step 2
                         For Y As Integer = 100 To 300
                             Assert.True(B.GetPixel(X, Y).R > 128, "drawn past the right margin at x=" & X)
                         Next
                     Next
                 End Using
             End Sub)
    End Sub

    ' J24: the preview draws on the preview even after Mono's print dialog left a
    ' PrintControllerWithStatusDialog on the document (Mono's preview would print with it).
    <Fact>
    Public Sub VisualizarDepoisDoDialogoNaoImprime()
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then Return
        SuUI(Sub()
                 Fechamento(Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15))
                 Dim F As Lotofacil = Principale
                 Dim Anteprima As New List(Of Boolean)
                 Dim H As System.Drawing.Printing.PrintPageEventHandler = Sub(s, e) Anteprima.Add(F.PrintDocumentFechamento.PrintController.IsPreview)
                 F.PrintDocumentFechamento.PrintController = New PrintControllerWithStatusDialog(New System.Drawing.Printing.StandardPrintController)
                 AddHandler F.PrintDocumentFechamento.PrintPage, H
                 Try
                     ConDialogo(Of PrintPreviewDialog)(Sub() F.MenuP_Imprimir_Fechamento_AntePrima.PerformClick(),
                                                       Sub(D)
                                                           Dim Fine As Date = Now.AddSeconds(20)
                                                           Do While Anteprima.Count = 0 And Now < Fine
                                                               Application.DoEvents()
                                                               System.Threading.Thread.Sleep(20)
                                                           Loop
                                                       End Sub)
                 Finally
                     RemoveHandler F.PrintDocumentFechamento.PrintPage, H
                 End Try
                 Assert.NotEmpty(Anteprima)
                 Assert.True(Anteprima.All(Function(x) x), "the preview printed on the printer")
             End Sub)
    End Sub

    ' J26: Resultado counts the hits of each bet for the latest draw (11 to 15 points only).
    <Fact>
    Public Sub ResultadoContaOsAcertosDoUltimoSorteio()
        SuUI(Sub()
                 ModuleGlobale.DezJogo = 15
                 ModuleGlobale.Sorteios = {Draw(1, New Date(2020, 1, 4), 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 21, 22, 23, 24, 25),
                                           Draw(2, New Date(2020, 1, 8), 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15)}
                 Fechamento(Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15),
                            Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 16),
                            Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 16, 17, 18, 19, 20),
                            Bet(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 16, 17, 18, 19))
                 ConDialogo(Of Resultado)(Sub() Principale.MenuP_Resultado.PerformClick(),
                                          Sub(F)
                                              Assert.Equal(2, CInt(F.NUDsorteios.Value))
                                              Assert.True(F.ButtonConferirRisultato.Enabled)
                                              F.ConferirRNuovo()
                                              ' Bets 1, 2 and 4 (15, 14 and 11 hits), then totals and money.
                                              Assert.Equal(5, F.DGVresultado.Rows.Count)
                                              Assert.Equal(1, CInt(F.DGVresultado.Rows(0).Cells(0).Value))
                                              Assert.Equal("1", CStr(F.DGVresultado.Rows(0).Cells(1).Value))
                                              Assert.Equal(2, CInt(F.DGVresultado.Rows(1).Cells(0).Value))
                                              Assert.Equal("1", CStr(F.DGVresultado.Rows(1).Cells(2).Value))
                                              Assert.Equal(4, CInt(F.DGVresultado.Rows(2).Cells(0).Value))
                                              Assert.Equal("1", CStr(F.DGVresultado.Rows(2).Cells(5).Value))
                                              Assert.Equal("Total", CStr(F.DGVresultado.Rows(3).Cells(0).Value))
                                              Assert.Equal("R$ " & ModuleGlobale.Punti11, CStr(F.DGVresultado.Rows(4).Cells(5).Value))
                                          End Sub)
             End Sub)
    End Sub

    ' J27/J28: "Estatísticas" opens on the draws in memory, its custom range starting at the last
    ' 20 draws while "Últimos 20 sorteios" is checked, at the first draw otherwise.
    <Fact>
    Public Sub EstatisticasAbreComOsUltimos20Sorteios()
        SuUI(Sub()
                 Dim S(29) As ModuleGlobale.TipoSorteios
                 For k As Integer = 0 To 29
                     S(k) = Draw(k + 101, New Date(2020, 1, 1).AddDays(3 * k), Enumerable.Range(1 + (k Mod 10), 15).ToArray())
                 Next
                 ModuleGlobale.Sorteios = S
                 Try
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = True
                     ConDialogo(Of Statistiche)(Sub() Principale.MenuP_statistiche.PerformClick(),
                                                Sub(F)
                                                    Assert.Equal(130, CInt(F.NUDsorteio.Value))
                                                    Assert.Equal(11, CInt(F.NUDconcursoInizioPerson.Value))
                                                End Sub)
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = False
                     ConDialogo(Of Statistiche)(Sub() Principale.MenuP_statistiche.PerformClick(),
                                                Sub(F) Assert.Equal(1, CInt(F.NUDconcursoInizioPerson.Value)))
                 Finally
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = True
                 End Try
             End Sub)
    End Sub

    ' J28: unchecking "Últimos 20 sorteios" moves the groups on the last-20 default to all draws;
    ' a range the user chose stays.
    <Fact>
    Public Sub Sorteios20DesmarcadoUsaTodosOsSorteios()
        SuUI(Sub()
                 Dim S(29) As ModuleGlobale.TipoSorteios
                 For k As Integer = 0 To 29
                     S(k) = Draw(k + 1, New Date(2020, 1, 1).AddDays(3 * k), Enumerable.Range(1 + (k Mod 10), 15).ToArray())
                 Next
                 ModuleGlobale.Sorteios = S
                 Dim A(1) As ModuleGlobale.TipoAfinidade
                 A(0).NUDi = 11 : A(0).NUDf = 30
                 A(1).NUDi = 5 : A(1).NUDf = 30
                 Dim Salvato = ModuleGlobale.Afinidade
                 ModuleGlobale.Afinidade = A
                 Try
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = True
                     Principale.MenuP_Opcoes_Sorteios_20.PerformClick()
                     Assert.False(Principale.MenuP_Opcoes_Sorteios_20.Checked)
                     Assert.True(Principale.AssegnaIntervalloSorteiosGruppi() = False)
                     Assert.Equal(1, ModuleGlobale.Afinidade(0).NUDi)
                     Assert.Equal(5, ModuleGlobale.Afinidade(1).NUDi)
                     ' Checked again: back to the last 20 draws.
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = True
                     Assert.True(Principale.AssegnaIntervalloSorteiosGruppi())
                     Assert.Equal(11, ModuleGlobale.Afinidade(0).NUDi)
                 Finally
                     ModuleGlobale.Afinidade = Salvato
                     Principale.MenuP_Opcoes_Sorteios_20.Checked = True
                 End Try
             End Sub)
    End Sub

    ' J29: Baixar downloads the draws through Sub4 from the stand-in; a user who is not a
    ' subscriber gets only the draws more than a year old, and the export is enabled.
    <Fact>
    Public Sub BaixarSorteiosDoServidorSoOsDeMaisDeUmAno()
        Dim Base As String = Nothing
        Dim Oggi As Date = Date.Today
        Dim Righe As New List(Of String)
        For k As Integer = 1 To 4
            Righe.Add(RigaDraw(k, Oggi.AddYears(-3).AddDays(7 * k), k))
        Next
        Righe.Add(RigaDraw(5, Oggi.AddMonths(-2), 5))
        Righe.Add(RigaDraw(6, Oggi.AddDays(-3), 6))
        Dim P As Process = AvviaStandIn(Righe, Base)
        Try
            SuUI(Sub()
                     ImpostaWebService(Base & "WsLf.asmx")
                     ModuleGlobale.Sorteios = Nothing
                     ModuleGlobale.TipoUtente = ""
                     Principale.MenuP_Baixar_Exportar.Enabled = False
                     Assert.True(Principale.BaixarSorteios())
                     Assert.Equal(4, ModuleGlobale.Sorteios.Length)
                     Assert.Equal(4, ModuleGlobale.Sorteios(3).Numero)
                     Assert.Equal(CByte(4), ModuleGlobale.Sorteios(3).Colonna(0))
                     Assert.True(ModuleGlobale.Sorteios.All(Function(s) s.Data < Oggi.AddYears(-1)))
                     Assert.True(Principale.MenuP_Baixar_Exportar.Enabled)
                     Assert.NotEqual("assinante", ModuleGlobale.TipoUtente)
                 End Sub)
        Finally
            Ferma(P)
        End Try
    End Sub

    ' J29: with the server out of reach nothing is downloaded and the export stays off.
    <Fact>
    Public Sub BaixarSemServidorNaoCarregaSorteios()
        SuUI(Sub()
                 ImpostaWebService("http://localhost:" & PortaLibera() & "/WsLf.asmx")
                 ModuleGlobale.Sorteios = Nothing
                 Principale.MenuP_Baixar_Exportar.Enabled = False
                 Assert.True(Principale.BaixarSorteios())
                 Assert.Null(ModuleGlobale.Sorteios)
                 Assert.False(Principale.MenuP_Baixar_Exportar.Enabled)
             End Sub)
    End Sub

    ' J30: the export writes the draws newest first, or spread in 25 positions when asked.
    <Fact>
    Public Sub ExportarSorteiosEmOrdemDecrescenteEEm25Posicoes()
        SuUI(Sub()
                 ModuleGlobale.Sorteios = {Draw(1, New Date(2020, 1, 4), 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15),
                                           Draw(2, New Date(2020, 1, 8), 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 21, 22, 23, 24, 25)}
                 Dim Arq As String = Path.Combine(Path.GetTempPath(), "menustests_" & Guid.NewGuid().ToString("N") & ".txt")
                 Try
                     Principale.MenuP_Baixar_Ordem.Checked = True
                     Principale.MenuP_Baixar_Distribuido25.Checked = False
                     Principale.EsportaSorteiosSuFile(Arq)
                     Dim L() As String = File.ReadAllLines(Arq)
                     Assert.Equal(2, L.Length)
                     Assert.Equal("2;08/01/2020;02;04;06;08;10;12;14;16;18;20;21;22;23;24;25", L(0))
                     Assert.Equal("1;04/01/2020;01;02;03;04;05;06;07;08;09;10;11;12;13;14;15", L(1))

                     Principale.MenuP_Baixar_Ordem.Checked = False
                     Principale.MenuP_Baixar_Distribuido25.Checked = True
                     Principale.EsportaSorteiosSuFile(Arq)
                     L = File.ReadAllLines(Arq)
                     Assert.StartsWith("1;04/01/2020;", L(0))
                     Dim Campi() As String = L(1).Split(";"c)
                     Assert.Equal(27, Campi.Length)
                     Assert.Equal("", Campi(2))
                     Assert.Equal("02", Campi(3))
                     Assert.Equal("25", Campi(26))
                 Finally
                     Principale.MenuP_Baixar_Ordem.Checked = True
                     Principale.MenuP_Baixar_Distribuido25.Checked = False
                     If File.Exists(Arq) Then File.Delete(Arq)
                 End Try
             End Sub)
    End Sub

    ' J31: the Sorteios service tells how to update the server draw database ("form" here).
    <Fact>
    Public Sub AtualizarDBPerguntaAoServicoOModo()
        Dim Base As String = Nothing
        Dim P As Process = AvviaStandIn({RigaDraw(1, New Date(2020, 1, 4), 1)}, Base)
        Try
            Assert.Equal("form", Lotofacil.RispostaAtualizarDBDaServizio(Base & "Sorteios.asmx"))
        Finally
            Ferma(P)
        End Try
        ' No server: no answer, so neither branch of Sub_MenuP_AtualizarResultados_Click runs.
        Assert.Equal("", Lotofacil.RispostaAtualizarDBDaServizio("http://localhost:" & PortaLibera() & "/Sorteios.asmx"))
    End Sub

    ' J31: TimerDB counts the "aplicativo" wait down and gives the menu back after it.
    <Fact>
    Public Sub TimerDBDevolveOMenuDepoisDaEspera()
        SuUI(Sub()
                 Dim F As Lotofacil = Principale
                 M_AtualizarDB.RespostaAtualizarDB = "aplicativo"
                 M_AtualizarDB.Secondi60 = 2
                 F.MenuP_AtualizarResultados.Enabled = False
                 F.TimerDB.Interval = 100
                 F.TimerDB.Start()
                 Dim Fine As Date = Now.AddSeconds(10)
                 Do While F.TimerDB.Enabled And Now < Fine
                     Application.DoEvents()
                     System.Threading.Thread.Sleep(20)
                 Loop
                 F.TimerDB.Stop()
                 F.TimerDB.Interval = 1000
                 M_AtualizarDB.RespostaAtualizarDB = Nothing
                 M_AtualizarDB.Secondi60 = -1
                 Assert.True(F.MenuP_AtualizarResultados.Enabled)
                 Assert.Equal("Atualizar resultados", F.MenuP_AtualizarResultados.Text)
             End Sub)
    End Sub

    ' J32: the licence check against the stand-in is refused; the user stays a non-subscriber.
    <Fact>
    Public Sub VerificarUsuarioRecusadoPeloServidorDeLicenca()
        Dim Base As String = Nothing
        Dim P As Process = AvviaStandIn({RigaDraw(1, New Date(2020, 1, 4), 1)}, Base)
        Try
            ModuleGlobale.TipoUtente = "utente"
            Dim Risposta As String = Nothing
            Assert.False(Lotofacil.VerificaUtenteConexao(Base & "Conexao.asmx", "user1", Risposta))
            Assert.Equal("usuário não ativo", Risposta)
            Assert.Equal("utente", ModuleGlobale.TipoUtente)
        Finally
            Ferma(P)
        End Try
    End Sub

    ' J32: without the licence server the check fails too.
    <Fact>
    Public Sub VerificarUsuarioSemServidorFalha()
        Dim Risposta As String = Nothing
        Assert.False(Lotofacil.VerificaUtenteConexao("http://localhost:" & PortaLibera() & "/Conexao.asmx", "user1", Risposta))
        Assert.NotEqual("", Risposta)
    End Sub

    ' J33: "?" opens About with the user's name.
    <Fact>
    Public Sub HelpAbreSobreComOUsuario()
        SuUI(Sub()
                 ModuleGlobale.UserName = "maria"
                 Try
                     ConDialogo(Of About)(Sub() Principale.MenuP_Help.PerformClick(),
                                          Sub(F) Assert.Equal("maria", F.LabelUsuario.Text))
                 Finally
                     ModuleGlobale.UserName = Nothing
                 End Try
             End Sub)
    End Sub

End Class
