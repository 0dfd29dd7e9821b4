Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.telmetec.www
    
    ''' <summary>
    ''' SOAP client for the WSlf service (draw results, DB update file name, e-mail reports), with
    ''' its address read from the setting G_Lotofacil2_com_telmetec_www_WSlf. It holds only the
    ''' operations the program calls, each in its blocking form; faults and transport errors come
    ''' back as exceptions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WSlfSoap", [Namespace]:="http://wslf.example/")>  _
    Public Class WSlf
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials, or when the constructor met a
        ''' non-local address. The Url setter reads this flag to tell a value it may reset from one
        ''' it must keep.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This goes through the Shadows Url setter below, so the credential reset rule is
            ' checked against whatever the base address holds at this point. The setting is read
            ' on each construction, so a changed setting only reaches clients built afterwards.
            Me.Url = My.MySettings.Default.G_Lotofacil2_com_telmetec_www_WSlf
            ' A localhost address on port 1024 or above gets default credentials, with the flag
            ' left False. That way, a later move to a remote Url switches those credentials back
            ' off.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other address leaves UseDefaultCredentials at the base class default. The
                ' True flag stops the Url setter from ever touching it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing the base property directly skips the Shadows setter, so the flag
                    ' stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Being Shadows, this property is reached only through a WSlf reference; a write made
        ''' through a SoapHttpClientProtocol reference sets the base value without raising the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any write, even of the current value, marks the choice as explicit, so later Url
                ' changes keep it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One page of draws numbered Ini to Fin: records "Numero&amp;dd/MM/yyyy&amp;n1&amp;…&amp;n15"
        ''' joined by "#", or "FIM" once Ini is past the last draw.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/CaricaRisultatiLotofacilMinMax", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CaricaRisultatiLotofacilMinMax(ByVal Pw As String, ByVal Ini As Integer, ByVal Fin As Integer) As String
            ' Invoke sends the arguments in this order as the wrapped request's elements and
            ' returns the response parts, with the operation's result at index 0. A SOAP fault or
            ' HTTP failure surfaces as an exception from Invoke.
            Dim results() As Object = Me.Invoke("CaricaRisultatiLotofacilMinMax", New Object() {Pw, Ini, Fin})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The whole history of draws from number Da+1 on, each record followed by "#".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/CaricaRisultatiLotofacil2", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CaricaRisultatiLotofacil2(ByVal Pw As String, ByVal Da As Integer) As String
            Dim results() As Object = Me.Invoke("CaricaRisultatiLotofacil2", New Object() {Pw, Da})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Name of the zip file of the current draws-database updater (version in characters 12-15).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/FileZipUpdateDB", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileZipUpdateDB() As String
            ' New Object(-1) {} is a zero-length array, so the request element carries no
            ' parameters.
            Dim results() As Object = Me.Invoke("FileZipUpdateDB", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/EmailErrore", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailErrore(ByVal Msg As String, ByVal Corpo As String) As String
            Dim results() As Object = Me.Invoke("EmailErrore", New Object() {Msg, Corpo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Error report with the saved system attached: File holds its bytes, NomeFile its name up to
        ''' the first dot, Jogo the game.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/EmailErroreComFechamentoNew", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailErroreComFechamentoNew(ByVal Msg As String, ByVal Corpo As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal File() As Byte, ByVal NomeFile As String, ByVal Jogo As String) As String
            ' The DataType attribute makes File travel as base64 text inside its element.
            Dim results() As Object = Me.Invoke("EmailErroreComFechamentoNew", New Object() {Msg, Corpo, File, NomeFile, Jogo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wslf.example/EmailMsg", RequestNamespace:="http://wslf.example/", ResponseNamespace:="http://wslf.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailMsg(ByVal Corpo As String) As String
            Dim results() As Object = Me.Invoke("EmailMsg", New Object() {Corpo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Decides whether an address counts as a local development service, which drives the
        ''' default-credentials handling in the constructor and the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw a
            ' UriFormatException, which reaches the caller of the constructor or of the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
