' StandInServer: a local stand-in for the three SOAP services TelriLix calls (WsLf.asmx, Sorteios.asmx,
' Conexao.asmx). It is NOT the real server: it answers SOAP 1.1 on http://localhost:<porta>/ with
' made-up draws read from a plain-text file (stubs/sorteios.txt), writes the e-mail reports to a
' folder instead of mailing them, and, as licence-server stand-in, always refuses Conexao's
' ConexaoAtiva / AtivaPrograma.
' Start: mono StandInServer.exe [porta] [file dei sorteios] [cartella email]
'   (defaults from StandInServer.exe.config: Porta 8089, sorteios.txt beside the exe, folder "email").
' Stop: kill its process.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module Program

    Const NsSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const NsWslf As String = "http://wslf.example/"
    Const NsSorteios As String = "http://sorteios.example/"
    Const NsConexao As String = "http://conexaotelmetec.com/"
    Const NsTipi As String = "http://telmetec2.com/"

    ' Name of the draws-database updater zip: characters 12-15 hold its version.
    Const FileZipUpdateDB As String = "UpdateDB_v_1000.zip"

    Private Structure TipoEstrazione
        Dim Numero As Integer
        Dim Data As String
        Dim Numeri() As String
    End Structure

    Private Estrazioni As New List(Of TipoEstrazione)
    Private CartellaEmail As String
    Private ReadOnly Blocco As New Object

    Function Main(ByVal args() As String) As Integer
        Dim CartellaExe As String = AppDomain.CurrentDomain.BaseDirectory
        Dim Porta As String = Impostazione("Porta", "8089")
        Dim FileSorteios As String = Impostazione("FileSorteios", "sorteios.txt")
        CartellaEmail = Impostazione("CartellaEmail", "email")
        If args.Length > 0 Then Porta = args(0)
        If args.Length > 1 Then FileSorteios = args(1)
        If args.Length > 2 Then CartellaEmail = args(2)
        If Not Path.IsPathRooted(FileSorteios) And Not File.Exists(FileSorteios) Then FileSorteios = Path.Combine(CartellaExe, FileSorteios)
        If Not Path.IsPathRooted(CartellaEmail) And args.Length <= 2 Then CartellaEmail = Path.Combine(CartellaExe, CartellaEmail)

        Try
            CaricaEstrazioni(FileSorteios)
        Catch ex As Exception
            Console.Error.WriteLine("StandInServer: cannot read draws file " & FileSorteios & ": " & ex.Message)
            Return 2
        End Try
        Directory.CreateDirectory(CartellaEmail)

        Dim Ascoltatore As New HttpListener
        Ascoltatore.Prefixes.Add("http://localhost:" & Porta & "/")
        Try
            Ascoltatore.Start()
        Catch ex As Exception
            Console.Error.WriteLine("StandInServer: cannot listen on port " & Porta & ": " & ex.Message)
            Return 3
        End Try
        Console.WriteLine("StandInServer listening on http://localhost:" & Porta & "/ (WsLf.asmx, Sorteios.asmx, Conexao.asmx); " &
                          Estrazioni.Count & " draws from " & FileSorteios & "; e-mails to " & CartellaEmail)
        Do
            Dim Contesto As HttpListenerContext = Ascoltatore.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Rispondi, Contesto)
        Loop
    End Function

    Private Function Impostazione(ByVal Nome As String, ByVal Predefinito As String) As String
        Dim V As String = Configuration.ConfigurationManager.AppSettings(Nome)
        If String.IsNullOrEmpty(V) Then Return Predefinito
        Return V
    End Function

    ' Draws file: one draw a line, "number;dd/MM/yyyy;n1;...;n15"; empty lines and lines starting
    ' with ' are skipped.
    Private Sub CaricaEstrazioni(ByVal Percorso As String)
        For Each Riga As String In File.ReadAllLines(Percorso)
            Riga = Riga.Trim()
            If Riga = "" OrElse Riga.StartsWith("'") Then Continue For
            Dim Campi() As String = Riga.Split(";"c)
            If Campi.Length <> 17 Then Throw New FormatException("line needs 17 fields: " & Riga)
            Dim E As New TipoEstrazione
            E.Numero = Integer.Parse(Campi(0).Trim())
            E.Data = Campi(1).Trim()
            ReDim E.Numeri(14)
            For I As Integer = 0 To 14
                E.Numeri(I) = Campi(I + 2).Trim()
            Next
            Estrazioni.Add(E)
        Next
    End Sub

    Private Function Record(ByVal E As TipoEstrazione) As String
        Return E.Numero & "&" & E.Data & "&" & String.Join("&", E.Numeri)
    End Function

    Private Sub Rispondi(ByVal Stato As Object)
        Dim Contesto As HttpListenerContext = CType(Stato, HttpListenerContext)
        Try
            Dim Servizio As String = Contesto.Request.Url.AbsolutePath.Trim("/"c).ToLowerInvariant()
            If Contesto.Request.HttpMethod <> "POST" Then
                ' A GET on a service address shows that it answers.
                Scrivi(Contesto, 200, "text/html; charset=utf-8", "<html><body>StandInServer: " & Servizio & "</body></html>")
                Return
            End If
            Dim Corpo As String
            Using Lettore As New StreamReader(Contesto.Request.InputStream, Encoding.UTF8)
                Corpo = Lettore.ReadToEnd()
            End Using
            Dim Doc As New XmlDocument
            Doc.LoadXml(Corpo)
            Dim Ns As New XmlNamespaceManager(Doc.NameTable)
            Ns.AddNamespace("soap", NsSoap)
            Dim Operazione As XmlElement = Nothing
            For Each N As XmlNode In Doc.SelectSingleNode("/soap:Envelope/soap:Body", Ns).ChildNodes
                If TypeOf N Is XmlElement Then Operazione = CType(N, XmlElement) : Exit For
            Next
            If Operazione Is Nothing Then Throw New ArgumentException("empty SOAP body")
            Dim Parametri As New Dictionary(Of String, XmlElement)(StringComparer.OrdinalIgnoreCase)
            For Each N As XmlNode In Operazione.ChildNodes
                If TypeOf N Is XmlElement Then Parametri(N.LocalName) = CType(N, XmlElement)
            Next
            Dim Ris As String
            Select Case Servizio
                Case "wslf.asmx"
                    Ris = OperazioneWslf(Operazione.LocalName, Parametri)
                    Scrivi(Contesto, 200, "text/xml; charset=utf-8", Busta(Operazione.LocalName, NsWslf, Ris))
                Case "sorteios.asmx"
                    Ris = OperazioneSorteios(Operazione.LocalName, Parametri)
                    Scrivi(Contesto, 200, "text/xml; charset=utf-8", Busta(Operazione.LocalName, NsSorteios, Ris))
                Case "conexao.asmx"
                    Ris = OperazioneConexao(Operazione.LocalName, Parametri)
                    Scrivi(Contesto, 200, "text/xml; charset=utf-8", Busta(Operazione.LocalName, NsConexao, Ris))
                Case Else
                    Scrivi(Contesto, 404, "text/plain", "no such service: " & Servizio)
            End Select
        Catch ex As Exception
            Try
                Scrivi(Contesto, 500, "text/xml; charset=utf-8",
                       "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & NsSoap & """><soap:Body><soap:Fault>" &
                       "<faultcode>soap:Server</faultcode><faultstring>" & Esc(ex.Message) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>")
            Catch
            End Try
        End Try
    End Sub

    ' Ris is the XML inside <OpResult>; Nothing means a void operation (empty response element).
    Private Function Busta(ByVal Op As String, ByVal Ns As String, ByVal Ris As String) As String
        Dim Interno As String = If(Ris Is Nothing, "", "<" & Op & "Result>" & Ris & "</" & Op & "Result>")
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & NsSoap & """ xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" &
               "<soap:Body><" & Op & "Response xmlns=""" & Ns & """>" & Interno & "</" & Op & "Response></soap:Body></soap:Envelope>"
    End Function

    Private Sub Scrivi(ByVal Contesto As HttpListenerContext, ByVal Codice As Integer, ByVal Tipo As String, ByVal Testo As String)
        Dim B() As Byte = Encoding.UTF8.GetBytes(Testo)
        Contesto.Response.StatusCode = Codice
        Contesto.Response.ContentType = Tipo
        Contesto.Response.ContentLength64 = B.Length
        Contesto.Response.OutputStream.Write(B, 0, B.Length)
        Contesto.Response.OutputStream.Close()
    End Sub

    Private Function Esc(ByVal S As String) As String
        If S Is Nothing Then Return ""
        Return Security.SecurityElement.Escape(S)
    End Function

    Private Function Par(ByVal P As Dictionary(Of String, XmlElement), ByVal Nome As String) As String
        If P.ContainsKey(Nome) Then Return P(Nome).InnerText
        Return ""
    End Function

    Private Function ParArray(ByVal P As Dictionary(Of String, XmlElement), ByVal Nome As String) As List(Of String)
        Dim L As New List(Of String)
        If P.ContainsKey(Nome) Then
            For Each N As XmlNode In P(Nome).ChildNodes
                If TypeOf N Is XmlElement Then L.Add(N.InnerText)
            Next
        End If
        Return L
    End Function

    ' ---- WsLf.asmx ----
    Private Function OperazioneWslf(ByVal Op As String, ByVal P As Dictionary(Of String, XmlElement)) As String
        Select Case Op
            Case "CaricaRisultatiLotofacilMinMax"
                ' The draws numbered Ini..Fin joined by "#", or FIM once Ini is past the last draw.
                Dim Ini As Integer = Integer.Parse(Par(P, "Ini"))
                Dim Fin As Integer = Integer.Parse(Par(P, "Fin"))
                Dim Pagina As New List(Of String)
                Dim Ultimo As Integer = 0
                For Each E As TipoEstrazione In Estrazioni
                    If E.Numero > Ultimo Then Ultimo = E.Numero
                    If E.Numero >= Ini And E.Numero <= Fin Then Pagina.Add(Record(E))
                Next
                If Ini > Ultimo Then Return "FIM"
                Return Esc(String.Join("#", Pagina) & "#")
            Case "CaricaRisultatiLotofacil2"
                ' The whole history after draw number Da, each record followed by "#".
                Dim Da As Integer = 0
                Integer.TryParse(Par(P, "Da"), Da)
                Dim Sb As New StringBuilder
                For Each E As TipoEstrazione In Estrazioni
                    If E.Numero > Da Then Sb.Append(Record(E)).Append("#")
                Next
                Return Esc(Sb.ToString())
            Case "FileZipUpdateDB"
                Return Esc(FileZipUpdateDB)
            Case "EmailErrore"
                Return Esc(SalvaEmail(Op, "Msg: " & Par(P, "Msg") & vbCrLf & vbCrLf & Par(P, "Corpo"), Nothing, Nothing))
            Case "EmailErroreComFechamentoNew"
                Dim Allegato() As Byte = Nothing
                If Par(P, "File") <> "" Then Allegato = Convert.FromBase64String(Par(P, "File"))
                Return Esc(SalvaEmail(Op, "Jogo: " & Par(P, "Jogo") & vbCrLf & "Msg: " & Par(P, "Msg") & vbCrLf & vbCrLf & Par(P, "Corpo"),
                                      Allegato, Par(P, "NomeFile")))
            Case "EmailMsg"
                Return Esc(SalvaEmail(Op, Par(P, "Corpo"), Nothing, Nothing))
        End Select
        Throw New NotSupportedException("WsLf: unknown operation " & Op)
    End Function

    ' Writes one report to the e-mail folder: <time>_<operation>.txt, and its attachment beside it.
    Private Function SalvaEmail(ByVal Op As String, ByVal Testo As String, ByVal Allegato() As Byte, ByVal NomeAllegato As String) As String
        SyncLock Blocco
            Dim Base As String = Path.Combine(CartellaEmail, DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & "_" & Op)
            File.WriteAllText(Base & ".txt", Testo, Encoding.UTF8)
            If Allegato IsNot Nothing Then
                Dim Nome As String = If(String.IsNullOrEmpty(NomeAllegato), "allegato", NomeAllegato)
                For Each C As Char In Path.GetInvalidFileNameChars()
                    Nome = Nome.Replace(C, "_"c)
                Next
                File.WriteAllBytes(Base & "_" & Nome & ".flt", Allegato)
            End If
        End SyncLock
        Return "ok"
    End Function

    ' ---- Sorteios.asmx ----
    Private Function OperazioneSorteios(ByVal Op As String, ByVal P As Dictionary(Of String, XmlElement)) As String
        Select Case Op
            Case "AtualizarDatabaseDaAplicativoOuForm"
                ' "form": update through the form (the UpdateDB.exe "aplicativo" is Windows-only).
                Return "form"
            Case "StringJogo", "StringJogo2"
                Return Esc(UnisciGiochi(ParArray(P, "S")))
            Case "StringJogoProgrammi", "StringJogo2B"
                Return Esc(Par(P, "Jogo") & ":" & UnisciGiochi(ParArray(P, "S")))
            Case "StringJogoAndroid", "StringJogoAndroidTest"
                Return Esc(UnisciGiochi(New List(Of String)(Par(P, "Stringa").Split(New Char() {"#"c, "|"c}, StringSplitOptions.RemoveEmptyEntries))))
            Case "ProvaAndroid"
                Return Esc(Par(P, "Stringa"))
            Case "EmailMsg"
                Return Esc(SalvaEmail("Sorteios_EmailMsg", Par(P, "Msg"), Nothing, Nothing))
            Case "InviaEmailCarrinhoComApostas"
                SalvaEmail(Op, Par(P, "S"), Nothing, Nothing)
                Return Nothing
            Case "TagCarringoLotofacil", "TagCarringoLotofacilComUser"
                Return Carrinho("Lotofacil", "Lotofácil")
            Case "TagCarringoLotomania", "TagCarringoLotomaniaComUser", "TagCarringoLotomaniaComUser2019"
                Return Carrinho("Lotomania", "Lotomania")
            Case "TagCarringoMegasena", "TagCarringoMegasenaComUser"
                Return Carrinho("Megasena", "Mega-Sena")
            Case "TagCarringoDuplasenaComUser"
                Return Carrinho("Duplasena", "Dupla Sena")
            Case "TagCarringoQuinaComUser"
                Return Carrinho("Quina", "Quina")
            Case "TagCarringoLoteca", "TagCarringoLotecaComUser"
                Return Carrinho("Loteca", "Loteca")
            Case "TagSeparatoriGiochi"
                Return "<SeparatoreGiochi xmlns=""" & NsTipi & """>#</SeparatoreGiochi><SeparatoreNumeri xmlns=""" & NsTipi & """>-</SeparatoreNumeri>" &
                       "<NomeJogo xmlns=""" & NsTipi & """>lotofacil</NomeJogo>"
            Case "TagAtualLotogol", "TagProssimoLotogol", "TagAtualLoteca", "TagProssimoLoteca"
                ' No scraping settings: an empty object, every member Nothing.
                Return ""
        End Select
        Throw New NotSupportedException("Sorteios: unknown operation " & Op)
    End Function

    ' Each game (numbers split by space, tab, comma, ';' or '-') as two-digit numbers joined by "-",
    ' the games joined by "#".
    Private Function UnisciGiochi(ByVal Giochi As List(Of String)) As String
        Dim Out As New List(Of String)
        For Each G As String In Giochi
            Dim Numeri As New List(Of String)
            For Each N As String In G.Split(New Char() {" "c, vbTab(0), ","c, ";"c, "-"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim V As Integer
                If Integer.TryParse(N, V) Then Numeri.Add(V.ToString("00")) Else Numeri.Add(N)
            Next
            Out.Add(String.Join("-", Numeri))
        Next
        Return String.Join("#", Out)
    End Function

    ' The cart settings object of one game (TipoCarrinho*): game name, heading and made-up ids.
    Private Function Carrinho(ByVal Nome As String, ByVal Titolo As String) As String
        Dim Campi As String()() = {
            New String() {"NomeJogo", Nome.ToLowerInvariant()},
            New String() {"H1NomeJogo", Titolo},
            New String() {"ClassName", "numero-" & Nome.ToLowerInvariant()},
            New String() {"Hidden", "hidden"},
            New String() {"Displayblock", "display: block;"},
            New String() {"Colocarnocarrinho", "colocarnocarrinho"},
            New String() {"Navigate", "http://localhost/carrinho/" & Nome.ToLowerInvariant()}}
        Dim Sb As New StringBuilder
        For Each C As String() In Campi
            Sb.Append("<" & C(0) & " xmlns=""" & NsTipi & """>" & Esc(C(1)) & "</" & C(0) & ">")
        Next
        Return Sb.ToString()
    End Function

    ' ---- Conexao.asmx (licence server stand-in: always refuses) ----
    Private Function OperazioneConexao(ByVal Op As String, ByVal P As Dictionary(Of String, XmlElement)) As String
        Select Case Op
            Case "ConexaoAtiva"
                Return "false"
            Case "AtivaPrograma"
                Return Esc("erro: programa não ativado")
            Case "HelloWorld"
                Return "Hello World"
        End Select
        Throw New NotSupportedException("Conexao: unknown operation " & Op)
    End Function

End Module
