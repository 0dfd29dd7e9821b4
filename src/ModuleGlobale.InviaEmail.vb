' Builds diagnostic reports from exceptions, caller-supplied variables and machine details, then
' either shows them in the Errori form or sends them through WebService, depending on the machine
' and user name. Each sender first needs Connessione() to return True. The reports read the
' module-level UserName, TipoSistema and NomeSistemaLF, which callers must set beforehand.
' PrendeFileByte and PrendeFile read a text file up to a marker line, and the byte version
' supplies the attachment sent with error reports. Smaller helpers build TipoColonna values,
' format a number and check draw numbers against an enabled list.
Imports System.Management
Imports System.IO
Partial Module ModuleGlobale
    ''' <summary>
    ''' Written into the error reports as plain text; nothing in this module assigns it.
    ''' </summary>
    Public NomeSistemaLF As String
    ''' <summary>
    ''' Mapped through CambiaNomeSistema before it goes into any report.
    ''' </summary>
    Public TipoSistema As String
    ''' <summary>
    ''' Also compared to a fixed user name to decide whether a report is shown locally instead of
    ''' sent.
    ''' </summary>
    Public UserName As String
    ''' <summary>
    ''' Read by AssegnaNumeroSorteioBenete only while CbBeneteAttivo is True, and it must not be
    ''' Nothing then, or the ToArray call throws.
    ''' </summary>
    Public ListaSorteiosBenete As List(Of Integer)
    Public CbBeneteAttivo As Boolean
    ''' <summary>
    ''' Works like InviaEmailErrori, but er may be Nothing, in which case the message is empty. The
    ''' file at Path is attached as bytes, labelled with its name up to the first dot.
    ''' </summary>
    Public Sub InviaEmailErroriComFechamento(ByVal er As Exception, ByVal Var As String, ByVal Path As String)
        Try
            If Connessione() = False Then Exit Sub
            Dim Corpo As String = "<br />"
            ' A Nothing exception skips the stack trace and inner exception sections entirely.
            If IsNothing(er) = False Then
                Corpo &= "------------StackTrace------------<br />"
                Corpo &= er.StackTrace & "<br /><br />"
                Corpo &= "-----------InnerException-------------<br />"
                If IsNothing(er.InnerException) Then
                    Corpo &= "Nothing<br /><br />"
                Else
                    Corpo &= er.InnerException.ToString & "<br /><br />"
                End If
            End If
            Corpo &= "Versao: " & Application.ProductVersion & "<br />"
            Corpo &= "Usuario: " & UserName & "<br />"
            Corpo &= "TipoUsuario: " & TipoUtente & "<br />"
            Corpo &= "TipoSistema: " & CambiaNomeSistema(TipoSistema) & "<br />"
            ' Reading the OS name can be refused, and the report then says so instead of aborting.
            Try
                Corpo &= "OS: " & My.Computer.Info.OSFullName & "<br />"
            Catch ex As Exception
                Corpo &= "OS: Acesso negado <br />"
            End Try
            Corpo &= "NomeSistemaLF: " & NomeSistemaLF & "<br />"
            ' Var packs several lines separated by '&', so "a=1&b=2" yields the two lines a=1 and
            ' b=2.
            If Var <> "" Then
                Dim AllVar As String() = Var.Split("&")
                For Pos As Integer = 0 To AllVar.Length - 1
                    Corpo &= AllVar(Pos) & "<br />"
                Next
            End If
            ' On the listed machines or user, the report opens in the Errori dialog instead of
            ' being sent, and only if that form is not already created.
            If LCase(My.Computer.Name) = "dev-pc1" Or LCase(My.Computer.Name) = "dev-pc2" Or UserName = "user1" Then
                Errori.Erro = If(IsNothing(er), "", er.Message) & vbCrLf & Corpo
                If Not Errori.Created Then
                    Errori.ShowDialog()
                    Errori.Refresh()
                End If
            Else
                Dim filetosend As New FileInfo(Path)
                ' Keeps the file name up to the first dot, so "prova.v1.flt" gives "prova". A name
                ' with no dot makes IndexOf return -1, Remove then throws, and control drops into
                ' the Catch below.
                Dim nome As String = filetosend.Name.Remove(filetosend.Name.IndexOf("."))
                ' Returns Nothing when the file is missing, and that Nothing is passed on as the
                ' attachment.
                Dim AR As Byte() = PrendeFileByte(Path)
                WebService.Timeout = 20000
                WebService.EmailErroreComFechamentoNew(If(IsNothing(er), "", er.Message), Corpo, AR, nome, "lotofacil")
            End If
        Catch ex As Exception
            ' A failure while building or sending reports the new exception, with its own stack
            ' trace, not the original one.
            If LCase(My.Computer.Name) = "dev-pc1" Or LCase(My.Computer.Name) = "dev-pc2" Or UserName = "user1" Then
                Try
                    Errori.Erro = ex.Message & vbCrLf & ex.StackTrace
                    If Not Errori.Created Then
                        Errori.ShowDialog()
                        Errori.Refresh()
                    End If
                Catch ex1 As Exception
                    ' If the dialog itself fails, the error is sent by mail instead.
                    WebService.EmailErrore(ex1.Message, ex1.StackTrace)
                End Try
            Else
                WebService.Timeout = 20000
                WebService.EmailErrore(ex.Message, ex.StackTrace)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns the file text as one byte per character, with lines joined by CRLF, or Nothing if
    ''' the file does not exist. Reading stops at the first line equal, ignoring case, to
    ''' "combinaçoes", and a "0" is appended there: the lines "a", "Combinaçoes", "b" give "a",
    ''' CRLF, "Combinaçoes", CRLF, "0".
    ''' </summary>
    Public Function PrendeFileByte(ByVal Path As String) As Byte()
        Dim ar As Byte() = Nothing
        Dim Stringa As String = ""
        If File.Exists(Path) Then
            Dim SR As New StreamReader(Path)
            Try
                Do While SR.EndOfStream = False
                    Dim B As String = SR.ReadLine
                    Stringa &= B & vbCrLf
                    Dim B1 As String = LCase(B)
                    If B1 = "combinaçoes" Then
                        Stringa &= "0"
                        Exit Do
                    End If
                Loop
                ' An empty file gives an empty array, because ReDim to -1 makes zero elements.
                ReDim ar(Stringa.Length - 1)
                For Pos As Integer = 0 To Stringa.Length - 1
                    ' Asc gives a code-page value, and a value above 255 does not fit a Byte. That
                    ' throws, and the silent Catch returns the array only as far as it was filled.
                    ar(Pos) = Asc(Stringa(Pos))
                Next
            Catch ex As Exception
            Finally
                SR.Close()
            End Try

        End If
        Return ar
    End Function
    ''' <summary>
    ''' Uses the same reading rule as PrendeFileByte but returns the text. Failures return a message
    ''' containing the path instead of throwing, so the result is always a string.
    ''' </summary>
    Public Function PrendeFile(ByVal Path As String) As String
        Dim Stringa As String = ""
        If File.Exists(Path) Then
            Dim SR As New StreamReader(Path)
            Try
                Do While SR.EndOfStream = False
                    Dim B As String = SR.ReadLine
                    Stringa &= B & vbCrLf
                    Dim B1 As String = LCase(B)
                    If B1 = "combinaçoes" Then
                        Stringa &= "0"
                        Exit Do
                    End If
                Loop
            Catch ex As Exception
                Stringa = "erro ao carregar o arquivo. Path=" & Path
            Finally
                SR.Close()
            End Try
        Else
            Stringa = "O file não existe. Path=" & Path
        End If
        Return Stringa
    End Function
    ''' <summary>
    ''' Sends a free-form message with the same header fields. The Connessione check sits outside
    ''' the Try, and every other failure is dropped silently.
    ''' </summary>
    Public Sub InviaEmailMsg(ByVal Msg As String, ByVal var As String)
        If Connessione() = False Then Exit Sub
        Try
            Dim Corpo As String = "<br />"
            Corpo &= "Versao: " & Application.ProductVersion & "<br />"
            Corpo &= "Usuario: " & UserName & "<br />"
            Corpo &= "TipoUsuario: " & TipoUtente & "<br />"
            Corpo &= "TipoSistema: " & CambiaNomeSistema(TipoSistema) & "<br />"
            Corpo &= "OS: " & My.Computer.Info.OSFullName & "<br /><br />"
            If var <> "" Then
                Dim AllVar As String() = var.Split("&")
                For Pos As Integer = 0 To AllVar.Length - 1
                    Corpo &= AllVar(Pos) & "<br />"
                Next
            End If
            Corpo &= "<br />"
            Corpo &= Msg
            WebService.Timeout = 20000
            WebService.EmailMsg(Corpo)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' er is read without a check, so passing Nothing throws at once, and the Catch reports that
    ''' exception instead.
    ''' </summary>
    Public Sub InviaEmailErrori(ByVal er As Exception, Optional ByVal Var As String = "", Optional ByVal VediVarFechamento As Boolean = False)
        Try
            If Connessione() = False Then Exit Sub
            Dim Corpo As String = "<br />"
            Corpo &= "------------StackTrace------------<br />"
            Corpo &= er.StackTrace & "<br /><br />"
            Corpo &= "-----------InnerException-------------<br />"
            If IsNothing(er.InnerException) Then
                Corpo &= "Nothing<br /><br />"
            Else
                Corpo &= er.InnerException.ToString & "<br /><br />"
            End If
            Corpo &= "Versao: " & Application.ProductVersion & "<br />"
            Corpo &= "Usuario: " & UserName & "<br />"
            Corpo &= "TipoUsuario: " & TipoUtente & "<br />"
            Corpo &= "TipoSistema: " & CambiaNomeSistema(TipoSistema) & "<br />"
            Try
                Corpo &= "OS: " & My.Computer.Info.OSFullName & "<br />"
            Catch ex As Exception
                Corpo &= "OS: Acesso negado <br />"
            End Try
            Corpo &= "NomeSistemaLF: " & NomeSistemaLF & "<br />"
            ' Screen details are best effort: an error here is noted in the report and building
            ' continues.
            Try
                Dim Alls As Screen() = Screen.AllScreens
                Corpo &= "Alls.Length=" & Alls.Length & "<br />"
                For Pos As Integer = 0 To Alls.Length - 1
                    Corpo &= "Screen(" & Pos & ").WorkingArea.Width=" & Alls(Pos).WorkingArea.Width & _
                             "<br />Screen(" & Pos & ").WorkingArea.Height=" & Alls(Pos).WorkingArea.Height & _
                             "<br />AllS(" & Pos & ").DeviceName=" & Alls(Pos).DeviceName & _
                             "<br />AllS(" & Pos & ").BitsPerPixel=" & Alls(Pos).BitsPerPixel & "<br />"
                Next
            Catch ex As Exception
                Corpo &= "Screen: " & ex.Message & "<br />"
            End Try
            If Var <> "" Then
                Dim AllVar As String() = Var.Split("&")
                For Pos As Integer = 0 To AllVar.Length - 1
                    Corpo &= AllVar(Pos) & "<br />"
                Next
            End If
            ' Adds the Fechamento() output under a heading, except on one listed machine, where
            ' only the heading is added.
            If VediVarFechamento = True Then
                Corpo &= ChrBR("")
                Corpo &= ChrBR("Fechamento, salvar file.flt")
                If LCase(My.Computer.Name) <> "dev-pc2" Then Corpo += Fechamento()
            End If
            ' Only one machine name and the user name open the dialog here, a narrower set than in
            ' InviaEmailErroriComFechamento.
            If LCase(My.Computer.Name) = "dev-pc2" Or UserName = "user1" Then
                Errori.Erro = er.Message & vbCrLf & Corpo
                If Not Errori.Created Then
                    Errori.ShowDialog()
                    Errori.Refresh()
                End If
            Else
                WebService.Timeout = 20000
                WebService.EmailErrore(er.Message, Corpo)
            End If
        Catch ex As Exception
            If LCase(My.Computer.Name) = "dev-pc2" Or UserName = "user1" Then
                Try
                    Errori.Erro = ex.Message & vbCrLf & ex.StackTrace
                    If Not Errori.Created Then
                        Errori.ShowDialog()
                        Errori.Refresh()
                    End If
                Catch ex1 As Exception
                    WebService.EmailErrore(ex1.Message, ex1.StackTrace)
                End Try
            Else
                WebService.Timeout = 20000
                WebService.EmailErrore(ex.Message, ex.StackTrace)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The comparison is trimmed and case-insensitive, so " Utente " gives "usuario". Any other
    ''' value, including an empty one, gives "exemplo".
    ''' </summary>
    Public Function CambiaNomeSistema(ByVal S As String) As String
        If Trim(LCase(S)) = "utente" Then
            Return "usuario"
        Else
            Return "exemplo"
        End If
    End Function
    ''' <summary>
    ''' The handler binds to sender late, so sender must expose Name. MousePosition gives the
    ''' cursor's screen position, which is passed to Help before the form opens modally.
    ''' </summary>
    Public Sub CaricaFormHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Help
            .Controllo = sender.Name
            .X = sender.MousePosition.X
            .Y = sender.MousePosition.Y
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' The counter is a Byte, so Ar must hold 1 to 256 items. An empty array makes the bound -1,
    ''' and a longer array overflows the counter.
    ''' </summary>
    Public Function AddColonnaExeclList(ByVal Ar As Byte()) As TipoColonna
        Dim MyClipB As New TipoColonna
        ReDim MyClipB.Colonna(Ar.Length - 1)
        For Pos As Byte = 0 To Ar.Length - 1
            MyClipB.Colonna(Pos) = Ar(Pos)
        Next
        Return MyClipB
    End Function
    Public Function AddColonnaExeclListString(ByVal Ar As String()) As TipoColonna
        Dim MyClipB As New TipoColonna
        ReDim MyClipB.Colonna(Ar.Length - 1)
        For Pos As Byte = 0 To Ar.Length - 1
            ' Val reads each string's leading number, so "7" gives 7 and "x" gives 0. After
            ' sorting, {"12","3","x"} becomes 0, 3, 12.
            MyClipB.Colonna(Pos) = Val(Ar(Pos))
        Next
        Array.Sort(MyClipB.Colonna)
        Return MyClipB
    End Function
    Public Function Scrive00(ByVal Inc As Byte) As String
        ' 100 is written as "00", while other values use plain Format, so 7 gives "7", not "07".
        If Inc = 100 Then Return "00" Else Return Format(Inc)
    End Function


    ''' <summary>
    ''' Returns True for every N while the feature is off, and otherwise only for numbers in
    ''' ListaSorteiosBenete. The list is copied to an array on each call.
    ''' </summary>
    Public Function AssegnaNumeroSorteioBenete(ByVal N As Integer) As Boolean
        If CbBeneteAttivo = False Then Return True
        If Array.IndexOf(ListaSorteiosBenete.ToArray, N) <> -1 Then Return True
        Return False
    End Function
End Module
