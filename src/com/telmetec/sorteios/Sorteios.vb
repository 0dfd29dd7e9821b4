Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
    
    ''' <summary>
    ''' SOAP client for the SorteiosSoap binding. Every operation below has a blocking method that
    ''' calls Invoke, two Async overloads that call InvokeAsync, and a private callback that raises
    ''' a typed completed event. The base class finds the client method from the name string passed
    ''' to Invoke. That string, the VB method name and the action URI in the attribute must
    ''' therefore change together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SorteiosSoap", [Namespace]:="http://sorteios.example/")>  _
    Public Class Sorteios
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion delegate per operation. Each is created on the first Async call of
        ''' its operation and reused for every later call. All pending calls of one operation report
        ''' through the same callback and are told apart only by their userState.
        ''' </summary>
        Private AtualizarDatabaseDaAplicativoOuFormOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by StringJogoAsync. It stays Nothing until the first such call on this
        ''' instance, then points at OnStringJogoOperationCompleted for the rest of the object's
        ''' life.
        ''' </summary>
        Private StringJogoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled by the four-argument StringJogoProgrammiAsync. The blocking StringJogoProgrammi
        ''' never reads it, so an object used only through blocking calls leaves every delegate
        ''' field in this block as Nothing.
        ''' </summary>
        Private StringJogoProgrammiOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its target raises plain AsyncCompletedEventArgs rather than a typed args class, because
        ''' InviaEmailCarrinhoComApostas returns no value.
        ''' </summary>
        Private InviaEmailCarrinhoComApostasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The ComUser and parameterless forms of each game call keep separate delegates.
        ''' Completions of TagCarringoLotecaComUserAsync therefore reach only
        ''' TagCarringoLotecaComUserCompleted and never TagCarringoLotecaCompleted, even though both
        ''' return TipoCarrinhoLoteca.
        ''' </summary>
        Private TagCarringoLotecaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotecaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotofacilComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotofacilOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotomaniaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotomaniaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from the two other Lotomania delegates because its callback builds
        ''' TagCarringoLotomaniaComUser2019CompletedEventArgs, a different args type.
        ''' </summary>
        Private TagCarringoLotomaniaComUser2019OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoMegasenaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoMegasenaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoDuplasenaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoQuinaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagSeparatoriGiochiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagAtualLotogolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagProssimoLotogolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagAtualLotecaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagProssimoLotecaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EmailMsgOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ProvaAndroidOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StringJogoAndroidTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StringJogoAndroidOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' StringJogo2 has the same parameter as StringJogo but its own delegate and event.
        ''' Handlers attached to StringJogoCompleted never see StringJogo2Async results.
        ''' </summary>
        Private StringJogo2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from StringJogoProgrammiOperationCompleted for the same reason, although
        ''' StringJogo2B takes the same three parameters in the same order.
        ''' </summary>
        Private StringJogo2BOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the starting address
        ''' was not local. While it is false, moving Url from a local address to a remote one turns
        ''' default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings and makes the first credentials decision.
        ''' </summary>
        Public Sub New()
            ' Base construction must come first. The next statement already runs the shadowing Url
            ' setter, which reads MyBase.Url and useDefaultCredentialsSetExplicitly. At that point
            ' the flag still holds its Boolean default of False.
            MyBase.New
            ' This goes through the shadowing Url setter below, so the credential rule applies
            ' from the first address on.
            Me.Url = My.MySettings.Default.G_Lotofacil2_com_telmetec_sorteios_Sorteios
            ' Local means host "localhost" with a port of 1024 or more, as tested in
            ' IsLocalFileSystemWebService. Only then are the current Windows credentials switched
            ' on by default.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowing property also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect. The next statement
                ' resets it, so these two lines must stay in this order. Swapped, the flag would
                ' end True and later Url changes would never clear the credentials.
                Me.UseDefaultCredentials = true
                ' False here lets a later move to a remote Url switch the credentials off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting address is marked as explicit, so the Url setter never touches
                ' UseDefaultCredentials for this instance. It keeps the base default unless the
                ' caller sets it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides, so the credential rule runs only when Url is set through
        ''' a reference typed as Sorteios. Setting it through a SoapHttpClientProtocol or
        ''' WebClientProtocol reference writes the base value directly and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads pass straight through to the base. Only writes add the credential rule.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current address is local, the caller never chose
                ' credentials, and the new address is not local. Example: built with a localhost
                ' address on port 8080, then assigned a remote host on port 80, the tests give
                ' True, True, True and credentials go off. Assigning a second localhost address on
                ' port 5000 instead fails the third test and leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the flag stays false. Going through the shadowing
                    ' property would mark the choice as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The store follows the check, so the check sees the old address in MyBase.Url and
                ' the new one in value. If the store came first, both tests would read the new
                ' address and the first and third tests could never both be true.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Shadows rule as Url: only assignments through a Sorteios reference set the explicit
        ''' flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value. The explicit flag affects only later Url writes, never
                ' what this getter returns.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Writing MyBase rather than Me keeps this setter from calling itself.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, counts as the caller's choice. From
                ' then on, Url changes leave credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per finished Async call of the matching operation. Handlers run on the
        ''' synchronization context captured when the call started. In Windows Forms that is the UI
        ''' thread if the call began there.
        ''' </summary>
        Public Event AtualizarDatabaseDaAplicativoOuFormCompleted As AtualizarDatabaseDaAplicativoOuFormCompletedEventHandler
        
        ''' <summary>
        ''' Only StringJogoAsync calls raise this. The blocking StringJogo returns its result
        ''' directly and raises no event.
        ''' </summary>
        Public Event StringJogoCompleted As StringJogoCompletedEventHandler
        
        Public Event StringJogoProgrammiCompleted As StringJogoProgrammiCompletedEventHandler
        
        ''' <summary>
        ''' Handlers get Error, Cancelled and UserState but no result, because the callback for this
        ''' operation raises AsyncCompletedEventArgs.
        ''' </summary>
        Public Event InviaEmailCarrinhoComApostasCompleted As InviaEmailCarrinhoComApostasCompletedEventHandler
        
        ''' <summary>
        ''' Separate from TagCarringoLotecaCompleted although both operations return
        ''' TipoCarrinhoLoteca. Attach to the event that matches the Async method actually started.
        ''' </summary>
        Public Event TagCarringoLotecaComUserCompleted As TagCarringoLotecaComUserCompletedEventHandler
        
        Public Event TagCarringoLotecaCompleted As TagCarringoLotecaCompletedEventHandler
        
        Public Event TagCarringoLotofacilComUserCompleted As TagCarringoLotofacilComUserCompletedEventHandler
        
        Public Event TagCarringoLotofacilCompleted As TagCarringoLotofacilCompletedEventHandler
        
        Public Event TagCarringoLotomaniaComUserCompleted As TagCarringoLotomaniaComUserCompletedEventHandler
        
        Public Event TagCarringoLotomaniaCompleted As TagCarringoLotomaniaCompletedEventHandler
        
        ''' <summary>
        ''' Raised from OnTagCarringoLotomaniaComUser2019OperationCompleted with its own args type.
        ''' It is never raised by the other two Lotomania Async methods.
        ''' </summary>
        Public Event TagCarringoLotomaniaComUser2019Completed As TagCarringoLotomaniaComUser2019CompletedEventHandler
        
        Public Event TagCarringoMegasenaComUserCompleted As TagCarringoMegasenaComUserCompletedEventHandler
        
        Public Event TagCarringoMegasenaCompleted As TagCarringoMegasenaCompletedEventHandler
        
        ''' <summary>
        ''' Duplasena and Quina have only ComUser events, matching the methods this class declares
        ''' for them.
        ''' </summary>
        Public Event TagCarringoDuplasenaComUserCompleted As TagCarringoDuplasenaComUserCompletedEventHandler
        
        Public Event TagCarringoQuinaComUserCompleted As TagCarringoQuinaComUserCompletedEventHandler
        
        Public Event TagSeparatoriGiochiCompleted As TagSeparatoriGiochiCompletedEventHandler
        
        Public Event TagAtualLotogolCompleted As TagAtualLotogolCompletedEventHandler
        
        Public Event TagProssimoLotogolCompleted As TagProssimoLotogolCompletedEventHandler
        
        Public Event TagAtualLotecaCompleted As TagAtualLotecaCompletedEventHandler
        
        Public Event TagProssimoLotecaCompleted As TagProssimoLotecaCompletedEventHandler
        
        Public Event EmailMsgCompleted As EmailMsgCompletedEventHandler
        
        Public Event ProvaAndroidCompleted As ProvaAndroidCompletedEventHandler
        
        Public Event StringJogoAndroidTestCompleted As StringJogoAndroidTestCompletedEventHandler
        
        Public Event StringJogoAndroidCompleted As StringJogoAndroidCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for StringJogo2Async, never for StringJogoAsync, even though both take the
        ''' same string array.
        ''' </summary>
        Public Event StringJogo2Completed As StringJogo2CompletedEventHandler
        
        ''' <summary>
        ''' Raised only for StringJogo2BAsync, never for StringJogoProgrammiAsync.
        ''' </summary>
        Public Event StringJogo2BCompleted As StringJogo2BCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped. The request body is one element named after the operation,
        ''' with one child element per parameter, named exactly like the VB parameter. Renaming
        ''' Username, Jogo or Vars changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/AtualizarDatabaseDaAplicativoOuForm", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtualizarDatabaseDaAplicativoOuForm(ByVal Username As String, ByVal Jogo As String, ByVal Vars As String) As String
            ' Values are matched to parameters by position, and results(0) holds the return value.
            ' A SOAP fault is thrown as SoapException and a transport failure as WebException, so
            ' nothing is returned on failure.
            Dim results() As Object = Me.Invoke("AtualizarDatabaseDaAplicativoOuForm", New Object() {Username, Jogo, Vars})
            ' With Option Strict Off this is a runtime conversion. When results(0) is Nothing,
            ' CType yields Nothing and the function returns Nothing instead of throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without userState. It forwards Nothing to the full overload.
        ''' </summary>
        Public Overloads Sub AtualizarDatabaseDaAplicativoOuFormAsync(ByVal Username As String, ByVal Jogo As String, ByVal Vars As String)
            ' Calls started through this overload report UserState as Nothing. A handler cannot
            ' tell them apart from other stateless calls of this operation, and CancelAsync has no
            ' distinct object to single one of them out.
            Me.AtualizarDatabaseDaAplicativoOuFormAsync(Username, Jogo, Vars, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState goes to InvokeAsync untouched and comes back as UserState on the completed
        ''' event. It is not part of the request sent to the server.
        ''' </summary>
        Public Overloads Sub AtualizarDatabaseDaAplicativoOuFormAsync(ByVal Username As String, ByVal Jogo As String, ByVal Vars As String, ByVal userState As Object)
            ' The Nothing check makes delegate creation a one-time step per instance, and each
            ' later call reuses the same SendOrPostCallback.
            If (Me.AtualizarDatabaseDaAplicativoOuFormOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance, so completions raise this
                ' object's event and not another client's.
                Me.AtualizarDatabaseDaAplicativoOuFormOperationCompleted = AddressOf Me.OnAtualizarDatabaseDaAplicativoOuFormOperationCompleted
            End If
            ' Returns at once. The outcome, including any error, arrives only through
            ' AtualizarDatabaseDaAplicativoOuFormCompleted; nothing is thrown here for a failed
            ' call.
            Me.InvokeAsync("AtualizarDatabaseDaAplicativoOuForm", New Object() {Username, Jogo, Vars}, Me.AtualizarDatabaseDaAplicativoOuFormOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs that InvokeAsync hands to its callback, so the cast
        ''' holds for calls started by this class.
        ''' </summary>
        Private Sub OnAtualizarDatabaseDaAplicativoOuFormOperationCompleted(ByVal arg As Object)
            ' AtualizarDatabaseDaAplicativoOuFormCompletedEvent is the backing field VB creates
            ' for the event. With no handler attached, the result or error of the call is dropped
            ' without notice.
            If (Not (Me.AtualizarDatabaseDaAplicativoOuFormCompletedEvent) Is Nothing) Then
                ' Results is the same Object array Invoke returns in the blocking method and is
                ' handed whole to the typed args. Error is set when the call ended in a SOAP fault
                ' or a transport failure.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged.
                RaiseEvent AtualizarDatabaseDaAplicativoOuFormCompleted(Me, New AtualizarDatabaseDaAplicativoOuFormCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction header. RequestNamespace and
        ''' ResponseNamespace give the namespace of the wrapper elements. All of them must agree
        ''' with the server's description of the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogo", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogo(ByVal S() As String) As String
            ' S is wrapped in a one-element Object array so the whole string array travels as the
            ' single parameter S. Passing S itself would spread its items over separate
            ' parameters.
            Dim results() As Object = Me.Invoke("StringJogo", New Object() {S})
            ' A Nothing in results(0) comes back as Nothing, as in the other String operations.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, like every other short Async overload in this class.
        ''' </summary>
        Public Overloads Sub StringJogoAsync(ByVal S() As String)
            Me.StringJogoAsync(S, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array S itself goes into the parameter array; this method makes no copy of it.
        ''' </summary>
        Public Overloads Sub StringJogoAsync(ByVal S() As String, ByVal userState As Object)
            If (Me.StringJogoOperationCompleted Is Nothing) Then
                Me.StringJogoOperationCompleted = AddressOf Me.OnStringJogoOperationCompleted
            End If
            ' Same one-element wrapping as the blocking StringJogo, so both forms put the array in
            ' the single S parameter.
            Me.InvokeAsync("StringJogo", New Object() {S}, Me.StringJogoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished StringJogoAsync call, on the synchronization context captured
        ''' when that call began.
        ''' </summary>
        Private Sub OnStringJogoOperationCompleted(ByVal arg As Object)
            ' Handlers are checked before the cast, so a call nobody listens to builds no args
            ' object.
            If (Not (Me.StringJogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StringJogoCompleted(Me, New StringJogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same string-array wrapping as StringJogo. S, Jogo and Username must stay in this order,
        ''' since values are matched to parameters by position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogoProgrammi", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogoProgrammi(ByVal S() As String, ByVal Jogo As String, ByVal Username As String) As String
            ' The order S, Jogo, Username is what maps each value to its parameter element.
            ' Reordering the VB parameters without this array, or the array without the
            ' parameters, sends values under the wrong element names.
            Dim results() As Object = Me.Invoke("StringJogoProgrammi", New Object() {S, Jogo, Username})
            ' A Nothing result passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StringJogoProgrammiAsync(ByVal S() As String, ByVal Jogo As String, ByVal Username As String)
            ' Forwards Nothing as userState. The three operation arguments keep their order.
            Me.StringJogoProgrammiAsync(S, Jogo, Username, Nothing)
        End Sub
        
        Public Overloads Sub StringJogoProgrammiAsync(ByVal S() As String, ByVal Jogo As String, ByVal Username As String, ByVal userState As Object)
            If (Me.StringJogoProgrammiOperationCompleted Is Nothing) Then
                Me.StringJogoProgrammiOperationCompleted = AddressOf Me.OnStringJogoProgrammiOperationCompleted
            End If
            ' Same order as the blocking call. The two arrays must change together with the method
            ' signature.
            Me.InvokeAsync("StringJogoProgrammi", New Object() {S, Jogo, Username}, Me.StringJogoProgrammiOperationCompleted, userState)
        End Sub
        
        Private Sub OnStringJogoProgrammiOperationCompleted(ByVal arg As Object)
            If (Not (Me.StringJogoProgrammiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go unchanged into
                ' StringJogoProgrammiCompletedEventArgs.
                RaiseEvent StringJogoProgrammiCompleted(Me, New StringJogoProgrammiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute is still needed without a return value, because Invoke reads the action
        ''' and namespaces from it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/InviaEmailCarrinhoComApostas", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub InviaEmailCarrinhoComApostas(ByVal S As String)
            ' No value comes back, but the call still waits for the server's reply and still
            ' throws on a fault.
            Me.Invoke("InviaEmailCarrinhoComApostas", New Object() {S})
        End Sub
        
        Public Overloads Sub InviaEmailCarrinhoComApostasAsync(ByVal S As String)
            ' Forwards Nothing as userState.
            Me.InviaEmailCarrinhoComApostasAsync(S, Nothing)
        End Sub
        
        Public Overloads Sub InviaEmailCarrinhoComApostasAsync(ByVal S As String, ByVal userState As Object)
            If (Me.InviaEmailCarrinhoComApostasOperationCompleted Is Nothing) Then
                Me.InviaEmailCarrinhoComApostasOperationCompleted = AddressOf Me.OnInviaEmailCarrinhoComApostasOperationCompleted
            End If
            ' Returns before any reply, so this call alone does not tell the caller whether the
            ' server accepted S.
            Me.InvokeAsync("InviaEmailCarrinhoComApostas", New Object() {S}, Me.InviaEmailCarrinhoComApostasOperationCompleted, userState)
        End Sub
        
        Private Sub OnInviaEmailCarrinhoComApostasOperationCompleted(ByVal arg As Object)
            ' The operation returns nothing, but it still has a callback so that Error and
            ' Cancelled reach handlers.
            If (Not (Me.InviaEmailCarrinhoComApostasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation has no return value, so plain AsyncCompletedEventArgs is raised
                ' and there is no typed result.
                RaiseEvent InviaEmailCarrinhoComApostasCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotecaComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotecaComUser(ByVal UserName As String) As TipoCarrinhoLoteca
            ' Same result type as TagCarringoLoteca. The request differs only by the UserName
            ' element.
            Dim results() As Object = Me.Invoke("TagCarringoLotecaComUser", New Object() {UserName})
            ' results(0) was read from the response as the method's declared return type, so this
            ' cast only narrows the Object reference. A missing result gives Nothing.
            Return CType(results(0),TipoCarrinhoLoteca)
        End Function
        
        Public Overloads Sub TagCarringoLotecaComUserAsync(ByVal UserName As String)
            ' Forwards Nothing as userState.
            Me.TagCarringoLotecaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotecaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotecaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoLotecaComUserOperationCompleted = AddressOf Me.OnTagCarringoLotecaComUserOperationCompleted
            End If
            ' UserName is the only element of the request wrapper. A Nothing UserName is passed to
            ' the serializer as is.
            Me.InvokeAsync("TagCarringoLotecaComUser", New Object() {UserName}, Me.TagCarringoLotecaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotecaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotecaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for TagCarringoLotecaComUserAsync calls.
                RaiseEvent TagCarringoLotecaComUserCompleted(Me, New TagCarringoLotecaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLoteca", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLoteca() As TipoCarrinhoLoteca
            ' New Object(-1) {} is an empty array: the operation takes no parameters, and the
            ' request body is just the empty wrapper element.
            Dim results() As Object = Me.Invoke("TagCarringoLoteca", New Object(-1) {})
            ' Same result type as TagCarringoLotecaComUser, so code that reads a
            ' TipoCarrinhoLoteca can take either result.
            Return CType(results(0),TipoCarrinhoLoteca)
        End Function
        
        Public Overloads Sub TagCarringoLotecaAsync()
            ' With no operation parameters to forward, this overload passes only Nothing as
            ' userState.
            Me.TagCarringoLotecaAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotecaAsync(ByVal userState As Object)
            If (Me.TagCarringoLotecaOperationCompleted Is Nothing) Then
                Me.TagCarringoLotecaOperationCompleted = AddressOf Me.OnTagCarringoLotecaOperationCompleted
            End If
            ' Same empty array as the blocking call. InvokeAsync needs an array even when the
            ' operation has no parameters.
            Me.InvokeAsync("TagCarringoLoteca", New Object(-1) {}, Me.TagCarringoLotecaOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotecaOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotecaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for TagCarringoLotecaAsync calls, never for the ComUser form.
                RaiseEvent TagCarringoLotecaCompleted(Me, New TagCarringoLotecaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotofacilComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotofacilComUser(ByVal UserName As String) As TipoCarrinhoLotofacil
            ' UserName is the single child of the request wrapper, named exactly like the VB
            ' parameter.
            Dim results() As Object = Me.Invoke("TagCarringoLotofacilComUser", New Object() {UserName})
            Return CType(results(0),TipoCarrinhoLotofacil)
        End Function
        
        Public Overloads Sub TagCarringoLotofacilComUserAsync(ByVal UserName As String)
            Me.TagCarringoLotofacilComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotofacilComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotofacilComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoLotofacilComUserOperationCompleted = AddressOf Me.OnTagCarringoLotofacilComUserOperationCompleted
            End If
            ' One parameter, passed by position as in the blocking TagCarringoLotofacilComUser.
            Me.InvokeAsync("TagCarringoLotofacilComUser", New Object() {UserName}, Me.TagCarringoLotofacilComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotofacilComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotofacilComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results passes through unchanged into
                ' TagCarringoLotofacilComUserCompletedEventArgs.
                RaiseEvent TagCarringoLotofacilComUserCompleted(Me, New TagCarringoLotofacilComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotofacil", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotofacil() As TipoCarrinhoLotofacil
            ' Parameterless counterpart of TagCarringoLotofacilComUser, with the same result type.
            Dim results() As Object = Me.Invoke("TagCarringoLotofacil", New Object(-1) {})
            ' A Nothing result returns Nothing, the same as in the ComUser form.
            Return CType(results(0),TipoCarrinhoLotofacil)
        End Function
        
        Public Overloads Sub TagCarringoLotofacilAsync()
            Me.TagCarringoLotofacilAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotofacilAsync(ByVal userState As Object)
            If (Me.TagCarringoLotofacilOperationCompleted Is Nothing) Then
                Me.TagCarringoLotofacilOperationCompleted = AddressOf Me.OnTagCarringoLotofacilOperationCompleted
            End If
            ' Empty parameter array, so the request body carries only the empty wrapper.
            Me.InvokeAsync("TagCarringoLotofacil", New Object(-1) {}, Me.TagCarringoLotofacilOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotofacilOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotofacilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for TagCarringoLotofacilAsync calls.
                RaiseEvent TagCarringoLotofacilCompleted(Me, New TagCarringoLotofacilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotomaniaComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotomaniaComUser(ByVal UserName As String) As TipoCarrinhoLotomania
            ' Same pattern as the other ComUser calls: UserName alone, result cast to
            ' TipoCarrinhoLotomania.
            Dim results() As Object = Me.Invoke("TagCarringoLotomaniaComUser", New Object() {UserName})
            Return CType(results(0),TipoCarrinhoLotomania)
        End Function
        
        Public Overloads Sub TagCarringoLotomaniaComUserAsync(ByVal UserName As String)
            Me.TagCarringoLotomaniaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotomaniaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotomaniaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoLotomaniaComUserOperationCompleted = AddressOf Me.OnTagCarringoLotomaniaComUserOperationCompleted
            End If
            ' Delegate and event are specific to the ComUser Lotomania operation.
            Me.InvokeAsync("TagCarringoLotomaniaComUser", New Object() {UserName}, Me.TagCarringoLotomaniaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotomaniaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotomaniaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoLotomaniaComUserCompleted(Me, New TagCarringoLotomaniaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotomania", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotomania() As TipoCarrinhoLotomania
            ' Parameterless counterpart of TagCarringoLotomaniaComUser, with the same result type.
            Dim results() As Object = Me.Invoke("TagCarringoLotomania", New Object(-1) {})
            ' A Nothing result returns Nothing.
            Return CType(results(0),TipoCarrinhoLotomania)
        End Function
        
        Public Overloads Sub TagCarringoLotomaniaAsync()
            Me.TagCarringoLotomaniaAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotomaniaAsync(ByVal userState As Object)
            If (Me.TagCarringoLotomaniaOperationCompleted Is Nothing) Then
                Me.TagCarringoLotomaniaOperationCompleted = AddressOf Me.OnTagCarringoLotomaniaOperationCompleted
            End If
            ' Empty parameter array, matching the blocking TagCarringoLotomania.
            Me.InvokeAsync("TagCarringoLotomania", New Object(-1) {}, Me.TagCarringoLotomaniaOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotomaniaOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotomaniaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoLotomaniaCompleted(Me, New TagCarringoLotomaniaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns TipoCarrinhoLotomania2019, not TipoCarrinhoLotomania, so its result cannot stand
        ''' in for the other two Lotomania calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoLotomaniaComUser2019", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotomaniaComUser2019(ByVal UserName As String) As TipoCarrinhoLotomania2019
            Dim results() As Object = Me.Invoke("TagCarringoLotomaniaComUser2019", New Object() {UserName})
            ' The cast target is TipoCarrinhoLotomania2019, so callers need a variable of that
            ' type, not TipoCarrinhoLotomania.
            Return CType(results(0),TipoCarrinhoLotomania2019)
        End Function
        
        Public Overloads Sub TagCarringoLotomaniaComUser2019Async(ByVal UserName As String)
            Me.TagCarringoLotomaniaComUser2019Async(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotomaniaComUser2019Async(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotomaniaComUser2019OperationCompleted Is Nothing) Then
                Me.TagCarringoLotomaniaComUser2019OperationCompleted = AddressOf Me.OnTagCarringoLotomaniaComUser2019OperationCompleted
            End If
            ' Sends the same single UserName element as TagCarringoLotomaniaComUser, but under the
            ' 2019 operation name.
            Me.InvokeAsync("TagCarringoLotomaniaComUser2019", New Object() {UserName}, Me.TagCarringoLotomaniaComUser2019OperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotomaniaComUser2019OperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotomaniaComUser2019CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds TagCarringoLotomaniaComUser2019CompletedEventArgs, not the args class of
                ' the other Lotomania calls.
                RaiseEvent TagCarringoLotomaniaComUser2019Completed(Me, New TagCarringoLotomaniaComUser2019CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoMegasenaComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoMegasenaComUser(ByVal UserName As String) As TipoCarrinhoMegasena
            Dim results() As Object = Me.Invoke("TagCarringoMegasenaComUser", New Object() {UserName})
            ' Result cast to TipoCarrinhoMegasena. A Nothing result returns Nothing.
            Return CType(results(0),TipoCarrinhoMegasena)
        End Function
        
        Public Overloads Sub TagCarringoMegasenaComUserAsync(ByVal UserName As String)
            Me.TagCarringoMegasenaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoMegasenaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoMegasenaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoMegasenaComUserOperationCompleted = AddressOf Me.OnTagCarringoMegasenaComUserOperationCompleted
            End If
            ' UserName by position, as in the blocking call.
            Me.InvokeAsync("TagCarringoMegasenaComUser", New Object() {UserName}, Me.TagCarringoMegasenaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoMegasenaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoMegasenaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoMegasenaComUserCompleted(Me, New TagCarringoMegasenaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoMegasena", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoMegasena() As TipoCarrinhoMegasena
            ' Parameterless counterpart of TagCarringoMegasenaComUser, with the same result type.
            Dim results() As Object = Me.Invoke("TagCarringoMegasena", New Object(-1) {})
            ' Same result type as TagCarringoMegasenaComUser.
            Return CType(results(0),TipoCarrinhoMegasena)
        End Function
        
        Public Overloads Sub TagCarringoMegasenaAsync()
            Me.TagCarringoMegasenaAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoMegasenaAsync(ByVal userState As Object)
            If (Me.TagCarringoMegasenaOperationCompleted Is Nothing) Then
                Me.TagCarringoMegasenaOperationCompleted = AddressOf Me.OnTagCarringoMegasenaOperationCompleted
            End If
            ' Empty parameter array, as in the blocking TagCarringoMegasena.
            Me.InvokeAsync("TagCarringoMegasena", New Object(-1) {}, Me.TagCarringoMegasenaOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoMegasenaOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoMegasenaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoMegasenaCompleted(Me, New TagCarringoMegasenaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the UserName form; this client has no parameterless counterpart for this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoDuplasenaComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoDuplasenaComUser(ByVal UserName As String) As TipoCarrinhoDuplasena
            Dim results() As Object = Me.Invoke("TagCarringoDuplasenaComUser", New Object() {UserName})
            ' Result cast to TipoCarrinhoDuplasena. A Nothing result returns Nothing.
            Return CType(results(0),TipoCarrinhoDuplasena)
        End Function
        
        Public Overloads Sub TagCarringoDuplasenaComUserAsync(ByVal UserName As String)
            Me.TagCarringoDuplasenaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoDuplasenaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoDuplasenaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoDuplasenaComUserOperationCompleted = AddressOf Me.OnTagCarringoDuplasenaComUserOperationCompleted
            End If
            ' UserName by position, as in the blocking call.
            Me.InvokeAsync("TagCarringoDuplasenaComUser", New Object() {UserName}, Me.TagCarringoDuplasenaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoDuplasenaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoDuplasenaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoDuplasenaComUserCompleted(Me, New TagCarringoDuplasenaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the UserName form; this client has no parameterless counterpart for this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagCarringoQuinaComUser", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoQuinaComUser(ByVal UserName As String) As TipoCarrinhoQuina
            Dim results() As Object = Me.Invoke("TagCarringoQuinaComUser", New Object() {UserName})
            ' Result cast to TipoCarrinhoQuina. A Nothing result returns Nothing.
            Return CType(results(0),TipoCarrinhoQuina)
        End Function
        
        Public Overloads Sub TagCarringoQuinaComUserAsync(ByVal UserName As String)
            Me.TagCarringoQuinaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoQuinaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoQuinaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoQuinaComUserOperationCompleted = AddressOf Me.OnTagCarringoQuinaComUserOperationCompleted
            End If
            ' UserName by position, as in the blocking call.
            Me.InvokeAsync("TagCarringoQuinaComUser", New Object() {UserName}, Me.TagCarringoQuinaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoQuinaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoQuinaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoQuinaComUserCompleted(Me, New TagCarringoQuinaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagSeparatoriGiochi", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagSeparatoriGiochi() As TipoObj
            ' Takes no parameters and returns TipoObj.
            Dim results() As Object = Me.Invoke("TagSeparatoriGiochi", New Object(-1) {})
            ' A Nothing result returns Nothing rather than an empty TipoObj.
            Return CType(results(0),TipoObj)
        End Function
        
        Public Overloads Sub TagSeparatoriGiochiAsync()
            Me.TagSeparatoriGiochiAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagSeparatoriGiochiAsync(ByVal userState As Object)
            If (Me.TagSeparatoriGiochiOperationCompleted Is Nothing) Then
                Me.TagSeparatoriGiochiOperationCompleted = AddressOf Me.OnTagSeparatoriGiochiOperationCompleted
            End If
            ' Empty parameter array, matching the blocking call.
            Me.InvokeAsync("TagSeparatoriGiochi", New Object(-1) {}, Me.TagSeparatoriGiochiOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagSeparatoriGiochiOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagSeparatoriGiochiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for TagSeparatoriGiochiAsync calls.
                RaiseEvent TagSeparatoriGiochiCompleted(Me, New TagSeparatoriGiochiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters. The result type is TipoJatualLotogol, spelled as the server
        ''' declares it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagAtualLotogol", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagAtualLotogol() As TipoJatualLotogol
            Dim results() As Object = Me.Invoke("TagAtualLotogol", New Object(-1) {})
            ' A Nothing result returns Nothing.
            Return CType(results(0),TipoJatualLotogol)
        End Function
        
        Public Overloads Sub TagAtualLotogolAsync()
            Me.TagAtualLotogolAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagAtualLotogolAsync(ByVal userState As Object)
            If (Me.TagAtualLotogolOperationCompleted Is Nothing) Then
                Me.TagAtualLotogolOperationCompleted = AddressOf Me.OnTagAtualLotogolOperationCompleted
            End If
            ' Empty parameter array, matching the blocking call.
            Me.InvokeAsync("TagAtualLotogol", New Object(-1) {}, Me.TagAtualLotogolOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagAtualLotogolOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagAtualLotogolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds TagAtualLotogolCompletedEventArgs from the unchanged invoke results.
                RaiseEvent TagAtualLotogolCompleted(Me, New TagAtualLotogolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagProssimoLotogol", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagProssimoLotogol() As TipoProssimoLotogol
            Dim results() As Object = Me.Invoke("TagProssimoLotogol", New Object(-1) {})
            ' Takes no parameters and returns TipoProssimoLotogol. A Nothing result returns
            ' Nothing.
            Return CType(results(0),TipoProssimoLotogol)
        End Function
        
        Public Overloads Sub TagProssimoLotogolAsync()
            Me.TagProssimoLotogolAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagProssimoLotogolAsync(ByVal userState As Object)
            If (Me.TagProssimoLotogolOperationCompleted Is Nothing) Then
                Me.TagProssimoLotogolOperationCompleted = AddressOf Me.OnTagProssimoLotogolOperationCompleted
            End If
            ' Empty parameter array, matching the blocking call.
            Me.InvokeAsync("TagProssimoLotogol", New Object(-1) {}, Me.TagProssimoLotogolOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagProssimoLotogolOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagProssimoLotogolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagProssimoLotogolCompleted(Me, New TagProssimoLotogolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagAtualLoteca", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagAtualLoteca() As TipoAtualLoteca
            Dim results() As Object = Me.Invoke("TagAtualLoteca", New Object(-1) {})
            ' Takes no parameters and returns TipoAtualLoteca, a separate type from the
            ' TipoCarrinhoLoteca of the TagCarringoLoteca calls.
            Return CType(results(0),TipoAtualLoteca)
        End Function
        
        Public Overloads Sub TagAtualLotecaAsync()
            Me.TagAtualLotecaAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagAtualLotecaAsync(ByVal userState As Object)
            If (Me.TagAtualLotecaOperationCompleted Is Nothing) Then
                Me.TagAtualLotecaOperationCompleted = AddressOf Me.OnTagAtualLotecaOperationCompleted
            End If
            ' Empty parameter array, matching the blocking call.
            Me.InvokeAsync("TagAtualLoteca", New Object(-1) {}, Me.TagAtualLotecaOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagAtualLotecaOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagAtualLotecaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagAtualLotecaCompleted(Me, New TagAtualLotecaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/TagProssimoLoteca", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagProssimoLoteca() As TipoProssimoLoteca
            Dim results() As Object = Me.Invoke("TagProssimoLoteca", New Object(-1) {})
            ' Takes no parameters and returns TipoProssimoLoteca. A Nothing result returns
            ' Nothing.
            Return CType(results(0),TipoProssimoLoteca)
        End Function
        
        Public Overloads Sub TagProssimoLotecaAsync()
            Me.TagProssimoLotecaAsync(Nothing)
        End Sub
        
        Public Overloads Sub TagProssimoLotecaAsync(ByVal userState As Object)
            If (Me.TagProssimoLotecaOperationCompleted Is Nothing) Then
                Me.TagProssimoLotecaOperationCompleted = AddressOf Me.OnTagProssimoLotecaOperationCompleted
            End If
            ' Empty parameter array, matching the blocking call.
            Me.InvokeAsync("TagProssimoLoteca", New Object(-1) {}, Me.TagProssimoLotecaOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagProssimoLotecaOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagProssimoLotecaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only for TagProssimoLotecaAsync calls.
                RaiseEvent TagProssimoLotecaCompleted(Me, New TagProssimoLotecaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/EmailMsg", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailMsg(ByVal Msg As String) As String
            ' Msg is the only request element. Unlike InviaEmailCarrinhoComApostas, this operation
            ' returns a String in results(0).
            Dim results() As Object = Me.Invoke("EmailMsg", New Object() {Msg})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EmailMsgAsync(ByVal Msg As String)
            Me.EmailMsgAsync(Msg, Nothing)
        End Sub
        
        Public Overloads Sub EmailMsgAsync(ByVal Msg As String, ByVal userState As Object)
            If (Me.EmailMsgOperationCompleted Is Nothing) Then
                Me.EmailMsgOperationCompleted = AddressOf Me.OnEmailMsgOperationCompleted
            End If
            ' Msg by position, as in the blocking call.
            Me.InvokeAsync("EmailMsg", New Object() {Msg}, Me.EmailMsgOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmailMsgOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmailMsgCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results passes through unchanged into EmailMsgCompletedEventArgs.
                RaiseEvent EmailMsgCompleted(Me, New EmailMsgCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/ProvaAndroid", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProvaAndroid(ByVal Stringa As String) As String
            ' The single element is named Stringa, as in StringJogoAndroidTest and
            ' StringJogoAndroid. Only the name string and action URI tell these three calls apart.
            Dim results() As Object = Me.Invoke("ProvaAndroid", New Object() {Stringa})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProvaAndroidAsync(ByVal Stringa As String)
            Me.ProvaAndroidAsync(Stringa, Nothing)
        End Sub
        
        Public Overloads Sub ProvaAndroidAsync(ByVal Stringa As String, ByVal userState As Object)
            If (Me.ProvaAndroidOperationCompleted Is Nothing) Then
                Me.ProvaAndroidOperationCompleted = AddressOf Me.OnProvaAndroidOperationCompleted
            End If
            ' Stringa by position, as in the blocking call.
            Me.InvokeAsync("ProvaAndroid", New Object() {Stringa}, Me.ProvaAndroidOperationCompleted, userState)
        End Sub
        
        Private Sub OnProvaAndroidOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProvaAndroidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProvaAndroidCompleted(Me, New ProvaAndroidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogoAndroidTest", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogoAndroidTest(ByVal Stringa As String) As String
            ' Same signature as ProvaAndroid and StringJogoAndroid. The operation name chooses
            ' which server method runs.
            Dim results() As Object = Me.Invoke("StringJogoAndroidTest", New Object() {Stringa})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StringJogoAndroidTestAsync(ByVal Stringa As String)
            Me.StringJogoAndroidTestAsync(Stringa, Nothing)
        End Sub
        
        Public Overloads Sub StringJogoAndroidTestAsync(ByVal Stringa As String, ByVal userState As Object)
            If (Me.StringJogoAndroidTestOperationCompleted Is Nothing) Then
                Me.StringJogoAndroidTestOperationCompleted = AddressOf Me.OnStringJogoAndroidTestOperationCompleted
            End If
            ' Stringa by position, as in the blocking call.
            Me.InvokeAsync("StringJogoAndroidTest", New Object() {Stringa}, Me.StringJogoAndroidTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnStringJogoAndroidTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.StringJogoAndroidTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StringJogoAndroidTestCompleted(Me, New StringJogoAndroidTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogoAndroid", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogoAndroid(ByVal Stringa As String) As String
            ' Same single Stringa element as the two calls above, under its own operation name.
            Dim results() As Object = Me.Invoke("StringJogoAndroid", New Object() {Stringa})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StringJogoAndroidAsync(ByVal Stringa As String)
            Me.StringJogoAndroidAsync(Stringa, Nothing)
        End Sub
        
        Public Overloads Sub StringJogoAndroidAsync(ByVal Stringa As String, ByVal userState As Object)
            If (Me.StringJogoAndroidOperationCompleted Is Nothing) Then
                Me.StringJogoAndroidOperationCompleted = AddressOf Me.OnStringJogoAndroidOperationCompleted
            End If
            ' Stringa by position, as in the blocking call.
            Me.InvokeAsync("StringJogoAndroid", New Object() {Stringa}, Me.StringJogoAndroidOperationCompleted, userState)
        End Sub
        
        Private Sub OnStringJogoAndroidOperationCompleted(ByVal arg As Object)
            If (Not (Me.StringJogoAndroidCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StringJogoAndroidCompleted(Me, New StringJogoAndroidCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as StringJogo but a separate server operation. Only the name string and
        ''' action URI select which one runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogo2", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogo2(ByVal S() As String) As String
            ' Same one-element wrapping as StringJogo, so the array is sent as one parameter.
            Dim results() As Object = Me.Invoke("StringJogo2", New Object() {S})
            ' A Nothing result returns Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StringJogo2Async(ByVal S() As String)
            Me.StringJogo2Async(S, Nothing)
        End Sub
        
        Public Overloads Sub StringJogo2Async(ByVal S() As String, ByVal userState As Object)
            If (Me.StringJogo2OperationCompleted Is Nothing) Then
                Me.StringJogo2OperationCompleted = AddressOf Me.OnStringJogo2OperationCompleted
            End If
            ' The one-element wrapping matches the blocking StringJogo2, so the array travels as
            ' the single S parameter.
            Me.InvokeAsync("StringJogo2", New Object() {S}, Me.StringJogo2OperationCompleted, userState)
        End Sub
        
        Private Sub OnStringJogo2OperationCompleted(ByVal arg As Object)
            If (Not (Me.StringJogo2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only on StringJogo2Completed, never on StringJogoCompleted.
                RaiseEvent StringJogo2Completed(Me, New StringJogo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as StringJogoProgrammi but a separate server operation. The parameter
        ''' order S, Jogo, Username must be kept.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://sorteios.example/StringJogo2B", RequestNamespace:="http://sorteios.example/", ResponseNamespace:="http://sorteios.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StringJogo2B(ByVal S() As String, ByVal Jogo As String, ByVal Username As String) As String
            ' The order S, Jogo, Username must match the method's parameters, as in
            ' StringJogoProgrammi.
            Dim results() As Object = Me.Invoke("StringJogo2B", New Object() {S, Jogo, Username})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StringJogo2BAsync(ByVal S() As String, ByVal Jogo As String, ByVal Username As String)
            Me.StringJogo2BAsync(S, Jogo, Username, Nothing)
        End Sub
        
        Public Overloads Sub StringJogo2BAsync(ByVal S() As String, ByVal Jogo As String, ByVal Username As String, ByVal userState As Object)
            If (Me.StringJogo2BOperationCompleted Is Nothing) Then
                Me.StringJogo2BOperationCompleted = AddressOf Me.OnStringJogo2BOperationCompleted
            End If
            ' Same order as the blocking StringJogo2B.
            Me.InvokeAsync("StringJogo2B", New Object() {S, Jogo, Username}, Me.StringJogo2BOperationCompleted, userState)
        End Sub
        
        Private Sub OnStringJogo2BOperationCompleted(ByVal arg As Object)
            If (Not (Me.StringJogo2BCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds StringJogo2BCompletedEventArgs from the unchanged invoke results.
                RaiseEvent StringJogo2BCompleted(Me, New StringJogo2BCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call started with this userState.
        ''' Matching is on the userState object, so give each call you may want to cancel its own.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is protected. This Public Shadows method is how code outside
            ' the class reaches it.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Called by the constructor and the Url setter. The result only decides whether the
        ''' credential rule applies; it never blocks an address.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing counts as not local and skips the Uri parse below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning here keeps New Uri from being called with Nothing, which would throw
                ' ArgumentNullException.
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here. The exception
            ' escapes through the constructor or the Url setter, and the new Url is not stored.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme default when none is written. An http
            ' address without a port therefore reads as 80 and fails the test. The host check is a
            ' plain text comparison, so a loopback IP address is not treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Example: a localhost address written with port 8080 gives Port 8080 and host
                ' localhost, so both tests pass. LOCALHOST in capitals passes too, since case is
                ' ignored.
                Return true
            End If
            ' Reached for any other host, or for localhost on a port below 1024, such as the
            ' default 80 for http or 443 for https.
            Return false
        End Function
    End Class
    
End Namespace
