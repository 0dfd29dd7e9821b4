' Calls a remote SOAP web service, offering each of its three operations as a blocking function
' and as an Async method that reports through a Completed event. Blocking calls pass their
' arguments to Invoke and cast element 0 of the returned array to the result type. Async calls
' pass the same arguments to InvokeAsync with a cached callback, which wraps the outcome in the
' matching CompletedEventArgs class; its Result rethrows any error or cancellation before casting
' element 0. The endpoint comes from application settings, and the Url and UseDefaultCredentials
' overrides together decide when default credentials are sent.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.telmetec.conexao
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ConexaoSoap", [Namespace]:="http://conexaotelmetec.com/")>  _
    Public Class Conexao
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion callback is created on the first async call of its operation and then
        ''' reused for every later call.
        ''' </summary>
        Private ConexaoAtivaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AtivaProgramaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself turned on default credentials for a local
        ''' endpoint; any assignment to UseDefaultCredentials, or a non-local endpoint at
        ''' construction, makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below rather than setting the
            ' base property directly.
            Me.Url = My.MySettings.Default.G_Lotofacil2_com_telmetec_conexao_Conexao
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowing setter used on the previous step marks the choice as explicit, so
                ' the flag is cleared again to record that the class, not the caller, enabled the
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when leaving a local endpoint for a
                ' non-local one and only if the constructor enabled them. For example, moving from
                ' localhost on port 8080 to a remote host clears them. Going through MyBase keeps
                ' that change from counting as the caller's choice.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of False, counts as the caller's choice and stops the Url
                ' setter from overriding it later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ConexaoAtivaCompleted As ConexaoAtivaCompletedEventHandler
        
        '''<remarks/>
        Public Event AtivaProgramaCompleted As AtivaProgramaCompletedEventHandler
        
        '''<remarks/>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://conexaotelmetec.com/ConexaoAtiva", RequestNamespace:="http://conexaotelmetec.com/", ResponseNamespace:="http://conexaotelmetec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConexaoAtiva(ByVal Pw As String) As Boolean
            ' Invoke blocks until the reply arrives and returns the response's output values in
            ' order; element 0 is the operation's Boolean return.
            Dim results() As Object = Me.Invoke("ConexaoAtiva", New Object() {Pw})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConexaoAtivaAsync(ByVal Pw As String)
            Me.ConexaoAtivaAsync(Pw, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConexaoAtivaAsync(ByVal Pw As String, ByVal userState As Object)
            If (Me.ConexaoAtivaOperationCompleted Is Nothing) Then
                Me.ConexaoAtivaOperationCompleted = AddressOf Me.OnConexaoAtivaOperationCompleted
            End If
            ' InvokeAsync returns at once; the outcome arrives later at
            ' OnConexaoAtivaOperationCompleted.
            Me.InvokeAsync("ConexaoAtiva", New Object() {Pw}, Me.ConexaoAtivaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConexaoAtivaOperationCompleted(ByVal arg As Object)
            ' ConexaoAtivaCompletedEvent is the delegate behind the ConexaoAtivaCompleted event,
            ' so the event is raised only when a handler is attached and the outcome is otherwise
            ' dropped.
            If (Not (Me.ConexaoAtivaCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs built by the base class; its results, error,
                ' cancellation flag and state are handed to the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConexaoAtivaCompleted(Me, New ConexaoAtivaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://conexaotelmetec.com/AtivaPrograma", RequestNamespace:="http://conexaotelmetec.com/", ResponseNamespace:="http://conexaotelmetec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaPrograma(ByVal Pw As String) As String
            ' Same request pattern as ConexaoAtiva, with element 0 cast to String.
            Dim results() As Object = Me.Invoke("AtivaPrograma", New Object() {Pw})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AtivaProgramaAsync(ByVal Pw As String)
            Me.AtivaProgramaAsync(Pw, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AtivaProgramaAsync(ByVal Pw As String, ByVal userState As Object)
            If (Me.AtivaProgramaOperationCompleted Is Nothing) Then
                Me.AtivaProgramaOperationCompleted = AddressOf Me.OnAtivaProgramaOperationCompleted
            End If
            ' The outcome is delivered later through OnAtivaProgramaOperationCompleted.
            Me.InvokeAsync("AtivaPrograma", New Object() {Pw}, Me.AtivaProgramaOperationCompleted, userState)
        End Sub
        
        Private Sub OnAtivaProgramaOperationCompleted(ByVal arg As Object)
            ' Raises AtivaProgramaCompleted only when a handler is attached.
            If (Not (Me.AtivaProgramaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AtivaProgramaCompleted(Me, New AtivaProgramaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://conexaotelmetec.com/HelloWorld", RequestNamespace:="http://conexaotelmetec.com/", ResponseNamespace:="http://conexaotelmetec.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' HelloWorld takes no parameters, so an empty argument array (upper bound -1) is sent.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' Uses the same cached-callback pattern as the other async methods, with the same
            ' empty argument array.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' Raises HelloWorldCompleted only when a handler is attached.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Delegates to the base class, which cancels the pending async call started with this
            ' userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host is localhost in any letter case and its port is
        ''' at least 1024. Localhost on port 8080 gives True; localhost on port 80, or a remote host
        ''' on 8080, gives False. An http URL with no port resolves to 80, so it is not local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty string counts as not local and skips parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that New Uri cannot parse as an absolute URI throws UriFormatException
            ' here, out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConexaoAtivaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Output values of the finished call; element 0 holds the Boolean return.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so instances are created inside this assembly, here by
        ''' OnConexaoAtivaOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws if the call failed or was cancelled, so Result
                ' yields a value only after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AtivaProgramaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Output values of the finished call; element 0 holds the String return.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation before element 0 is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Output values of the finished call; element 0 holds the String return.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on failure or cancellation before element 0 is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
