Imports System.Globalization
Imports System.IO
Imports TelriLix

''' <summary>
''' An instance of the stand-in server (stubs/StandInServer) of its own, on a free port, with a
''' draws file and an e-mail folder in a temp folder: draws 1 to 509 from 2001 on, 510 a year and
''' two days old, 511 and 512 inside the last year. Shared by the tests of ServicosWebTests,
''' stopped at their end.
''' </summary>
Public Class StandInServerFixture
    Implements IDisposable

    Public Const SorteiosVecchi As Integer = 510
    Public ReadOnly Cartella As String
    Public ReadOnly CartellaEmail As String
    Public ReadOnly Porta As Integer
    Public ReadOnly Righe As New List(Of String())
    Private ReadOnly Server As Process

    Public Sub New()
        Cartella = Path.Combine(Path.GetTempPath(), "TelriLixServicosWeb_" & Guid.NewGuid().ToString("N"))
        CartellaEmail = Path.Combine(Cartella, "email")
        Directory.CreateDirectory(CartellaEmail)

        ' Draw N: 15 consecutive numbers (mod 25) from N, dates three days apart from 2001 on.
        Dim Date0 As New Date(2001, 1, 1)
        For N As Integer = 1 To SorteiosVecchi + 2
            Dim D As Date = Date0.AddDays(N * 3)
            If N = SorteiosVecchi Then D = Now.AddYears(-1).AddDays(-2).Date
            If N = SorteiosVecchi + 1 Then D = Now.AddYears(-1).AddDays(2).Date
            If N = SorteiosVecchi + 2 Then D = Now.AddDays(-3).Date
            Dim Numeri As New List(Of Integer)
            For I As Integer = 0 To 14
                Numeri.Add((N + I) Mod 25 + 1)
            Next
            Numeri.Sort()
            Dim Campi As New List(Of String) From {N.ToString(), D.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)}
            Campi.AddRange(Numeri.Select(Function(X) X.ToString("00")))
            Righe.Add(Campi.ToArray())
        Next
        Dim FileSorteios As String = Path.Combine(Cartella, "sorteios.txt")
        File.WriteAllLines(FileSorteios, Righe.Select(Function(R) String.Join(";", R)))

        Porta = PortaLibera()
        Dim Info As New ProcessStartInfo("mono", """" & TrovaServer() & """ " & Porta & " """ & FileSorteios & """ """ & CartellaEmail & """")
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Info.RedirectStandardError = True
        Server = Process.Start(Info)
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()

        Dim Limite As Date = Now.AddSeconds(20)
        Do
            If Server.HasExited Then Throw New InvalidOperationException("StandInServer exited with code " & Server.ExitCode)
            Try
                Using C As New Net.WebClient
                    C.DownloadString(Url)
                End Using
                Exit Do
            Catch ex As Net.WebException
                If Now > Limite Then Throw New TimeoutException("StandInServer does not answer on " & Url)
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://localhost:" & Porta & "/WsLf.asmx"
        End Get
    End Property

    Public Shared Function PortaLibera() As Integer
        Dim L As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        L.Start()
        Dim P As Integer = CType(L.LocalEndpoint, Net.IPEndPoint).Port
        L.Stop()
        Return P
    End Function

    ''' <summary>
    ''' stubs/StandInServer/bin/Debug/net48/StandInServer.exe in the first folder above the test
    ''' dll that holds it.
    ''' </summary>
    Private Shared Function TrovaServer() As String
        Dim Dir As DirectoryInfo = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do While Dir IsNot Nothing
            Dim Exe As String = Path.Combine(Dir.FullName, "stubs", "StandInServer", "bin", "Debug", "net48", "StandInServer.exe")
            If File.Exists(Exe) Then Return Exe
            Dir = Dir.Parent
        Loop
        Throw New FileNotFoundException("StandInServer.exe not built (dotnet build stubs/StandInServer/StandInServer.vbproj)")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not Server.HasExited Then Server.Kill()
            Server.WaitForExit(5000)
        Catch
        End Try
        Server.Dispose()
        Try
            Directory.Delete(Cartella, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' The program's draws and error reports through the WSlf client against the stand-in
''' server. The user is a non-subscriber (TipoUtente is never "assinante").
''' </summary>
<Collection("ModuleGlobale")>
Public Class ServicosWebTests
    Implements IClassFixture(Of StandInServerFixture), IDisposable

    Private ReadOnly Fx As StandInServerFixture
    Private ReadOnly VecchiSorteios() As TipoSorteios = ModuleGlobale.Sorteios
    Private ReadOnly VecchioTipoUtente As String = ModuleGlobale.TipoUtente
    Private ReadOnly VecchioWebService As com.telmetec.www.WSlf = ModuleGlobale.WebService
    Private ReadOnly VecchioUserName As String = ModuleGlobale.UserName

    Public Sub New(ByVal Fx As StandInServerFixture)
        Me.Fx = Fx
        ModuleGlobale.Sorteios = Nothing
        ModuleGlobale.TipoUtente = ""
        ' The report goes to the service for every user but the developer's ("user1").
        ModuleGlobale.UserName = ""
        ModuleGlobale.WebService = Nothing
        ModuleGlobale.InizializzaWebService()
        ModuleGlobale.WebService.Url = Fx.Url
    End Sub

    ''' <summary>
    ''' Sub4 with a timer that closes (and records) the message box its error path shows, so a
    ''' failure ends the test instead of blocking it.
    ''' </summary>
    Private Function Sub4SenzaMessaggi() As Boolean
        Dim Messaggi As New List(Of String)
        Dim Tm As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Tm.Tick, Sub()
                                For Each F As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToList()
                                    If F.InvokeRequired OrElse Not F.Modal Then Continue For
                                    Messaggi.Add(F.Text)
                                    F.DialogResult = Windows.Forms.DialogResult.OK
                                Next
                            End Sub
        Tm.Start()
        Try
            Sub4SenzaMessaggi = ModuleGlobale.Sub4()
        Finally
            Tm.Stop()
            Tm.Dispose()
        End Try
        Assert.Empty(Messaggi)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ModuleGlobale.Sorteios = VecchiSorteios
        ModuleGlobale.TipoUtente = VecchioTipoUtente
        ModuleGlobale.WebService = VecchioWebService
        ModuleGlobale.UserName = VecchioUserName
    End Sub

    <Fact>
    Public Sub Sub4CaricaISorteiosDelServizioPaginaPerPagina()
        Assert.True(Sub4SenzaMessaggi())

        Dim S() As TipoSorteios = ModuleGlobale.Sorteios
        Assert.NotNull(S)
        Assert.Equal(StandInServerFixture.SorteiosVecchi, S.Length)
        Assert.Equal(Enumerable.Range(1, StandInServerFixture.SorteiosVecchi), S.Select(Function(X) X.Numero))
        ' First draw, last of the first page of 500, first of the second page.
        For Each N As Integer In {1, 500, 501}
            Dim Riga() As String = Fx.Righe(N - 1)
            Assert.Equal(Date.ParseExact(Riga(1), "dd/MM/yyyy", CultureInfo.InvariantCulture), S(N - 1).Data)
            Assert.Equal(Riga.Skip(2).Select(Function(X) CByte(X)).ToArray(), S(N - 1).Colonna)
        Next
    End Sub

    <Fact>
    Public Sub Sub4LasciaFuoriPerIlNonAbbonatoISorteiosDellUltimoAnno()
        Assert.True(Sub4SenzaMessaggi())

        Dim S() As TipoSorteios = ModuleGlobale.Sorteios
        Dim UnAnnoFa As Date = Now.AddYears(-1)
        ' The draw dated a year and two days ago is kept; those of the last year are not.
        Assert.Equal(StandInServerFixture.SorteiosVecchi, S.Last().Numero)
        Assert.All(S, Sub(X) Assert.True(X.Data < UnAnnoFa, "draw " & X.Numero & " of " & X.Data & " is inside the last year"))
        Assert.DoesNotContain(S, Function(X) X.Numero > StandInServerFixture.SorteiosVecchi)
    End Sub

    <Fact>
    Public Sub RapportoDiErroreArrivaAlServizioEConnessioneFalsaAPortaChiusa()
        ' Report sent: it lands in the stand-in's e-mail folder, with message and variables.
        Dim Prima() As String = Directory.GetFiles(Fx.CartellaEmail)
        Assert.True(ModuleGlobale.Connessione())
        ModuleGlobale.InviaEmailErrori(New InvalidOperationException("errore di prova H14"), "Var1=7&Var2=x")
        Dim Nuovi() As String = Directory.GetFiles(Fx.CartellaEmail).Except(Prima).ToArray()
        Assert.Single(Nuovi)
        Assert.EndsWith("_EmailErrore.txt", Nuovi(0))
        Dim Testo As String = File.ReadAllText(Nuovi(0))
        Assert.Contains("Msg: errore di prova H14", Testo)
        Assert.Contains("Var1=7<br />", Testo)
        Assert.Contains("Var2=x<br />", Testo)

        ' Closed port: no connection, the report is dropped without an error.
        ModuleGlobale.WebService.Url = "http://localhost:" & StandInServerFixture.PortaLibera() & "/WsLf.asmx"
        Assert.False(ModuleGlobale.Connessione())
        ModuleGlobale.InviaEmailErrori(New InvalidOperationException("non inviato"))
        Assert.Equal(Prima.Length + 1, Directory.GetFiles(Fx.CartellaEmail).Length)
    End Sub

End Class
